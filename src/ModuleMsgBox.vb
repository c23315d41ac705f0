''' <summary>
''' Sets up and shows the shared FormMsgBox as a modal dialog with an icon, message text, one or two
''' buttons and a screen position. Four built-in icon names each show only their own picture box.
''' Any other name is loaded from pictures\general into the first picture box, provided that file
''' exists. Once the main form has loaded, a matching file in pictures\general takes over the icon
''' even for the built-in names. The method returns only after the dialog closes, and the caller
''' reads the result from the form.
''' </summary>
Module ModuleMsgBox
    Public Sub showMsgBox(img As String, txt As String, cancelButton As Boolean, okButtonText As String, cancelButtonText As String, formLeft As Integer, formTop As Integer)

        With FormMsgBox
            If img = "info.png" Then
                .PictureBoxIcon.Visible = True
                .PictureBoxIcon2.Visible = False
                .PictureBoxIcon3.Visible = False
                .PictureBoxIcon4.Visible = False
            ElseIf img = "warning.png" Then
                .PictureBoxIcon.Visible = False
                .PictureBoxIcon2.Visible = True
                .PictureBoxIcon3.Visible = False
                .PictureBoxIcon4.Visible = False
            ElseIf img = "question.png" Then
                .PictureBoxIcon.Visible = False
                .PictureBoxIcon2.Visible = False
                .PictureBoxIcon3.Visible = True
                .PictureBoxIcon4.Visible = False
            ElseIf img = "ok_green.png" Then
                .PictureBoxIcon.Visible = False
                .PictureBoxIcon2.Visible = False
                .PictureBoxIcon3.Visible = False
                .PictureBoxIcon4.Visible = True
            Else
                ' If the icon name is unknown and its file is missing, the visibility of the
                ' picture boxes is not changed and they keep the state from the previous call.
                If fExists(thPath & "pictures\general\" & img) = True Then
                    .PictureBoxIcon.Visible = True
                    .PictureBoxIcon2.Visible = False
                    .PictureBoxIcon3.Visible = False
                    .PictureBoxIcon4.Visible = False
                    showPicture(.PictureBoxIcon, thPath & "pictures\general\" & img)
                End If
            End If 'icon
            If formMainLoaded = True Then
                If fExists(thPath & "pictures\general\" & img) = True Then
                    .PictureBoxIcon.Visible = True
                    .PictureBoxIcon2.Visible = False
                    .PictureBoxIcon3.Visible = False
                    .PictureBoxIcon4.Visible = False
                    showPicture(.PictureBoxIcon, thPath & "pictures\general\" & img)
                End If
            End If
            .LabelText.Text = txt
            If cancelButton = True Then
                .ButtonCancel.Visible = True
                .ButtonCancel.Text = cancelButtonText
                ' With the cancel button shown, OK moves left to 144 so the two buttons sit side
                ' by side. Without it, OK stays at 222.
                .ButtonOk.Left = 144
            Else
                .ButtonCancel.Visible = False
                .ButtonOk.Left = 222
            End If
            .ButtonOk.Text = okButtonText
            .Left = formLeft
            .Top = formTop
            .ShowDialog()
        End With
    End Sub

End Module
