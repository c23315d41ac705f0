' Stands in for System.Diagnostics.Process.Start(file, folder or address) (FormIni2 user folder and
' website, ModuleHTML box score and bet history), whose shell open throws on Mono. An unqualified
' Process.Start in the program binds to this class of the root namespace first. It opens the target
' with the desktop's opener (xdg-open), backslashes made slashes, and does nothing when there is none.
Public NotInheritable Class Process

    Private Sub New()
    End Sub

    Public Shared Sub Start(ByVal fileName As String)
        Try
            System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & Replace(fileName, "\", "/") & """") With {.UseShellExecute = False})
        Catch ex As Exception
        End Try
    End Sub

End Class
