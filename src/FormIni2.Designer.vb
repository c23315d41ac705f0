<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIni2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIni2))
        Me.PictureBoxLogoIni = New System.Windows.Forms.PictureBox()
        Me.LabelDisclaimer = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonProceed = New System.Windows.Forms.Button()
        Me.ButtonQuit = New System.Windows.Forms.Button()
        Me.ProgressBarIni = New System.Windows.Forms.ProgressBar()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ShapedPanelLeft4 = New TheHandicapper.ShapedPanelLeft()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ShapedPanelLeft3 = New TheHandicapper.ShapedPanelLeft()
        Me.LabelUserFolder = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ShapedPanelLeft1 = New TheHandicapper.ShapedPanelLeft()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapedPanelLeft2 = New TheHandicapper.ShapedPanelLeft()
        Me.LabelDataVersion = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ShapedPanelRight4 = New TheHandicapper.ShapedPanelRight()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ShapedPanelRight1 = New TheHandicapper.ShapedPanelRight()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShapedPanelRight3 = New TheHandicapper.ShapedPanelRight()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ShapedPanelRight2 = New TheHandicapper.ShapedPanelRight()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxLogoIni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ShapedPanelLeft4.SuspendLayout()
        Me.ShapedPanelLeft3.SuspendLayout()
        Me.ShapedPanelLeft1.SuspendLayout()
        Me.ShapedPanelLeft2.SuspendLayout()
        Me.ShapedPanelRight4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShapedPanelRight1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShapedPanelRight3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShapedPanelRight2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxLogoIni
        '
        Me.PictureBoxLogoIni.Image = CType(resources.GetObject("PictureBoxLogoIni.Image"), System.Drawing.Image)
        Me.PictureBoxLogoIni.Location = New System.Drawing.Point(80, 28)
        Me.PictureBoxLogoIni.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLogoIni.Name = "PictureBoxLogoIni"
        Me.PictureBoxLogoIni.Size = New System.Drawing.Size(212, 35)
        Me.PictureBoxLogoIni.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLogoIni.TabIndex = 15
        Me.PictureBoxLogoIni.TabStop = False
        '
        'LabelDisclaimer
        '
        Me.LabelDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.LabelDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisclaimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelDisclaimer.Location = New System.Drawing.Point(35, 351)
        Me.LabelDisclaimer.Name = "LabelDisclaimer"
        Me.LabelDisclaimer.Size = New System.Drawing.Size(309, 76)
        Me.LabelDisclaimer.TabIndex = 26
        Me.LabelDisclaimer.Text = resources.GetString("LabelDisclaimer.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ButtonProceed)
        Me.Panel1.Controls.Add(Me.ButtonQuit)
        Me.Panel1.Location = New System.Drawing.Point(0, 461)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(382, 48)
        Me.Panel1.TabIndex = 27
        '
        'ButtonProceed
        '
        Me.ButtonProceed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonProceed.Location = New System.Drawing.Point(209, 11)
        Me.ButtonProceed.Name = "ButtonProceed"
        Me.ButtonProceed.Size = New System.Drawing.Size(72, 26)
        Me.ButtonProceed.TabIndex = 29
        Me.ButtonProceed.TabStop = False
        Me.ButtonProceed.Text = "Proceed"
        Me.ButtonProceed.UseVisualStyleBackColor = True
        '
        'ButtonQuit
        '
        Me.ButtonQuit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuit.Location = New System.Drawing.Point(287, 11)
        Me.ButtonQuit.Name = "ButtonQuit"
        Me.ButtonQuit.Size = New System.Drawing.Size(72, 26)
        Me.ButtonQuit.TabIndex = 28
        Me.ButtonQuit.TabStop = False
        Me.ButtonQuit.Text = "Quit"
        Me.ButtonQuit.UseVisualStyleBackColor = True
        '
        'ProgressBarIni
        '
        Me.ProgressBarIni.Location = New System.Drawing.Point(33, 282)
        Me.ProgressBarIni.Name = "ProgressBarIni"
        Me.ProgressBarIni.Size = New System.Drawing.Size(315, 10)
        Me.ProgressBarIni.TabIndex = 29
        Me.ProgressBarIni.Visible = False
        '
        'LabelInfo
        '
        Me.LabelInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelInfo.Location = New System.Drawing.Point(30, 263)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(292, 16)
        Me.LabelInfo.TabIndex = 28
        Me.LabelInfo.Text = "Status"
        Me.LabelInfo.Visible = False
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(276, 301)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(72, 26)
        Me.ButtonCancel.TabIndex = 31
        Me.ButtonCancel.TabStop = False
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.Visible = False
        '
        'ShapedPanelLeft4
        '
        Me.ShapedPanelLeft4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ShapedPanelLeft4.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelLeft4.Controls.Add(Me.Label4)
        Me.ShapedPanelLeft4.Controls.Add(Me.Label7)
        Me.ShapedPanelLeft4.Edge = CType(2, Byte)
        Me.ShapedPanelLeft4.Location = New System.Drawing.Point(23, 198)
        Me.ShapedPanelLeft4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapedPanelLeft4.Name = "ShapedPanelLeft4"
        Me.ShapedPanelLeft4.Size = New System.Drawing.Size(289, 28)
        Me.ShapedPanelLeft4.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(74, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(209, 22)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "www.th-data.example"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 14)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Website"
        '
        'ShapedPanelLeft3
        '
        Me.ShapedPanelLeft3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ShapedPanelLeft3.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelLeft3.Controls.Add(Me.LabelUserFolder)
        Me.ShapedPanelLeft3.Controls.Add(Me.Label9)
        Me.ShapedPanelLeft3.Edge = CType(2, Byte)
        Me.ShapedPanelLeft3.Location = New System.Drawing.Point(23, 160)
        Me.ShapedPanelLeft3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapedPanelLeft3.Name = "ShapedPanelLeft3"
        Me.ShapedPanelLeft3.Size = New System.Drawing.Size(289, 28)
        Me.ShapedPanelLeft3.TabIndex = 23
        '
        'LabelUserFolder
        '
        Me.LabelUserFolder.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelUserFolder.Location = New System.Drawing.Point(110, 6)
        Me.LabelUserFolder.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.LabelUserFolder.Name = "LabelUserFolder"
        Me.LabelUserFolder.Size = New System.Drawing.Size(173, 14)
        Me.LabelUserFolder.TabIndex = 20
        Me.LabelUserFolder.Text = "..\temp\TH\th4_user\files"
        Me.LabelUserFolder.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(12, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 14)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "User folder"
        '
        'ShapedPanelLeft1
        '
        Me.ShapedPanelLeft1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ShapedPanelLeft1.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelLeft1.Controls.Add(Me.LabelVersion)
        Me.ShapedPanelLeft1.Controls.Add(Me.Label1)
        Me.ShapedPanelLeft1.Edge = CType(2, Byte)
        Me.ShapedPanelLeft1.Location = New System.Drawing.Point(23, 85)
        Me.ShapedPanelLeft1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapedPanelLeft1.Name = "ShapedPanelLeft1"
        Me.ShapedPanelLeft1.Size = New System.Drawing.Size(289, 28)
        Me.ShapedPanelLeft1.TabIndex = 17
        '
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelVersion.Location = New System.Drawing.Point(110, 6)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(173, 14)
        Me.LabelVersion.TabIndex = 20
        Me.LabelVersion.Text = "4.1.2"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 14)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Version"
        '
        'ShapedPanelLeft2
        '
        Me.ShapedPanelLeft2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ShapedPanelLeft2.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelLeft2.Controls.Add(Me.LabelDataVersion)
        Me.ShapedPanelLeft2.Controls.Add(Me.Label6)
        Me.ShapedPanelLeft2.Edge = CType(2, Byte)
        Me.ShapedPanelLeft2.Location = New System.Drawing.Point(23, 123)
        Me.ShapedPanelLeft2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapedPanelLeft2.Name = "ShapedPanelLeft2"
        Me.ShapedPanelLeft2.Size = New System.Drawing.Size(289, 28)
        Me.ShapedPanelLeft2.TabIndex = 20
        '
        'LabelDataVersion
        '
        Me.LabelDataVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelDataVersion.Location = New System.Drawing.Point(110, 6)
        Me.LabelDataVersion.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.LabelDataVersion.Name = "LabelDataVersion"
        Me.LabelDataVersion.Size = New System.Drawing.Size(173, 14)
        Me.LabelDataVersion.TabIndex = 20
        Me.LabelDataVersion.Text = "2017-03-07-v1"
        Me.LabelDataVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 14)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Data version"
        '
        'ShapedPanelRight4
        '
        Me.ShapedPanelRight4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ShapedPanelRight4.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelRight4.Controls.Add(Me.PictureBox4)
        Me.ShapedPanelRight4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShapedPanelRight4.Edge = CType(2, Byte)
        Me.ShapedPanelRight4.Location = New System.Drawing.Point(313, 198)
        Me.ShapedPanelRight4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.ShapedPanelRight4.Name = "ShapedPanelRight4"
        Me.ShapedPanelRight4.Size = New System.Drawing.Size(49, 28)
        Me.ShapedPanelRight4.TabIndex = 24
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(16, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'ShapedPanelRight1
        '
        Me.ShapedPanelRight1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ShapedPanelRight1.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelRight1.Controls.Add(Me.PictureBox1)
        Me.ShapedPanelRight1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShapedPanelRight1.Edge = CType(2, Byte)
        Me.ShapedPanelRight1.Location = New System.Drawing.Point(313, 85)
        Me.ShapedPanelRight1.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.ShapedPanelRight1.Name = "ShapedPanelRight1"
        Me.ShapedPanelRight1.Size = New System.Drawing.Size(49, 28)
        Me.ShapedPanelRight1.TabIndex = 16
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'ShapedPanelRight3
        '
        Me.ShapedPanelRight3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ShapedPanelRight3.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelRight3.Controls.Add(Me.PictureBox3)
        Me.ShapedPanelRight3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShapedPanelRight3.Edge = CType(2, Byte)
        Me.ShapedPanelRight3.Location = New System.Drawing.Point(313, 160)
        Me.ShapedPanelRight3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.ShapedPanelRight3.Name = "ShapedPanelRight3"
        Me.ShapedPanelRight3.Size = New System.Drawing.Size(49, 28)
        Me.ShapedPanelRight3.TabIndex = 22
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 18
        Me.PictureBox3.TabStop = False
        '
        'ShapedPanelRight2
        '
        Me.ShapedPanelRight2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ShapedPanelRight2.BorderColor = System.Drawing.Color.Transparent
        Me.ShapedPanelRight2.Controls.Add(Me.PictureBox2)
        Me.ShapedPanelRight2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShapedPanelRight2.Edge = CType(2, Byte)
        Me.ShapedPanelRight2.Location = New System.Drawing.Point(313, 123)
        Me.ShapedPanelRight2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.ShapedPanelRight2.Name = "ShapedPanelRight2"
        Me.ShapedPanelRight2.Size = New System.Drawing.Size(49, 28)
        Me.ShapedPanelRight2.TabIndex = 19
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'FormIni2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(382, 509)
        Me.Controls.Add(Me.ShapedPanelLeft4)
        Me.Controls.Add(Me.ShapedPanelLeft3)
        Me.Controls.Add(Me.ShapedPanelLeft1)
        Me.Controls.Add(Me.ShapedPanelLeft2)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ProgressBarIni)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelDisclaimer)
        Me.Controls.Add(Me.ShapedPanelRight4)
        Me.Controls.Add(Me.PictureBoxLogoIni)
        Me.Controls.Add(Me.ShapedPanelRight1)
        Me.Controls.Add(Me.ShapedPanelRight3)
        Me.Controls.Add(Me.ShapedPanelRight2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormIni2"
        Me.Text = "The Handicapper"
        CType(Me.PictureBoxLogoIni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ShapedPanelLeft4.ResumeLayout(False)
        Me.ShapedPanelLeft4.PerformLayout()
        Me.ShapedPanelLeft3.ResumeLayout(False)
        Me.ShapedPanelLeft3.PerformLayout()
        Me.ShapedPanelLeft1.ResumeLayout(False)
        Me.ShapedPanelLeft1.PerformLayout()
        Me.ShapedPanelLeft2.ResumeLayout(False)
        Me.ShapedPanelLeft2.PerformLayout()
        Me.ShapedPanelRight4.ResumeLayout(False)
        Me.ShapedPanelRight4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShapedPanelRight1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShapedPanelRight3.ResumeLayout(False)
        Me.ShapedPanelRight3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShapedPanelRight2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxLogoIni As PictureBox
    Friend WithEvents ShapedPanelRight1 As ShapedPanelRight
    Friend WithEvents ShapedPanelLeft1 As ShapedPanelLeft
    Friend WithEvents LabelVersion As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ShapedPanelLeft2 As ShapedPanelLeft
    Friend WithEvents LabelDataVersion As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ShapedPanelRight2 As ShapedPanelRight
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents ShapedPanelLeft3 As ShapedPanelLeft
    Friend WithEvents LabelUserFolder As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents ShapedPanelRight3 As ShapedPanelRight
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents ShapedPanelLeft4 As ShapedPanelLeft
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ShapedPanelRight4 As ShapedPanelRight
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents LabelDisclaimer As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ButtonProceed As Button
    Friend WithEvents ButtonQuit As Button
    Friend WithEvents ProgressBarIni As ProgressBar
    Friend WithEvents LabelInfo As Label
    Friend WithEvents ButtonCancel As Button
End Class
