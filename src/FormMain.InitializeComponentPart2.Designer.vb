Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.PanelSpAwayProj.Name = "PanelSpAwayProj"
        Me.PanelSpAwayProj.Size = New System.Drawing.Size(309, 93)
        Me.PanelSpAwayProj.TabIndex = 22
        '
        'PictureBoxSpAwayProjInfo
        '
        Me.PictureBoxSpAwayProjInfo.Image = CType(resources.GetObject("PictureBoxSpAwayProjInfo.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayProjInfo.Location = New System.Drawing.Point(6, 68)
        Me.PictureBoxSpAwayProjInfo.Name = "PictureBoxSpAwayProjInfo"
        Me.PictureBoxSpAwayProjInfo.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpAwayProjInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpAwayProjInfo.TabIndex = 18
        Me.PictureBoxSpAwayProjInfo.TabStop = False
        '
        'LabelSpAwayProjText
        '
        Me.LabelSpAwayProjText.AutoSize = True
        Me.LabelSpAwayProjText.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpAwayProjText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayProjText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpAwayProjText.Location = New System.Drawing.Point(24, 68)
        Me.LabelSpAwayProjText.Name = "LabelSpAwayProjText"
        Me.LabelSpAwayProjText.Size = New System.Drawing.Size(225, 13)
        Me.LabelSpAwayProjText.TabIndex = 1
        Me.LabelSpAwayProjText.Text = "Projected PA outcomes vs league avg batter."
        '
        'ListViewSpAwayProj
        '
        Me.ListViewSpAwayProj.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewSpAwayProj.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpAwayProj.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpAwayProj.ForeColor = System.Drawing.Color.White
        Me.ListViewSpAwayProj.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpAwayProj.HideSelection = False
        Me.ListViewSpAwayProj.Location = New System.Drawing.Point(0, 20)
        Me.ListViewSpAwayProj.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewSpAwayProj.MultiSelect = False
        Me.ListViewSpAwayProj.Name = "ListViewSpAwayProj"
        Me.ListViewSpAwayProj.Size = New System.Drawing.Size(425, 41)
        Me.ListViewSpAwayProj.TabIndex = 16
        Me.ListViewSpAwayProj.UseCompatibleStateImageBehavior = False
        Me.ListViewSpAwayProj.View = System.Windows.Forms.View.Details
        '
        'PanelSpAwayProjH
        '
        Me.PanelSpAwayProjH.BackColor = System.Drawing.SystemColors.Menu
        Me.PanelSpAwayProjH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSpAwayProjH.Controls.Add(Me.ListViewSpAwayProjH)
        Me.PanelSpAwayProjH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSpAwayProjH.Enabled = False
        Me.PanelSpAwayProjH.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpAwayProjH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSpAwayProjH.Name = "PanelSpAwayProjH"
        Me.PanelSpAwayProjH.Size = New System.Drawing.Size(309, 20)
        Me.PanelSpAwayProjH.TabIndex = 15
        '
        'ListViewSpAwayProjH
        '
        Me.ListViewSpAwayProjH.BackColor = System.Drawing.Color.Silver
        Me.ListViewSpAwayProjH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpAwayProjH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpAwayProjH.ForeColor = System.Drawing.Color.Black
        Me.ListViewSpAwayProjH.FullRowSelect = True
        Me.ListViewSpAwayProjH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpAwayProjH.Location = New System.Drawing.Point(0, 0)
        Me.ListViewSpAwayProjH.Name = "ListViewSpAwayProjH"
        Me.ListViewSpAwayProjH.Scrollable = False
        Me.ListViewSpAwayProjH.Size = New System.Drawing.Size(423, 18)
        Me.ListViewSpAwayProjH.TabIndex = 6
        Me.ListViewSpAwayProjH.TabStop = False
        Me.ListViewSpAwayProjH.UseCompatibleStateImageBehavior = False
        Me.ListViewSpAwayProjH.View = System.Windows.Forms.View.Details
        '
        'PictureBoxSpAwayArrowDown
        '
        Me.PictureBoxSpAwayArrowDown.Image = CType(resources.GetObject("PictureBoxSpAwayArrowDown.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayArrowDown.Location = New System.Drawing.Point(252, 41)
        Me.PictureBoxSpAwayArrowDown.Name = "PictureBoxSpAwayArrowDown"
        Me.PictureBoxSpAwayArrowDown.Size = New System.Drawing.Size(19, 20)
        Me.PictureBoxSpAwayArrowDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSpAwayArrowDown.TabIndex = 18
        Me.PictureBoxSpAwayArrowDown.TabStop = False
        Me.PictureBoxSpAwayArrowDown.Visible = False
        '
        'PictureBoxSpAwayArrowUp
        '
        Me.PictureBoxSpAwayArrowUp.Image = CType(resources.GetObject("PictureBoxSpAwayArrowUp.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayArrowUp.Location = New System.Drawing.Point(251, 41)
        Me.PictureBoxSpAwayArrowUp.Name = "PictureBoxSpAwayArrowUp"
        Me.PictureBoxSpAwayArrowUp.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxSpAwayArrowUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSpAwayArrowUp.TabIndex = 16
        Me.PictureBoxSpAwayArrowUp.TabStop = False
        Me.PictureBoxSpAwayArrowUp.Visible = False
        '
        'LabelSpAwayTeam
        '
        Me.LabelSpAwayTeam.AutoSize = True
        Me.LabelSpAwayTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayTeam.ForeColor = System.Drawing.Color.White
        Me.LabelSpAwayTeam.Location = New System.Drawing.Point(9, 11)
        Me.LabelSpAwayTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpAwayTeam.Name = "LabelSpAwayTeam"
        Me.LabelSpAwayTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelSpAwayTeam.TabIndex = 15
        Me.LabelSpAwayTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'LabelSpAwayHand
        '
        Me.LabelSpAwayHand.AutoSize = True
        Me.LabelSpAwayHand.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayHand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpAwayHand.Location = New System.Drawing.Point(277, 41)
        Me.LabelSpAwayHand.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpAwayHand.Name = "LabelSpAwayHand"
        Me.LabelSpAwayHand.Size = New System.Drawing.Size(27, 13)
        Me.LabelSpAwayHand.TabIndex = 17
        Me.LabelSpAwayHand.Text = "RHP"
        '
        'LabelSpAwayName
        '
        Me.LabelSpAwayName.AutoSize = True
        Me.LabelSpAwayName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpAwayName.Location = New System.Drawing.Point(87, 38)
        Me.LabelSpAwayName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelSpAwayName.Name = "LabelSpAwayName"
        Me.LabelSpAwayName.Size = New System.Drawing.Size(112, 16)
        Me.LabelSpAwayName.TabIndex = 13
        Me.LabelSpAwayName.Text = "Ryan Vogelsong"
        '
        'ComboBoxSpAway
        '
        Me.ComboBoxSpAway.BackColor = System.Drawing.Color.White
        Me.ComboBoxSpAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSpAway.FormattingEnabled = True
        Me.ComboBoxSpAway.Location = New System.Drawing.Point(251, 89)
        Me.ComboBoxSpAway.Name = "ComboBoxSpAway"
        Me.ComboBoxSpAway.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxSpAway.TabIndex = 1
        Me.ComboBoxSpAway.Visible = False
        '
        'PictureBoxSpAway
        '
        Me.PictureBoxSpAway.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpAway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSpAway.Image = CType(resources.GetObject("PictureBoxSpAway.Image"), System.Drawing.Image)
        Me.PictureBoxSpAway.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxSpAway.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpAway.Name = "PictureBoxSpAway"
        Me.PictureBoxSpAway.Size = New System.Drawing.Size(60, 71)
        Me.PictureBoxSpAway.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSpAway.TabIndex = 0
        Me.PictureBoxSpAway.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 354.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelLeft, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelRight, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 54)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1352, 635)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'PanelLeft
        '
        Me.PanelLeft.AutoScroll = True
        Me.PanelLeft.BackColor = System.Drawing.Color.Transparent
        Me.PanelLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelLeft.Controls.Add(Me.LabelUmpireQuestion2)
        Me.PanelLeft.Controls.Add(Me.LabelBallparkQuestion2)
        Me.PanelLeft.Controls.Add(Me.LabelUmpireQuestion)
        Me.PanelLeft.Controls.Add(Me.LabelBallparkQuestion)
        Me.PanelLeft.Controls.Add(Me.PanelBet)
        Me.PanelLeft.Controls.Add(Me.LabelRoof)
        Me.PanelLeft.Controls.Add(Me.ComboBoxUmpires)
        Me.PanelLeft.Controls.Add(Me.LabelMatchupDateTime)
        Me.PanelLeft.Controls.Add(Me.LabelBallpark)
        Me.PanelLeft.Controls.Add(Me.PictureBoxUmpire)
        Me.PanelLeft.Controls.Add(Me.PanelWeather)
        Me.PanelLeft.Controls.Add(Me.LabelUmpire)
        Me.PanelLeft.Controls.Add(Me.PanelUmpireStatus)
        Me.PanelLeft.Controls.Add(Me.PanelLeftSpacer)
        Me.PanelLeft.Controls.Add(Me.LabelUmpire2)
        Me.PanelLeft.Controls.Add(Me.PanelSim6)
        Me.PanelLeft.Controls.Add(Me.PanelLeftRight)
        Me.PanelLeft.Controls.Add(Me.PanelMatchup)
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLeft.Location = New System.Drawing.Point(0, 0)
        Me.PanelLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(998, 635)
        Me.PanelLeft.TabIndex = 0
        '
        'LabelUmpireQuestion2
        '
        Me.LabelUmpireQuestion2.BackColor = System.Drawing.Color.White
        Me.LabelUmpireQuestion2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUmpireQuestion2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUmpireQuestion2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpireQuestion2.ForeColor = System.Drawing.Color.Black
        Me.LabelUmpireQuestion2.Location = New System.Drawing.Point(372, 93)
        Me.LabelUmpireQuestion2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelUmpireQuestion2.Name = "LabelUmpireQuestion2"
        Me.LabelUmpireQuestion2.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelUmpireQuestion2.Size = New System.Drawing.Size(80, 20)
        Me.LabelUmpireQuestion2.TabIndex = 144
        Me.LabelUmpireQuestion2.Text = "Strikeouts and walks % is the percentage of more(+)/less(-) stikeouts and walks w" &
    "ith the current home plate umpire than with a league average home plate umpire."
        Me.LabelUmpireQuestion2.Visible = False
        '
        'LabelBallparkQuestion2
        '
        Me.LabelBallparkQuestion2.BackColor = System.Drawing.Color.White
        Me.LabelBallparkQuestion2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBallparkQuestion2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBallparkQuestion2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBallparkQuestion2.ForeColor = System.Drawing.Color.Black
        Me.LabelBallparkQuestion2.Location = New System.Drawing.Point(345, 55)
        Me.LabelBallparkQuestion2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBallparkQuestion2.Name = "LabelBallparkQuestion2"
        Me.LabelBallparkQuestion2.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelBallparkQuestion2.Size = New System.Drawing.Size(97, 20)
        Me.LabelBallparkQuestion2.TabIndex = 143
        Me.LabelBallparkQuestion2.Text = resources.GetString("LabelBallparkQuestion2.Text")
        Me.LabelBallparkQuestion2.Visible = False
        '
        'LabelUmpireQuestion
        '
        Me.LabelUmpireQuestion.AutoSize = True
        Me.LabelUmpireQuestion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUmpireQuestion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpireQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelUmpireQuestion.Location = New System.Drawing.Point(351, 92)
        Me.LabelUmpireQuestion.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelUmpireQuestion.Name = "LabelUmpireQuestion"
        Me.LabelUmpireQuestion.Size = New System.Drawing.Size(20, 13)
        Me.LabelUmpireQuestion.TabIndex = 139
        Me.LabelUmpireQuestion.Text = "[?]"
        '
        'LabelBallparkQuestion
        '
        Me.LabelBallparkQuestion.AutoSize = True
        Me.LabelBallparkQuestion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBallparkQuestion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBallparkQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelBallparkQuestion.Location = New System.Drawing.Point(318, 55)
        Me.LabelBallparkQuestion.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBallparkQuestion.Name = "LabelBallparkQuestion"
        Me.LabelBallparkQuestion.Size = New System.Drawing.Size(20, 13)
        Me.LabelBallparkQuestion.TabIndex = 140
        Me.LabelBallparkQuestion.Text = "[?]"
        '
        'PanelBet
        '
        Me.PanelBet.BackColor = System.Drawing.Color.Transparent
        Me.PanelBet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBet.Controls.Add(Me.LabelBetSlip)
        Me.PanelBet.Controls.Add(Me.TextBoxBet)
        Me.PanelBet.Controls.Add(Me.LabelTrackBarBet)
        Me.PanelBet.Controls.Add(Me.TrackBarBet)
        Me.PanelBet.Controls.Add(Me.ComboBoxBet)
        Me.PanelBet.Controls.Add(Me.PanelTot)
        Me.PanelBet.Controls.Add(Me.PanelRl)
        Me.PanelBet.Controls.Add(Me.PanelMl)
        Me.PanelBet.Location = New System.Drawing.Point(12, 483)
        Me.PanelBet.Name = "PanelBet"
        Me.PanelBet.Size = New System.Drawing.Size(717, 146)
        Me.PanelBet.TabIndex = 142
        '
        'LabelBetSlip
        '
        Me.LabelBetSlip.AutoSize = True
        Me.LabelBetSlip.BackColor = System.Drawing.Color.Transparent
        Me.LabelBetSlip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBetSlip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBetSlip.ForeColor = System.Drawing.Color.Silver
        Me.LabelBetSlip.Location = New System.Drawing.Point(632, 117)
        Me.LabelBetSlip.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelBetSlip.Name = "LabelBetSlip"
        Me.LabelBetSlip.Size = New System.Drawing.Size(76, 13)
        Me.LabelBetSlip.TabIndex = 149
        Me.LabelBetSlip.Text = "BET SLIP >>"
        Me.LabelBetSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelBetSlip.Visible = False
        '
        'TextBoxBet
        '
        Me.TextBoxBet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBet.Location = New System.Drawing.Point(316, 119)
        Me.TextBoxBet.Name = "TextBoxBet"
        Me.TextBoxBet.Size = New System.Drawing.Size(42, 21)
        Me.TextBoxBet.TabIndex = 148
        Me.TextBoxBet.Text = "9.231"
        Me.TextBoxBet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxBet.Visible = False
        '
        'LabelTrackBarBet
        '
        Me.LabelTrackBarBet.BackColor = System.Drawing.Color.White
        Me.LabelTrackBarBet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrackBarBet.ForeColor = System.Drawing.Color.Black
        Me.LabelTrackBarBet.Location = New System.Drawing.Point(265, 120)
        Me.LabelTrackBarBet.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTrackBarBet.Name = "LabelTrackBarBet"
        Me.LabelTrackBarBet.Size = New System.Drawing.Size(36, 19)
        Me.LabelTrackBarBet.TabIndex = 147
        Me.LabelTrackBarBet.Text = "44%"
        Me.LabelTrackBarBet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTrackBarBet.Visible = False
        '
        'TrackBarBet
        '
        Me.TrackBarBet.AutoSize = False
        Me.TrackBarBet.BackColor = System.Drawing.Color.White
        Me.TrackBarBet.LargeChange = 1
        Me.TrackBarBet.Location = New System.Drawing.Point(79, 120)
        Me.TrackBarBet.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.TrackBarBet.Maximum = 100
        Me.TrackBarBet.Name = "TrackBarBet"
        Me.TrackBarBet.Size = New System.Drawing.Size(186, 19)
        Me.TrackBarBet.TabIndex = 141
        Me.TrackBarBet.TickFrequency = 10
        Me.TrackBarBet.Value = 1
        Me.TrackBarBet.Visible = False
        '
        'ComboBoxBet
        '
        Me.ComboBoxBet.BackColor = System.Drawing.Color.White
        Me.ComboBoxBet.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBet.FormattingEnabled = True
        Me.ComboBoxBet.Location = New System.Drawing.Point(13, 120)
        Me.ComboBoxBet.Name = "ComboBoxBet"
        Me.ComboBoxBet.Size = New System.Drawing.Size(48, 19)
        Me.ComboBoxBet.TabIndex = 139
        Me.ComboBoxBet.Visible = False
        '
        'PanelTot
        '
        Me.PanelTot.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelTot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTot.Controls.Add(Me.PictureBoxBetTotOver)
        Me.PanelTot.Controls.Add(Me.PictureBoxBetTotUnder)
        Me.PanelTot.Controls.Add(Me.LabelTotBet)
        Me.PanelTot.Controls.Add(Me.LabelTotOdds)
        Me.PanelTot.Controls.Add(Me.LabelTotEv)
        Me.PanelTot.Controls.Add(Me.LabelTotProb)
        Me.PanelTot.Controls.Add(Me.LabelTotLine)
        Me.PanelTot.Controls.Add(Me.PanelToEvOver)
        Me.PanelTot.Controls.Add(Me.LabelTotLineOver)
        Me.PanelTot.Controls.Add(Me.LabelTotProbOver2)
        Me.PanelTot.Controls.Add(Me.PanelToEvUnder)
        Me.PanelTot.Controls.Add(Me.LabelTotOddsOver)
        Me.PanelTot.Controls.Add(Me.LabelTotLineUnder)
        Me.PanelTot.Controls.Add(Me.LabelTotProbUnder2)
        Me.PanelTot.Controls.Add(Me.LabelTotOddsUnder)
        Me.PanelTot.Controls.Add(Me.LabelTotals2)
        Me.PanelTot.Location = New System.Drawing.Point(476, 11)
        Me.PanelTot.Name = "PanelTot"
        Me.PanelTot.Size = New System.Drawing.Size(232, 100)
        Me.PanelTot.TabIndex = 144
        '
        'PictureBoxBetTotOver
        '
        Me.PictureBoxBetTotOver.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetTotOver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetTotOver.Image = CType(resources.GetObject("PictureBoxBetTotOver.Image"), System.Drawing.Image)
        Me.PictureBoxBetTotOver.Location = New System.Drawing.Point(205, 73)
        Me.PictureBoxBetTotOver.Name = "PictureBoxBetTotOver"
        Me.PictureBoxBetTotOver.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetTotOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetTotOver.TabIndex = 154
        Me.PictureBoxBetTotOver.TabStop = False
        '
        'PictureBoxBetTotUnder
        '
        Me.PictureBoxBetTotUnder.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetTotUnder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetTotUnder.Image = CType(resources.GetObject("PictureBoxBetTotUnder.Image"), System.Drawing.Image)
        Me.PictureBoxBetTotUnder.Location = New System.Drawing.Point(205, 44)
        Me.PictureBoxBetTotUnder.Name = "PictureBoxBetTotUnder"
        Me.PictureBoxBetTotUnder.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetTotUnder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetTotUnder.TabIndex = 153
        Me.PictureBoxBetTotUnder.TabStop = False
        '
        'LabelTotBet
        '
        Me.LabelTotBet.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotBet.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotBet.ForeColor = System.Drawing.Color.Silver
        Me.LabelTotBet.Location = New System.Drawing.Point(200, 22)
        Me.LabelTotBet.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotBet.Name = "LabelTotBet"
        Me.LabelTotBet.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotBet.Size = New System.Drawing.Size(30, 19)
        Me.LabelTotBet.TabIndex = 152
        Me.LabelTotBet.Text = "BET"
        Me.LabelTotBet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotOdds
        '
        Me.LabelTotOdds.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotOdds.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotOdds.ForeColor = System.Drawing.Color.Silver
        Me.LabelTotOdds.Location = New System.Drawing.Point(93, 22)
        Me.LabelTotOdds.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotOdds.Name = "LabelTotOdds"
        Me.LabelTotOdds.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotOdds.Size = New System.Drawing.Size(42, 19)
        Me.LabelTotOdds.TabIndex = 148
        Me.LabelTotOdds.Text = "ODDS"
        Me.LabelTotOdds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotEv
        '
        Me.LabelTotEv.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotEv.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotEv.ForeColor = System.Drawing.Color.Silver
        Me.LabelTotEv.Location = New System.Drawing.Point(139, 22)
        Me.LabelTotEv.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotEv.Name = "LabelTotEv"
        Me.LabelTotEv.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotEv.Size = New System.Drawing.Size(60, 19)
        Me.LabelTotEv.TabIndex = 147
        Me.LabelTotEv.Text = "EV"
        Me.LabelTotEv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotProb
        '
        Me.LabelTotProb.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotProb.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotProb.ForeColor = System.Drawing.Color.Silver
        Me.LabelTotProb.Location = New System.Drawing.Point(49, 22)
        Me.LabelTotProb.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotProb.Name = "LabelTotProb"
        Me.LabelTotProb.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotProb.Size = New System.Drawing.Size(42, 19)
        Me.LabelTotProb.TabIndex = 146
        Me.LabelTotProb.Text = "PROB"
        Me.LabelTotProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotLine
        '
        Me.LabelTotLine.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotLine.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotLine.ForeColor = System.Drawing.Color.Silver
        Me.LabelTotLine.Location = New System.Drawing.Point(2, 22)
        Me.LabelTotLine.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotLine.Name = "LabelTotLine"
        Me.LabelTotLine.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotLine.Size = New System.Drawing.Size(48, 19)
        Me.LabelTotLine.TabIndex = 145
        Me.LabelTotLine.Text = "LINE"
        Me.LabelTotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelToEvOver
        '
        Me.PanelToEvOver.BackColor = System.Drawing.Color.Transparent
        Me.PanelToEvOver.Controls.Add(Me.PanelTotOverBreakEven)
        Me.PanelToEvOver.Controls.Add(Me.PanelToEvOver2)
        Me.PanelToEvOver.Location = New System.Drawing.Point(138, 72)
        Me.PanelToEvOver.Name = "PanelToEvOver"
        Me.PanelToEvOver.Size = New System.Drawing.Size(60, 19)
        Me.PanelToEvOver.TabIndex = 134
        '
        'PanelTotOverBreakEven
        '
        Me.PanelTotOverBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelTotOverBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelTotOverBreakEven.Name = "PanelTotOverBreakEven"
        Me.PanelTotOverBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelTotOverBreakEven.TabIndex = 110
        '
        'PanelToEvOver2
        '
        Me.PanelToEvOver2.BackColor = System.Drawing.Color.Silver
        Me.PanelToEvOver2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelToEvOver2.Controls.Add(Me.PanelTotEvOver3)
        Me.PanelToEvOver2.Location = New System.Drawing.Point(0, 3)
        Me.PanelToEvOver2.Name = "PanelToEvOver2"
        Me.PanelToEvOver2.Size = New System.Drawing.Size(60, 12)
        Me.PanelToEvOver2.TabIndex = 109
        '
        'PanelTotEvOver3
        '
        Me.PanelTotEvOver3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelTotEvOver3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotEvOver3.Controls.Add(Me.LabelTotEvOver)
        Me.PanelTotEvOver3.Location = New System.Drawing.Point(0, 0)
        Me.PanelTotEvOver3.Name = "PanelTotEvOver3"
        Me.PanelTotEvOver3.Size = New System.Drawing.Size(29, 12)
        Me.PanelTotEvOver3.TabIndex = 97
        '
        'LabelTotEvOver
        '
        Me.LabelTotEvOver.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotEvOver.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotEvOver.ForeColor = System.Drawing.Color.Black
        Me.LabelTotEvOver.Location = New System.Drawing.Point(-2, -2)
        Me.LabelTotEvOver.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotEvOver.Name = "LabelTotEvOver"
        Me.LabelTotEvOver.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotEvOver.Size = New System.Drawing.Size(30, 15)
        Me.LabelTotEvOver.TabIndex = 137
        Me.LabelTotEvOver.Text = "1.00"
        Me.LabelTotEvOver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTotLineOver
        '
        Me.LabelTotLineOver.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotLineOver.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotLineOver.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotLineOver.Location = New System.Drawing.Point(1, 72)
        Me.LabelTotLineOver.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotLineOver.Name = "LabelTotLineOver"
        Me.LabelTotLineOver.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotLineOver.Size = New System.Drawing.Size(48, 19)
        Me.LabelTotLineOver.TabIndex = 133
        Me.LabelTotLineOver.Text = "O10.5"
        Me.LabelTotLineOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotProbOver2
        '
        Me.LabelTotProbOver2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotProbOver2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotProbOver2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotProbOver2.Location = New System.Drawing.Point(48, 72)
        Me.LabelTotProbOver2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotProbOver2.Name = "LabelTotProbOver2"
        Me.LabelTotProbOver2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotProbOver2.Size = New System.Drawing.Size(48, 19)
        Me.LabelTotProbOver2.TabIndex = 132
        Me.LabelTotProbOver2.Text = "52%"
        Me.LabelTotProbOver2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelToEvUnder
        '
        Me.PanelToEvUnder.BackColor = System.Drawing.Color.Transparent
        Me.PanelToEvUnder.Controls.Add(Me.PanelTotUnderBreakEven)
        Me.PanelToEvUnder.Controls.Add(Me.PanelToEvUnder2)
        Me.PanelToEvUnder.Location = New System.Drawing.Point(138, 43)
        Me.PanelToEvUnder.Name = "PanelToEvUnder"
        Me.PanelToEvUnder.Size = New System.Drawing.Size(60, 19)
        Me.PanelToEvUnder.TabIndex = 120
        '
        'PanelTotUnderBreakEven
        '
        Me.PanelTotUnderBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelTotUnderBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelTotUnderBreakEven.Name = "PanelTotUnderBreakEven"
        Me.PanelTotUnderBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelTotUnderBreakEven.TabIndex = 110
        '
        'PanelToEvUnder2
        '
        Me.PanelToEvUnder2.BackColor = System.Drawing.Color.Silver
        Me.PanelToEvUnder2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelToEvUnder2.Controls.Add(Me.PanelTotEvUnder3)
        Me.PanelToEvUnder2.Location = New System.Drawing.Point(0, 3)
        Me.PanelToEvUnder2.Name = "PanelToEvUnder2"
        Me.PanelToEvUnder2.Size = New System.Drawing.Size(60, 12)
        Me.PanelToEvUnder2.TabIndex = 109
        '
        'PanelTotEvUnder3
        '
        Me.PanelTotEvUnder3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelTotEvUnder3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTotEvUnder3.Controls.Add(Me.LabelTotEvUnder)
        Me.PanelTotEvUnder3.Location = New System.Drawing.Point(0, 0)
        Me.PanelTotEvUnder3.Name = "PanelTotEvUnder3"
        Me.PanelTotEvUnder3.Size = New System.Drawing.Size(25, 12)
        Me.PanelTotEvUnder3.TabIndex = 97
        '
        'LabelTotEvUnder
        '
        Me.LabelTotEvUnder.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotEvUnder.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotEvUnder.ForeColor = System.Drawing.Color.Black
        Me.LabelTotEvUnder.Location = New System.Drawing.Point(-2, -2)
        Me.LabelTotEvUnder.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotEvUnder.Name = "LabelTotEvUnder"
        Me.LabelTotEvUnder.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotEvUnder.Size = New System.Drawing.Size(30, 15)
        Me.LabelTotEvUnder.TabIndex = 136
        Me.LabelTotEvUnder.Text = "1.00"
        Me.LabelTotEvUnder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTotOddsOver
        '
        Me.LabelTotOddsOver.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotOddsOver.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotOddsOver.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotOddsOver.Location = New System.Drawing.Point(93, 72)
        Me.LabelTotOddsOver.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotOddsOver.Name = "LabelTotOddsOver"
        Me.LabelTotOddsOver.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotOddsOver.Size = New System.Drawing.Size(42, 19)
        Me.LabelTotOddsOver.TabIndex = 131
        Me.LabelTotOddsOver.Text = "1.926"
        Me.LabelTotOddsOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotLineUnder
        '
        Me.LabelTotLineUnder.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotLineUnder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotLineUnder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotLineUnder.Location = New System.Drawing.Point(1, 43)
        Me.LabelTotLineUnder.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotLineUnder.Name = "LabelTotLineUnder"
        Me.LabelTotLineUnder.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotLineUnder.Size = New System.Drawing.Size(48, 19)
        Me.LabelTotLineUnder.TabIndex = 119
        Me.LabelTotLineUnder.Text = "U10.5"
        Me.LabelTotLineUnder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotProbUnder2
        '
        Me.LabelTotProbUnder2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotProbUnder2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotProbUnder2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotProbUnder2.Location = New System.Drawing.Point(48, 43)
        Me.LabelTotProbUnder2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotProbUnder2.Name = "LabelTotProbUnder2"
        Me.LabelTotProbUnder2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotProbUnder2.Size = New System.Drawing.Size(48, 19)
        Me.LabelTotProbUnder2.TabIndex = 118
        Me.LabelTotProbUnder2.Text = "48%"
        Me.LabelTotProbUnder2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotOddsUnder
        '
        Me.LabelTotOddsUnder.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotOddsUnder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotOddsUnder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotOddsUnder.Location = New System.Drawing.Point(93, 43)
        Me.LabelTotOddsUnder.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotOddsUnder.Name = "LabelTotOddsUnder"
        Me.LabelTotOddsUnder.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelTotOddsUnder.Size = New System.Drawing.Size(42, 19)
        Me.LabelTotOddsUnder.TabIndex = 117
        Me.LabelTotOddsUnder.Text = "2.042"
        Me.LabelTotOddsUnder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotals2
        '
        Me.LabelTotals2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelTotals2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotals2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotals2.Location = New System.Drawing.Point(0, 0)
        Me.LabelTotals2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelTotals2.Name = "LabelTotals2"
        Me.LabelTotals2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.LabelTotals2.Size = New System.Drawing.Size(235, 19)
        Me.LabelTotals2.TabIndex = 116
        Me.LabelTotals2.Text = "TOTALS"
        Me.LabelTotals2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRl
        '
        Me.PanelRl.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelRl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRl.Controls.Add(Me.PictureBoxBetRlHome)
        Me.PanelRl.Controls.Add(Me.PictureBoxBetRlAway)
        Me.PanelRl.Controls.Add(Me.LabelRlBet)
        Me.PanelRl.Controls.Add(Me.LabelRlOddsHome)
        Me.PanelRl.Controls.Add(Me.LabelRlOddsAway)
        Me.PanelRl.Controls.Add(Me.LabelRlOdds)
        Me.PanelRl.Controls.Add(Me.LabelRlEv)
        Me.PanelRl.Controls.Add(Me.LabelRlProb)
        Me.PanelRl.Controls.Add(Me.LabelRlHcp)
        Me.PanelRl.Controls.Add(Me.PanelRlEvAway)
        Me.PanelRl.Controls.Add(Me.LabelRlHcpAway)
        Me.PanelRl.Controls.Add(Me.PanelRlEvHome)
        Me.PanelRl.Controls.Add(Me.LabelRlHcpHome)
        Me.PanelRl.Controls.Add(Me.LabelRlProbHome2)
        Me.PanelRl.Controls.Add(Me.LabelRlProbAway2)
        Me.PanelRl.Controls.Add(Me.LabelSpread2)
        Me.PanelRl.Location = New System.Drawing.Point(242, 11)
        Me.PanelRl.Name = "PanelRl"
        Me.PanelRl.Size = New System.Drawing.Size(232, 100)
        Me.PanelRl.TabIndex = 143
        '
        'PictureBoxBetRlHome
        '
        Me.PictureBoxBetRlHome.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetRlHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetRlHome.Image = CType(resources.GetObject("PictureBoxBetRlHome.Image"), System.Drawing.Image)
        Me.PictureBoxBetRlHome.Location = New System.Drawing.Point(205, 73)
        Me.PictureBoxBetRlHome.Name = "PictureBoxBetRlHome"
        Me.PictureBoxBetRlHome.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetRlHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetRlHome.TabIndex = 151
        Me.PictureBoxBetRlHome.TabStop = False
        '
        'PictureBoxBetRlAway
        '
        Me.PictureBoxBetRlAway.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetRlAway.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetRlAway.Image = CType(resources.GetObject("PictureBoxBetRlAway.Image"), System.Drawing.Image)
        Me.PictureBoxBetRlAway.Location = New System.Drawing.Point(205, 44)
        Me.PictureBoxBetRlAway.Name = "PictureBoxBetRlAway"
        Me.PictureBoxBetRlAway.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetRlAway.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetRlAway.TabIndex = 150
        Me.PictureBoxBetRlAway.TabStop = False
        '
        'LabelRlBet
        '
        Me.LabelRlBet.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlBet.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlBet.ForeColor = System.Drawing.Color.Silver
        Me.LabelRlBet.Location = New System.Drawing.Point(200, 22)
        Me.LabelRlBet.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlBet.Name = "LabelRlBet"
        Me.LabelRlBet.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlBet.Size = New System.Drawing.Size(30, 19)
        Me.LabelRlBet.TabIndex = 149
        Me.LabelRlBet.Text = "BET"
        Me.LabelRlBet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlOddsHome
        '
        Me.LabelRlOddsHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlOddsHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlOddsHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlOddsHome.Location = New System.Drawing.Point(93, 72)
        Me.LabelRlOddsHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlOddsHome.Name = "LabelRlOddsHome"
        Me.LabelRlOddsHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlOddsHome.Size = New System.Drawing.Size(42, 19)
        Me.LabelRlOddsHome.TabIndex = 146
        Me.LabelRlOddsHome.Text = "2.042"
        Me.LabelRlOddsHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlOddsAway
        '
        Me.LabelRlOddsAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlOddsAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlOddsAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlOddsAway.Location = New System.Drawing.Point(93, 43)
        Me.LabelRlOddsAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlOddsAway.Name = "LabelRlOddsAway"
        Me.LabelRlOddsAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlOddsAway.Size = New System.Drawing.Size(42, 19)
        Me.LabelRlOddsAway.TabIndex = 145
        Me.LabelRlOddsAway.Text = "2.042"
        Me.LabelRlOddsAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlOdds
        '
        Me.LabelRlOdds.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlOdds.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlOdds.ForeColor = System.Drawing.Color.Silver
        Me.LabelRlOdds.Location = New System.Drawing.Point(93, 22)
        Me.LabelRlOdds.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlOdds.Name = "LabelRlOdds"
        Me.LabelRlOdds.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlOdds.Size = New System.Drawing.Size(42, 19)
        Me.LabelRlOdds.TabIndex = 144
        Me.LabelRlOdds.Text = "ODDS"
        Me.LabelRlOdds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlEv
        '
        Me.LabelRlEv.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlEv.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlEv.ForeColor = System.Drawing.Color.Silver
        Me.LabelRlEv.Location = New System.Drawing.Point(139, 22)
        Me.LabelRlEv.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlEv.Name = "LabelRlEv"
        Me.LabelRlEv.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlEv.Size = New System.Drawing.Size(60, 19)
        Me.LabelRlEv.TabIndex = 143
        Me.LabelRlEv.Text = "EV"
        Me.LabelRlEv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlProb
        '
        Me.LabelRlProb.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlProb.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlProb.ForeColor = System.Drawing.Color.Silver
        Me.LabelRlProb.Location = New System.Drawing.Point(49, 22)
        Me.LabelRlProb.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlProb.Name = "LabelRlProb"
        Me.LabelRlProb.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlProb.Size = New System.Drawing.Size(42, 19)
        Me.LabelRlProb.TabIndex = 142
        Me.LabelRlProb.Text = "PROB"
        Me.LabelRlProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlHcp
        '
        Me.LabelRlHcp.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlHcp.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlHcp.ForeColor = System.Drawing.Color.Silver
        Me.LabelRlHcp.Location = New System.Drawing.Point(2, 22)
        Me.LabelRlHcp.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlHcp.Name = "LabelRlHcp"
        Me.LabelRlHcp.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlHcp.Size = New System.Drawing.Size(48, 19)
        Me.LabelRlHcp.TabIndex = 141
        Me.LabelRlHcp.Text = "HCP"
        Me.LabelRlHcp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRlEvAway
        '
        Me.PanelRlEvAway.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlEvAway.Controls.Add(Me.PanelRlAwayBreakEven)
        Me.PanelRlEvAway.Controls.Add(Me.PanelRlEvAway2)
        Me.PanelRlEvAway.Location = New System.Drawing.Point(138, 43)
        Me.PanelRlEvAway.Name = "PanelRlEvAway"
        Me.PanelRlEvAway.Size = New System.Drawing.Size(60, 19)
        Me.PanelRlEvAway.TabIndex = 115
        '
        'PanelRlAwayBreakEven
        '
        Me.PanelRlAwayBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelRlAwayBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelRlAwayBreakEven.Name = "PanelRlAwayBreakEven"
        Me.PanelRlAwayBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelRlAwayBreakEven.TabIndex = 110
        '
        'PanelRlEvAway2
        '
        Me.PanelRlEvAway2.BackColor = System.Drawing.Color.Silver
        Me.PanelRlEvAway2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlEvAway2.Controls.Add(Me.PanelRlEvAway3)
        Me.PanelRlEvAway2.Location = New System.Drawing.Point(0, 3)
        Me.PanelRlEvAway2.Name = "PanelRlEvAway2"
        Me.PanelRlEvAway2.Size = New System.Drawing.Size(60, 12)
        Me.PanelRlEvAway2.TabIndex = 109
        '
        'PanelRlEvAway3
        '
        Me.PanelRlEvAway3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelRlEvAway3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlEvAway3.Controls.Add(Me.LabelRlEvAway)
        Me.PanelRlEvAway3.Location = New System.Drawing.Point(0, 0)
        Me.PanelRlEvAway3.Name = "PanelRlEvAway3"
        Me.PanelRlEvAway3.Size = New System.Drawing.Size(50, 12)
        Me.PanelRlEvAway3.TabIndex = 97
        '
        'LabelRlEvAway
        '
        Me.LabelRlEvAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlEvAway.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlEvAway.ForeColor = System.Drawing.Color.Black
        Me.LabelRlEvAway.Location = New System.Drawing.Point(-2, -2)
        Me.LabelRlEvAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlEvAway.Name = "LabelRlEvAway"
        Me.LabelRlEvAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlEvAway.Size = New System.Drawing.Size(30, 15)
        Me.LabelRlEvAway.TabIndex = 135
        Me.LabelRlEvAway.Text = "1.00"
        Me.LabelRlEvAway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRlHcpAway
        '
        Me.LabelRlHcpAway.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlHcpAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlHcpAway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlHcpAway.Location = New System.Drawing.Point(1, 43)
        Me.LabelRlHcpAway.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlHcpAway.Name = "LabelRlHcpAway"
        Me.LabelRlHcpAway.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlHcpAway.Size = New System.Drawing.Size(48, 19)
        Me.LabelRlHcpAway.TabIndex = 140
        Me.LabelRlHcpAway.Text = "-1.5"
        Me.LabelRlHcpAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRlEvHome
        '
        Me.PanelRlEvHome.BackColor = System.Drawing.Color.Transparent
        Me.PanelRlEvHome.Controls.Add(Me.PanelRlHomeBreakEven)
        Me.PanelRlEvHome.Controls.Add(Me.PanelRlEvHome2)
        Me.PanelRlEvHome.Location = New System.Drawing.Point(138, 72)
        Me.PanelRlEvHome.Name = "PanelRlEvHome"
        Me.PanelRlEvHome.Size = New System.Drawing.Size(60, 19)
        Me.PanelRlEvHome.TabIndex = 130
        '
        'PanelRlHomeBreakEven
        '
        Me.PanelRlHomeBreakEven.BackColor = System.Drawing.Color.White
        Me.PanelRlHomeBreakEven.Location = New System.Drawing.Point(30, 0)
        Me.PanelRlHomeBreakEven.Name = "PanelRlHomeBreakEven"
        Me.PanelRlHomeBreakEven.Size = New System.Drawing.Size(1, 19)
        Me.PanelRlHomeBreakEven.TabIndex = 110
        '
        'PanelRlEvHome2
        '
        Me.PanelRlEvHome2.BackColor = System.Drawing.Color.Silver
        Me.PanelRlEvHome2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlEvHome2.Controls.Add(Me.PanelRlEvHome3)
        Me.PanelRlEvHome2.Location = New System.Drawing.Point(0, 3)
        Me.PanelRlEvHome2.Name = "PanelRlEvHome2"
        Me.PanelRlEvHome2.Size = New System.Drawing.Size(60, 12)
        Me.PanelRlEvHome2.TabIndex = 109
        '
        'PanelRlEvHome3
        '
        Me.PanelRlEvHome3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelRlEvHome3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRlEvHome3.Controls.Add(Me.LabelRlEvHome)
        Me.PanelRlEvHome3.Location = New System.Drawing.Point(0, 0)
        Me.PanelRlEvHome3.Name = "PanelRlEvHome3"
        Me.PanelRlEvHome3.Size = New System.Drawing.Size(25, 12)
        Me.PanelRlEvHome3.TabIndex = 97
        '
        'LabelRlEvHome
        '
        Me.LabelRlEvHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlEvHome.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlEvHome.ForeColor = System.Drawing.Color.Black
        Me.LabelRlEvHome.Location = New System.Drawing.Point(-2, -2)
        Me.LabelRlEvHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlEvHome.Name = "LabelRlEvHome"
        Me.LabelRlEvHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlEvHome.Size = New System.Drawing.Size(30, 15)
        Me.LabelRlEvHome.TabIndex = 136
        Me.LabelRlEvHome.Text = "1.00"
        Me.LabelRlEvHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRlHcpHome
        '
        Me.LabelRlHcpHome.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlHcpHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlHcpHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlHcpHome.Location = New System.Drawing.Point(1, 72)
        Me.LabelRlHcpHome.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlHcpHome.Name = "LabelRlHcpHome"
        Me.LabelRlHcpHome.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlHcpHome.Size = New System.Drawing.Size(48, 19)
        Me.LabelRlHcpHome.TabIndex = 128
        Me.LabelRlHcpHome.Text = "-1.5"
        Me.LabelRlHcpHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlProbHome2
        '
        Me.LabelRlProbHome2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlProbHome2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlProbHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlProbHome2.Location = New System.Drawing.Point(48, 72)
        Me.LabelRlProbHome2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlProbHome2.Name = "LabelRlProbHome2"
        Me.LabelRlProbHome2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlProbHome2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRlProbHome2.TabIndex = 127
        Me.LabelRlProbHome2.Text = "42%"
        Me.LabelRlProbHome2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRlProbAway2
        '
        Me.LabelRlProbAway2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRlProbAway2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRlProbAway2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelRlProbAway2.Location = New System.Drawing.Point(48, 43)
        Me.LabelRlProbAway2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelRlProbAway2.Name = "LabelRlProbAway2"
        Me.LabelRlProbAway2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelRlProbAway2.Size = New System.Drawing.Size(48, 19)
        Me.LabelRlProbAway2.TabIndex = 112
        Me.LabelRlProbAway2.Text = "58%"
        Me.LabelRlProbAway2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpread2
        '
        Me.LabelSpread2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelSpread2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpread2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpread2.Location = New System.Drawing.Point(0, 0)
        Me.LabelSpread2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.LabelSpread2.Name = "LabelSpread2"
        Me.LabelSpread2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.LabelSpread2.Size = New System.Drawing.Size(232, 19)
        Me.LabelSpread2.TabIndex = 56
        Me.LabelSpread2.Text = "SPREAD"
        Me.LabelSpread2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMl
        '
        Me.PanelMl.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelMl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMl.Controls.Add(Me.PictureBoxBetMlHome)
        Me.PanelMl.Controls.Add(Me.PictureBoxBetMlAway)
        Me.PanelMl.Controls.Add(Me.LabelMlBet)
        Me.PanelMl.Controls.Add(Me.LabelMlOddsHome)
        Me.PanelMl.Controls.Add(Me.LabelMlOddsAway)
        Me.PanelMl.Controls.Add(Me.LabelMlOdds)
        Me.PanelMl.Controls.Add(Me.LabelMlEv)
        Me.PanelMl.Controls.Add(Me.LabelMlProb)
        Me.PanelMl.Controls.Add(Me.PanelMlEvAway)
        Me.PanelMl.Controls.Add(Me.LabelMlTeam)
        Me.PanelMl.Controls.Add(Me.PanelMlEvHome)
        Me.PanelMl.Controls.Add(Me.LabelMlProbHome2)
        Me.PanelMl.Controls.Add(Me.LabelMlTeamHome)
        Me.PanelMl.Controls.Add(Me.LabelMlTeamAway)
        Me.PanelMl.Controls.Add(Me.LabelMlProbAway2)
        Me.PanelMl.Controls.Add(Me.LabelMoneyline2)
        Me.PanelMl.Location = New System.Drawing.Point(8, 11)
        Me.PanelMl.Name = "PanelMl"
        Me.PanelMl.Size = New System.Drawing.Size(232, 100)
        Me.PanelMl.TabIndex = 142
        '
        'PictureBoxBetMlHome
        '
        Me.PictureBoxBetMlHome.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetMlHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetMlHome.Image = CType(resources.GetObject("PictureBoxBetMlHome.Image"), System.Drawing.Image)
        Me.PictureBoxBetMlHome.Location = New System.Drawing.Point(205, 73)
        Me.PictureBoxBetMlHome.Name = "PictureBoxBetMlHome"
        Me.PictureBoxBetMlHome.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetMlHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetMlHome.TabIndex = 149
        Me.PictureBoxBetMlHome.TabStop = False
        '
        'PictureBoxBetMlAway
        '
        Me.PictureBoxBetMlAway.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBetMlAway.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBetMlAway.Image = CType(resources.GetObject("PictureBoxBetMlAway.Image"), System.Drawing.Image)
        Me.PictureBoxBetMlAway.Location = New System.Drawing.Point(205, 44)
        Me.PictureBoxBetMlAway.Name = "PictureBoxBetMlAway"
        Me.PictureBoxBetMlAway.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBetMlAway.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBetMlAway.TabIndex = 148
        Me.PictureBoxBetMlAway.TabStop = False
        '
        'LabelMlBet
        '
        Me.LabelMlBet.BackColor = System.Drawing.Color.Transparent
        Me.LabelMlBet.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMlBet.ForeColor = System.Drawing.Color.Silver
        Me.LabelMlBet.Location = New System.Drawing.Point(200, 22)
        Me.LabelMlBet.Margin = New System.Windows.Forms.Padding(2, 0, 0, 2)
    End Sub

End Class
