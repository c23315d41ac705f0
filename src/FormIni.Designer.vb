<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormIni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIni))
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.ProgressBarIni = New System.Windows.Forms.ProgressBar()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelDisclaimer = New System.Windows.Forms.Label()
        Me.PictureBoxLogoIni = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogoIni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelInfo
        '
        Me.LabelInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelInfo.Location = New System.Drawing.Point(49, 212)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(292, 16)
        Me.LabelInfo.TabIndex = 5
        Me.LabelInfo.Text = "Status"
        '
        'ProgressBarIni
        '
        Me.ProgressBarIni.Location = New System.Drawing.Point(52, 231)
        Me.ProgressBarIni.Name = "ProgressBarIni"
        Me.ProgressBarIni.Size = New System.Drawing.Size(315, 10)
        Me.ProgressBarIni.TabIndex = 7
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(292, 247)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 8
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.Visible = False
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(12, 406)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(152, 22)
        Me.PictureBoxLogo.TabIndex = 9
        Me.PictureBoxLogo.TabStop = False
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.ForeColor = System.Drawing.Color.White
        Me.LabelVersion.Location = New System.Drawing.Point(12, 21)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(76, 26)
        Me.LabelVersion.TabIndex = 10
        Me.LabelVersion.Text = "Version 4.1.2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "March 6, 2017"
        '
        'LabelDisclaimer
        '
        Me.LabelDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.LabelDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisclaimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelDisclaimer.Location = New System.Drawing.Point(12, 343)
        Me.LabelDisclaimer.Name = "LabelDisclaimer"
        Me.LabelDisclaimer.Size = New System.Drawing.Size(380, 59)
        Me.LabelDisclaimer.TabIndex = 12
        Me.LabelDisclaimer.Text = resources.GetString("LabelDisclaimer.Text")
        '
        'PictureBoxLogoIni
        '
        Me.PictureBoxLogoIni.Image = CType(resources.GetObject("PictureBoxLogoIni.Image"), System.Drawing.Image)
        Me.PictureBoxLogoIni.Location = New System.Drawing.Point(39, 141)
        Me.PictureBoxLogoIni.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLogoIni.Name = "PictureBoxLogoIni"
        Me.PictureBoxLogoIni.Size = New System.Drawing.Size(339, 57)
        Me.PictureBoxLogoIni.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLogoIni.TabIndex = 14
        Me.PictureBoxLogoIni.TabStop = False
        '
        'FormIni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(420, 439)
        Me.Controls.Add(Me.PictureBoxLogoIni)
        Me.Controls.Add(Me.LabelDisclaimer)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ProgressBarIni)
        Me.Controls.Add(Me.LabelInfo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormIni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "The Handicapper"
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogoIni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelInfo As Label
    Friend WithEvents ProgressBarIni As ProgressBar
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents PictureBoxLogo As PictureBox
    Friend WithEvents LabelVersion As Label
    Friend WithEvents LabelDisclaimer As Label
    Friend WithEvents PictureBoxLogoIni As PictureBox
End Class
