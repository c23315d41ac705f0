''' <summary>
''' Borderless form whose Cancel button sets the shared dlCancel flag instead of closing itself.
''' </summary>
Public Class FormIni

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        dlCancel = True
    End Sub

    Private Sub FormIni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = FormBorderStyle.None

    End Sub

End Class
