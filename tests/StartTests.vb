''' <summary>The message box behind showMsgBox and the start dialog.</summary>
Public Class StartTests

    ''' <summary>The program's own default instance, the one showMsgBox shows.</summary>
    Private Shared ReadOnly Property FormMsgBox As FormMsgBox
        Get
            Return TheHandicapper.My.MyProject.Forms.FormMsgBox
        End Get
    End Property

    ''' <summary>Shows a box and, once it is up, lets the given action close it.</summary>
    Private Shared Sub ShowAndClose(closeBox As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If FormMsgBox.Visible Then
                                   t.Stop()
                                   closeBox()
                               End If
                           End Sub
        t.Start()
        showMsgBox("question.png", "Proceed?", True, "Yes", "No", 10, 10)
    End Sub

    <Fact>
    Public Sub MessageBoxTellsWhichButtonClosedIt()
        ShowAndClose(Sub() FormMsgBox.ButtonOk.PerformClick())
        Assert.True(buttonClick)
        ' A box closed by its window button after a Yes does not reuse that Yes.
        ShowAndClose(Sub() FormMsgBox.Close())
        Assert.False(buttonClick)
        buttonClick = True
        ShowAndClose(Sub() FormMsgBox.ButtonCancel.PerformClick())
        Assert.False(buttonClick)
    End Sub

    <Fact>
    Public Sub StartDialogShowsVersionsAndUserFolder()
        Dim folder = Path.Combine(Path.GetTempPath(), "th-start-" & Guid.NewGuid().ToString("N")) & "\"
        thPath = folder
        Dim f As New FormIni2()
        f.Show()
        Assert.Equal("4.2.9", f.LabelVersion.Text)
        Assert.Equal("N/A", f.LabelDataVersion.Text)
        Assert.EndsWith("\user", f.LabelUserFolder.Text)
        Assert.StartsWith("..", f.LabelUserFolder.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' The start dialog's checks ask the data host each time and say so when it cannot be reached;
    ''' Yes to the offered update downloads and unpacks the data set.
    ''' </summary>
    <Fact>
    Public Sub StartDialogChecksAndDownloadsFromTheDataHost()
        ' The start-up (MyApplication) makes the files folder's temp\.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "th-start-" & Guid.NewGuid().ToString("N"), "temp")).Parent.FullName
        thPath = folder & "\"
        Dim listener = StartHost()
        Dim f As New FormIni2()
        f.Show()
        Dim answer = AnswerBoxes(True)
        Try
            Click(f.PictureBox1)
            Click(f.PictureBox1)
            Click(f.PictureBox2)
        Finally
            listener.Close()
            Environment.SetEnvironmentVariable("TH_API_PROXY", Nothing)
        End Try
        Click(f.PictureBox1)
        Click(f.PictureBox2)
        answer.Stop()
        Assert.Equal({"You have the latest version of The Handicapper in use.", "You have the latest version of The Handicapper in use.",
                      "Data update (2017-02-24-v1) is available. Download now?", "Data update completed.",
                      "Unable to check for a new version. Please try again later.", "Unable to check for a data update. Please try again later."}, BoxTexts)
        Assert.Equal("2017-02-24-v1", f.LabelDataVersion.Text)
        f.Close()
    End Sub

End Class
