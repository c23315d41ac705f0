<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPinLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPinLogin))
        Me.PictureBoxPinLogo = New System.Windows.Forms.PictureBox()
        Me.LabelUserId = New System.Windows.Forms.Label()
        Me.TextBoxUserId = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonSubmit = New System.Windows.Forms.Button()
        Me.LabelDisclaimer = New System.Windows.Forms.Label()
        CType(Me.PictureBoxPinLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxPinLogo
        '
        Me.PictureBoxPinLogo.Image = CType(resources.GetObject("PictureBoxPinLogo.Image"), System.Drawing.Image)
        Me.PictureBoxPinLogo.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPinLogo.Name = "PictureBoxPinLogo"
        Me.PictureBoxPinLogo.Size = New System.Drawing.Size(307, 98)
        Me.PictureBoxPinLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxPinLogo.TabIndex = 0
        Me.PictureBoxPinLogo.TabStop = False
        '
        'LabelUserId
        '
        Me.LabelUserId.AutoSize = True
        Me.LabelUserId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserId.Location = New System.Drawing.Point(18, 122)
        Me.LabelUserId.Name = "LabelUserId"
        Me.LabelUserId.Size = New System.Drawing.Size(51, 14)
        Me.LabelUserId.TabIndex = 1
        Me.LabelUserId.Text = "User ID"
        '
        'TextBoxUserId
        '
        Me.TextBoxUserId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxUserId.Location = New System.Drawing.Point(90, 119)
        Me.TextBoxUserId.Name = "TextBoxUserId"
        Me.TextBoxUserId.Size = New System.Drawing.Size(194, 22)
        Me.TextBoxUserId.TabIndex = 2
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPassword.Location = New System.Drawing.Point(90, 147)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(194, 22)
        Me.TextBoxPassword.TabIndex = 4
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPassword.Location = New System.Drawing.Point(18, 150)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(66, 14)
        Me.LabelPassword.TabIndex = 3
        Me.LabelPassword.Text = "Password"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(213, 175)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(72, 26)
        Me.ButtonCancel.TabIndex = 5
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonSubmit
        '
        Me.ButtonSubmit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSubmit.Location = New System.Drawing.Point(134, 175)
        Me.ButtonSubmit.Name = "ButtonSubmit"
        Me.ButtonSubmit.Size = New System.Drawing.Size(72, 26)
        Me.ButtonSubmit.TabIndex = 6
        Me.ButtonSubmit.Text = "Submit"
        Me.ButtonSubmit.UseVisualStyleBackColor = True
        '
        'LabelDisclaimer
        '
        Me.LabelDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.LabelDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisclaimer.ForeColor = System.Drawing.Color.Gray
        Me.LabelDisclaimer.Location = New System.Drawing.Point(18, 221)
        Me.LabelDisclaimer.Name = "LabelDisclaimer"
        Me.LabelDisclaimer.Size = New System.Drawing.Size(272, 59)
        Me.LabelDisclaimer.TabIndex = 13
        Me.LabelDisclaimer.Text = "Brightfield Odds Research have no formal or informal relationship with Pinnacle. Th" &
    "e user of The Handicapper agrees to login and place bets with Pinnacle on their " &
    "own risk."
        '
        'FormPinLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 285)
        Me.Controls.Add(Me.LabelDisclaimer)
        Me.Controls.Add(Me.ButtonSubmit)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.TextBoxPassword)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.TextBoxUserId)
        Me.Controls.Add(Me.LabelUserId)
        Me.Controls.Add(Me.PictureBoxPinLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPinLogin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pinnacle Login"
        Me.TopMost = True
        CType(Me.PictureBoxPinLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBoxPinLogo As PictureBox
    Friend WithEvents LabelUserId As Label
    Friend WithEvents TextBoxUserId As TextBox
    Friend WithEvents TextBoxPassword As TextBox
    Friend WithEvents LabelPassword As Label
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ButtonSubmit As Button
    Friend WithEvents LabelDisclaimer As Label
End Class
