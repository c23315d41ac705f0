' Application startup and shutdown handlers manage the working folders. Both handlers clear the
' temp folder and the bet slip file. Startup also builds the user folder tree and loads simulation
' weights before opening the first form. Errors are ignored during this file work.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            On Error Resume Next
            delFolder(thPath & "temp")
            My.Computer.FileSystem.DeleteFile(thPath & "user\betSlip.txt")
            On Error GoTo 0
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Errors are ignored here so that MkDir on a folder that already exists, or deleting
            ' an absent file, does not stop startup.
            On Error Resume Next
            delFolder(thPath & "temp")
            MkDir(thPath & "temp")
            MkDir(thPath & "user")
            MkDir(thPath & "user\game_data")
            MkDir(thPath & "user\lineups")
            MkDir(thPath & "user\notes")
            MkDir(thPath & "user\notes\team")
            MkDir(thPath & "user\notes\player")
            MkDir(thPath & "user\season_sim\")
            My.Computer.FileSystem.DeleteFile(thPath & "user\betSlip.txt")
            If fExists(thPath & "data\sim_prob_weights.txt") Then
                importTextFile(thPath & "data\sim_prob_weights.txt", False)
                simProbWeights = dataArray
            Else
                ' Without the weights file, a one-row, two-column table is built with "use" set to
                ' "FALSE".
                simProbWeights = New Object(0, 1) {}
                simProbWeights(0, 0) = "use"
                simProbWeights(0, 1) = "FALSE"
            End If
            ' Error handling is restored before the dialog, so errors raised inside the form are
            ' not silently skipped.
            On Error GoTo 0
            My.Forms.FormIni2.ShowDialog()
        End Sub

    End Class

End Namespace
