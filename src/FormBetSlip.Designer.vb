Partial Class FormBetSlip
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBetSlip))
        Me.PanelPlaceBetBorder = New System.Windows.Forms.Panel()
        Me.PictureBoxDelBet01 = New System.Windows.Forms.PictureBox()
        Me.LabelBet01 = New System.Windows.Forms.Label()
        Me.LabelPayoutBet01 = New System.Windows.Forms.Label()
        Me.TextBoxBetSizeBet01 = New System.Windows.Forms.TextBox()
        Me.TextBoxOddsBet01 = New System.Windows.Forms.TextBox()
        Me.LabelDesBet01 = New System.Windows.Forms.Label()
        Me.PanelTopBet01 = New System.Windows.Forms.Panel()
        Me.LabelPlaceBets = New System.Windows.Forms.Label()
        Me.PanelBet01 = New System.Windows.Forms.Panel()
        Me.CheckBoxPinnacleBet01 = New System.Windows.Forms.CheckBox()
        Me.LabelPinnacleBet01 = New System.Windows.Forms.Label()
        Me.PanelBet02 = New System.Windows.Forms.Panel()
        Me.CheckBoxPinnacleBet02 = New System.Windows.Forms.CheckBox()
        Me.LabelPinnacleBet02 = New System.Windows.Forms.Label()
        Me.LabelPayoutBet02 = New System.Windows.Forms.Label()
        Me.TextBoxBetSizeBet02 = New System.Windows.Forms.TextBox()
        Me.TextBoxOddsBet02 = New System.Windows.Forms.TextBox()
        Me.LabelDesBet02 = New System.Windows.Forms.Label()
        Me.PanelTopBet02 = New System.Windows.Forms.Panel()
        Me.PictureBoxDelBet02 = New System.Windows.Forms.PictureBox()
        Me.LabelBet02 = New System.Windows.Forms.Label()
        Me.PanelBet03 = New System.Windows.Forms.Panel()
        Me.CheckBoxPinnacleBet03 = New System.Windows.Forms.CheckBox()
        Me.LabelPinnacleBet03 = New System.Windows.Forms.Label()
        Me.LabelPayoutBet03 = New System.Windows.Forms.Label()
        Me.TextBoxBetSizeBet03 = New System.Windows.Forms.TextBox()
        Me.TextBoxOddsBet03 = New System.Windows.Forms.TextBox()
        Me.LabelDesBet03 = New System.Windows.Forms.Label()
        Me.PanelTopBet03 = New System.Windows.Forms.Panel()
        Me.PictureBoxDelBet03 = New System.Windows.Forms.PictureBox()
        Me.LabelBet03 = New System.Windows.Forms.Label()
        Me.PanelBets = New System.Windows.Forms.Panel()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PanelBet05 = New System.Windows.Forms.Panel()
        Me.CheckBoxPinnacleBet05 = New System.Windows.Forms.CheckBox()
        Me.LabelPinnacleBet05 = New System.Windows.Forms.Label()
        Me.LabelPayoutBet05 = New System.Windows.Forms.Label()
        Me.TextBoxBetSizeBet05 = New System.Windows.Forms.TextBox()
        Me.TextBoxOddsBet05 = New System.Windows.Forms.TextBox()
        Me.LabelDesBet05 = New System.Windows.Forms.Label()
        Me.PanelTopBet05 = New System.Windows.Forms.Panel()
        Me.PictureBoxDelBet05 = New System.Windows.Forms.PictureBox()
        Me.LabelBet05 = New System.Windows.Forms.Label()
        Me.PanelBet04 = New System.Windows.Forms.Panel()
        Me.CheckBoxPinnacleBet04 = New System.Windows.Forms.CheckBox()
        Me.LabelPinnacleBet04 = New System.Windows.Forms.Label()
        Me.LabelPayoutBet04 = New System.Windows.Forms.Label()
        Me.TextBoxBetSizeBet04 = New System.Windows.Forms.TextBox()
        Me.TextBoxOddsBet04 = New System.Windows.Forms.TextBox()
        Me.LabelDesBet04 = New System.Windows.Forms.Label()
        Me.PanelTopBet04 = New System.Windows.Forms.Panel()
        Me.PictureBoxDelBet04 = New System.Windows.Forms.PictureBox()
        Me.LabelBet04 = New System.Windows.Forms.Label()
        Me.LabelRemoveAllBets = New System.Windows.Forms.Label()
        CType(Me.PictureBoxDelBet01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTopBet01.SuspendLayout()
        Me.PanelBet01.SuspendLayout()
        Me.PanelBet02.SuspendLayout()
        Me.PanelTopBet02.SuspendLayout()
        CType(Me.PictureBoxDelBet02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBet03.SuspendLayout()
        Me.PanelTopBet03.SuspendLayout()
        CType(Me.PictureBoxDelBet03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBets.SuspendLayout()
        Me.PanelBet05.SuspendLayout()
        Me.PanelTopBet05.SuspendLayout()
        CType(Me.PictureBoxDelBet05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBet04.SuspendLayout()
        Me.PanelTopBet04.SuspendLayout()
        CType(Me.PictureBoxDelBet04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPlaceBetBorder
        '
        Me.PanelPlaceBetBorder.BackColor = System.Drawing.Color.DarkGreen
        Me.PanelPlaceBetBorder.Location = New System.Drawing.Point(1, 507)
        Me.PanelPlaceBetBorder.Name = "PanelPlaceBetBorder"
        Me.PanelPlaceBetBorder.Size = New System.Drawing.Size(277, 3)
        Me.PanelPlaceBetBorder.TabIndex = 159
        '
        'PictureBoxDelBet01
        '
        Me.PictureBoxDelBet01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDelBet01.Image = CType(resources.GetObject("PictureBoxDelBet01.Image"), System.Drawing.Image)
        Me.PictureBoxDelBet01.Location = New System.Drawing.Point(252, 4)
        Me.PictureBoxDelBet01.Name = "PictureBoxDelBet01"
        Me.PictureBoxDelBet01.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDelBet01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDelBet01.TabIndex = 2
        Me.PictureBoxDelBet01.TabStop = False
        '
        'LabelBet01
        '
        Me.LabelBet01.BackColor = System.Drawing.Color.Transparent
        Me.LabelBet01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBet01.Location = New System.Drawing.Point(0, 0)
        Me.LabelBet01.Name = "LabelBet01"
        Me.LabelBet01.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LabelBet01.Size = New System.Drawing.Size(186, 22)
        Me.LabelBet01.TabIndex = 0
        Me.LabelBet01.Text = "Arizona Diamondbacks"
        Me.LabelBet01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPayoutBet01
        '
        Me.LabelPayoutBet01.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayoutBet01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayoutBet01.ForeColor = System.Drawing.Color.Gray
        Me.LabelPayoutBet01.Location = New System.Drawing.Point(120, 116)
        Me.LabelPayoutBet01.Name = "LabelPayoutBet01"
        Me.LabelPayoutBet01.Size = New System.Drawing.Size(144, 18)
        Me.LabelPayoutBet01.TabIndex = 5
        Me.LabelPayoutBet01.Text = "Payout: 999999.00"
        Me.LabelPayoutBet01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBetSizeBet01
        '
        Me.TextBoxBetSizeBet01.BackColor = System.Drawing.Color.White
        Me.TextBoxBetSizeBet01.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBetSizeBet01.Location = New System.Drawing.Point(120, 85)
        Me.TextBoxBetSizeBet01.Name = "TextBoxBetSizeBet01"
        Me.TextBoxBetSizeBet01.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxBetSizeBet01.TabIndex = 4
        Me.TextBoxBetSizeBet01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOddsBet01
        '
        Me.TextBoxOddsBet01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxOddsBet01.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOddsBet01.Location = New System.Drawing.Point(19, 85)
        Me.TextBoxOddsBet01.Name = "TextBoxOddsBet01"
        Me.TextBoxOddsBet01.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxOddsBet01.TabIndex = 3
        Me.TextBoxOddsBet01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDesBet01
        '
        Me.LabelDesBet01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDesBet01.Location = New System.Drawing.Point(16, 36)
        Me.LabelDesBet01.Name = "LabelDesBet01"
        Me.LabelDesBet01.Size = New System.Drawing.Size(248, 46)
        Me.LabelDesBet01.TabIndex = 2
        Me.LabelDesBet01.Text = "Arizona Diamondbacks at Washington Nationals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moneyline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arizona Diam" &
    "ondbacks"
        '
        'PanelTopBet01
        '
        Me.PanelTopBet01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTopBet01.Controls.Add(Me.PictureBoxDelBet01)
        Me.PanelTopBet01.Controls.Add(Me.LabelBet01)
        Me.PanelTopBet01.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopBet01.Name = "PanelTopBet01"
        Me.PanelTopBet01.Size = New System.Drawing.Size(275, 24)
        Me.PanelTopBet01.TabIndex = 1
        '
        'LabelPlaceBets
        '
        Me.LabelPlaceBets.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelPlaceBets.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPlaceBets.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaceBets.ForeColor = System.Drawing.Color.White
        Me.LabelPlaceBets.Location = New System.Drawing.Point(1, 477)
        Me.LabelPlaceBets.Name = "LabelPlaceBets"
        Me.LabelPlaceBets.Size = New System.Drawing.Size(277, 30)
        Me.LabelPlaceBets.TabIndex = 155
        Me.LabelPlaceBets.Text = "PLACE BET(S)"
        Me.LabelPlaceBets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBet01
        '
        Me.PanelBet01.BackColor = System.Drawing.Color.White
        Me.PanelBet01.Controls.Add(Me.CheckBoxPinnacleBet01)
        Me.PanelBet01.Controls.Add(Me.LabelPinnacleBet01)
        Me.PanelBet01.Controls.Add(Me.LabelPayoutBet01)
        Me.PanelBet01.Controls.Add(Me.TextBoxBetSizeBet01)
        Me.PanelBet01.Controls.Add(Me.TextBoxOddsBet01)
        Me.PanelBet01.Controls.Add(Me.LabelDesBet01)
        Me.PanelBet01.Controls.Add(Me.PanelTopBet01)
        Me.PanelBet01.Location = New System.Drawing.Point(0, 0)
        Me.PanelBet01.Name = "PanelBet01"
        Me.PanelBet01.Size = New System.Drawing.Size(275, 148)
        Me.PanelBet01.TabIndex = 154
        '
        'CheckBoxPinnacleBet01
        '
        Me.CheckBoxPinnacleBet01.AutoSize = True
        Me.CheckBoxPinnacleBet01.Enabled = False
        Me.CheckBoxPinnacleBet01.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxPinnacleBet01.Name = "CheckBoxPinnacleBet01"
        Me.CheckBoxPinnacleBet01.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPinnacleBet01.TabIndex = 7
        Me.CheckBoxPinnacleBet01.UseVisualStyleBackColor = True
        '
        'LabelPinnacleBet01
        '
        Me.LabelPinnacleBet01.AutoSize = True
        Me.LabelPinnacleBet01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPinnacleBet01.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinnacleBet01.ForeColor = System.Drawing.Color.Silver
        Me.LabelPinnacleBet01.Location = New System.Drawing.Point(40, 117)
        Me.LabelPinnacleBet01.Name = "LabelPinnacleBet01"
        Me.LabelPinnacleBet01.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinnacleBet01.Size = New System.Drawing.Size(64, 17)
        Me.LabelPinnacleBet01.TabIndex = 6
        Me.LabelPinnacleBet01.Text = "PINNACLE"
        Me.LabelPinnacleBet01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBet02
        '
        Me.PanelBet02.BackColor = System.Drawing.Color.White
        Me.PanelBet02.Controls.Add(Me.CheckBoxPinnacleBet02)
        Me.PanelBet02.Controls.Add(Me.LabelPinnacleBet02)
        Me.PanelBet02.Controls.Add(Me.LabelPayoutBet02)
        Me.PanelBet02.Controls.Add(Me.TextBoxBetSizeBet02)
        Me.PanelBet02.Controls.Add(Me.TextBoxOddsBet02)
        Me.PanelBet02.Controls.Add(Me.LabelDesBet02)
        Me.PanelBet02.Controls.Add(Me.PanelTopBet02)
        Me.PanelBet02.Location = New System.Drawing.Point(1, 149)
        Me.PanelBet02.Name = "PanelBet02"
        Me.PanelBet02.Size = New System.Drawing.Size(275, 148)
        Me.PanelBet02.TabIndex = 160
        '
        'CheckBoxPinnacleBet02
        '
        Me.CheckBoxPinnacleBet02.AutoSize = True
        Me.CheckBoxPinnacleBet02.Enabled = False
        Me.CheckBoxPinnacleBet02.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxPinnacleBet02.Name = "CheckBoxPinnacleBet02"
        Me.CheckBoxPinnacleBet02.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPinnacleBet02.TabIndex = 7
        Me.CheckBoxPinnacleBet02.UseVisualStyleBackColor = True
        '
        'LabelPinnacleBet02
        '
        Me.LabelPinnacleBet02.AutoSize = True
        Me.LabelPinnacleBet02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPinnacleBet02.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinnacleBet02.ForeColor = System.Drawing.Color.Silver
        Me.LabelPinnacleBet02.Location = New System.Drawing.Point(40, 117)
        Me.LabelPinnacleBet02.Name = "LabelPinnacleBet02"
        Me.LabelPinnacleBet02.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinnacleBet02.Size = New System.Drawing.Size(64, 17)
        Me.LabelPinnacleBet02.TabIndex = 6
        Me.LabelPinnacleBet02.Text = "PINNACLE"
        Me.LabelPinnacleBet02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPayoutBet02
        '
        Me.LabelPayoutBet02.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayoutBet02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayoutBet02.ForeColor = System.Drawing.Color.Gray
        Me.LabelPayoutBet02.Location = New System.Drawing.Point(120, 116)
        Me.LabelPayoutBet02.Name = "LabelPayoutBet02"
        Me.LabelPayoutBet02.Size = New System.Drawing.Size(144, 18)
        Me.LabelPayoutBet02.TabIndex = 5
        Me.LabelPayoutBet02.Text = "Payout: 999999.00"
        Me.LabelPayoutBet02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBetSizeBet02
        '
        Me.TextBoxBetSizeBet02.BackColor = System.Drawing.Color.White
        Me.TextBoxBetSizeBet02.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBetSizeBet02.Location = New System.Drawing.Point(120, 85)
        Me.TextBoxBetSizeBet02.Name = "TextBoxBetSizeBet02"
        Me.TextBoxBetSizeBet02.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxBetSizeBet02.TabIndex = 4
        Me.TextBoxBetSizeBet02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOddsBet02
        '
        Me.TextBoxOddsBet02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxOddsBet02.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOddsBet02.Location = New System.Drawing.Point(19, 85)
        Me.TextBoxOddsBet02.Name = "TextBoxOddsBet02"
        Me.TextBoxOddsBet02.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxOddsBet02.TabIndex = 3
        Me.TextBoxOddsBet02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDesBet02
        '
        Me.LabelDesBet02.BackColor = System.Drawing.Color.Transparent
        Me.LabelDesBet02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDesBet02.Location = New System.Drawing.Point(16, 36)
        Me.LabelDesBet02.Name = "LabelDesBet02"
        Me.LabelDesBet02.Size = New System.Drawing.Size(248, 46)
        Me.LabelDesBet02.TabIndex = 2
        Me.LabelDesBet02.Text = "Arizona Diamondbacks at Washington Nationals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moneyline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arizona Diam" &
    "ondbacks"
        '
        'PanelTopBet02
        '
        Me.PanelTopBet02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTopBet02.Controls.Add(Me.PictureBoxDelBet02)
        Me.PanelTopBet02.Controls.Add(Me.LabelBet02)
        Me.PanelTopBet02.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopBet02.Name = "PanelTopBet02"
        Me.PanelTopBet02.Size = New System.Drawing.Size(275, 24)
        Me.PanelTopBet02.TabIndex = 1
        '
        'PictureBoxDelBet02
        '
        Me.PictureBoxDelBet02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDelBet02.Image = CType(resources.GetObject("PictureBoxDelBet02.Image"), System.Drawing.Image)
        Me.PictureBoxDelBet02.Location = New System.Drawing.Point(252, 4)
        Me.PictureBoxDelBet02.Name = "PictureBoxDelBet02"
        Me.PictureBoxDelBet02.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDelBet02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDelBet02.TabIndex = 2
        Me.PictureBoxDelBet02.TabStop = False
        '
        'LabelBet02
        '
        Me.LabelBet02.BackColor = System.Drawing.Color.Transparent
        Me.LabelBet02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBet02.Location = New System.Drawing.Point(0, 0)
        Me.LabelBet02.Name = "LabelBet02"
        Me.LabelBet02.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LabelBet02.Size = New System.Drawing.Size(186, 22)
        Me.LabelBet02.TabIndex = 0
        Me.LabelBet02.Text = "Arizona Diamondbacks"
        Me.LabelBet02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBet03
        '
        Me.PanelBet03.BackColor = System.Drawing.Color.White
        Me.PanelBet03.Controls.Add(Me.CheckBoxPinnacleBet03)
        Me.PanelBet03.Controls.Add(Me.LabelPinnacleBet03)
        Me.PanelBet03.Controls.Add(Me.LabelPayoutBet03)
        Me.PanelBet03.Controls.Add(Me.TextBoxBetSizeBet03)
        Me.PanelBet03.Controls.Add(Me.TextBoxOddsBet03)
        Me.PanelBet03.Controls.Add(Me.LabelDesBet03)
        Me.PanelBet03.Controls.Add(Me.PanelTopBet03)
        Me.PanelBet03.Location = New System.Drawing.Point(1, 298)
        Me.PanelBet03.Name = "PanelBet03"
        Me.PanelBet03.Size = New System.Drawing.Size(275, 148)
        Me.PanelBet03.TabIndex = 155
        '
        'CheckBoxPinnacleBet03
        '
        Me.CheckBoxPinnacleBet03.AutoSize = True
        Me.CheckBoxPinnacleBet03.Enabled = False
        Me.CheckBoxPinnacleBet03.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxPinnacleBet03.Name = "CheckBoxPinnacleBet03"
        Me.CheckBoxPinnacleBet03.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPinnacleBet03.TabIndex = 7
        Me.CheckBoxPinnacleBet03.UseVisualStyleBackColor = True
        '
        'LabelPinnacleBet03
        '
        Me.LabelPinnacleBet03.AutoSize = True
        Me.LabelPinnacleBet03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPinnacleBet03.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinnacleBet03.ForeColor = System.Drawing.Color.Silver
        Me.LabelPinnacleBet03.Location = New System.Drawing.Point(40, 117)
        Me.LabelPinnacleBet03.Name = "LabelPinnacleBet03"
        Me.LabelPinnacleBet03.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinnacleBet03.Size = New System.Drawing.Size(64, 17)
        Me.LabelPinnacleBet03.TabIndex = 6
        Me.LabelPinnacleBet03.Text = "PINNACLE"
        Me.LabelPinnacleBet03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPayoutBet03
        '
        Me.LabelPayoutBet03.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayoutBet03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayoutBet03.ForeColor = System.Drawing.Color.Gray
        Me.LabelPayoutBet03.Location = New System.Drawing.Point(120, 116)
        Me.LabelPayoutBet03.Name = "LabelPayoutBet03"
        Me.LabelPayoutBet03.Size = New System.Drawing.Size(144, 18)
        Me.LabelPayoutBet03.TabIndex = 5
        Me.LabelPayoutBet03.Text = "Payout: 999999.00"
        Me.LabelPayoutBet03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBetSizeBet03
        '
        Me.TextBoxBetSizeBet03.BackColor = System.Drawing.Color.White
        Me.TextBoxBetSizeBet03.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBetSizeBet03.Location = New System.Drawing.Point(120, 85)
        Me.TextBoxBetSizeBet03.Name = "TextBoxBetSizeBet03"
        Me.TextBoxBetSizeBet03.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxBetSizeBet03.TabIndex = 4
        Me.TextBoxBetSizeBet03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOddsBet03
        '
        Me.TextBoxOddsBet03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxOddsBet03.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOddsBet03.Location = New System.Drawing.Point(19, 85)
        Me.TextBoxOddsBet03.Name = "TextBoxOddsBet03"
        Me.TextBoxOddsBet03.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxOddsBet03.TabIndex = 3
        Me.TextBoxOddsBet03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDesBet03
        '
        Me.LabelDesBet03.BackColor = System.Drawing.Color.Transparent
        Me.LabelDesBet03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDesBet03.Location = New System.Drawing.Point(16, 36)
        Me.LabelDesBet03.Name = "LabelDesBet03"
        Me.LabelDesBet03.Size = New System.Drawing.Size(248, 46)
        Me.LabelDesBet03.TabIndex = 2
        Me.LabelDesBet03.Text = "Arizona Diamondbacks at Washington Nationals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moneyline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arizona Diam" &
    "ondbacks"
        '
        'PanelTopBet03
        '
        Me.PanelTopBet03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTopBet03.Controls.Add(Me.PictureBoxDelBet03)
        Me.PanelTopBet03.Controls.Add(Me.LabelBet03)
        Me.PanelTopBet03.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopBet03.Name = "PanelTopBet03"
        Me.PanelTopBet03.Size = New System.Drawing.Size(275, 24)
        Me.PanelTopBet03.TabIndex = 1
        '
        'PictureBoxDelBet03
        '
        Me.PictureBoxDelBet03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDelBet03.Image = CType(resources.GetObject("PictureBoxDelBet03.Image"), System.Drawing.Image)
        Me.PictureBoxDelBet03.Location = New System.Drawing.Point(252, 4)
        Me.PictureBoxDelBet03.Name = "PictureBoxDelBet03"
        Me.PictureBoxDelBet03.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDelBet03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDelBet03.TabIndex = 2
        Me.PictureBoxDelBet03.TabStop = False
        '
        'LabelBet03
        '
        Me.LabelBet03.BackColor = System.Drawing.Color.Transparent
        Me.LabelBet03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBet03.Location = New System.Drawing.Point(0, 0)
        Me.LabelBet03.Name = "LabelBet03"
        Me.LabelBet03.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LabelBet03.Size = New System.Drawing.Size(186, 22)
        Me.LabelBet03.TabIndex = 0
        Me.LabelBet03.Text = "Arizona Diamondbacks"
        Me.LabelBet03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBets
        '
        Me.PanelBets.AutoScroll = True
        Me.PanelBets.BackColor = System.Drawing.Color.White
        Me.PanelBets.Controls.Add(Me.PanelBet01)
        Me.PanelBets.Controls.Add(Me.PanelBet02)
        Me.PanelBets.Controls.Add(Me.PanelBet03)
        Me.PanelBets.Controls.Add(Me.PanelBet04)
        Me.PanelBets.Controls.Add(Me.PanelBet05)
        Me.PanelBets.Controls.Add(Me.PanelBottom)
        Me.PanelBets.Location = New System.Drawing.Point(1, 24)
        Me.PanelBets.Name = "PanelBets"
        Me.PanelBets.Size = New System.Drawing.Size(293, 448)
        Me.PanelBets.TabIndex = 161
        '
        'PanelBottom
        '
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 744)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(276, 12)
        Me.PanelBottom.TabIndex = 163
        '
        'PanelBet05
        '
        Me.PanelBet05.BackColor = System.Drawing.Color.White
        Me.PanelBet05.Controls.Add(Me.CheckBoxPinnacleBet05)
        Me.PanelBet05.Controls.Add(Me.LabelPinnacleBet05)
        Me.PanelBet05.Controls.Add(Me.LabelPayoutBet05)
        Me.PanelBet05.Controls.Add(Me.TextBoxBetSizeBet05)
        Me.PanelBet05.Controls.Add(Me.TextBoxOddsBet05)
        Me.PanelBet05.Controls.Add(Me.LabelDesBet05)
        Me.PanelBet05.Controls.Add(Me.PanelTopBet05)
        Me.PanelBet05.Location = New System.Drawing.Point(1, 596)
        Me.PanelBet05.Name = "PanelBet05"
        Me.PanelBet05.Size = New System.Drawing.Size(275, 148)
        Me.PanelBet05.TabIndex = 162
        Me.PanelBet05.Visible = False
        '
        'CheckBoxPinnacleBet05
        '
        Me.CheckBoxPinnacleBet05.AutoSize = True
        Me.CheckBoxPinnacleBet05.Enabled = False
        Me.CheckBoxPinnacleBet05.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxPinnacleBet05.Name = "CheckBoxPinnacleBet05"
        Me.CheckBoxPinnacleBet05.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPinnacleBet05.TabIndex = 7
        Me.CheckBoxPinnacleBet05.UseVisualStyleBackColor = True
        '
        'LabelPinnacleBet05
        '
        Me.LabelPinnacleBet05.AutoSize = True
        Me.LabelPinnacleBet05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPinnacleBet05.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinnacleBet05.ForeColor = System.Drawing.Color.Silver
        Me.LabelPinnacleBet05.Location = New System.Drawing.Point(40, 117)
        Me.LabelPinnacleBet05.Name = "LabelPinnacleBet05"
        Me.LabelPinnacleBet05.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinnacleBet05.Size = New System.Drawing.Size(64, 17)
        Me.LabelPinnacleBet05.TabIndex = 6
        Me.LabelPinnacleBet05.Text = "PINNACLE"
        Me.LabelPinnacleBet05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPayoutBet05
        '
        Me.LabelPayoutBet05.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayoutBet05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayoutBet05.ForeColor = System.Drawing.Color.Gray
        Me.LabelPayoutBet05.Location = New System.Drawing.Point(120, 116)
        Me.LabelPayoutBet05.Name = "LabelPayoutBet05"
        Me.LabelPayoutBet05.Size = New System.Drawing.Size(144, 18)
        Me.LabelPayoutBet05.TabIndex = 5
        Me.LabelPayoutBet05.Text = "Payout: 999999.00"
        Me.LabelPayoutBet05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBetSizeBet05
        '
        Me.TextBoxBetSizeBet05.BackColor = System.Drawing.Color.White
        Me.TextBoxBetSizeBet05.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBetSizeBet05.Location = New System.Drawing.Point(120, 85)
        Me.TextBoxBetSizeBet05.Name = "TextBoxBetSizeBet05"
        Me.TextBoxBetSizeBet05.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxBetSizeBet05.TabIndex = 4
        Me.TextBoxBetSizeBet05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOddsBet05
        '
        Me.TextBoxOddsBet05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxOddsBet05.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOddsBet05.Location = New System.Drawing.Point(19, 85)
        Me.TextBoxOddsBet05.Name = "TextBoxOddsBet05"
        Me.TextBoxOddsBet05.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxOddsBet05.TabIndex = 3
        Me.TextBoxOddsBet05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDesBet05
        '
        Me.LabelDesBet05.BackColor = System.Drawing.Color.Transparent
        Me.LabelDesBet05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDesBet05.Location = New System.Drawing.Point(16, 36)
        Me.LabelDesBet05.Name = "LabelDesBet05"
        Me.LabelDesBet05.Size = New System.Drawing.Size(248, 46)
        Me.LabelDesBet05.TabIndex = 2
        Me.LabelDesBet05.Text = "Arizona Diamondbacks at Washington Nationals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moneyline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arizona Diam" &
    "ondbacks"
        '
        'PanelTopBet05
        '
        Me.PanelTopBet05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTopBet05.Controls.Add(Me.PictureBoxDelBet05)
        Me.PanelTopBet05.Controls.Add(Me.LabelBet05)
        Me.PanelTopBet05.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopBet05.Name = "PanelTopBet05"
        Me.PanelTopBet05.Size = New System.Drawing.Size(275, 24)
        Me.PanelTopBet05.TabIndex = 1
        '
        'PictureBoxDelBet05
        '
        Me.PictureBoxDelBet05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDelBet05.Image = CType(resources.GetObject("PictureBoxDelBet05.Image"), System.Drawing.Image)
        Me.PictureBoxDelBet05.Location = New System.Drawing.Point(252, 4)
        Me.PictureBoxDelBet05.Name = "PictureBoxDelBet05"
        Me.PictureBoxDelBet05.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDelBet05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDelBet05.TabIndex = 2
        Me.PictureBoxDelBet05.TabStop = False
        '
        'LabelBet05
        '
        Me.LabelBet05.BackColor = System.Drawing.Color.Transparent
        Me.LabelBet05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBet05.Location = New System.Drawing.Point(0, 0)
        Me.LabelBet05.Name = "LabelBet05"
        Me.LabelBet05.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LabelBet05.Size = New System.Drawing.Size(186, 22)
        Me.LabelBet05.TabIndex = 0
        Me.LabelBet05.Text = "Arizona Diamondbacks"
        Me.LabelBet05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBet04
        '
        Me.PanelBet04.BackColor = System.Drawing.Color.White
        Me.PanelBet04.Controls.Add(Me.CheckBoxPinnacleBet04)
        Me.PanelBet04.Controls.Add(Me.LabelPinnacleBet04)
        Me.PanelBet04.Controls.Add(Me.LabelPayoutBet04)
        Me.PanelBet04.Controls.Add(Me.TextBoxBetSizeBet04)
        Me.PanelBet04.Controls.Add(Me.TextBoxOddsBet04)
        Me.PanelBet04.Controls.Add(Me.LabelDesBet04)
        Me.PanelBet04.Controls.Add(Me.PanelTopBet04)
        Me.PanelBet04.Location = New System.Drawing.Point(0, 447)
        Me.PanelBet04.Name = "PanelBet04"
        Me.PanelBet04.Size = New System.Drawing.Size(275, 148)
        Me.PanelBet04.TabIndex = 161
        Me.PanelBet04.Visible = False
        '
        'CheckBoxPinnacleBet04
        '
        Me.CheckBoxPinnacleBet04.AutoSize = True
        Me.CheckBoxPinnacleBet04.Enabled = False
        Me.CheckBoxPinnacleBet04.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxPinnacleBet04.Name = "CheckBoxPinnacleBet04"
        Me.CheckBoxPinnacleBet04.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPinnacleBet04.TabIndex = 7
        Me.CheckBoxPinnacleBet04.UseVisualStyleBackColor = True
        '
        'LabelPinnacleBet04
        '
        Me.LabelPinnacleBet04.AutoSize = True
        Me.LabelPinnacleBet04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPinnacleBet04.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinnacleBet04.ForeColor = System.Drawing.Color.Silver
        Me.LabelPinnacleBet04.Location = New System.Drawing.Point(40, 117)
        Me.LabelPinnacleBet04.Name = "LabelPinnacleBet04"
        Me.LabelPinnacleBet04.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinnacleBet04.Size = New System.Drawing.Size(64, 17)
        Me.LabelPinnacleBet04.TabIndex = 6
        Me.LabelPinnacleBet04.Text = "PINNACLE"
        Me.LabelPinnacleBet04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPayoutBet04
        '
        Me.LabelPayoutBet04.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayoutBet04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayoutBet04.ForeColor = System.Drawing.Color.Gray
        Me.LabelPayoutBet04.Location = New System.Drawing.Point(120, 116)
        Me.LabelPayoutBet04.Name = "LabelPayoutBet04"
        Me.LabelPayoutBet04.Size = New System.Drawing.Size(144, 18)
        Me.LabelPayoutBet04.TabIndex = 5
        Me.LabelPayoutBet04.Text = "Payout: 999999.00"
        Me.LabelPayoutBet04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBetSizeBet04
        '
        Me.TextBoxBetSizeBet04.BackColor = System.Drawing.Color.White
        Me.TextBoxBetSizeBet04.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBetSizeBet04.Location = New System.Drawing.Point(120, 85)
        Me.TextBoxBetSizeBet04.Name = "TextBoxBetSizeBet04"
        Me.TextBoxBetSizeBet04.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxBetSizeBet04.TabIndex = 4
        Me.TextBoxBetSizeBet04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOddsBet04
        '
        Me.TextBoxOddsBet04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxOddsBet04.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOddsBet04.Location = New System.Drawing.Point(19, 85)
        Me.TextBoxOddsBet04.Name = "TextBoxOddsBet04"
        Me.TextBoxOddsBet04.Size = New System.Drawing.Size(85, 23)
        Me.TextBoxOddsBet04.TabIndex = 3
        Me.TextBoxOddsBet04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDesBet04
        '
        Me.LabelDesBet04.BackColor = System.Drawing.Color.Transparent
        Me.LabelDesBet04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDesBet04.Location = New System.Drawing.Point(16, 36)
        Me.LabelDesBet04.Name = "LabelDesBet04"
        Me.LabelDesBet04.Size = New System.Drawing.Size(248, 46)
        Me.LabelDesBet04.TabIndex = 2
        Me.LabelDesBet04.Text = "Arizona Diamondbacks at Washington Nationals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moneyline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arizona Diam" &
    "ondbacks"
        '
        'PanelTopBet04
        '
        Me.PanelTopBet04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTopBet04.Controls.Add(Me.PictureBoxDelBet04)
        Me.PanelTopBet04.Controls.Add(Me.LabelBet04)
        Me.PanelTopBet04.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopBet04.Name = "PanelTopBet04"
        Me.PanelTopBet04.Size = New System.Drawing.Size(275, 24)
        Me.PanelTopBet04.TabIndex = 1
        '
        'PictureBoxDelBet04
        '
        Me.PictureBoxDelBet04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDelBet04.Image = CType(resources.GetObject("PictureBoxDelBet04.Image"), System.Drawing.Image)
        Me.PictureBoxDelBet04.Location = New System.Drawing.Point(252, 4)
        Me.PictureBoxDelBet04.Name = "PictureBoxDelBet04"
        Me.PictureBoxDelBet04.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDelBet04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDelBet04.TabIndex = 2
        Me.PictureBoxDelBet04.TabStop = False
        '
        'LabelBet04
        '
        Me.LabelBet04.BackColor = System.Drawing.Color.Transparent
        Me.LabelBet04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBet04.Location = New System.Drawing.Point(0, 0)
        Me.LabelBet04.Name = "LabelBet04"
        Me.LabelBet04.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LabelBet04.Size = New System.Drawing.Size(186, 22)
        Me.LabelBet04.TabIndex = 0
        Me.LabelBet04.Text = "Arizona Diamondbacks"
        Me.LabelBet04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRemoveAllBets
        '
        Me.LabelRemoveAllBets.AutoSize = True
        Me.LabelRemoveAllBets.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemoveAllBets.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveAllBets.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveAllBets.ForeColor = System.Drawing.Color.Blue
        Me.LabelRemoveAllBets.Location = New System.Drawing.Point(170, 5)
        Me.LabelRemoveAllBets.Name = "LabelRemoveAllBets"
        Me.LabelRemoveAllBets.Size = New System.Drawing.Size(98, 13)
        Me.LabelRemoveAllBets.TabIndex = 157
        Me.LabelRemoveAllBets.Text = "Remove all bets"
        Me.LabelRemoveAllBets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormBetSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(295, 511)
        Me.Controls.Add(Me.PanelBets)
        Me.Controls.Add(Me.PanelPlaceBetBorder)
        Me.Controls.Add(Me.LabelRemoveAllBets)
        Me.Controls.Add(Me.LabelPlaceBets)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBetSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bet Slip"
        CType(Me.PictureBoxDelBet01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTopBet01.ResumeLayout(False)
        Me.PanelTopBet01.PerformLayout()
        Me.PanelBet01.ResumeLayout(False)
        Me.PanelBet01.PerformLayout()
        Me.PanelBet02.ResumeLayout(False)
        Me.PanelBet02.PerformLayout()
        Me.PanelTopBet02.ResumeLayout(False)
        Me.PanelTopBet02.PerformLayout()
        CType(Me.PictureBoxDelBet02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBet03.ResumeLayout(False)
        Me.PanelBet03.PerformLayout()
        Me.PanelTopBet03.ResumeLayout(False)
        Me.PanelTopBet03.PerformLayout()
        CType(Me.PictureBoxDelBet03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBets.ResumeLayout(False)
        Me.PanelBet05.ResumeLayout(False)
        Me.PanelBet05.PerformLayout()
        Me.PanelTopBet05.ResumeLayout(False)
        Me.PanelTopBet05.PerformLayout()
        CType(Me.PictureBoxDelBet05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBet04.ResumeLayout(False)
        Me.PanelBet04.PerformLayout()
        Me.PanelTopBet04.ResumeLayout(False)
        Me.PanelTopBet04.PerformLayout()
        CType(Me.PictureBoxDelBet04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
