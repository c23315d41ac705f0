Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fires before the form is first shown, so the sliders and value labels display the
    ''' stored settings.
    ''' </summary>
    Private Sub FormSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadSettings()
    End Sub

End Class
