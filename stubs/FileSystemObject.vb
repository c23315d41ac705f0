' Stands in for the COM object Scripting.FileSystemObject (CreateObject("scripting.FileSystemObject") in
' ModuleBackend.projectedWins), which Mono cannot create. Only getFolder(path).SubFolders and each
' subfolder's Path, which is the path given plus "\" and the subfolder's name, as the caller cuts team
' codes out of it. A missing folder throws.
<Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObjectStandIn

    Public Function getFolder(ByVal folderPath As String) As FolderStandIn
        If Not IO.Directory.Exists(folderPath) Then Throw New IO.DirectoryNotFoundException("Path not found: " & folderPath)
        Return New FolderStandIn(folderPath)
    End Function

End Class

Public Class FolderStandIn

    Public ReadOnly Property Path As String

    Public Sub New(ByVal folderPath As String)
        Path = folderPath
    End Sub

    Public ReadOnly Property SubFolders As List(Of FolderStandIn)
        Get
            Dim folders As New List(Of FolderStandIn)
            For Each subFolder In New IO.DirectoryInfo(Path).GetDirectories()
                folders.Add(New FolderStandIn(Path & "\" & subFolder.Name))
            Next
            Return folders
        End Get
    End Property

End Class
