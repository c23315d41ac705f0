Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.PanelSpAway2.Controls.Add(Me.LabelSpTeamAway)
        Me.PanelSpAway2.Controls.Add(Me.LabelSpAway2)
        Me.PanelSpAway2.Controls.Add(Me.PanelPicSpAway)
        Me.PanelSpAway2.Location = New System.Drawing.Point(279, 3)
        Me.PanelSpAway2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelSpAway2.Name = "PanelSpAway2"
        Me.PanelSpAway2.Size = New System.Drawing.Size(183, 56)
        Me.PanelSpAway2.TabIndex = 95
        '
        'LabelSpSimStatsAway
        '
        Me.LabelSpSimStatsAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpSimStatsAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpSimStatsAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpSimStatsAway.Location = New System.Drawing.Point(51, 34)
        Me.LabelSpSimStatsAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpSimStatsAway.Name = "LabelSpSimStatsAway"
        Me.LabelSpSimStatsAway.Padding = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.LabelSpSimStatsAway.Size = New System.Drawing.Size(131, 19)
        Me.LabelSpSimStatsAway.TabIndex = 95
        Me.LabelSpSimStatsAway.Text = "5.6 IP, 4.23 ERA, 4.5 K"
        Me.LabelSpSimStatsAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSpTeamAway
        '
        Me.LabelSpTeamAway.AutoSize = True
        Me.LabelSpTeamAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpTeamAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpTeamAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpTeamAway.Location = New System.Drawing.Point(53, 3)
        Me.LabelSpTeamAway.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpTeamAway.Name = "LabelSpTeamAway"
        Me.LabelSpTeamAway.Size = New System.Drawing.Size(28, 13)
        Me.LabelSpTeamAway.TabIndex = 94
        Me.LabelSpTeamAway.Text = "ARI"
        Me.LabelSpTeamAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSpAway2
        '
        Me.LabelSpAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpAway2.Location = New System.Drawing.Point(51, 16)
        Me.LabelSpAway2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSpAway2.Name = "LabelSpAway2"
        Me.LabelSpAway2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.LabelSpAway2.Size = New System.Drawing.Size(131, 19)
        Me.LabelSpAway2.TabIndex = 76
        Me.LabelSpAway2.Text = "R. Vogelsong"
        Me.LabelSpAway2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelPicSpAway
        '
        Me.PanelPicSpAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelPicSpAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPicSpAway.Controls.Add(Me.PictureBoxSpAway2)
        Me.PanelPicSpAway.Location = New System.Drawing.Point(0, 0)
        Me.PanelPicSpAway.Name = "PanelPicSpAway"
        Me.PanelPicSpAway.Size = New System.Drawing.Size(48, 55)
        Me.PanelPicSpAway.TabIndex = 93
        '
        'PictureBoxSpAway2
        '
        Me.PictureBoxSpAway2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpAway2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBoxSpAway2.Image = CType(resources.GetObject("PictureBoxSpAway2.Image"), System.Drawing.Image)
        Me.PictureBoxSpAway2.Location = New System.Drawing.Point(-15, 3)
        Me.PictureBoxSpAway2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpAway2.Name = "PictureBoxSpAway2"
        Me.PictureBoxSpAway2.Size = New System.Drawing.Size(77, 52)
        Me.PictureBoxSpAway2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSpAway2.TabIndex = 92
        Me.PictureBoxSpAway2.TabStop = False
        '
        'PanelSim4
        '
        Me.PanelSim4.BackColor = System.Drawing.Color.Transparent
        Me.PanelSim4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSim4.Controls.Add(Me.PanelTotProbOver)
        Me.PanelSim4.Controls.Add(Me.PanelTotOver)
        Me.PanelSim4.Controls.Add(Me.PanelRlProbHome)
        Me.PanelSim4.Controls.Add(Me.PanelTotProbUnder)
        Me.PanelSim4.Controls.Add(Me.PanelMlHome)
        Me.PanelSim4.Controls.Add(Me.PanelMlAway)
        Me.PanelSim4.Controls.Add(Me.PanelTotUnder)
        Me.PanelSim4.Controls.Add(Me.TrackBarTotals)
        Me.PanelSim4.Controls.Add(Me.PanelRlAway)
        Me.PanelSim4.Controls.Add(Me.TrackBarSpread)
        Me.PanelSim4.Controls.Add(Me.PanelRlProbAway)
        Me.PanelSim4.Controls.Add(Me.PanelRlHome)
        Me.PanelSim4.Controls.Add(Me.PanelTeamHome)
        Me.PanelSim4.Controls.Add(Me.PanelTeamAway)
        Me.PanelSim4.Controls.Add(Me.LabelTotals)
        Me.PanelSim4.Controls.Add(Me.LabelTeam)
        Me.PanelSim4.Controls.Add(Me.LabelMoneyline)
        Me.PanelSim4.Controls.Add(Me.LabelSpread)
        Me.PanelSim4.Location = New System.Drawing.Point(9, 71)
        Me.PanelSim4.Name = "PanelSim4"
        Me.PanelSim4.Size = New System.Drawing.Size(620, 107)
        Me.PanelSim4.TabIndex = 53
        '
        'PanelTotProbOver
        '
        Me.PanelTotProbOver.BackColor = System.Drawing.Color.Transparent
        Me.PanelTotProbOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotProbOver.Controls.Add(Me.LabelTotProbOver)
        Me.PanelTotProbOver.Location = New System.Drawing.Point(547, 64)
        Me.PanelTotProbOver.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTotProbOver.Name = "PanelTotProbOver"
        Me.PanelTotProbOver.Size = New System.Drawing.Size(64, 41)
        Me.PanelTotProbOver.TabIndex = 32
        '
        'LabelTotProbOver
        '
        Me.LabelTotProbOver.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotProbOver.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotProbOver.ForeColor = System.Drawing.Color.White
        Me.LabelTotProbOver.Location = New System.Drawing.Point(0, 6)
        Me.LabelTotProbOver.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelTotProbOver.Name = "LabelTotProbOver"
        Me.LabelTotProbOver.Size = New System.Drawing.Size(64, 29)
        Me.LabelTotProbOver.TabIndex = 64
        Me.LabelTotProbOver.Text = "52 %"
        Me.LabelTotProbOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTotOver
        '
        Me.PanelTotOver.BackColor = System.Drawing.Color.Transparent
        Me.PanelTotOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotOver.Controls.Add(Me.LabelTotOver)
        Me.PanelTotOver.Location = New System.Drawing.Point(481, 64)
        Me.PanelTotOver.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTotOver.Name = "PanelTotOver"
        Me.PanelTotOver.Size = New System.Drawing.Size(64, 41)
        Me.PanelTotOver.TabIndex = 31
        '
        'LabelTotOver
        '
        Me.LabelTotOver.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotOver.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotOver.ForeColor = System.Drawing.Color.White
        Me.LabelTotOver.Location = New System.Drawing.Point(0, 6)
        Me.LabelTotOver.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelTotOver.Name = "LabelTotOver"
        Me.LabelTotOver.Size = New System.Drawing.Size(64, 29)
        Me.LabelTotOver.TabIndex = 62
        Me.LabelTotOver.Text = "O10.5"
        Me.LabelTotOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRlProbHome
        '
        Me.PanelRlProbHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlProbHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlProbHome.Controls.Add(Me.LabelRlProbHome)
        Me.PanelRlProbHome.Location = New System.Drawing.Point(376, 64)
        Me.PanelRlProbHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelRlProbHome.Name = "PanelRlProbHome"
        Me.PanelRlProbHome.Size = New System.Drawing.Size(64, 41)
        Me.PanelRlProbHome.TabIndex = 30
        '
        'LabelRlProbHome
        '
        Me.LabelRlProbHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlProbHome.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlProbHome.ForeColor = System.Drawing.Color.White
        Me.LabelRlProbHome.Location = New System.Drawing.Point(0, 6)
        Me.LabelRlProbHome.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelRlProbHome.Name = "LabelRlProbHome"
        Me.LabelRlProbHome.Size = New System.Drawing.Size(64, 29)
        Me.LabelRlProbHome.TabIndex = 60
        Me.LabelRlProbHome.Text = "42 %"
        Me.LabelRlProbHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTotProbUnder
        '
        Me.PanelTotProbUnder.BackColor = System.Drawing.Color.Transparent
        Me.PanelTotProbUnder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotProbUnder.Controls.Add(Me.LabelTotProbUnder)
        Me.PanelTotProbUnder.Location = New System.Drawing.Point(547, 21)
        Me.PanelTotProbUnder.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTotProbUnder.Name = "PanelTotProbUnder"
        Me.PanelTotProbUnder.Size = New System.Drawing.Size(64, 41)
        Me.PanelTotProbUnder.TabIndex = 31
        '
        'LabelTotProbUnder
        '
        Me.LabelTotProbUnder.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotProbUnder.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotProbUnder.ForeColor = System.Drawing.Color.White
        Me.LabelTotProbUnder.Location = New System.Drawing.Point(0, 6)
        Me.LabelTotProbUnder.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelTotProbUnder.Name = "LabelTotProbUnder"
        Me.LabelTotProbUnder.Size = New System.Drawing.Size(64, 29)
        Me.LabelTotProbUnder.TabIndex = 63
        Me.LabelTotProbUnder.Text = "48 %"
        Me.LabelTotProbUnder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMlHome
        '
        Me.PanelMlHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelMlHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlHome.Controls.Add(Me.LabelMlProbHome)
        Me.PanelMlHome.Location = New System.Drawing.Point(205, 64)
        Me.PanelMlHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelMlHome.Name = "PanelMlHome"
        Me.PanelMlHome.Size = New System.Drawing.Size(64, 41)
        Me.PanelMlHome.TabIndex = 28
        '
        'LabelMlProbHome
        '
        Me.LabelMlProbHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlProbHome.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlProbHome.ForeColor = System.Drawing.Color.White
        Me.LabelMlProbHome.Location = New System.Drawing.Point(0, 6)
        Me.LabelMlProbHome.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelMlProbHome.Name = "LabelMlProbHome"
        Me.LabelMlProbHome.Size = New System.Drawing.Size(64, 29)
        Me.LabelMlProbHome.TabIndex = 56
        Me.LabelMlProbHome.Text = "56 %"
        Me.LabelMlProbHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMlAway
        '
        Me.PanelMlAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelMlAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMlAway.Controls.Add(Me.LabelMlProbAway)
        Me.PanelMlAway.Location = New System.Drawing.Point(205, 21)
        Me.PanelMlAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelMlAway.Name = "PanelMlAway"
        Me.PanelMlAway.Size = New System.Drawing.Size(64, 41)
        Me.PanelMlAway.TabIndex = 27
        '
        'LabelMlProbAway
        '
        Me.LabelMlProbAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlProbAway.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlProbAway.ForeColor = System.Drawing.Color.White
        Me.LabelMlProbAway.Location = New System.Drawing.Point(0, 6)
        Me.LabelMlProbAway.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelMlProbAway.Name = "LabelMlProbAway"
        Me.LabelMlProbAway.Size = New System.Drawing.Size(64, 29)
        Me.LabelMlProbAway.TabIndex = 40
        Me.LabelMlProbAway.Text = "44 %"
        Me.LabelMlProbAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTotUnder
        '
        Me.PanelTotUnder.BackColor = System.Drawing.Color.Transparent
        Me.PanelTotUnder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotUnder.Controls.Add(Me.LabelTotUnder)
        Me.PanelTotUnder.Location = New System.Drawing.Point(481, 21)
        Me.PanelTotUnder.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTotUnder.Name = "PanelTotUnder"
        Me.PanelTotUnder.Size = New System.Drawing.Size(64, 41)
        Me.PanelTotUnder.TabIndex = 30
        '
        'LabelTotUnder
        '
        Me.LabelTotUnder.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotUnder.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotUnder.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabelTotUnder.Location = New System.Drawing.Point(0, 6)
        Me.LabelTotUnder.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelTotUnder.Name = "LabelTotUnder"
        Me.LabelTotUnder.Size = New System.Drawing.Size(64, 29)
        Me.LabelTotUnder.TabIndex = 61
        Me.LabelTotUnder.Text = "U10.5"
        Me.LabelTotUnder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarTotals
        '
        Me.TrackBarTotals.AutoSize = False
        Me.TrackBarTotals.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TrackBarTotals.Enabled = False
        Me.TrackBarTotals.LargeChange = 1
        Me.TrackBarTotals.Location = New System.Drawing.Point(442, 21)
        Me.TrackBarTotals.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.TrackBarTotals.Maximum = 6
        Me.TrackBarTotals.Minimum = -5
        Me.TrackBarTotals.Name = "TrackBarTotals"
        Me.TrackBarTotals.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarTotals.Size = New System.Drawing.Size(37, 84)
        Me.TrackBarTotals.TabIndex = 55
        '
        'PanelRlAway
        '
        Me.PanelRlAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlAway.Controls.Add(Me.LabelRlAway)
        Me.PanelRlAway.Location = New System.Drawing.Point(310, 21)
        Me.PanelRlAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelRlAway.Name = "PanelRlAway"
        Me.PanelRlAway.Size = New System.Drawing.Size(64, 41)
        Me.PanelRlAway.TabIndex = 28
        '
        'LabelRlAway
        '
        Me.LabelRlAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlAway.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlAway.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabelRlAway.Location = New System.Drawing.Point(0, 6)
        Me.LabelRlAway.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelRlAway.Name = "LabelRlAway"
        Me.LabelRlAway.Size = New System.Drawing.Size(64, 29)
        Me.LabelRlAway.TabIndex = 57
        Me.LabelRlAway.Text = "+1.5"
        Me.LabelRlAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarSpread
        '
        Me.TrackBarSpread.AutoSize = False
        Me.TrackBarSpread.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TrackBarSpread.Enabled = False
        Me.TrackBarSpread.LargeChange = 1
        Me.TrackBarSpread.Location = New System.Drawing.Point(271, 21)
        Me.TrackBarSpread.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.TrackBarSpread.Maximum = 6
        Me.TrackBarSpread.Minimum = -5
        Me.TrackBarSpread.Name = "TrackBarSpread"
        Me.TrackBarSpread.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSpread.Size = New System.Drawing.Size(37, 84)
        Me.TrackBarSpread.TabIndex = 48
        Me.TrackBarSpread.Value = 3
        '
        'PanelRlProbAway
        '
        Me.PanelRlProbAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlProbAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlProbAway.Controls.Add(Me.LabelRlProbAway)
        Me.PanelRlProbAway.Location = New System.Drawing.Point(376, 21)
        Me.PanelRlProbAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelRlProbAway.Name = "PanelRlProbAway"
        Me.PanelRlProbAway.Size = New System.Drawing.Size(64, 41)
        Me.PanelRlProbAway.TabIndex = 29
        '
        'LabelRlProbAway
        '
        Me.LabelRlProbAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlProbAway.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlProbAway.ForeColor = System.Drawing.Color.White
        Me.LabelRlProbAway.Location = New System.Drawing.Point(0, 6)
        Me.LabelRlProbAway.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelRlProbAway.Name = "LabelRlProbAway"
        Me.LabelRlProbAway.Size = New System.Drawing.Size(64, 29)
        Me.LabelRlProbAway.TabIndex = 59
        Me.LabelRlProbAway.Text = "58 %"
        Me.LabelRlProbAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRlHome
        '
        Me.PanelRlHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlHome.Controls.Add(Me.LabelRlHome)
        Me.PanelRlHome.Location = New System.Drawing.Point(310, 64)
        Me.PanelRlHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelRlHome.Name = "PanelRlHome"
        Me.PanelRlHome.Size = New System.Drawing.Size(64, 41)
        Me.PanelRlHome.TabIndex = 29
        '
        'LabelRlHome
        '
        Me.LabelRlHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlHome.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlHome.ForeColor = System.Drawing.Color.White
        Me.LabelRlHome.Location = New System.Drawing.Point(0, 6)
        Me.LabelRlHome.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.LabelRlHome.Name = "LabelRlHome"
        Me.LabelRlHome.Size = New System.Drawing.Size(64, 29)
        Me.LabelRlHome.TabIndex = 58
        Me.LabelRlHome.Text = "-1.5"
        Me.LabelRlHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTeamHome
        '
        Me.PanelTeamHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelTeamHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTeamHome.Controls.Add(Me.LabelTeamHome)
        Me.PanelTeamHome.Controls.Add(Me.PictureBoxHome)
        Me.PanelTeamHome.ForeColor = System.Drawing.Color.White
        Me.PanelTeamHome.Location = New System.Drawing.Point(0, 64)
        Me.PanelTeamHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTeamHome.Name = "PanelTeamHome"
        Me.PanelTeamHome.Size = New System.Drawing.Size(203, 41)
        Me.PanelTeamHome.TabIndex = 47
        '
        'LabelTeamHome
        '
        Me.LabelTeamHome.AutoSize = True
        Me.LabelTeamHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelTeamHome.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeamHome.ForeColor = System.Drawing.Color.White
        Me.LabelTeamHome.Location = New System.Drawing.Point(51, 13)
        Me.LabelTeamHome.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelTeamHome.Name = "LabelTeamHome"
        Me.LabelTeamHome.Size = New System.Drawing.Size(145, 14)
        Me.LabelTeamHome.TabIndex = 45
        Me.LabelTeamHome.Text = "Arizona Diamondbacks"
        '
        'PictureBoxHome
        '
        Me.PictureBoxHome.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxHome.Image = CType(resources.GetObject("PictureBoxHome.Image"), System.Drawing.Image)
        Me.PictureBoxHome.Location = New System.Drawing.Point(10, 3)
        Me.PictureBoxHome.Name = "PictureBoxHome"
        Me.PictureBoxHome.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxHome.TabIndex = 44
        Me.PictureBoxHome.TabStop = False
        '
        'PanelTeamAway
        '
        Me.PanelTeamAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelTeamAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTeamAway.Controls.Add(Me.LabelTeamAway)
        Me.PanelTeamAway.Controls.Add(Me.PictureBoxAway)
        Me.PanelTeamAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelTeamAway.Location = New System.Drawing.Point(0, 21)
        Me.PanelTeamAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.PanelTeamAway.Name = "PanelTeamAway"
        Me.PanelTeamAway.Size = New System.Drawing.Size(203, 41)
        Me.PanelTeamAway.TabIndex = 31
        '
        'LabelTeamAway
        '
        Me.LabelTeamAway.AutoSize = True
        Me.LabelTeamAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelTeamAway.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeamAway.ForeColor = System.Drawing.Color.White
        Me.LabelTeamAway.Location = New System.Drawing.Point(51, 13)
        Me.LabelTeamAway.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelTeamAway.Name = "LabelTeamAway"
        Me.LabelTeamAway.Size = New System.Drawing.Size(145, 14)
        Me.LabelTeamAway.TabIndex = 40
        Me.LabelTeamAway.Text = "Arizona Diamondbacks"
        '
        'PictureBoxAway
        '
        Me.PictureBoxAway.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAway.Image = CType(resources.GetObject("PictureBoxAway.Image"), System.Drawing.Image)
        Me.PictureBoxAway.Location = New System.Drawing.Point(10, 3)
        Me.PictureBoxAway.Name = "PictureBoxAway"
        Me.PictureBoxAway.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxAway.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxAway.TabIndex = 39
        Me.PictureBoxAway.TabStop = False
        '
        'LabelTotals
        '
        Me.LabelTotals.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelTotals.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotals.Location = New System.Drawing.Point(442, 0)
        Me.LabelTotals.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotals.Name = "LabelTotals"
        Me.LabelTotals.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotals.Size = New System.Drawing.Size(169, 19)
        Me.LabelTotals.TabIndex = 54
        Me.LabelTotals.Text = "TOTALS"
        Me.LabelTotals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTeam
        '
        Me.LabelTeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelTeam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeam.Location = New System.Drawing.Point(-1, 0)
        Me.LabelTeam.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTeam.Name = "LabelTeam"
        Me.LabelTeam.Padding = New System.Windows.Forms.Padding(9, 2, 2, 2)
        Me.LabelTeam.Size = New System.Drawing.Size(204, 19)
        Me.LabelTeam.TabIndex = 35
        Me.LabelTeam.Text = "TEAM"
        Me.LabelTeam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMoneyline
        '
        Me.LabelMoneyline.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelMoneyline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMoneyline.Location = New System.Drawing.Point(205, 0)
        Me.LabelMoneyline.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelMoneyline.Name = "LabelMoneyline"
        Me.LabelMoneyline.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelMoneyline.Size = New System.Drawing.Size(64, 19)
        Me.LabelMoneyline.TabIndex = 45
        Me.LabelMoneyline.Text = "ML"
        Me.LabelMoneyline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpread
        '
        Me.LabelSpread.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelSpread.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpread.Location = New System.Drawing.Point(271, 0)
        Me.LabelSpread.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelSpread.Name = "LabelSpread"
        Me.LabelSpread.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelSpread.Size = New System.Drawing.Size(169, 19)
        Me.LabelSpread.TabIndex = 47
        Me.LabelSpread.Text = "SPREAD"
        Me.LabelSpread.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelLeftRight
        '
        Me.PanelLeftRight.AutoScroll = True
        Me.PanelLeftRight.Controls.Add(Me.PanelMatchupInfo)
        Me.PanelLeftRight.Controls.Add(Me.LabelMatchupInfo)
        Me.PanelLeftRight.Controls.Add(Me.PanelPlayerInfo)
        Me.PanelLeftRight.Controls.Add(Me.LabelPlayerInfo)
        Me.PanelLeftRight.Controls.Add(Me.PanelLast10Away)
        Me.PanelLeftRight.Controls.Add(Me.LabelLast10Away)
        Me.PanelLeftRight.Controls.Add(Me.PanelLast10Home)
        Me.PanelLeftRight.Controls.Add(Me.LabelLast10Home)
        Me.PanelLeftRight.Location = New System.Drawing.Point(735, 34)
        Me.PanelLeftRight.Name = "PanelLeftRight"
        Me.PanelLeftRight.Size = New System.Drawing.Size(238, 579)
        Me.PanelLeftRight.TabIndex = 107
        '
        'PanelMatchupInfo
        '
        Me.PanelMatchupInfo.AutoScroll = True
        Me.PanelMatchupInfo.Controls.Add(Me.LabelExl2)
        Me.PanelMatchupInfo.Controls.Add(Me.LabelExl1)
        Me.PanelMatchupInfo.Controls.Add(Me.LabelMatchupInfo2)
        Me.PanelMatchupInfo.Location = New System.Drawing.Point(1, 482)
        Me.PanelMatchupInfo.Name = "PanelMatchupInfo"
        Me.PanelMatchupInfo.Size = New System.Drawing.Size(217, 97)
        Me.PanelMatchupInfo.TabIndex = 129
        '
        'LabelExl2
        '
        Me.LabelExl2.AutoSize = True
        Me.LabelExl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelExl2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExl2.ForeColor = System.Drawing.Color.Lime
        Me.LabelExl2.Location = New System.Drawing.Point(194, 52)
        Me.LabelExl2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelExl2.Name = "LabelExl2"
        Me.LabelExl2.Size = New System.Drawing.Size(13, 16)
        Me.LabelExl2.TabIndex = 142
        Me.LabelExl2.Text = "!"
        Me.LabelExl2.Visible = False
        '
        'LabelExl1
        '
        Me.LabelExl1.AutoSize = True
        Me.LabelExl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelExl1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExl1.ForeColor = System.Drawing.Color.Lime
        Me.LabelExl1.Location = New System.Drawing.Point(194, 9)
        Me.LabelExl1.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelExl1.Name = "LabelExl1"
        Me.LabelExl1.Size = New System.Drawing.Size(13, 16)
        Me.LabelExl1.TabIndex = 141
        Me.LabelExl1.Text = "!"
        Me.LabelExl1.Visible = False
        '
        'LabelMatchupInfo2
        '
        Me.LabelMatchupInfo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMatchupInfo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMatchupInfo2.Location = New System.Drawing.Point(8, 5)
        Me.LabelMatchupInfo2.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelMatchupInfo2.Name = "LabelMatchupInfo2"
        Me.LabelMatchupInfo2.Size = New System.Drawing.Size(182, 80)
        Me.LabelMatchupInfo2.TabIndex = 128
        Me.LabelMatchupInfo2.Text = "-"
        '
        'LabelMatchupInfo
        '
        Me.LabelMatchupInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelMatchupInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMatchupInfo.Location = New System.Drawing.Point(1, 462)
        Me.LabelMatchupInfo.Name = "LabelMatchupInfo"
        Me.LabelMatchupInfo.Padding = New System.Windows.Forms.Padding(9, 2, 2, 2)
        Me.LabelMatchupInfo.Size = New System.Drawing.Size(217, 19)
        Me.LabelMatchupInfo.TabIndex = 28
        Me.LabelMatchupInfo.Text = "MATCHUP INFO"
        Me.LabelMatchupInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelPlayerInfo
        '
        Me.PanelPlayerInfo.AutoScroll = True
        Me.PanelPlayerInfo.Controls.Add(Me.LabelPlayerInfo2)
        Me.PanelPlayerInfo.Location = New System.Drawing.Point(1, 602)
        Me.PanelPlayerInfo.Name = "PanelPlayerInfo"
        Me.PanelPlayerInfo.Size = New System.Drawing.Size(217, 97)
        Me.PanelPlayerInfo.TabIndex = 27
        '
        'LabelPlayerInfo2
        '
        Me.LabelPlayerInfo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayerInfo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelPlayerInfo2.Location = New System.Drawing.Point(8, 5)
        Me.LabelPlayerInfo2.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelPlayerInfo2.Name = "LabelPlayerInfo2"
        Me.LabelPlayerInfo2.Size = New System.Drawing.Size(182, 80)
        Me.LabelPlayerInfo2.TabIndex = 128
        Me.LabelPlayerInfo2.Text = "-"
        '
        'LabelPlayerInfo
        '
        Me.LabelPlayerInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelPlayerInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayerInfo.Location = New System.Drawing.Point(1, 582)
        Me.LabelPlayerInfo.Name = "LabelPlayerInfo"
        Me.LabelPlayerInfo.Padding = New System.Windows.Forms.Padding(9, 2, 2, 2)
        Me.LabelPlayerInfo.Size = New System.Drawing.Size(217, 19)
        Me.LabelPlayerInfo.TabIndex = 26
        Me.LabelPlayerInfo.Text = "PLAYER INFO"
        Me.LabelPlayerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLast10Away
        '
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG10)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG9)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG8)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG7)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG6)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG5)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG4)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG3)
        Me.PanelLast10Away.Controls.Add(Me.ListViewLast10Away)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG2)
        Me.PanelLast10Away.Controls.Add(Me.LabelL10AwayG1)
        Me.PanelLast10Away.Location = New System.Drawing.Point(1, 23)
        Me.PanelLast10Away.Name = "PanelLast10Away"
        Me.PanelLast10Away.Size = New System.Drawing.Size(220, 205)
        Me.PanelLast10Away.TabIndex = 24
        '
        'LabelL10AwayG10
        '
        Me.LabelL10AwayG10.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG10.Location = New System.Drawing.Point(8, 178)
        Me.LabelL10AwayG10.Name = "LabelL10AwayG10"
        Me.LabelL10AwayG10.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG10.TabIndex = 33
        Me.LabelL10AwayG10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG9
        '
        Me.LabelL10AwayG9.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG9.Location = New System.Drawing.Point(8, 159)
        Me.LabelL10AwayG9.Name = "LabelL10AwayG9"
        Me.LabelL10AwayG9.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG9.TabIndex = 32
        Me.LabelL10AwayG9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG8
        '
        Me.LabelL10AwayG8.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG8.Location = New System.Drawing.Point(8, 140)
        Me.LabelL10AwayG8.Name = "LabelL10AwayG8"
        Me.LabelL10AwayG8.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG8.TabIndex = 31
        Me.LabelL10AwayG8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG7
        '
        Me.LabelL10AwayG7.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG7.Location = New System.Drawing.Point(8, 121)
        Me.LabelL10AwayG7.Name = "LabelL10AwayG7"
        Me.LabelL10AwayG7.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG7.TabIndex = 30
        Me.LabelL10AwayG7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG6
        '
        Me.LabelL10AwayG6.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG6.Location = New System.Drawing.Point(8, 102)
        Me.LabelL10AwayG6.Name = "LabelL10AwayG6"
        Me.LabelL10AwayG6.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG6.TabIndex = 29
        Me.LabelL10AwayG6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG5
        '
        Me.LabelL10AwayG5.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG5.Location = New System.Drawing.Point(8, 83)
        Me.LabelL10AwayG5.Name = "LabelL10AwayG5"
        Me.LabelL10AwayG5.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG5.TabIndex = 28
        Me.LabelL10AwayG5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG4
        '
        Me.LabelL10AwayG4.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG4.Location = New System.Drawing.Point(8, 64)
        Me.LabelL10AwayG4.Name = "LabelL10AwayG4"
        Me.LabelL10AwayG4.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG4.TabIndex = 28
        Me.LabelL10AwayG4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG3
        '
        Me.LabelL10AwayG3.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG3.Location = New System.Drawing.Point(8, 45)
        Me.LabelL10AwayG3.Name = "LabelL10AwayG3"
        Me.LabelL10AwayG3.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG3.TabIndex = 27
        Me.LabelL10AwayG3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListViewLast10Away
        '
        Me.ListViewLast10Away.BackColor = System.Drawing.Color.Black
        Me.ListViewLast10Away.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLast10Away.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLast10Away.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ListViewLast10Away.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLast10Away.HideSelection = False
        Me.ListViewLast10Away.Location = New System.Drawing.Point(23, 3)
        Me.ListViewLast10Away.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewLast10Away.MultiSelect = False
        Me.ListViewLast10Away.Name = "ListViewLast10Away"
        Me.ListViewLast10Away.Size = New System.Drawing.Size(197, 201)
        Me.ListViewLast10Away.TabIndex = 25
        Me.ListViewLast10Away.UseCompatibleStateImageBehavior = False
        Me.ListViewLast10Away.View = System.Windows.Forms.View.Details
        '
        'LabelL10AwayG2
        '
        Me.LabelL10AwayG2.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG2.Location = New System.Drawing.Point(8, 26)
        Me.LabelL10AwayG2.Name = "LabelL10AwayG2"
        Me.LabelL10AwayG2.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG2.TabIndex = 26
        Me.LabelL10AwayG2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10AwayG1
        '
        Me.LabelL10AwayG1.BackColor = System.Drawing.Color.Lime
        Me.LabelL10AwayG1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10AwayG1.Location = New System.Drawing.Point(8, 7)
        Me.LabelL10AwayG1.Name = "LabelL10AwayG1"
        Me.LabelL10AwayG1.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10AwayG1.TabIndex = 23
        Me.LabelL10AwayG1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLast10Away
        '
        Me.LabelLast10Away.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelLast10Away.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast10Away.Location = New System.Drawing.Point(1, 3)
        Me.LabelLast10Away.Name = "LabelLast10Away"
        Me.LabelLast10Away.Padding = New System.Windows.Forms.Padding(9, 2, 2, 2)
        Me.LabelLast10Away.Size = New System.Drawing.Size(217, 19)
        Me.LabelLast10Away.TabIndex = 22
        Me.LabelLast10Away.Text = "L10 DIAMONDBACKS"
        Me.LabelLast10Away.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLast10Home
        '
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG10)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG9)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG8)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG7)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG6)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG5)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG4)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG3)
        Me.PanelLast10Home.Controls.Add(Me.ListViewLast10Home)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG2)
        Me.PanelLast10Home.Controls.Add(Me.LabelL10HomeG1)
        Me.PanelLast10Home.Location = New System.Drawing.Point(1, 251)
        Me.PanelLast10Home.Name = "PanelLast10Home"
        Me.PanelLast10Home.Size = New System.Drawing.Size(220, 205)
        Me.PanelLast10Home.TabIndex = 26
        '
        'LabelL10HomeG10
        '
        Me.LabelL10HomeG10.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG10.Location = New System.Drawing.Point(8, 178)
        Me.LabelL10HomeG10.Name = "LabelL10HomeG10"
        Me.LabelL10HomeG10.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG10.TabIndex = 33
        Me.LabelL10HomeG10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG9
        '
        Me.LabelL10HomeG9.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG9.Location = New System.Drawing.Point(8, 159)
        Me.LabelL10HomeG9.Name = "LabelL10HomeG9"
        Me.LabelL10HomeG9.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG9.TabIndex = 32
        Me.LabelL10HomeG9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG8
        '
        Me.LabelL10HomeG8.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG8.Location = New System.Drawing.Point(8, 140)
        Me.LabelL10HomeG8.Name = "LabelL10HomeG8"
        Me.LabelL10HomeG8.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG8.TabIndex = 31
        Me.LabelL10HomeG8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG7
        '
        Me.LabelL10HomeG7.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG7.Location = New System.Drawing.Point(8, 121)
        Me.LabelL10HomeG7.Name = "LabelL10HomeG7"
        Me.LabelL10HomeG7.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG7.TabIndex = 30
        Me.LabelL10HomeG7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG6
        '
        Me.LabelL10HomeG6.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG6.Location = New System.Drawing.Point(8, 102)
        Me.LabelL10HomeG6.Name = "LabelL10HomeG6"
        Me.LabelL10HomeG6.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG6.TabIndex = 29
        Me.LabelL10HomeG6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG5
        '
        Me.LabelL10HomeG5.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG5.Location = New System.Drawing.Point(8, 83)
        Me.LabelL10HomeG5.Name = "LabelL10HomeG5"
        Me.LabelL10HomeG5.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG5.TabIndex = 28
        Me.LabelL10HomeG5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG4
        '
        Me.LabelL10HomeG4.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG4.Location = New System.Drawing.Point(8, 64)
        Me.LabelL10HomeG4.Name = "LabelL10HomeG4"
        Me.LabelL10HomeG4.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG4.TabIndex = 28
        Me.LabelL10HomeG4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG3
        '
        Me.LabelL10HomeG3.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG3.Location = New System.Drawing.Point(8, 45)
        Me.LabelL10HomeG3.Name = "LabelL10HomeG3"
        Me.LabelL10HomeG3.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG3.TabIndex = 27
        Me.LabelL10HomeG3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListViewLast10Home
        '
        Me.ListViewLast10Home.BackColor = System.Drawing.Color.Black
        Me.ListViewLast10Home.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLast10Home.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLast10Home.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ListViewLast10Home.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLast10Home.HideSelection = False
        Me.ListViewLast10Home.Location = New System.Drawing.Point(23, 3)
        Me.ListViewLast10Home.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewLast10Home.MultiSelect = False
        Me.ListViewLast10Home.Name = "ListViewLast10Home"
        Me.ListViewLast10Home.Size = New System.Drawing.Size(197, 201)
        Me.ListViewLast10Home.TabIndex = 25
        Me.ListViewLast10Home.UseCompatibleStateImageBehavior = False
        Me.ListViewLast10Home.View = System.Windows.Forms.View.Details
        '
        'LabelL10HomeG2
        '
        Me.LabelL10HomeG2.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG2.Location = New System.Drawing.Point(8, 26)
        Me.LabelL10HomeG2.Name = "LabelL10HomeG2"
        Me.LabelL10HomeG2.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG2.TabIndex = 26
        Me.LabelL10HomeG2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL10HomeG1
        '
        Me.LabelL10HomeG1.BackColor = System.Drawing.Color.Lime
        Me.LabelL10HomeG1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL10HomeG1.Location = New System.Drawing.Point(8, 7)
        Me.LabelL10HomeG1.Name = "LabelL10HomeG1"
        Me.LabelL10HomeG1.Size = New System.Drawing.Size(12, 12)
        Me.LabelL10HomeG1.TabIndex = 23
        Me.LabelL10HomeG1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLast10Home
        '
        Me.LabelLast10Home.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelLast10Home.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast10Home.Location = New System.Drawing.Point(1, 231)
        Me.LabelLast10Home.Name = "LabelLast10Home"
        Me.LabelLast10Home.Padding = New System.Windows.Forms.Padding(9, 2, 2, 2)
        Me.LabelLast10Home.Size = New System.Drawing.Size(217, 19)
        Me.LabelLast10Home.TabIndex = 25
        Me.LabelLast10Home.Text = "L10 DIAMONDBACKS"
        Me.LabelLast10Home.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMatchup
        '
        Me.PanelMatchup.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PanelMatchup.BorderColor = System.Drawing.Color.Transparent
        Me.PanelMatchup.Controls.Add(Me.LabelSeries)
        Me.PanelMatchup.Controls.Add(Me.LabelMatchup)
        Me.PanelMatchup.Edge = 4
        Me.PanelMatchup.Location = New System.Drawing.Point(12, 2)
        Me.PanelMatchup.Name = "PanelMatchup"
        Me.PanelMatchup.Size = New System.Drawing.Size(961, 26)
        Me.PanelMatchup.TabIndex = 21
        '
        'LabelSeries
        '
        Me.LabelSeries.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSeries.ForeColor = System.Drawing.Color.Silver
        Me.LabelSeries.Location = New System.Drawing.Point(804, 6)
        Me.LabelSeries.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSeries.Name = "LabelSeries"
        Me.LabelSeries.Size = New System.Drawing.Size(141, 14)
        Me.LabelSeries.TabIndex = 23
        Me.LabelSeries.Text = "Spring Training"
        Me.LabelSeries.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelMatchup
        '
        Me.LabelMatchup.AutoSize = True
        Me.LabelMatchup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMatchup.ForeColor = System.Drawing.Color.Silver
        Me.LabelMatchup.Location = New System.Drawing.Point(6, 6)
        Me.LabelMatchup.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelMatchup.Name = "LabelMatchup"
        Me.LabelMatchup.Size = New System.Drawing.Size(280, 14)
        Me.LabelMatchup.TabIndex = 22
        Me.LabelMatchup.Text = "Los Angeles Dodgers at San Francisco Giants"
        Me.LabelMatchup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BackColor = System.Drawing.Color.Transparent
        Me.PanelRight.Controls.Add(Me.PanelTabRight)
        Me.PanelRight.Controls.Add(Me.LabelBullpens)
        Me.PanelRight.Controls.Add(Me.LabelLineups)
        Me.PanelRight.Controls.Add(Me.LabelSP)
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRight.Location = New System.Drawing.Point(998, 0)
        Me.PanelRight.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(354, 635)
        Me.PanelRight.TabIndex = 1
        '
        'PanelTabRight
        '
        Me.PanelTabRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelTabRight.Controls.Add(Me.TabControlRight)
        Me.PanelTabRight.Location = New System.Drawing.Point(12, 27)
        Me.PanelTabRight.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTabRight.Name = "PanelTabRight"
        Me.PanelTabRight.Size = New System.Drawing.Size(321, 596)
        Me.PanelTabRight.TabIndex = 3
        '
        'TabControlRight
        '
        Me.TabControlRight.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControlRight.Controls.Add(Me.TabPageSP)
        Me.TabControlRight.Controls.Add(Me.TabPageLineups)
        Me.TabControlRight.Controls.Add(Me.TabPageBullpens)
        Me.TabControlRight.Location = New System.Drawing.Point(-7, -7)
        Me.TabControlRight.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlRight.Name = "TabControlRight"
        Me.TabControlRight.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlRight.SelectedIndex = 0
        Me.TabControlRight.Size = New System.Drawing.Size(335, 637)
        Me.TabControlRight.TabIndex = 0
        '
        'TabPageSP
        '
        Me.TabPageSP.Controls.Add(Me.PanelSP)
        Me.TabPageSP.Location = New System.Drawing.Point(4, 4)
        Me.TabPageSP.Name = "TabPageSP"
        Me.TabPageSP.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSP.Size = New System.Drawing.Size(327, 608)
        Me.TabPageSP.TabIndex = 0
        Me.TabPageSP.Text = "TabPage1"
        Me.TabPageSP.UseVisualStyleBackColor = True
        '
        'PanelSP
        '
        Me.PanelSP.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelSP.Controls.Add(Me.PanelSpHome)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpHomeScrollR)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpHomeScrollL)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpAwayScrollL)
        Me.PanelSP.Controls.Add(Me.ComboBoxSpHome)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeProjection)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeStats)
        Me.PanelSP.Controls.Add(Me.PanelSpHomeStatus)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpHomeChange)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeName)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeHand)
        Me.PanelSP.Controls.Add(Me.PanelSpHomePic)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeBorder)
        Me.PanelSP.Controls.Add(Me.LabelSpHomeTeam)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpAwayScrollR)
        Me.PanelSP.Controls.Add(Me.PanelSpAway)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayProjection)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayStats)
        Me.PanelSP.Controls.Add(Me.ComboBoxSpAway)
        Me.PanelSP.Controls.Add(Me.PanelSpAwayStatus)
        Me.PanelSP.Controls.Add(Me.PanelSpAwayPic)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayBorder)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpAwayArrowUp)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpAwayArrowDown)
        Me.PanelSP.Controls.Add(Me.PictureBoxSpAwayChange)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayTeam)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayName)
        Me.PanelSP.Controls.Add(Me.LabelSpAwayHand)
        Me.PanelSP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSP.Location = New System.Drawing.Point(3, 3)
        Me.PanelSP.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSP.Name = "PanelSP"
        Me.PanelSP.Size = New System.Drawing.Size(321, 602)
        Me.PanelSP.TabIndex = 0
        '
        'PanelSpHome
        '
        Me.PanelSpHome.Controls.Add(Me.TabControlSpHomeStatsProj)
        Me.PanelSpHome.Location = New System.Drawing.Point(6, 329)
        Me.PanelSpHome.Name = "PanelSpHome"
        Me.PanelSpHome.Size = New System.Drawing.Size(308, 110)
        Me.PanelSpHome.TabIndex = 22
        '
        'TabControlSpHomeStatsProj
        '
        Me.TabControlSpHomeStatsProj.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControlSpHomeStatsProj.Controls.Add(Me.TabPageSpHomeStats)
        Me.TabControlSpHomeStatsProj.Controls.Add(Me.TabPageSpHomeProj)
        Me.TabControlSpHomeStatsProj.Location = New System.Drawing.Point(-5, -4)
        Me.TabControlSpHomeStatsProj.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlSpHomeStatsProj.Name = "TabControlSpHomeStatsProj"
        Me.TabControlSpHomeStatsProj.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlSpHomeStatsProj.SelectedIndex = 0
        Me.TabControlSpHomeStatsProj.Size = New System.Drawing.Size(474, 154)
        Me.TabControlSpHomeStatsProj.TabIndex = 19
        '
        'TabPageSpHomeStats
        '
        Me.TabPageSpHomeStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPageSpHomeStats.Controls.Add(Me.PanelSpHomeStats)
        Me.TabPageSpHomeStats.Location = New System.Drawing.Point(4, 4)
        Me.TabPageSpHomeStats.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageSpHomeStats.Name = "TabPageSpHomeStats"
        Me.TabPageSpHomeStats.Size = New System.Drawing.Size(466, 125)
        Me.TabPageSpHomeStats.TabIndex = 0
        Me.TabPageSpHomeStats.Text = "Stats"
        '
        'PanelSpHomeStats
        '
        Me.PanelSpHomeStats.Controls.Add(Me.PanelSpHomeStatsH)
        Me.PanelSpHomeStats.Controls.Add(Me.ListViewSpHomeStats)
        Me.PanelSpHomeStats.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpHomeStats.Name = "PanelSpHomeStats"
        Me.PanelSpHomeStats.Size = New System.Drawing.Size(309, 113)
        Me.PanelSpHomeStats.TabIndex = 22
    End Sub
End Class
