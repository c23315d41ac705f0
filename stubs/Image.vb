' Stands in for System.Drawing.Image.FromFile with the program's backslash paths (logos, player photos,
' weather and message-box icons, play and pause buttons): GDI+ on Mono does not map "\" as MONO_IOMAP
' does. An unqualified Image.FromFile in the program binds to this class of the root namespace first;
' it loads the same file with slashes. Nothing else: the program names Image as a type only as
' System.Drawing.Image.
Public NotInheritable Class Image

    Private Sub New()
    End Sub

    Public Shared Function FromFile(ByVal filename As String) As System.Drawing.Image
        Return System.Drawing.Image.FromFile(Replace(filename, "\", "/"))
    End Function

End Class
