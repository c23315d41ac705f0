''' <summary>
''' The shared message box behind showMsgBox. buttonClick tells the caller which button closed it:
''' True for OK/Yes, False for Cancel/No or any other way of closing.
''' </summary>
Public Class FormMsgBox

    Private Sub FormMsgBox_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The default instance is reused, so no answer from an earlier box may carry over.
        If Me.Visible Then buttonClick = False
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        buttonClick = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        buttonClick = False
        Me.Close()
    End Sub

End Class
