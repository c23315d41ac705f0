''' <summary>
''' Runs a borderless startup window with rounded corners that shows the program version, the
''' installed data version and a shortened user-folder path. It offers a program version check, a
''' data update check with download and extraction, opening the user folder and opening the website.
''' It ends by either initializing and revealing FormMain or exiting the process. A marker file
''' dataErr.txt is written before a data download and removed after extraction or on cancel; while
''' it exists the data label reads "Data Error!" and an update is offered regardless of dates. Mouse
''' handlers let the user drag the window and highlight the right-hand panels.
''' </summary>
Public Class FormIni2

    Private Sub FormIni2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim r As Integer = 10
        Dim m_GraphPath As New Drawing2D.GraphicsPath

        m_GraphPath.StartFigure()
        ' Each corner is an arc in an r-by-r rectangle, so with r = 10 the visible corner radius
        ' is 5 pixels; the arcs and edge lines trace clockwise from the top-left.
        m_GraphPath.AddArc(New Rectangle(0, 0, r, r), 180, 90)
        m_GraphPath.AddLine(r, 0, Me.Width - r, 0)
        m_GraphPath.AddArc(New Rectangle(Me.Width - r, 0, r, r), -90, 90)
        m_GraphPath.AddLine(Me.Width, r, Me.Width, Me.Height - r)
        m_GraphPath.AddArc(New Rectangle(Me.Width - r, Me.Height - r, r, r), 0, 90)
        m_GraphPath.AddLine(Me.Width - r, Me.Height, r, Me.Height)
        m_GraphPath.AddArc(New Rectangle(0, Me.Height - r, r, r), 90, 90)
        m_GraphPath.CloseFigure()

        ' Clipping the form to the path hides everything outside the rounded outline, including
        ' the square corners of the form background.
        Me.Region = New Region(m_GraphPath)

        'Version
        LabelVersion.Text = thVersion

        'Data version
        If fExists(thPath & "dataErr.txt") Then
            LabelDataVersion.Text = "Data Error!"
        Else
            If fExists(thPath & "data\data_update.txt") Then
                importTextFile(thPath & "data\data_update.txt", False)
                ' A second row in dataArray means the file also carries a version number; with a
                ' date and 3, the label reads the formatted date followed by "-v3", otherwise just
                ' the date.
                If UBound(dataArray, 1) > 0 Then
                    LabelDataVersion.Text = xlDateToDate(dataArray(0, 0), "yyyy-MM-dd") & "-v" & dataArray(1, 0)
                Else
                    LabelDataVersion.Text = xlDateToDate(dataArray(0, 0), "yyyy-MM-dd")
                End If
            Else
                LabelDataVersion.Text = "N/A"
            End If
        End If

        'User Folder
        If Len(thPath & "user") > 29 Then
            LabelUserFolder.Text = ".." & Microsoft.VisualBasic.Right(thPath & "user", 27)
        Else
            LabelUserFolder.Text = thPath & "user"
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Any runtime error in the download, import or array read below is caught here and turned
        ' into checkFailed instead of aborting the handler.
        On Error Resume Next
        Dim appVersion As String = ""
        Dim checkFailed As Boolean = False
        dlFile("http://www.th-data.example/th4_version.txt", thPath & "temp\version_update.txt")
        importTextFile(thPath & "temp\version_update.txt", False)
        ' The remote file supplies three values in its first column, joined as "a.b.c"; the result
        ' is compared with thVersion by plain string inequality.
        appVersion = dataArray(0, 0) & "." & dataArray(1, 0) & "." & dataArray(2, 0)
        checkFailed = (Err.Number <> 0)
        On Error GoTo 0

        If checkFailed Then
            ' The dialog is centered on this form: with Left 100, Width 400 and a box width of
            ' 200, it is placed at 100 + 200 - 100 = 200.
            showMsgBox("info.png", "Unable to check for a new version. Please try again later.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                                                  Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
        ElseIf appVersion <> thVersion Then
            showMsgBox("info.png", "New version of The Handicapper is available. Visit website for download.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                                                  Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
        Else
            showMsgBox("ok_green.png", "You have the latest version of The Handicapper in use.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                                                  Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
        End If
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim lastUpdateDate As Double
        Dim lastUpdateVer As Integer
        Dim checkFailed As Boolean = False

        'Get current data update date
        If fExists(thPath & "dataErr.txt") Then
            dataUpdateDate = 0
        Else
            If fExists(thPath & "data\data_update.txt") Then
                importTextFile(thPath & "data\data_update.txt", False)
                dataUpdateDate = dataArray(0, 0)
                If UBound(dataArray, 1) > 0 Then
                    dataUpdateVersion = dataArray(1, 0)
                Else
                    dataUpdateVersion = 1
                End If
            Else
                dataUpdateDate = 0
                dataUpdateVersion = 1
            End If
        End If

        'Check for updated data
        On Error Resume Next
        ' Defaults are set before the guarded download so an early failure still leaves defined
        ' values; only Err.Number decides whether the check is reported as failed.
        lastUpdateDate = 0
        lastUpdateVer = 1
        dlFile("http://www.th-data.example/th4_data_update.txt", thPath & "temp\data_update.txt")
        importTextFile(thPath & "temp\data_update.txt", False)
        lastUpdateDate = dataArray(0, 0)
        lastUpdateVer = dataArray(1, 0)
        checkFailed = (Err.Number <> 0)
        On Error GoTo 0

        If checkFailed Then
            showMsgBox("info.png", "Unable to check for a data update. Please try again later.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                      Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            Exit Sub
        End If

        'If available, download
        If lastUpdateDate > dataUpdateDate Or (lastUpdateDate = dataUpdateDate AndAlso lastUpdateVer > dataUpdateVersion) Or fExists(thPath & "dataErr.txt") Then
            ' dataArray still holds the remote file read above, so the offered date and version
            ' come from the server, not from the local copy.
            showMsgBox("info.png", "Data update (" & xlDateToDate(dataArray(0, 0), "yyyy-MM-dd") & "-v" & dataArray(1, 0) & ") is available. Download now?", True, "Yes", "No", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                                                                                  Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            ' buttonClick is the shared flag read right after the Yes/No dialog; only True starts
            ' the download.
            If buttonClick Then
                ' The marker is written before anything is replaced, so an interrupted download or
                ' extraction leaves "Data Error!" on the next start and forces the update offer.
                My.Computer.FileSystem.WriteAllText(thPath & "dataErr.txt", "1", False, System.Text.Encoding.ASCII)
                LabelInfo.Visible = True
                ProgressBarIni.Visible = True
                LabelInfo.Text = "Downloading data update..."
                ButtonCancel.Visible = True
                ' DoEvents lets the label, progress bar and cancel button repaint before the
                ' download call takes over the thread.
                Application.DoEvents()
                dataUpdate(True, "FormIni2")
                ' Extraction runs only if the archive arrived and ButtonCancel did not set
                ' dlCancel during the download.
                If fExists(thPath & "temp\th4_data_pictures.zip") AndAlso dlCancel = False Then
                    Me.LabelInfo.Text = "Extracting data files..."
                    ' The old data and pictures folders are deleted with errors ignored, so a
                    ' missing folder does not stop the unzip.
                    On Error Resume Next
                    delFolder(thPath & "data")
                    delFolder(thPath & "pictures")
                    On Error GoTo 0
                    unzip(thPath & "temp\th4_data_pictures.zip", thPath)
                    dlCancel = False
                    Me.ButtonCancel.Visible = False
                    Me.ProgressBarIni.Value = 0
                    ' Removing the marker only after unzip marks the installed data as complete.
                    If fExists(thPath & "dataErr.txt") Then My.Computer.FileSystem.DeleteFile(thPath & "dataErr.txt")
                    showMsgBox("ok_green.png", "Data update completed.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
                End If
            End If

            'If data is up to date, ask if they want to download anyway
        Else
            ' Even when the data is current, the user may force the same download and extraction
            ' sequence as the branch above.
            showMsgBox("ok_green.png", "Data is up to date." & vbCrLf & vbCrLf & "Download anyway?", True, "Yes", "No", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                                      Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            If buttonClick Then
                My.Computer.FileSystem.WriteAllText(thPath & "dataErr.txt", "1", False, System.Text.Encoding.ASCII)
                LabelInfo.Visible = True
                ProgressBarIni.Visible = True
                LabelInfo.Text = "Downloading data update..."
                ButtonCancel.Visible = True
                Application.DoEvents()
                dataUpdate(True, "FormIni2")
                If fExists(thPath & "temp\th4_data_pictures.zip") AndAlso dlCancel = False Then
                    Me.LabelInfo.Text = "Extracting data files..."
                    On Error Resume Next
                    delFolder(thPath & "data")
                    delFolder(thPath & "pictures")
                    On Error GoTo 0
                    unzip(thPath & "temp\th4_data_pictures.zip", thPath)
                    dlCancel = False
                    Me.ButtonCancel.Visible = False
                    Me.ProgressBarIni.Value = 0
                    If fExists(thPath & "dataErr.txt") Then My.Computer.FileSystem.DeleteFile(thPath & "dataErr.txt")
                    showMsgBox("ok_green.png", "Data update completed.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2,
                                                                                                Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
                End If
            End If
            Me.LabelInfo.Text = ""
        End If

        'Data version
        If fExists(thPath & "dataErr.txt") Then
            LabelDataVersion.Text = "Data Error!"
        Else
            If fExists(thPath & "data\data_update.txt") Then
                importTextFile(thPath & "data\data_update.txt", False)
                If UBound(dataArray, 1) > 0 Then
                    LabelDataVersion.Text = xlDateToDate(dataArray(0, 0), "yyyy-MM-dd") & "-v" & dataArray(1, 0)
                Else
                    LabelDataVersion.Text = xlDateToDate(dataArray(0, 0), "yyyy-MM-dd")
                End If
            Else
                LabelDataVersion.Text = "N/A"
            End If
        End If

        ' The progress controls are hidden on every path that reaches here, whether or not
        ' anything was downloaded.
        LabelInfo.Visible = False
        ProgressBarIni.Visible = False
        LabelInfo.Text = ""
        ButtonCancel.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Passing a folder path to Process.Start opens it in the system file browser.
        Process.Start(thPath & "user")
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Process.Start("http://www.th-data.example/")
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Setting dlCancel tells the running download to stop; deleting the marker keeps a
        ' cancelled download from later showing "Data Error!".
        dlCancel = True
        If fExists(thPath & "dataErr.txt") Then My.Computer.FileSystem.DeleteFile(thPath & "dataErr.txt")
    End Sub

    Private Sub ButtonProceed_Click(sender As Object, e As EventArgs) Handles ButtonProceed.Click
        ' Progress controls are shown and the window repainted before initialize, which can take
        ' time, runs.
        LabelInfo.Visible = True
        ProgressBarIni.Visible = True
        ButtonCancel.Visible = False
        Application.DoEvents()
        initialize()
        ' This form closes first, then FormMain is restored, flagged as loaded and fitted to the
        ' screen.
        Me.Close()
        FormMain.WindowState = FormWindowState.Normal
        formMainLoaded = True

        screenSize = Screen.PrimaryScreen.Bounds

        ' FormMain is kept at least 80 pixels smaller than the primary screen; on a 768-pixel-high
        ' screen a 900-pixel form becomes 688.
        FormMain.Height = Math.Min(FormMain.Height, screenSize.Height - 80)
        FormMain.Width = Math.Min(FormMain.Width, screenSize.Width - 80)

        FormMain.Left = 50
        FormMain.Top = 50
    End Sub

    Private Sub ButtonQuit_Click(sender As Object, e As EventArgs) Handles ButtonQuit.Click
        ' Environment.Exit ends the process at once with exit code 0, without closing other forms
        ' normally.
        Environment.Exit(0)
    End Sub

    Private Sub PictureBox1_MouseHover(sender As Object, e As EventArgs) Handles PictureBox1.MouseHover
        ' Each picture box and its surrounding panel share hover and leave handlers, so the
        ' highlight stays on while the pointer is over either control and returns to light gray on
        ' leave.
        ShapedPanelRight1.BackColor = Color.AliceBlue
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        ShapedPanelRight1.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub ShapedPanelRight1_MouseHover(sender As Object, e As EventArgs) Handles ShapedPanelRight1.MouseHover
        ShapedPanelRight1.BackColor = Color.AliceBlue
    End Sub

    Private Sub ShapePanelRight1_MouseLeave(sender As Object, e As EventArgs) Handles ShapedPanelRight1.MouseLeave
        ShapedPanelRight1.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub PictureBox2_MouseHover(sender As Object, e As EventArgs) Handles PictureBox2.MouseHover
        ShapedPanelRight2.BackColor = Color.AliceBlue
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        ShapedPanelRight2.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub ShapedPanelRight2_MouseHover(sender As Object, e As EventArgs) Handles ShapedPanelRight2.MouseHover
        ShapedPanelRight2.BackColor = Color.AliceBlue
    End Sub

    Private Sub ShapePanelRight2_MouseLeave(sender As Object, e As EventArgs) Handles ShapedPanelRight2.MouseLeave
        ShapedPanelRight2.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub PictureBox3_MouseHover(sender As Object, e As EventArgs) Handles PictureBox3.MouseHover
        ShapedPanelRight3.BackColor = Color.AliceBlue
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        ShapedPanelRight3.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub ShapedPanelRight3_MouseHover(sender As Object, e As EventArgs) Handles ShapedPanelRight3.MouseHover
        ShapedPanelRight3.BackColor = Color.AliceBlue
    End Sub

    Private Sub ShapePanelRight3_MouseLeave(sender As Object, e As EventArgs) Handles ShapedPanelRight3.MouseLeave
        ShapedPanelRight3.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub PictureBox4_MouseHover(sender As Object, e As EventArgs) Handles PictureBox4.MouseHover
        ShapedPanelRight4.BackColor = Color.AliceBlue
    End Sub

    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        ShapedPanelRight4.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub ShapedPanelRight4_MouseHover(sender As Object, e As EventArgs) Handles ShapedPanelRight4.MouseHover
        ShapedPanelRight4.BackColor = Color.AliceBlue
    End Sub

    Private Sub ShapePanelRight4_MouseLeave(sender As Object, e As EventArgs) Handles ShapedPanelRight4.MouseLeave
        ShapedPanelRight4.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    ''' <summary>
    ''' Drag state: MoveForm is True between a left-button press and release, and the stored point
    ''' is where the form was grabbed, in client coordinates.
    ''' </summary>
    Private MoveForm As Boolean
    Private MoveForm_MousePosition As Point

    Public Sub MoveForm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            MoveForm = True
            Me.Cursor = Cursors.SizeAll
            ' Recording the grab point lets the move handler keep that same spot under the
            ' pointer.
            MoveForm_MousePosition = e.Location
        End If
    End Sub

    Public Sub MoveForm_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If MoveForm Then
            ' Adding the pointer's offset from the grab point moves the form with the mouse;
            ' grabbed at (20,10) and now at (25,14), the form shifts by (5,4), after which the
            ' pointer is again at (20,10) relative to the form.
            Me.Location = Me.Location + (e.Location - MoveForm_MousePosition)
        End If
    End Sub

    Public Sub MoveForm_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Releasing the left button ends dragging and restores the normal cursor; other
            ' buttons leave the drag state unchanged.
            MoveForm = False
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
