<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMsgBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMsgBox))
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIcon2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIcon3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIcon4 = New System.Windows.Forms.PictureBox()
        Me.LabelText = New System.Windows.Forms.Label()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Image = CType(resources.GetObject("PictureBoxIcon.Image"), System.Drawing.Image)
        Me.PictureBoxIcon.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxIcon.TabIndex = 0
        Me.PictureBoxIcon.TabStop = False
        '
        'PictureBoxIcon2
        '
        Me.PictureBoxIcon2.Image = CType(resources.GetObject("PictureBoxIcon2.Image"), System.Drawing.Image)
        Me.PictureBoxIcon2.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxIcon2.Name = "PictureBoxIcon2"
        Me.PictureBoxIcon2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxIcon2.TabIndex = 1
        Me.PictureBoxIcon2.TabStop = False
        Me.PictureBoxIcon2.Visible = False
        '
        'PictureBoxIcon3
        '
        Me.PictureBoxIcon3.Image = CType(resources.GetObject("PictureBoxIcon3.Image"), System.Drawing.Image)
        Me.PictureBoxIcon3.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxIcon3.Name = "PictureBoxIcon3"
        Me.PictureBoxIcon3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxIcon3.TabIndex = 2
        Me.PictureBoxIcon3.TabStop = False
        Me.PictureBoxIcon3.Visible = False
        '
        'PictureBoxIcon4
        '
        Me.PictureBoxIcon4.Image = CType(resources.GetObject("PictureBoxIcon4.Image"), System.Drawing.Image)
        Me.PictureBoxIcon4.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxIcon4.Name = "PictureBoxIcon4"
        Me.PictureBoxIcon4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxIcon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxIcon4.TabIndex = 3
        Me.PictureBoxIcon4.TabStop = False
        Me.PictureBoxIcon4.Visible = False
        '
        'LabelText
        '
        Me.LabelText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelText.Location = New System.Drawing.Point(90, 20)
        Me.LabelText.Name = "LabelText"
        Me.LabelText.Size = New System.Drawing.Size(405, 84)
        Me.LabelText.TabIndex = 4
        Me.LabelText.Text = "Text"
        '
        'ButtonOk
        '
        Me.ButtonOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.Location = New System.Drawing.Point(222, 116)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 26)
        Me.ButtonOk.TabIndex = 5
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(300, 116)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 26)
        Me.ButtonCancel.TabIndex = 6
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'FormMsgBox
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(519, 158)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.LabelText)
        Me.Controls.Add(Me.PictureBoxIcon4)
        Me.Controls.Add(Me.PictureBoxIcon3)
        Me.Controls.Add(Me.PictureBoxIcon2)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMsgBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "The Handicapper"
        Me.TopMost = True
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBoxIcon As PictureBox
    Friend WithEvents PictureBoxIcon2 As PictureBox
    Friend WithEvents PictureBoxIcon3 As PictureBox
    Friend WithEvents PictureBoxIcon4 As PictureBox
    Friend WithEvents LabelText As Label
    Friend WithEvents ButtonOk As Button
    Friend WithEvents ButtonCancel As Button
End Class
