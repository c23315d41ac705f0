Partial Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ComboBoxBullpensHome.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxBullpensHome.TabIndex = 28
        Me.ComboBoxBullpensHome.Visible = False
        '
        'LabelBullpensChangePitcher
        '
        Me.LabelBullpensChangePitcher.AutoSize = True
        Me.LabelBullpensChangePitcher.BackColor = System.Drawing.Color.Transparent
        Me.LabelBullpensChangePitcher.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensChangePitcher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelBullpensChangePitcher.Location = New System.Drawing.Point(27, 526)
        Me.LabelBullpensChangePitcher.Name = "LabelBullpensChangePitcher"
        Me.LabelBullpensChangePitcher.Size = New System.Drawing.Size(183, 13)
        Me.LabelBullpensChangePitcher.TabIndex = 34
        Me.LabelBullpensChangePitcher.Text = "Change pitcher by clicking on player."
        '
        'PictureBoxBullpensInfo
        '
        Me.PictureBoxBullpensInfo.Image = CType(resources.GetObject("PictureBoxBullpensInfo.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensInfo.Location = New System.Drawing.Point(9, 546)
        Me.PictureBoxBullpensInfo.Name = "PictureBoxBullpensInfo"
        Me.PictureBoxBullpensInfo.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensInfo.TabIndex = 31
        Me.PictureBoxBullpensInfo.TabStop = False
        '
        'LabelBullpensInfo
        '
        Me.LabelBullpensInfo.AutoSize = True
        Me.LabelBullpensInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelBullpensInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelBullpensInfo.Location = New System.Drawing.Point(27, 546)
        Me.LabelBullpensInfo.Name = "LabelBullpensInfo"
        Me.LabelBullpensInfo.Size = New System.Drawing.Size(112, 13)
        Me.LabelBullpensInfo.TabIndex = 30
        Me.LabelBullpensInfo.Text = "Current season stats."
        '
        'PanelBullpensHomeStats
        '
        Me.PanelBullpensHomeStats.Controls.Add(Me.ListViewBullpensHomeStats)
        Me.PanelBullpensHomeStats.Controls.Add(Me.PanelLBullpensHomeStatsH)
        Me.PanelBullpensHomeStats.Location = New System.Drawing.Point(6, 304)
        Me.PanelBullpensHomeStats.Name = "PanelBullpensHomeStats"
        Me.PanelBullpensHomeStats.Size = New System.Drawing.Size(308, 194)
        Me.PanelBullpensHomeStats.TabIndex = 31
        '
        'ListViewBullpensHomeStats
        '
        Me.ListViewBullpensHomeStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewBullpensHomeStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewBullpensHomeStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBullpensHomeStats.ForeColor = System.Drawing.Color.White
        Me.ListViewBullpensHomeStats.FullRowSelect = True
        Me.ListViewBullpensHomeStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewBullpensHomeStats.HideSelection = False
        Me.ListViewBullpensHomeStats.Location = New System.Drawing.Point(0, 19)
        Me.ListViewBullpensHomeStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewBullpensHomeStats.MultiSelect = False
        Me.ListViewBullpensHomeStats.Name = "ListViewBullpensHomeStats"
        Me.ListViewBullpensHomeStats.Size = New System.Drawing.Size(465, 184)
        Me.ListViewBullpensHomeStats.TabIndex = 22
        Me.ListViewBullpensHomeStats.UseCompatibleStateImageBehavior = False
        Me.ListViewBullpensHomeStats.View = System.Windows.Forms.View.Details
        '
        'PanelLBullpensHomeStatsH
        '
        Me.PanelLBullpensHomeStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelLBullpensHomeStatsH.Controls.Add(Me.ListViewBullpensHomeStatsH)
        Me.PanelLBullpensHomeStatsH.Enabled = False
        Me.PanelLBullpensHomeStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelLBullpensHomeStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLBullpensHomeStatsH.Name = "PanelLBullpensHomeStatsH"
        Me.PanelLBullpensHomeStatsH.Size = New System.Drawing.Size(308, 19)
        Me.PanelLBullpensHomeStatsH.TabIndex = 21
        '
        'ListViewBullpensHomeStatsH
        '
        Me.ListViewBullpensHomeStatsH.BackColor = System.Drawing.Color.Silver
        Me.ListViewBullpensHomeStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewBullpensHomeStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBullpensHomeStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewBullpensHomeStatsH.FullRowSelect = True
        Me.ListViewBullpensHomeStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewBullpensHomeStatsH.Location = New System.Drawing.Point(0, 1)
        Me.ListViewBullpensHomeStatsH.Name = "ListViewBullpensHomeStatsH"
        Me.ListViewBullpensHomeStatsH.Scrollable = False
        Me.ListViewBullpensHomeStatsH.Size = New System.Drawing.Size(465, 19)
        Me.ListViewBullpensHomeStatsH.TabIndex = 6
        Me.ListViewBullpensHomeStatsH.TabStop = False
        Me.ListViewBullpensHomeStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewBullpensHomeStatsH.View = System.Windows.Forms.View.Details
        '
        'PictureBoxBullpensHomeScrollL
        '
        Me.PictureBoxBullpensHomeScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBullpensHomeScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBullpensHomeScrollL.Image = CType(resources.GetObject("PictureBoxBullpensHomeScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensHomeScrollL.Location = New System.Drawing.Point(298, 288)
        Me.PictureBoxBullpensHomeScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxBullpensHomeScrollL.Name = "PictureBoxBullpensHomeScrollL"
        Me.PictureBoxBullpensHomeScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensHomeScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensHomeScrollL.TabIndex = 29
        Me.PictureBoxBullpensHomeScrollL.TabStop = False
        Me.PictureBoxBullpensHomeScrollL.Visible = False
        '
        'PictureBoxBullpensHomeScrollR
        '
        Me.PictureBoxBullpensHomeScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBullpensHomeScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBullpensHomeScrollR.Image = CType(resources.GetObject("PictureBoxBullpensHomeScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensHomeScrollR.Location = New System.Drawing.Point(298, 288)
        Me.PictureBoxBullpensHomeScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxBullpensHomeScrollR.Name = "PictureBoxBullpensHomeScrollR"
        Me.PictureBoxBullpensHomeScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensHomeScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensHomeScrollR.TabIndex = 30
        Me.PictureBoxBullpensHomeScrollR.TabStop = False
        Me.PictureBoxBullpensHomeScrollR.Visible = False
        '
        'ComboBoxBullpensAway
        '
        Me.ComboBoxBullpensAway.BackColor = System.Drawing.Color.White
        Me.ComboBoxBullpensAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBullpensAway.FormattingEnabled = True
        Me.ComboBoxBullpensAway.Location = New System.Drawing.Point(241, 33)
        Me.ComboBoxBullpensAway.Name = "ComboBoxBullpensAway"
        Me.ComboBoxBullpensAway.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxBullpensAway.TabIndex = 25
        Me.ComboBoxBullpensAway.Visible = False
        '
        'LabelBullpensAwayTeam
        '
        Me.LabelBullpensAwayTeam.AutoSize = True
        Me.LabelBullpensAwayTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensAwayTeam.ForeColor = System.Drawing.Color.White
        Me.LabelBullpensAwayTeam.Location = New System.Drawing.Point(9, 11)
        Me.LabelBullpensAwayTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensAwayTeam.Name = "LabelBullpensAwayTeam"
        Me.LabelBullpensAwayTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelBullpensAwayTeam.TabIndex = 23
        Me.LabelBullpensAwayTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'PanelBullpensHomeStatus
        '
        Me.PanelBullpensHomeStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelBullpensHomeStatus.Controls.Add(Me.LabelBullpensHomeStatusDel)
        Me.PanelBullpensHomeStatus.Controls.Add(Me.LabelBullpensHomeStatusCust)
        Me.PanelBullpensHomeStatus.Controls.Add(Me.LabelBullpensHomeStatusDef)
        Me.PanelBullpensHomeStatus.Location = New System.Drawing.Point(6, 286)
        Me.PanelBullpensHomeStatus.Name = "PanelBullpensHomeStatus"
        Me.PanelBullpensHomeStatus.Size = New System.Drawing.Size(140, 15)
        Me.PanelBullpensHomeStatus.TabIndex = 27
        '
        'LabelBullpensHomeStatusDel
        '
        Me.LabelBullpensHomeStatusDel.AutoSize = True
        Me.LabelBullpensHomeStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelBullpensHomeStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBullpensHomeStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensHomeStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelBullpensHomeStatusDel.Location = New System.Drawing.Point(104, 2)
        Me.LabelBullpensHomeStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelBullpensHomeStatusDel.Name = "LabelBullpensHomeStatusDel"
        Me.LabelBullpensHomeStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelBullpensHomeStatusDel.TabIndex = 28
        Me.LabelBullpensHomeStatusDel.Text = "DEL"
        Me.LabelBullpensHomeStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelBullpensHomeStatusDel.Visible = False
        '
        'LabelBullpensHomeStatusCust
        '
        Me.LabelBullpensHomeStatusCust.AutoSize = True
        Me.LabelBullpensHomeStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensHomeStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelBullpensHomeStatusCust.Location = New System.Drawing.Point(54, 2)
        Me.LabelBullpensHomeStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensHomeStatusCust.Name = "LabelBullpensHomeStatusCust"
        Me.LabelBullpensHomeStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelBullpensHomeStatusCust.TabIndex = 27
        Me.LabelBullpensHomeStatusCust.Text = "CUSTOM"
        Me.LabelBullpensHomeStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBullpensHomeStatusDef
        '
        Me.LabelBullpensHomeStatusDef.AutoSize = True
        Me.LabelBullpensHomeStatusDef.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensHomeStatusDef.ForeColor = System.Drawing.Color.Gray
        Me.LabelBullpensHomeStatusDef.Location = New System.Drawing.Point(3, 2)
        Me.LabelBullpensHomeStatusDef.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensHomeStatusDef.Name = "LabelBullpensHomeStatusDef"
        Me.LabelBullpensHomeStatusDef.Size = New System.Drawing.Size(48, 11)
        Me.LabelBullpensHomeStatusDef.TabIndex = 24
        Me.LabelBullpensHomeStatusDef.Text = "DEFAULT"
        Me.LabelBullpensHomeStatusDef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBullpensAwayStats
        '
        Me.PanelBullpensAwayStats.Controls.Add(Me.ListViewBullpensAwayStats)
        Me.PanelBullpensAwayStats.Controls.Add(Me.PanelLBullpensAwayStatsH)
        Me.PanelBullpensAwayStats.Location = New System.Drawing.Point(6, 54)
        Me.PanelBullpensAwayStats.Name = "PanelBullpensAwayStats"
        Me.PanelBullpensAwayStats.Size = New System.Drawing.Size(308, 194)
        Me.PanelBullpensAwayStats.TabIndex = 29
        '
        'ListViewBullpensAwayStats
        '
        Me.ListViewBullpensAwayStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewBullpensAwayStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewBullpensAwayStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBullpensAwayStats.ForeColor = System.Drawing.Color.White
        Me.ListViewBullpensAwayStats.FullRowSelect = True
        Me.ListViewBullpensAwayStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewBullpensAwayStats.HideSelection = False
        Me.ListViewBullpensAwayStats.Location = New System.Drawing.Point(0, 19)
        Me.ListViewBullpensAwayStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewBullpensAwayStats.MultiSelect = False
        Me.ListViewBullpensAwayStats.Name = "ListViewBullpensAwayStats"
        Me.ListViewBullpensAwayStats.Size = New System.Drawing.Size(465, 184)
        Me.ListViewBullpensAwayStats.TabIndex = 22
        Me.ListViewBullpensAwayStats.UseCompatibleStateImageBehavior = False
        Me.ListViewBullpensAwayStats.View = System.Windows.Forms.View.Details
        '
        'PanelLBullpensAwayStatsH
        '
        Me.PanelLBullpensAwayStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelLBullpensAwayStatsH.Controls.Add(Me.ListViewBullpensAwayStatsH)
        Me.PanelLBullpensAwayStatsH.Enabled = False
        Me.PanelLBullpensAwayStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelLBullpensAwayStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLBullpensAwayStatsH.Name = "PanelLBullpensAwayStatsH"
        Me.PanelLBullpensAwayStatsH.Size = New System.Drawing.Size(308, 19)
        Me.PanelLBullpensAwayStatsH.TabIndex = 21
        '
        'ListViewBullpensAwayStatsH
        '
        Me.ListViewBullpensAwayStatsH.BackColor = System.Drawing.Color.Silver
        Me.ListViewBullpensAwayStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewBullpensAwayStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBullpensAwayStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewBullpensAwayStatsH.FullRowSelect = True
        Me.ListViewBullpensAwayStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewBullpensAwayStatsH.Location = New System.Drawing.Point(0, 1)
        Me.ListViewBullpensAwayStatsH.Name = "ListViewBullpensAwayStatsH"
        Me.ListViewBullpensAwayStatsH.Scrollable = False
        Me.ListViewBullpensAwayStatsH.Size = New System.Drawing.Size(465, 19)
        Me.ListViewBullpensAwayStatsH.TabIndex = 6
        Me.ListViewBullpensAwayStatsH.TabStop = False
        Me.ListViewBullpensAwayStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewBullpensAwayStatsH.View = System.Windows.Forms.View.Details
        '
        'LabelBullpensHomeBorder
        '
        Me.LabelBullpensHomeBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelBullpensHomeBorder.Location = New System.Drawing.Point(5, 280)
        Me.LabelBullpensHomeBorder.Name = "LabelBullpensHomeBorder"
        Me.LabelBullpensHomeBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelBullpensHomeBorder.TabIndex = 25
        Me.LabelBullpensHomeBorder.Text = "Label1"
        '
        'LabelBullpensAwayBorder
        '
        Me.LabelBullpensAwayBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelBullpensAwayBorder.Location = New System.Drawing.Point(5, 30)
        Me.LabelBullpensAwayBorder.Name = "LabelBullpensAwayBorder"
        Me.LabelBullpensAwayBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelBullpensAwayBorder.TabIndex = 24
        Me.LabelBullpensAwayBorder.Text = "Label1"
        '
        'LabelBullpensHomeTeam
        '
        Me.LabelBullpensHomeTeam.AutoSize = True
        Me.LabelBullpensHomeTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensHomeTeam.ForeColor = System.Drawing.Color.White
        Me.LabelBullpensHomeTeam.Location = New System.Drawing.Point(9, 260)
        Me.LabelBullpensHomeTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensHomeTeam.Name = "LabelBullpensHomeTeam"
        Me.LabelBullpensHomeTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelBullpensHomeTeam.TabIndex = 24
        Me.LabelBullpensHomeTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'PictureBoxBullpensAwayScrollL
        '
        Me.PictureBoxBullpensAwayScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBullpensAwayScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBullpensAwayScrollL.Image = CType(resources.GetObject("PictureBoxBullpensAwayScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensAwayScrollL.Location = New System.Drawing.Point(298, 37)
        Me.PictureBoxBullpensAwayScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxBullpensAwayScrollL.Name = "PictureBoxBullpensAwayScrollL"
        Me.PictureBoxBullpensAwayScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensAwayScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensAwayScrollL.TabIndex = 27
        Me.PictureBoxBullpensAwayScrollL.TabStop = False
        Me.PictureBoxBullpensAwayScrollL.Visible = False
        '
        'PictureBoxBullpensAwayScrollR
        '
        Me.PictureBoxBullpensAwayScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBullpensAwayScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBullpensAwayScrollR.Image = CType(resources.GetObject("PictureBoxBullpensAwayScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensAwayScrollR.Location = New System.Drawing.Point(298, 37)
        Me.PictureBoxBullpensAwayScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxBullpensAwayScrollR.Name = "PictureBoxBullpensAwayScrollR"
        Me.PictureBoxBullpensAwayScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensAwayScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensAwayScrollR.TabIndex = 28
        Me.PictureBoxBullpensAwayScrollR.TabStop = False
        Me.PictureBoxBullpensAwayScrollR.Visible = False
        '
        'PanelBullpensAwayStatus
        '
        Me.PanelBullpensAwayStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelBullpensAwayStatus.Controls.Add(Me.LabelBullpensAwayStatusDel)
        Me.PanelBullpensAwayStatus.Controls.Add(Me.LabelBullpensAwayStatusCust)
        Me.PanelBullpensAwayStatus.Controls.Add(Me.LabelBullpensAwayStatusDef)
        Me.PanelBullpensAwayStatus.Location = New System.Drawing.Point(6, 36)
        Me.PanelBullpensAwayStatus.Name = "PanelBullpensAwayStatus"
        Me.PanelBullpensAwayStatus.Size = New System.Drawing.Size(140, 15)
        Me.PanelBullpensAwayStatus.TabIndex = 26
        '
        'LabelBullpensAwayStatusDel
        '
        Me.LabelBullpensAwayStatusDel.AutoSize = True
        Me.LabelBullpensAwayStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelBullpensAwayStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBullpensAwayStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensAwayStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelBullpensAwayStatusDel.Location = New System.Drawing.Point(104, 2)
        Me.LabelBullpensAwayStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelBullpensAwayStatusDel.Name = "LabelBullpensAwayStatusDel"
        Me.LabelBullpensAwayStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelBullpensAwayStatusDel.TabIndex = 28
        Me.LabelBullpensAwayStatusDel.Text = "DEL"
        Me.LabelBullpensAwayStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelBullpensAwayStatusDel.Visible = False
        '
        'LabelBullpensAwayStatusCust
        '
        Me.LabelBullpensAwayStatusCust.AutoSize = True
        Me.LabelBullpensAwayStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensAwayStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelBullpensAwayStatusCust.Location = New System.Drawing.Point(54, 2)
        Me.LabelBullpensAwayStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensAwayStatusCust.Name = "LabelBullpensAwayStatusCust"
        Me.LabelBullpensAwayStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelBullpensAwayStatusCust.TabIndex = 27
        Me.LabelBullpensAwayStatusCust.Text = "CUSTOM"
        Me.LabelBullpensAwayStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBullpensAwayStatusDef
        '
        Me.LabelBullpensAwayStatusDef.AutoSize = True
        Me.LabelBullpensAwayStatusDef.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpensAwayStatusDef.ForeColor = System.Drawing.Color.Gray
        Me.LabelBullpensAwayStatusDef.Location = New System.Drawing.Point(3, 2)
        Me.LabelBullpensAwayStatusDef.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBullpensAwayStatusDef.Name = "LabelBullpensAwayStatusDef"
        Me.LabelBullpensAwayStatusDef.Size = New System.Drawing.Size(48, 11)
        Me.LabelBullpensAwayStatusDef.TabIndex = 24
        Me.LabelBullpensAwayStatusDef.Text = "DEFAULT"
        Me.LabelBullpensAwayStatusDef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBullpens
        '
        Me.LabelBullpens.AutoSize = True
        Me.LabelBullpens.BackColor = System.Drawing.Color.Transparent
        Me.LabelBullpens.BorderColor = System.Drawing.Color.Transparent
        Me.LabelBullpens.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBullpens.Edge = 2
        Me.LabelBullpens.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBullpens.ForeColor = System.Drawing.Color.Silver
        Me.LabelBullpens.Location = New System.Drawing.Point(211, 6)
        Me.LabelBullpens.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.LabelBullpens.Name = "LabelBullpens"
        Me.LabelBullpens.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.LabelBullpens.Size = New System.Drawing.Size(73, 19)
        Me.LabelBullpens.TabIndex = 2
        Me.LabelBullpens.Text = "BULLPENS"
        Me.LabelBullpens.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineups
        '
        Me.LabelLineups.AutoSize = True
        Me.LabelLineups.BackColor = System.Drawing.Color.Transparent
        Me.LabelLineups.BorderColor = System.Drawing.Color.Transparent
        Me.LabelLineups.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLineups.Edge = 2
        Me.LabelLineups.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineups.ForeColor = System.Drawing.Color.Silver
        Me.LabelLineups.Location = New System.Drawing.Point(146, 6)
        Me.LabelLineups.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.LabelLineups.Name = "LabelLineups"
        Me.LabelLineups.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.LabelLineups.Size = New System.Drawing.Size(65, 19)
        Me.LabelLineups.TabIndex = 1
        Me.LabelLineups.Text = "LINEUPS"
        Me.LabelLineups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSP
        '
        Me.LabelSP.AutoSize = True
        Me.LabelSP.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelSP.BorderColor = System.Drawing.Color.Transparent
        Me.LabelSP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSP.Edge = 2
        Me.LabelSP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSP.ForeColor = System.Drawing.Color.White
        Me.LabelSP.Location = New System.Drawing.Point(12, 6)
        Me.LabelSP.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.LabelSP.Name = "LabelSP"
        Me.LabelSP.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.LabelSP.Size = New System.Drawing.Size(134, 19)
        Me.LabelSP.TabIndex = 0
        Me.LabelSP.Text = "STARTING PITCHERS"
        Me.LabelSP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1352, 711)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximumSize = New System.Drawing.Size(1368, 750)
        Me.MinimumSize = New System.Drawing.Size(924, 571)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "The Handicapper"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelMenuTop.ResumeLayout(False)
        Me.PanelMenuTop.PerformLayout()
        CType(Me.PictureBoxCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLineupsAwayStatsH.ResumeLayout(False)
        Me.PanelSpAway.ResumeLayout(False)
        Me.TabControlSpAwayStatsProj.ResumeLayout(False)
        Me.TabPageSpAwayStats.ResumeLayout(False)
        Me.PanelSpAwayStats.ResumeLayout(False)
        Me.PanelSpAwayStatsH.ResumeLayout(False)
        Me.TabPageSpAwayProj.ResumeLayout(False)
        Me.PanelSpAwayProj.ResumeLayout(False)
        Me.PanelSpAwayProj.PerformLayout()
        CType(Me.PictureBoxSpAwayProjInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpAwayProjH.ResumeLayout(False)
        CType(Me.PictureBoxSpAwayArrowDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpAwayArrowUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpAway, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelLeft.ResumeLayout(False)
        Me.PanelLeft.PerformLayout()
        Me.PanelBet.ResumeLayout(False)
        Me.PanelBet.PerformLayout()
        CType(Me.TrackBarBet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTot.ResumeLayout(False)
        Me.PanelTot.PerformLayout()
        CType(Me.PictureBoxBetTotOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBetTotUnder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelToEvOver.ResumeLayout(False)
        Me.PanelToEvOver2.ResumeLayout(False)
        Me.PanelTotEvOver3.ResumeLayout(False)
        Me.PanelToEvUnder.ResumeLayout(False)
        Me.PanelToEvUnder2.ResumeLayout(False)
        Me.PanelTotEvUnder3.ResumeLayout(False)
        Me.PanelRl.ResumeLayout(False)
        Me.PanelRl.PerformLayout()
        CType(Me.PictureBoxBetRlHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBetRlAway, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRlEvAway.ResumeLayout(False)
        Me.PanelRlEvAway2.ResumeLayout(False)
        Me.PanelRlEvAway3.ResumeLayout(False)
        Me.PanelRlEvHome.ResumeLayout(False)
        Me.PanelRlEvHome2.ResumeLayout(False)
        Me.PanelRlEvHome3.ResumeLayout(False)
        Me.PanelMl.ResumeLayout(False)
        Me.PanelMl.PerformLayout()
        CType(Me.PictureBoxBetMlHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBetMlAway, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMlEvAway.ResumeLayout(False)
        Me.PanelMlEvAway2.ResumeLayout(False)
        Me.PanelMlEvAway3.ResumeLayout(False)
        Me.PanelMlEvHome.ResumeLayout(False)
        Me.PanelMlEvHome2.ResumeLayout(False)
        Me.PanelMlEvHome3.ResumeLayout(False)
        CType(Me.PictureBoxUmpire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWeather.ResumeLayout(False)
        Me.PanelWeather.PerformLayout()
        CType(Me.PictureBoxWeather1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxWeather2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUmpireStatus.ResumeLayout(False)
        Me.PanelUmpireStatus.PerformLayout()
        Me.PanelSim6.ResumeLayout(False)
        Me.PanelSim5.ResumeLayout(False)
        Me.PanelSim5.PerformLayout()
        Me.PanelSim2.ResumeLayout(False)
        CType(Me.PictureBoxSim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSim.ResumeLayout(False)
        Me.PanelSim.PerformLayout()
        Me.PanelTeamHome2.ResumeLayout(False)
        Me.PanelSpHome2.ResumeLayout(False)
        Me.PanelSpHome2.PerformLayout()
        Me.PanelPicSpHome.ResumeLayout(False)
        CType(Me.PictureBoxSpHome2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeamAway2.ResumeLayout(False)
        Me.PanelSpAway2.ResumeLayout(False)
        Me.PanelSpAway2.PerformLayout()
        Me.PanelPicSpAway.ResumeLayout(False)
        CType(Me.PictureBoxSpAway2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSim4.ResumeLayout(False)
        Me.PanelTotProbOver.ResumeLayout(False)
        Me.PanelTotOver.ResumeLayout(False)
        Me.PanelRlProbHome.ResumeLayout(False)
        Me.PanelTotProbUnder.ResumeLayout(False)
        Me.PanelMlHome.ResumeLayout(False)
        Me.PanelMlAway.ResumeLayout(False)
        Me.PanelTotUnder.ResumeLayout(False)
        CType(Me.TrackBarTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRlAway.ResumeLayout(False)
        CType(Me.TrackBarSpread, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRlProbAway.ResumeLayout(False)
        Me.PanelRlHome.ResumeLayout(False)
        Me.PanelTeamHome.ResumeLayout(False)
        Me.PanelTeamHome.PerformLayout()
        CType(Me.PictureBoxHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeamAway.ResumeLayout(False)
        Me.PanelTeamAway.PerformLayout()
        CType(Me.PictureBoxAway, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLeftRight.ResumeLayout(False)
        Me.PanelMatchupInfo.ResumeLayout(False)
        Me.PanelMatchupInfo.PerformLayout()
        Me.PanelPlayerInfo.ResumeLayout(False)
        Me.PanelLast10Away.ResumeLayout(False)
        Me.PanelLast10Home.ResumeLayout(False)
        Me.PanelMatchup.ResumeLayout(False)
        Me.PanelMatchup.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        Me.PanelRight.PerformLayout()
        Me.PanelTabRight.ResumeLayout(False)
        Me.TabControlRight.ResumeLayout(False)
        Me.TabPageSP.ResumeLayout(False)
        Me.PanelSP.ResumeLayout(False)
        Me.PanelSP.PerformLayout()
        Me.PanelSpHome.ResumeLayout(False)
        Me.TabControlSpHomeStatsProj.ResumeLayout(False)
        Me.TabPageSpHomeStats.ResumeLayout(False)
        Me.PanelSpHomeStats.ResumeLayout(False)
        Me.PanelSpHomeStatsH.ResumeLayout(False)
        Me.TabPageSpHomeProj.ResumeLayout(False)
        Me.PanelSpHomeProj.ResumeLayout(False)
        Me.PanelSpHomeProj.PerformLayout()
        CType(Me.PictureBoxSpHomeProjInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpHomeProjH.ResumeLayout(False)
        CType(Me.PictureBoxSpHomeScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpHomeScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpAwayScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpHomeStatus.ResumeLayout(False)
        Me.PanelSpHomeStatus.PerformLayout()
        CType(Me.PictureBoxSpHomeChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpHomePic.ResumeLayout(False)
        CType(Me.PictureBoxSpHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpAwayScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpAwayStatus.ResumeLayout(False)
        Me.PanelSpAwayStatus.PerformLayout()
        Me.PanelSpAwayPic.ResumeLayout(False)
        CType(Me.PictureBoxSpAwayChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLineups.ResumeLayout(False)
        Me.PanelLineups.ResumeLayout(False)
        Me.PanelLineups.PerformLayout()
        CType(Me.PictureBoxLineupsChangeBatter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLineupsHomeStats.ResumeLayout(False)
        Me.PanelLineupsHomeStatsH.ResumeLayout(False)
        CType(Me.PictureBoxLineupsHomeScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLineupsHomeScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLineupsInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLineupsAwayScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLineupsHomeStatus.ResumeLayout(False)
        Me.PanelLineupsHomeStatus.PerformLayout()
        CType(Me.PictureBoxLineupsAwayScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLineupsAwayStats.ResumeLayout(False)
        Me.PanelLineupsAwayStatus.ResumeLayout(False)
        Me.PanelLineupsAwayStatus.PerformLayout()
        Me.TabPageBullpens.ResumeLayout(False)
        Me.PanelBullpens.ResumeLayout(False)
        Me.PanelBullpens.PerformLayout()
        CType(Me.PictureBoxBullpensChangePitcher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBullpensInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBullpensHomeStats.ResumeLayout(False)
        Me.PanelLBullpensHomeStatsH.ResumeLayout(False)
        CType(Me.PictureBoxBullpensHomeScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBullpensHomeScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBullpensHomeStatus.ResumeLayout(False)
        Me.PanelBullpensHomeStatus.PerformLayout()
        Me.PanelBullpensAwayStats.ResumeLayout(False)
        Me.PanelLBullpensAwayStatsH.ResumeLayout(False)
        CType(Me.PictureBoxBullpensAwayScrollL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBullpensAwayScrollR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBullpensAwayStatus.ResumeLayout(False)
        Me.PanelBullpensAwayStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
