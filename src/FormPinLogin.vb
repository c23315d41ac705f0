''' <summary>
''' Places a login dialog just below the main window's login label, pre-filled with the saved user
''' id. Submitting copies the typed credentials into shared variables, calls pinnacleLogin, and then
''' reads pinLogin to choose the outcome. On success it updates the main window's labels, closes,
''' and reopens the bet slip form if a bet slip file exists. On failure it shows a message and stays
''' open so the user can retry.
''' </summary>
Public Class FormPinLogin
    Private Sub FormPinLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Left = FormMain.Left + FormMain.LabelPinLogin.Left
        Top = FormMain.Top + FormMain.LabelPinLogin.Top + 80
        TextBoxUserId.Text = pinUserId
    End Sub


    Private Sub ButtonSubmit_Click(sender As Object, e As EventArgs) Handles ButtonSubmit.Click
        ' pinnacleLogin takes no arguments, so the credentials must be stored in these shared
        ' variables before it is called.
        pinUserId = TextBoxUserId.Text
        pinPassword = TextBoxPassword.Text
        pinnacleLogin()

        If pinLogin = True Then
            ' Centres the message box over the main window: with main Left 100 and Width 800 and a
            ' box Width of 300, x = 100 + 400 - 150 = 350.
            showMsgBox("ok_green.png", "Login succesful.", False, "Ok", "Cancel", CInt(FormMain.Left + FormMain.Width / 2 - FormMsgBox.Width / 2), CInt(FormMain.Top + FormMain.Height / 2 - FormMsgBox.Height / 2))
            FormMain.LabelPinLogin.Text = "LOGOUT"
            FormMain.LabelPinInfo.Text = "logged in to Pinnacle"
            Me.Close()

            ' The bet slip form is reopened only when a saved slip file exists under thPath.
            If fExists(thPath & "user\betSlip.txt") Then
                FormBetSlip.Close()
                FormBetSlip.Show()
            End If
        Else
            showMsgBox("critical.png", "Login failed.", False, "Ok", "Cancel", CInt(FormMain.Left + FormMain.Width / 2 - FormMsgBox.Width / 2), CInt(FormMain.Top + FormMain.Height / 2 - FormMsgBox.Height / 2))

        End If
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub
End Class
