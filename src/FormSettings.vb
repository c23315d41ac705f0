Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no Handles clause here, this runs only if attached to the Load event with AddHandler.
    ''' Load fires before the form is first shown, so the sliders and value labels display the
    ''' stored settings.
    ''' </summary>
    Private Sub FormSettings_Load(sender As Object, e As EventArgs)
        loadSettings()
    End Sub

End Class
