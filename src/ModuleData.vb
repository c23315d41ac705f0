Imports System.Net

Module ModuleData

    Dim WithEvents WC As New WebClient

    ''' <summary>
    ''' This starts the asynchronous zip download into thPath's temp folder and loops until WC is
    ''' idle. When showProgress is True it copies dlProgress to FormIni2's bar and calls DoEvents.
    ''' Setting dlCancel cancels the download and returns.
    ''' </summary>
    Public Sub dataUpdate(showProgress As Boolean, selForm As String)

        dlProgress = 0
        dlCancel = False
        WC.DownloadFileAsync(New System.Uri("http://www.datahost.example/uploads/th4_data_pictures.zip"), thPath & "temp\th4_data_pictures.zip")

        While WC.IsBusy
            If showProgress = True Then
                If selForm = "FormIni2" Then FormIni2.ProgressBarIni.Value = dlProgress
                Application.DoEvents()
            End If
            If dlCancel = True Then
                WC.CancelAsync()
                Exit Sub
            End If
        End While


    End Sub


    ''' <summary>
    ''' This stores each reported percentage for dataUpdate's loop to read.
    ''' </summary>
    Private Sub WC_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged
        dlProgress = e.ProgressPercentage

    End Sub


End Module
