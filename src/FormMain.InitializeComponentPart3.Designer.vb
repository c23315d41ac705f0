Partial Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.LabelMlBet.Name = "LabelMlBet"
        Me.LabelMlBet.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlBet.Size = New System.Drawing.Size(30, 19)
        Me.LabelMlBet.TabIndex = 138
        Me.LabelMlBet.Text = "BET"
        Me.LabelMlBet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlOddsHome
        '
        Me.LabelMlOddsHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlOddsHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlOddsHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlOddsHome.Location = New System.Drawing.Point(92, 72)
        Me.LabelMlOddsHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlOddsHome.Name = "LabelMlOddsHome"
        Me.LabelMlOddsHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlOddsHome.Size = New System.Drawing.Size(42, 19)
        Me.LabelMlOddsHome.TabIndex = 135
        Me.LabelMlOddsHome.Text = "2.042"
        Me.LabelMlOddsHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlOddsAway
        '
        Me.LabelMlOddsAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlOddsAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlOddsAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlOddsAway.Location = New System.Drawing.Point(92, 43)
        Me.LabelMlOddsAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlOddsAway.Name = "LabelMlOddsAway"
        Me.LabelMlOddsAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlOddsAway.Size = New System.Drawing.Size(42, 19)
        Me.LabelMlOddsAway.TabIndex = 134
        Me.LabelMlOddsAway.Text = "2.042"
        Me.LabelMlOddsAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlOdds
        '
        Me.LabelMlOdds.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlOdds.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlOdds.ForeColor = System.Drawing.Color.Silver
        Me.LabelMlOdds.Location = New System.Drawing.Point(92, 22)
        Me.LabelMlOdds.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlOdds.Name = "LabelMlOdds"
        Me.LabelMlOdds.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlOdds.Size = New System.Drawing.Size(42, 19)
        Me.LabelMlOdds.TabIndex = 133
        Me.LabelMlOdds.Text = "ODDS"
        Me.LabelMlOdds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlEv
        '
        Me.LabelMlEv.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlEv.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlEv.ForeColor = System.Drawing.Color.Silver
        Me.LabelMlEv.Location = New System.Drawing.Point(139, 22)
        Me.LabelMlEv.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlEv.Name = "LabelMlEv"
        Me.LabelMlEv.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlEv.Size = New System.Drawing.Size(60, 19)
        Me.LabelMlEv.TabIndex = 132
        Me.LabelMlEv.Text = "EV"
        Me.LabelMlEv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlProb
        '
        Me.LabelMlProb.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlProb.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlProb.ForeColor = System.Drawing.Color.Silver
        Me.LabelMlProb.Location = New System.Drawing.Point(48, 22)
        Me.LabelMlProb.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlProb.Name = "LabelMlProb"
        Me.LabelMlProb.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlProb.Size = New System.Drawing.Size(42, 19)
        Me.LabelMlProb.TabIndex = 131
        Me.LabelMlProb.Text = "PROB"
        Me.LabelMlProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMlEvAway
        '
        Me.PanelMlEvAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelMlEvAway.Controls.Add(Me.PanelMlAwayBreakEven)
        Me.PanelMlEvAway.Controls.Add(Me.PanelMlEvAway2)
        Me.PanelMlEvAway.Location = New System.Drawing.Point(138, 43)
        Me.PanelMlEvAway.Name = "PanelMlEvAway"
        Me.PanelMlEvAway.Size = New System.Drawing.Size(60, 19)
        Me.PanelMlEvAway.TabIndex = 114
        '
        'PanelMlAwayBreakEven
        '
        Me.PanelMlAwayBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelMlAwayBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelMlAwayBreakEven.Name = "PanelMlAwayBreakEven"
        Me.PanelMlAwayBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelMlAwayBreakEven.TabIndex = 110
        '
        'PanelMlEvAway2
        '
        Me.PanelMlEvAway2.BackColor = System.Drawing.Color.Silver
        Me.PanelMlEvAway2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlEvAway2.Controls.Add(Me.PanelMlEvAway3)
        Me.PanelMlEvAway2.Location = New System.Drawing.Point(0, 3)
        Me.PanelMlEvAway2.Name = "PanelMlEvAway2"
        Me.PanelMlEvAway2.Size = New System.Drawing.Size(60, 12)
        Me.PanelMlEvAway2.TabIndex = 109
        '
        'PanelMlEvAway3
        '
        Me.PanelMlEvAway3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelMlEvAway3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlEvAway3.Controls.Add(Me.LabelMlEvAway)
        Me.PanelMlEvAway3.Location = New System.Drawing.Point(0, 0)
        Me.PanelMlEvAway3.Name = "PanelMlEvAway3"
        Me.PanelMlEvAway3.Size = New System.Drawing.Size(23, 12)
        Me.PanelMlEvAway3.TabIndex = 97
        '
        'LabelMlEvAway
        '
        Me.LabelMlEvAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlEvAway.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlEvAway.ForeColor = System.Drawing.Color.Black
        Me.LabelMlEvAway.Location = New System.Drawing.Point(-2, -2)
        Me.LabelMlEvAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlEvAway.Name = "LabelMlEvAway"
        Me.LabelMlEvAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlEvAway.Size = New System.Drawing.Size(30, 15)
        Me.LabelMlEvAway.TabIndex = 134
        Me.LabelMlEvAway.Text = "1.00"
        Me.LabelMlEvAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMlTeam
        '
        Me.LabelMlTeam.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlTeam.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlTeam.ForeColor = System.Drawing.Color.Silver
        Me.LabelMlTeam.Location = New System.Drawing.Point(2, 22)
        Me.LabelMlTeam.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlTeam.Name = "LabelMlTeam"
        Me.LabelMlTeam.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlTeam.Size = New System.Drawing.Size(48, 19)
        Me.LabelMlTeam.TabIndex = 130
        Me.LabelMlTeam.Text = "TEAM"
        Me.LabelMlTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMlEvHome
        '
        Me.PanelMlEvHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelMlEvHome.Controls.Add(Me.PanelMlHomeBreakEven)
        Me.PanelMlEvHome.Controls.Add(Me.PanelMlEvHome2)
        Me.PanelMlEvHome.Location = New System.Drawing.Point(139, 72)
        Me.PanelMlEvHome.Name = "PanelMlEvHome"
        Me.PanelMlEvHome.Size = New System.Drawing.Size(60, 19)
        Me.PanelMlEvHome.TabIndex = 129
        '
        'PanelMlHomeBreakEven
        '
        Me.PanelMlHomeBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelMlHomeBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelMlHomeBreakEven.Name = "PanelMlHomeBreakEven"
        Me.PanelMlHomeBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelMlHomeBreakEven.TabIndex = 110
        '
        'PanelMlEvHome2
        '
        Me.PanelMlEvHome2.BackColor = System.Drawing.Color.Silver
        Me.PanelMlEvHome2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlEvHome2.Controls.Add(Me.PanelMlEvHome3)
        Me.PanelMlEvHome2.Location = New System.Drawing.Point(0, 3)
        Me.PanelMlEvHome2.Name = "PanelMlEvHome2"
        Me.PanelMlEvHome2.Size = New System.Drawing.Size(60, 12)
        Me.PanelMlEvHome2.TabIndex = 109
        '
        'PanelMlEvHome3
        '
        Me.PanelMlEvHome3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelMlEvHome3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlEvHome3.Controls.Add(Me.LabelMlEvHome)
        Me.PanelMlEvHome3.Location = New System.Drawing.Point(0, 0)
        Me.PanelMlEvHome3.Name = "PanelMlEvHome3"
        Me.PanelMlEvHome3.Size = New System.Drawing.Size(25, 12)
        Me.PanelMlEvHome3.TabIndex = 97
        '
        'LabelMlEvHome
        '
        Me.LabelMlEvHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlEvHome.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlEvHome.ForeColor = System.Drawing.Color.Black
        Me.LabelMlEvHome.Location = New System.Drawing.Point(-2, -2)
        Me.LabelMlEvHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlEvHome.Name = "LabelMlEvHome"
        Me.LabelMlEvHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlEvHome.Size = New System.Drawing.Size(30, 15)
        Me.LabelMlEvHome.TabIndex = 135
        Me.LabelMlEvHome.Text = "1.00"
        Me.LabelMlEvHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMlProbHome2
        '
        Me.LabelMlProbHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlProbHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlProbHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlProbHome2.Location = New System.Drawing.Point(49, 72)
        Me.LabelMlProbHome2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlProbHome2.Name = "LabelMlProbHome2"
        Me.LabelMlProbHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlProbHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelMlProbHome2.TabIndex = 125
        Me.LabelMlProbHome2.Text = "56%"
        Me.LabelMlProbHome2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlTeamHome
        '
        Me.LabelMlTeamHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlTeamHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlTeamHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlTeamHome.Location = New System.Drawing.Point(1, 72)
        Me.LabelMlTeamHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlTeamHome.Name = "LabelMlTeamHome"
        Me.LabelMlTeamHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlTeamHome.Size = New System.Drawing.Size(48, 19)
        Me.LabelMlTeamHome.TabIndex = 123
        Me.LabelMlTeamHome.Text = "NYY"
        Me.LabelMlTeamHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlTeamAway
        '
        Me.LabelMlTeamAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlTeamAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlTeamAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlTeamAway.Location = New System.Drawing.Point(1, 43)
        Me.LabelMlTeamAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlTeamAway.Name = "LabelMlTeamAway"
        Me.LabelMlTeamAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlTeamAway.Size = New System.Drawing.Size(48, 19)
        Me.LabelMlTeamAway.TabIndex = 122
        Me.LabelMlTeamAway.Text = "ARI"
        Me.LabelMlTeamAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMlProbAway2
        '
        Me.LabelMlProbAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlProbAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlProbAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMlProbAway2.Location = New System.Drawing.Point(48, 43)
        Me.LabelMlProbAway2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMlProbAway2.Name = "LabelMlProbAway2"
        Me.LabelMlProbAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMlProbAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelMlProbAway2.TabIndex = 59
        Me.LabelMlProbAway2.Text = "44%"
        Me.LabelMlProbAway2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMoneyline2
        '
        Me.LabelMoneyline2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelMoneyline2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMoneyline2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMoneyline2.Location = New System.Drawing.Point(0, 0)
        Me.LabelMoneyline2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMoneyline2.Name = "LabelMoneyline2"
        Me.LabelMoneyline2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.LabelMoneyline2.Size = New System.Drawing.Size(232, 19)
        Me.LabelMoneyline2.TabIndex = 55
        Me.LabelMoneyline2.Text = "MONEYLINE"
        Me.LabelMoneyline2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRoof
        '
        Me.LabelRoof.AutoSize = True
        Me.LabelRoof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRoof.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRoof.Location = New System.Drawing.Point(17, 72)
        Me.LabelRoof.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelRoof.Name = "LabelRoof"
        Me.LabelRoof.Size = New System.Drawing.Size(92, 13)
        Me.LabelRoof.TabIndex = 139
        Me.LabelRoof.Text = "*Retractable roof"
        Me.LabelRoof.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelRoof.Visible = False
        '
        'ComboBoxUmpires
        '
        Me.ComboBoxUmpires.BackColor = System.Drawing.Color.White
        Me.ComboBoxUmpires.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUmpires.FormattingEnabled = True
        Me.ComboBoxUmpires.Location = New System.Drawing.Point(293, 111)
        Me.ComboBoxUmpires.Name = "ComboBoxUmpires"
        Me.ComboBoxUmpires.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxUmpires.TabIndex = 138
        Me.ComboBoxUmpires.Visible = False
        '
        'LabelMatchupDateTime
        '
        Me.LabelMatchupDateTime.AutoSize = True
        Me.LabelMatchupDateTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMatchupDateTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMatchupDateTime.Location = New System.Drawing.Point(17, 37)
        Me.LabelMatchupDateTime.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.LabelMatchupDateTime.Name = "LabelMatchupDateTime"
        Me.LabelMatchupDateTime.Size = New System.Drawing.Size(184, 16)
        Me.LabelMatchupDateTime.TabIndex = 136
        Me.LabelMatchupDateTime.Text = "1:10 PM, September 30, 2016 "
        Me.LabelMatchupDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBallpark
        '
        Me.LabelBallpark.AutoSize = True
        Me.LabelBallpark.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBallpark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelBallpark.Location = New System.Drawing.Point(17, 54)
        Me.LabelBallpark.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.LabelBallpark.Name = "LabelBallpark"
        Me.LabelBallpark.Size = New System.Drawing.Size(294, 16)
        Me.LabelBallpark.TabIndex = 112
        Me.LabelBallpark.Tag = ""
        Me.LabelBallpark.Text = "Great American Ballpark, PF: +7%, Weather: -6%"
        Me.LabelBallpark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxUmpire
        '
        Me.PictureBoxUmpire.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxUmpire.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxUmpire.Image = CType(resources.GetObject("PictureBoxUmpire.Image"), System.Drawing.Image)
        Me.PictureBoxUmpire.Location = New System.Drawing.Point(98, 91)
        Me.PictureBoxUmpire.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxUmpire.Name = "PictureBoxUmpire"
        Me.PictureBoxUmpire.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxUmpire.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxUmpire.TabIndex = 128
        Me.PictureBoxUmpire.TabStop = False
        '
        'PanelWeather
        '
        Me.PanelWeather.Controls.Add(Me.LabelWindOff)
        Me.PanelWeather.Controls.Add(Me.LabelWind)
        Me.PanelWeather.Controls.Add(Me.LabelTemp2)
        Me.PanelWeather.Controls.Add(Me.LabelForecast)
        Me.PanelWeather.Controls.Add(Me.LabelTemp1)
        Me.PanelWeather.Controls.Add(Me.PictureBoxWeather1)
        Me.PanelWeather.Controls.Add(Me.PictureBoxWeather2)
        Me.PanelWeather.Location = New System.Drawing.Point(458, 36)
        Me.PanelWeather.Name = "PanelWeather"
        Me.PanelWeather.Size = New System.Drawing.Size(184, 120)
        Me.PanelWeather.TabIndex = 140
        '
        'LabelWindOff
        '
        Me.LabelWindOff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWindOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelWindOff.Location = New System.Drawing.Point(12, 72)
        Me.LabelWindOff.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelWindOff.Name = "LabelWindOff"
        Me.LabelWindOff.Size = New System.Drawing.Size(169, 43)
        Me.LabelWindOff.TabIndex = 140
        Me.LabelWindOff.Text = "Wind (speed and direction) is currently not a factor in the simulation algorithm."
        '
        'LabelWind
        '
        Me.LabelWind.AutoSize = True
        Me.LabelWind.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelWind.Location = New System.Drawing.Point(46, 45)
        Me.LabelWind.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelWind.Name = "LabelWind"
        Me.LabelWind.Size = New System.Drawing.Size(94, 13)
        Me.LabelWind.TabIndex = 120
        Me.LabelWind.Text = "7 m/s In from E"
        Me.LabelWind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTemp2
        '
        Me.LabelTemp2.AutoSize = True
        Me.LabelTemp2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTemp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTemp2.Location = New System.Drawing.Point(104, 9)
        Me.LabelTemp2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelTemp2.Name = "LabelTemp2"
        Me.LabelTemp2.Size = New System.Drawing.Size(36, 13)
        Me.LabelTemp2.TabIndex = 118
        Me.LabelTemp2.Text = "(74 F)"
        Me.LabelTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelForecast
        '
        Me.LabelForecast.AutoSize = True
        Me.LabelForecast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelForecast.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelForecast.Location = New System.Drawing.Point(46, 26)
        Me.LabelForecast.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelForecast.Name = "LabelForecast"
        Me.LabelForecast.Size = New System.Drawing.Size(135, 13)
        Me.LabelForecast.TabIndex = 117
        Me.LabelForecast.Text = "Chance of a Thunderstorm"
        Me.LabelForecast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTemp1
        '
        Me.LabelTemp1.AutoSize = True
        Me.LabelTemp1.BackColor = System.Drawing.Color.Transparent
        Me.LabelTemp1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTemp1.ForeColor = System.Drawing.Color.White
        Me.LabelTemp1.Location = New System.Drawing.Point(45, 6)
        Me.LabelTemp1.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTemp1.Name = "LabelTemp1"
        Me.LabelTemp1.Size = New System.Drawing.Size(53, 19)
        Me.LabelTemp1.TabIndex = 116
        Me.LabelTemp1.Text = "104 F"
        Me.LabelTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxWeather1
        '
        Me.PictureBoxWeather1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxWeather1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxWeather1.Image = CType(resources.GetObject("PictureBoxWeather1.Image"), System.Drawing.Image)
        Me.PictureBoxWeather1.Location = New System.Drawing.Point(8, 6)
        Me.PictureBoxWeather1.Name = "PictureBoxWeather1"
        Me.PictureBoxWeather1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxWeather1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxWeather1.TabIndex = 112
        Me.PictureBoxWeather1.TabStop = False
        '
        'PictureBoxWeather2
        '
        Me.PictureBoxWeather2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxWeather2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxWeather2.Image = CType(resources.GetObject("PictureBoxWeather2.Image"), System.Drawing.Image)
        Me.PictureBoxWeather2.Location = New System.Drawing.Point(8, 38)
        Me.PictureBoxWeather2.Name = "PictureBoxWeather2"
        Me.PictureBoxWeather2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxWeather2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxWeather2.TabIndex = 119
        Me.PictureBoxWeather2.TabStop = False
        '
        'LabelUmpire
        '
        Me.LabelUmpire.AutoSize = True
        Me.LabelUmpire.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpire.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelUmpire.Location = New System.Drawing.Point(22, 93)
        Me.LabelUmpire.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.LabelUmpire.Name = "LabelUmpire"
        Me.LabelUmpire.Size = New System.Drawing.Size(69, 13)
        Me.LabelUmpire.TabIndex = 137
        Me.LabelUmpire.Text = "HP Umpire:"
        Me.LabelUmpire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelUmpireStatus
        '
        Me.PanelUmpireStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelUmpireStatus.Controls.Add(Me.LabelUmpireStatusDel)
        Me.PanelUmpireStatus.Controls.Add(Me.LabelUmpireStatusCust)
        Me.PanelUmpireStatus.Controls.Add(Me.LabelUmpireStatusConf)
        Me.PanelUmpireStatus.Location = New System.Drawing.Point(98, 111)
        Me.PanelUmpireStatus.Name = "PanelUmpireStatus"
        Me.PanelUmpireStatus.Size = New System.Drawing.Size(178, 15)
        Me.PanelUmpireStatus.TabIndex = 126
        '
        'LabelUmpireStatusDel
        '
        Me.LabelUmpireStatusDel.AutoSize = True
        Me.LabelUmpireStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelUmpireStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUmpireStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpireStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelUmpireStatusDel.Location = New System.Drawing.Point(146, 2)
        Me.LabelUmpireStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelUmpireStatusDel.Name = "LabelUmpireStatusDel"
        Me.LabelUmpireStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelUmpireStatusDel.TabIndex = 28
        Me.LabelUmpireStatusDel.Text = "DEL"
        Me.LabelUmpireStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUmpireStatusDel.Visible = False
        '
        'LabelUmpireStatusCust
        '
        Me.LabelUmpireStatusCust.AutoSize = True
        Me.LabelUmpireStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpireStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelUmpireStatusCust.Location = New System.Drawing.Point(96, 2)
        Me.LabelUmpireStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelUmpireStatusCust.Name = "LabelUmpireStatusCust"
        Me.LabelUmpireStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelUmpireStatusCust.TabIndex = 27
        Me.LabelUmpireStatusCust.Text = "CUSTOM"
        Me.LabelUmpireStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUmpireStatusConf
        '
        Me.LabelUmpireStatusConf.AutoSize = True
        Me.LabelUmpireStatusConf.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpireStatusConf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelUmpireStatusConf.Location = New System.Drawing.Point(3, 2)
        Me.LabelUmpireStatusConf.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelUmpireStatusConf.Name = "LabelUmpireStatusConf"
        Me.LabelUmpireStatusConf.Size = New System.Drawing.Size(88, 11)
        Me.LabelUmpireStatusConf.TabIndex = 24
        Me.LabelUmpireStatusConf.Text = "NOT CONFIRMED"
        Me.LabelUmpireStatusConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelLeftSpacer
        '
        Me.PanelLeftSpacer.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLeftSpacer.Location = New System.Drawing.Point(977, 0)
        Me.PanelLeftSpacer.Name = "PanelLeftSpacer"
        Me.PanelLeftSpacer.Size = New System.Drawing.Size(21, 635)
        Me.PanelLeftSpacer.TabIndex = 122
        '
        'LabelUmpire2
        '
        Me.LabelUmpire2.AutoSize = True
        Me.LabelUmpire2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpire2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelUmpire2.Location = New System.Drawing.Point(116, 92)
        Me.LabelUmpire2.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelUmpire2.Name = "LabelUmpire2"
        Me.LabelUmpire2.Size = New System.Drawing.Size(226, 14)
        Me.LabelUmpire2.TabIndex = 127
        Me.LabelUmpire2.Text = "MLB umpire, Strikeouts: 0%, Walks: 0%"
        '
        'PanelSim6
        '
        Me.PanelSim6.BackColor = System.Drawing.Color.Transparent
        Me.PanelSim6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelSim6.Controls.Add(Me.PanelSim5)
        Me.PanelSim6.Controls.Add(Me.LabelMatchupSimulation)
        Me.PanelSim6.Controls.Add(Me.PanelSim)
        Me.PanelSim6.Controls.Add(Me.PanelSim4)
        Me.PanelSim6.Location = New System.Drawing.Point(20, 158)
        Me.PanelSim6.Name = "PanelSim6"
        Me.PanelSim6.Size = New System.Drawing.Size(632, 314)
        Me.PanelSim6.TabIndex = 121
        '
        'PanelSim5
        '
        Me.PanelSim5.BackColor = System.Drawing.Color.Transparent
        Me.PanelSim5.Controls.Add(Me.LabelSimulate2)
        Me.PanelSim5.Controls.Add(Me.LabelSimulating)
        Me.PanelSim5.Controls.Add(Me.PanelSim2)
        Me.PanelSim5.Controls.Add(Me.LabelSimTime)
        Me.PanelSim5.Controls.Add(Me.PictureBoxSim)
        Me.PanelSim5.Location = New System.Drawing.Point(9, 31)
        Me.PanelSim5.Name = "PanelSim5"
        Me.PanelSim5.Size = New System.Drawing.Size(613, 34)
        Me.PanelSim5.TabIndex = 112
        '
        'LabelSimulate2
        '
        Me.LabelSimulate2.AutoSize = True
        Me.LabelSimulate2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimulate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSimulate2.Location = New System.Drawing.Point(41, 5)
        Me.LabelSimulate2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSimulate2.Name = "LabelSimulate2"
        Me.LabelSimulate2.Size = New System.Drawing.Size(59, 11)
        Me.LabelSimulate2.TabIndex = 110
        Me.LabelSimulate2.Text = "SIMULATE"
        Me.LabelSimulate2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSimulating
        '
        Me.LabelSimulating.AutoSize = True
        Me.LabelSimulating.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimulating.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSimulating.Location = New System.Drawing.Point(200, 7)
        Me.LabelSimulating.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSimulating.Name = "LabelSimulating"
        Me.LabelSimulating.Size = New System.Drawing.Size(57, 11)
        Me.LabelSimulating.TabIndex = 109
        Me.LabelSimulating.Text = "Simulating..."
        Me.LabelSimulating.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSimulating.Visible = False
        '
        'PanelSim2
        '
        Me.PanelSim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelSim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSim2.Controls.Add(Me.PanelSim3)
        Me.PanelSim2.Location = New System.Drawing.Point(202, 20)
        Me.PanelSim2.Name = "PanelSim2"
        Me.PanelSim2.Size = New System.Drawing.Size(200, 8)
        Me.PanelSim2.TabIndex = 108
        Me.PanelSim2.Visible = False
        '
        'PanelSim3
        '
        Me.PanelSim3.BackColor = System.Drawing.Color.LimeGreen
        Me.PanelSim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSim3.Location = New System.Drawing.Point(0, 0)
        Me.PanelSim3.Name = "PanelSim3"
        Me.PanelSim3.Size = New System.Drawing.Size(48, 8)
        Me.PanelSim3.TabIndex = 97
        '
        'LabelSimTime
        '
        Me.LabelSimTime.AutoSize = True
        Me.LabelSimTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSimTime.Location = New System.Drawing.Point(41, 15)
        Me.LabelSimTime.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSimTime.Name = "LabelSimTime"
        Me.LabelSimTime.Size = New System.Drawing.Size(46, 13)
        Me.LabelSimTime.TabIndex = 28
        Me.LabelSimTime.Text = "Sim time"
        Me.LabelSimTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxSim
        '
        Me.PictureBoxSim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSim.Image = CType(resources.GetObject("PictureBoxSim.Image"), System.Drawing.Image)
        Me.PictureBoxSim.Location = New System.Drawing.Point(7, 4)
        Me.PictureBoxSim.Name = "PictureBoxSim"
        Me.PictureBoxSim.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxSim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSim.TabIndex = 27
        Me.PictureBoxSim.TabStop = False
        '
        'LabelMatchupSimulation
        '
        Me.LabelMatchupSimulation.BackColor = System.Drawing.Color.Silver
        Me.LabelMatchupSimulation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMatchupSimulation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelMatchupSimulation.Location = New System.Drawing.Point(0, 0)
        Me.LabelMatchupSimulation.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.LabelMatchupSimulation.Name = "LabelMatchupSimulation"
        Me.LabelMatchupSimulation.Padding = New System.Windows.Forms.Padding(9, 1, 2, 2)
        Me.LabelMatchupSimulation.Size = New System.Drawing.Size(632, 20)
        Me.LabelMatchupSimulation.TabIndex = 145
        Me.LabelMatchupSimulation.Text = "MATCHUP SIMULATION - powered by The WorkHorse 1.5"
        Me.LabelMatchupSimulation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSim
        '
        Me.PanelSim.BackColor = System.Drawing.Color.Transparent
        Me.PanelSim.Controls.Add(Me.PanelTeamHome2)
        Me.PanelSim.Controls.Add(Me.PanelSpHome2)
        Me.PanelSim.Controls.Add(Me.LabelSimBoxScore)
        Me.PanelSim.Controls.Add(Me.PanelTeamAway2)
        Me.PanelSim.Controls.Add(Me.PanelSpAway2)
        Me.PanelSim.Location = New System.Drawing.Point(9, 183)
        Me.PanelSim.Name = "PanelSim"
        Me.PanelSim.Size = New System.Drawing.Size(620, 125)
        Me.PanelSim.TabIndex = 106
        '
        'PanelTeamHome2
        '
        Me.PanelTeamHome2.BackColor = System.Drawing.Color.Transparent
        Me.PanelTeamHome2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTeamHome2.Controls.Add(Me.LabelTeamColorHome)
        Me.PanelTeamHome2.Controls.Add(Me.LabelOpsHome2)
        Me.PanelTeamHome2.Controls.Add(Me.LabelOpsHome)
        Me.PanelTeamHome2.Controls.Add(Me.LabelRpEraHome2)
        Me.PanelTeamHome2.Controls.Add(Me.LabelConfLineupHome2)
        Me.PanelTeamHome2.Controls.Add(Me.LabelRpEraHome)
        Me.PanelTeamHome2.Controls.Add(Me.LabelRPGHome2)
        Me.PanelTeamHome2.Controls.Add(Me.LabelTeamHome2)
        Me.PanelTeamHome2.Controls.Add(Me.LabelConfLineupHome)
        Me.PanelTeamHome2.Controls.Add(Me.LabelRPGHome)
        Me.PanelTeamHome2.Location = New System.Drawing.Point(141, 3)
        Me.PanelTeamHome2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTeamHome2.Name = "PanelTeamHome2"
        Me.PanelTeamHome2.Size = New System.Drawing.Size(136, 114)
        Me.PanelTeamHome2.TabIndex = 105
        '
        'LabelTeamColorHome
        '
        Me.LabelTeamColorHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelTeamColorHome.Location = New System.Drawing.Point(7, 7)
        Me.LabelTeamColorHome.Name = "LabelTeamColorHome"
        Me.LabelTeamColorHome.Size = New System.Drawing.Size(3, 12)
        Me.LabelTeamColorHome.TabIndex = 108
        Me.LabelTeamColorHome.Text = "Label1"
        '
        'LabelOpsHome2
        '
        Me.LabelOpsHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelOpsHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpsHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOpsHome2.Location = New System.Drawing.Point(84, 63)
        Me.LabelOpsHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelOpsHome2.Name = "LabelOpsHome2"
        Me.LabelOpsHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelOpsHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelOpsHome2.TabIndex = 91
        Me.LabelOpsHome2.Text = "0.765"
        Me.LabelOpsHome2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelOpsHome
        '
        Me.LabelOpsHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelOpsHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpsHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOpsHome.Location = New System.Drawing.Point(4, 63)
        Me.LabelOpsHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelOpsHome.Name = "LabelOpsHome"
        Me.LabelOpsHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelOpsHome.Size = New System.Drawing.Size(78, 19)
        Me.LabelOpsHome.TabIndex = 90
        Me.LabelOpsHome.Text = "OPS"
        Me.LabelOpsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRpEraHome2
        '
        Me.LabelRpEraHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRpEraHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRpEraHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRpEraHome2.Location = New System.Drawing.Point(84, 44)
        Me.LabelRpEraHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRpEraHome2.Name = "LabelRpEraHome2"
        Me.LabelRpEraHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRpEraHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRpEraHome2.TabIndex = 90
        Me.LabelRpEraHome2.Text = "4.37"
        Me.LabelRpEraHome2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelConfLineupHome2
        '
        Me.LabelConfLineupHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfLineupHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfLineupHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelConfLineupHome2.Location = New System.Drawing.Point(84, 82)
        Me.LabelConfLineupHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelConfLineupHome2.Name = "LabelConfLineupHome2"
        Me.LabelConfLineupHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelConfLineupHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelConfLineupHome2.TabIndex = 89
        Me.LabelConfLineupHome2.Text = "NO"
        Me.LabelConfLineupHome2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRpEraHome
        '
        Me.LabelRpEraHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRpEraHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRpEraHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRpEraHome.Location = New System.Drawing.Point(4, 44)
        Me.LabelRpEraHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRpEraHome.Name = "LabelRpEraHome"
        Me.LabelRpEraHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRpEraHome.Size = New System.Drawing.Size(78, 19)
        Me.LabelRpEraHome.TabIndex = 89
        Me.LabelRpEraHome.Text = "BULLPEN FIP"
        Me.LabelRpEraHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRPGHome2
        '
        Me.LabelRPGHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRPGHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPGHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRPGHome2.Location = New System.Drawing.Point(84, 25)
        Me.LabelRPGHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRPGHome2.Name = "LabelRPGHome2"
        Me.LabelRPGHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRPGHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRPGHome2.TabIndex = 88
        Me.LabelRPGHome2.Text = "5.4"
        Me.LabelRPGHome2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTeamHome2
        '
        Me.LabelTeamHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTeamHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeamHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTeamHome2.Location = New System.Drawing.Point(13, 3)
        Me.LabelTeamHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTeamHome2.Name = "LabelTeamHome2"
        Me.LabelTeamHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTeamHome2.Size = New System.Drawing.Size(119, 19)
        Me.LabelTeamHome2.TabIndex = 87
        Me.LabelTeamHome2.Text = "NATIONALS"
        Me.LabelTeamHome2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelConfLineupHome
        '
        Me.LabelConfLineupHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfLineupHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfLineupHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelConfLineupHome.Location = New System.Drawing.Point(4, 82)
        Me.LabelConfLineupHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelConfLineupHome.Name = "LabelConfLineupHome"
        Me.LabelConfLineupHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelConfLineupHome.Size = New System.Drawing.Size(78, 19)
        Me.LabelConfLineupHome.TabIndex = 88
        Me.LabelConfLineupHome.Text = "CONF LINEUP"
        Me.LabelConfLineupHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRPGHome
        '
        Me.LabelRPGHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRPGHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPGHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRPGHome.Location = New System.Drawing.Point(4, 25)
        Me.LabelRPGHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRPGHome.Name = "LabelRPGHome"
        Me.LabelRPGHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRPGHome.Size = New System.Drawing.Size(78, 19)
        Me.LabelRPGHome.TabIndex = 87
        Me.LabelRPGHome.Text = "RUNS/GAME"
        Me.LabelRPGHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSpHome2
        '
        Me.PanelSpHome2.BackColor = System.Drawing.Color.Transparent
        Me.PanelSpHome2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpHome2.Controls.Add(Me.LabelSpSimStatsHome)
        Me.PanelSpHome2.Controls.Add(Me.LabelSpTeamHome)
        Me.PanelSpHome2.Controls.Add(Me.LabelSpHome2)
        Me.PanelSpHome2.Controls.Add(Me.PanelPicSpHome)
        Me.PanelSpHome2.Location = New System.Drawing.Point(279, 61)
        Me.PanelSpHome2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelSpHome2.Name = "PanelSpHome2"
        Me.PanelSpHome2.Size = New System.Drawing.Size(183, 56)
        Me.PanelSpHome2.TabIndex = 96
        '
        'LabelSpSimStatsHome
        '
        Me.LabelSpSimStatsHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpSimStatsHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpSimStatsHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpSimStatsHome.Location = New System.Drawing.Point(51, 34)
        Me.LabelSpSimStatsHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpSimStatsHome.Name = "LabelSpSimStatsHome"
        Me.LabelSpSimStatsHome.Padding = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.LabelSpSimStatsHome.Size = New System.Drawing.Size(131, 19)
        Me.LabelSpSimStatsHome.TabIndex = 95
        Me.LabelSpSimStatsHome.Text = "5.6 IP, 4.23 ERA, 4.5 K"
        Me.LabelSpSimStatsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSpTeamHome
        '
        Me.LabelSpTeamHome.AutoSize = True
        Me.LabelSpTeamHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpTeamHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpTeamHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpTeamHome.Location = New System.Drawing.Point(53, 3)
        Me.LabelSpTeamHome.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpTeamHome.Name = "LabelSpTeamHome"
        Me.LabelSpTeamHome.Size = New System.Drawing.Size(28, 13)
        Me.LabelSpTeamHome.TabIndex = 94
        Me.LabelSpTeamHome.Text = "ARI"
        Me.LabelSpTeamHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSpHome2
        '
        Me.LabelSpHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpHome2.Location = New System.Drawing.Point(51, 16)
        Me.LabelSpHome2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpHome2.Name = "LabelSpHome2"
        Me.LabelSpHome2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.LabelSpHome2.Size = New System.Drawing.Size(131, 19)
        Me.LabelSpHome2.TabIndex = 76
        Me.LabelSpHome2.Text = "T. Sample-Pitcher"
        Me.LabelSpHome2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelPicSpHome
        '
        Me.PanelPicSpHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelPicSpHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPicSpHome.Controls.Add(Me.PictureBoxSpHome2)
        Me.PanelPicSpHome.Location = New System.Drawing.Point(0, 0)
        Me.PanelPicSpHome.Name = "PanelPicSpHome"
        Me.PanelPicSpHome.Size = New System.Drawing.Size(48, 55)
        Me.PanelPicSpHome.TabIndex = 93
        '
        'PictureBoxSpHome2
        '
        Me.PictureBoxSpHome2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpHome2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBoxSpHome2.Image = CType(resources.GetObject("PictureBoxSpHome2.Image"), System.Drawing.Image)
        Me.PictureBoxSpHome2.Location = New System.Drawing.Point(-15, 3)
        Me.PictureBoxSpHome2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpHome2.Name = "PictureBoxSpHome2"
        Me.PictureBoxSpHome2.Size = New System.Drawing.Size(77, 52)
        Me.PictureBoxSpHome2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSpHome2.TabIndex = 92
        Me.PictureBoxSpHome2.TabStop = False
        '
        'LabelSimBoxScore
        '
        Me.LabelSimBoxScore.AutoSize = True
        Me.LabelSimBoxScore.BackColor = System.Drawing.Color.Transparent
        Me.LabelSimBoxScore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSimBoxScore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimBoxScore.ForeColor = System.Drawing.Color.Silver
        Me.LabelSimBoxScore.Location = New System.Drawing.Point(521, 104)
        Me.LabelSimBoxScore.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelSimBoxScore.Name = "LabelSimBoxScore"
        Me.LabelSimBoxScore.Size = New System.Drawing.Size(89, 13)
        Me.LabelSimBoxScore.TabIndex = 106
        Me.LabelSimBoxScore.Text = "BOX SCORE >>"
        Me.LabelSimBoxScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelTeamAway2
        '
        Me.PanelTeamAway2.BackColor = System.Drawing.Color.Transparent
        Me.PanelTeamAway2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTeamAway2.Controls.Add(Me.LabelTeamColorAway)
        Me.PanelTeamAway2.Controls.Add(Me.LabelOpsAway2)
        Me.PanelTeamAway2.Controls.Add(Me.LabelOpsAway)
        Me.PanelTeamAway2.Controls.Add(Me.LabelRpEraAway2)
        Me.PanelTeamAway2.Controls.Add(Me.LabelConfLineupAway2)
        Me.PanelTeamAway2.Controls.Add(Me.LabelRpEraAway)
        Me.PanelTeamAway2.Controls.Add(Me.LabelRPGAway2)
        Me.PanelTeamAway2.Controls.Add(Me.LabelTeamAway2)
        Me.PanelTeamAway2.Controls.Add(Me.LabelConfLineupAway)
        Me.PanelTeamAway2.Controls.Add(Me.LabelRPGAway)
        Me.PanelTeamAway2.Location = New System.Drawing.Point(3, 3)
        Me.PanelTeamAway2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTeamAway2.Name = "PanelTeamAway2"
        Me.PanelTeamAway2.Size = New System.Drawing.Size(136, 114)
        Me.PanelTeamAway2.TabIndex = 104
        '
        'LabelTeamColorAway
        '
        Me.LabelTeamColorAway.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelTeamColorAway.Location = New System.Drawing.Point(7, 7)
        Me.LabelTeamColorAway.Name = "LabelTeamColorAway"
        Me.LabelTeamColorAway.Size = New System.Drawing.Size(3, 12)
        Me.LabelTeamColorAway.TabIndex = 107
        Me.LabelTeamColorAway.Text = "Label1"
        '
        'LabelOpsAway2
        '
        Me.LabelOpsAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelOpsAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpsAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOpsAway2.Location = New System.Drawing.Point(84, 63)
        Me.LabelOpsAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelOpsAway2.Name = "LabelOpsAway2"
        Me.LabelOpsAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelOpsAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelOpsAway2.TabIndex = 91
        Me.LabelOpsAway2.Text = "0.765"
        Me.LabelOpsAway2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelOpsAway
        '
        Me.LabelOpsAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelOpsAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpsAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOpsAway.Location = New System.Drawing.Point(4, 63)
        Me.LabelOpsAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelOpsAway.Name = "LabelOpsAway"
        Me.LabelOpsAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelOpsAway.Size = New System.Drawing.Size(78, 19)
        Me.LabelOpsAway.TabIndex = 90
        Me.LabelOpsAway.Text = "OPS"
        Me.LabelOpsAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRpEraAway2
        '
        Me.LabelRpEraAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRpEraAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRpEraAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRpEraAway2.Location = New System.Drawing.Point(84, 44)
        Me.LabelRpEraAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRpEraAway2.Name = "LabelRpEraAway2"
        Me.LabelRpEraAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRpEraAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRpEraAway2.TabIndex = 90
        Me.LabelRpEraAway2.Text = "4.37"
        Me.LabelRpEraAway2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelConfLineupAway2
        '
        Me.LabelConfLineupAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfLineupAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfLineupAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelConfLineupAway2.Location = New System.Drawing.Point(84, 82)
        Me.LabelConfLineupAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelConfLineupAway2.Name = "LabelConfLineupAway2"
        Me.LabelConfLineupAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelConfLineupAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelConfLineupAway2.TabIndex = 89
        Me.LabelConfLineupAway2.Text = "NO"
        Me.LabelConfLineupAway2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRpEraAway
        '
        Me.LabelRpEraAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRpEraAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRpEraAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRpEraAway.Location = New System.Drawing.Point(4, 44)
        Me.LabelRpEraAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRpEraAway.Name = "LabelRpEraAway"
        Me.LabelRpEraAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRpEraAway.Size = New System.Drawing.Size(78, 19)
        Me.LabelRpEraAway.TabIndex = 89
        Me.LabelRpEraAway.Text = "BULLPEN FIP"
        Me.LabelRpEraAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRPGAway2
        '
        Me.LabelRPGAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRPGAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPGAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRPGAway2.Location = New System.Drawing.Point(84, 25)
        Me.LabelRPGAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRPGAway2.Name = "LabelRPGAway2"
        Me.LabelRPGAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRPGAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRPGAway2.TabIndex = 88
        Me.LabelRPGAway2.Text = "5.4"
        Me.LabelRPGAway2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTeamAway2
        '
        Me.LabelTeamAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTeamAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeamAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTeamAway2.Location = New System.Drawing.Point(13, 3)
        Me.LabelTeamAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTeamAway2.Name = "LabelTeamAway2"
        Me.LabelTeamAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTeamAway2.Size = New System.Drawing.Size(119, 19)
        Me.LabelTeamAway2.TabIndex = 87
        Me.LabelTeamAway2.Text = "DIAMONDBACKS"
        Me.LabelTeamAway2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelConfLineupAway
        '
        Me.LabelConfLineupAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfLineupAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfLineupAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelConfLineupAway.Location = New System.Drawing.Point(4, 82)
        Me.LabelConfLineupAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelConfLineupAway.Name = "LabelConfLineupAway"
        Me.LabelConfLineupAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelConfLineupAway.Size = New System.Drawing.Size(78, 19)
        Me.LabelConfLineupAway.TabIndex = 88
        Me.LabelConfLineupAway.Text = "CONF LINEUP"
        Me.LabelConfLineupAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRPGAway
        '
        Me.LabelRPGAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRPGAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPGAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRPGAway.Location = New System.Drawing.Point(4, 25)
        Me.LabelRPGAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRPGAway.Name = "LabelRPGAway"
        Me.LabelRPGAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRPGAway.Size = New System.Drawing.Size(78, 19)
        Me.LabelRPGAway.TabIndex = 87
        Me.LabelRPGAway.Text = "RUNS/GAME"
        Me.LabelRPGAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSpAway2
        '
        Me.PanelSpAway2.BackColor = System.Drawing.Color.Transparent
        Me.PanelSpAway2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpAway2.Controls.Add(Me.LabelSpSimStatsAway)
    End Sub

End Class
