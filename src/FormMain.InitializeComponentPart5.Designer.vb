Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.PanelSpHomeStatsH.BackColor = System.Drawing.SystemColors.Menu
        Me.PanelSpHomeStatsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSpHomeStatsH.Controls.Add(Me.ListViewSpHomeStatsH)
        Me.PanelSpHomeStatsH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSpHomeStatsH.Enabled = False
        Me.PanelSpHomeStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpHomeStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSpHomeStatsH.Name = "PanelSpHomeStatsH"
        Me.PanelSpHomeStatsH.Size = New System.Drawing.Size(309, 20)
        Me.PanelSpHomeStatsH.TabIndex = 8
        '
        'ListViewSpHomeStatsH
        '
        Me.ListViewSpHomeStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListViewSpHomeStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpHomeStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpHomeStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewSpHomeStatsH.FullRowSelect = True
        Me.ListViewSpHomeStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpHomeStatsH.Location = New System.Drawing.Point(0, 0)
        Me.ListViewSpHomeStatsH.Name = "ListViewSpHomeStatsH"
        Me.ListViewSpHomeStatsH.Scrollable = False
        Me.ListViewSpHomeStatsH.Size = New System.Drawing.Size(463, 18)
        Me.ListViewSpHomeStatsH.TabIndex = 6
        Me.ListViewSpHomeStatsH.TabStop = False
        Me.ListViewSpHomeStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewSpHomeStatsH.View = System.Windows.Forms.View.Details
        '
        'ListViewSpHomeStats
        '
        Me.ListViewSpHomeStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewSpHomeStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpHomeStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpHomeStats.ForeColor = System.Drawing.Color.White
        Me.ListViewSpHomeStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpHomeStats.HideSelection = False
        Me.ListViewSpHomeStats.Location = New System.Drawing.Point(0, 20)
        Me.ListViewSpHomeStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewSpHomeStats.MultiSelect = False
        Me.ListViewSpHomeStats.Name = "ListViewSpHomeStats"
        Me.ListViewSpHomeStats.Size = New System.Drawing.Size(465, 61)
        Me.ListViewSpHomeStats.TabIndex = 14
        Me.ListViewSpHomeStats.UseCompatibleStateImageBehavior = False
        Me.ListViewSpHomeStats.View = System.Windows.Forms.View.Details
        '
        'TabPageSpHomeProj
        '
        Me.TabPageSpHomeProj.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPageSpHomeProj.Controls.Add(Me.PanelSpHomeProj)
        Me.TabPageSpHomeProj.Location = New System.Drawing.Point(4, 4)
        Me.TabPageSpHomeProj.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageSpHomeProj.Name = "TabPageSpHomeProj"
        Me.TabPageSpHomeProj.Size = New System.Drawing.Size(466, 125)
        Me.TabPageSpHomeProj.TabIndex = 1
        Me.TabPageSpHomeProj.Text = "Projection"
        '
        'PanelSpHomeProj
        '
        Me.PanelSpHomeProj.Controls.Add(Me.PictureBoxSpHomeProjInfo)
        Me.PanelSpHomeProj.Controls.Add(Me.LabelSpHomeProjText)
        Me.PanelSpHomeProj.Controls.Add(Me.ListViewSpHomeProj)
        Me.PanelSpHomeProj.Controls.Add(Me.PanelSpHomeProjH)
        Me.PanelSpHomeProj.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpHomeProj.Name = "PanelSpHomeProj"
        Me.PanelSpHomeProj.Size = New System.Drawing.Size(309, 93)
        Me.PanelSpHomeProj.TabIndex = 22
        '
        'PictureBoxSpHomeProjInfo
        '
        Me.PictureBoxSpHomeProjInfo.Image = CType(resources.GetObject("PictureBoxSpHomeProjInfo.Image"), System.Drawing.Image)
        Me.PictureBoxSpHomeProjInfo.Location = New System.Drawing.Point(6, 68)
        Me.PictureBoxSpHomeProjInfo.Name = "PictureBoxSpHomeProjInfo"
        Me.PictureBoxSpHomeProjInfo.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpHomeProjInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpHomeProjInfo.TabIndex = 18
        Me.PictureBoxSpHomeProjInfo.TabStop = False
        '
        'LabelSpHomeProjText
        '
        Me.LabelSpHomeProjText.AutoSize = True
        Me.LabelSpHomeProjText.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpHomeProjText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeProjText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpHomeProjText.Location = New System.Drawing.Point(24, 68)
        Me.LabelSpHomeProjText.Name = "LabelSpHomeProjText"
        Me.LabelSpHomeProjText.Size = New System.Drawing.Size(225, 13)
        Me.LabelSpHomeProjText.TabIndex = 1
        Me.LabelSpHomeProjText.Text = "Projected PA outcomes vs league avg batter."
        '
        'ListViewSpHomeProj
        '
        Me.ListViewSpHomeProj.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewSpHomeProj.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpHomeProj.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpHomeProj.ForeColor = System.Drawing.Color.White
        Me.ListViewSpHomeProj.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpHomeProj.HideSelection = False
        Me.ListViewSpHomeProj.Location = New System.Drawing.Point(0, 20)
        Me.ListViewSpHomeProj.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewSpHomeProj.MultiSelect = False
        Me.ListViewSpHomeProj.Name = "ListViewSpHomeProj"
        Me.ListViewSpHomeProj.Size = New System.Drawing.Size(425, 41)
        Me.ListViewSpHomeProj.TabIndex = 16
        Me.ListViewSpHomeProj.UseCompatibleStateImageBehavior = False
        Me.ListViewSpHomeProj.View = System.Windows.Forms.View.Details
        '
        'PanelSpHomeProjH
        '
        Me.PanelSpHomeProjH.BackColor = System.Drawing.SystemColors.Menu
        Me.PanelSpHomeProjH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSpHomeProjH.Controls.Add(Me.ListViewSpHomeProjH)
        Me.PanelSpHomeProjH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSpHomeProjH.Enabled = False
        Me.PanelSpHomeProjH.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpHomeProjH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSpHomeProjH.Name = "PanelSpHomeProjH"
        Me.PanelSpHomeProjH.Size = New System.Drawing.Size(309, 20)
        Me.PanelSpHomeProjH.TabIndex = 15
        '
        'ListViewSpHomeProjH
        '
        Me.ListViewSpHomeProjH.BackColor = System.Drawing.Color.Silver
        Me.ListViewSpHomeProjH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpHomeProjH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpHomeProjH.ForeColor = System.Drawing.Color.Black
        Me.ListViewSpHomeProjH.FullRowSelect = True
        Me.ListViewSpHomeProjH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpHomeProjH.Location = New System.Drawing.Point(0, 0)
        Me.ListViewSpHomeProjH.Name = "ListViewSpHomeProjH"
        Me.ListViewSpHomeProjH.Scrollable = False
        Me.ListViewSpHomeProjH.Size = New System.Drawing.Size(423, 18)
        Me.ListViewSpHomeProjH.TabIndex = 6
        Me.ListViewSpHomeProjH.TabStop = False
        Me.ListViewSpHomeProjH.UseCompatibleStateImageBehavior = False
        Me.ListViewSpHomeProjH.View = System.Windows.Forms.View.Details
        '
        'PictureBoxSpHomeScrollR
        '
        Me.PictureBoxSpHomeScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpHomeScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSpHomeScrollR.Image = CType(resources.GetObject("PictureBoxSpHomeScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxSpHomeScrollR.Location = New System.Drawing.Point(297, 313)
        Me.PictureBoxSpHomeScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpHomeScrollR.Name = "PictureBoxSpHomeScrollR"
        Me.PictureBoxSpHomeScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpHomeScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpHomeScrollR.TabIndex = 37
        Me.PictureBoxSpHomeScrollR.TabStop = False
        '
        'PictureBoxSpHomeScrollL
        '
        Me.PictureBoxSpHomeScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpHomeScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSpHomeScrollL.Image = CType(resources.GetObject("PictureBoxSpHomeScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxSpHomeScrollL.Location = New System.Drawing.Point(297, 313)
        Me.PictureBoxSpHomeScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpHomeScrollL.Name = "PictureBoxSpHomeScrollL"
        Me.PictureBoxSpHomeScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpHomeScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpHomeScrollL.TabIndex = 36
        Me.PictureBoxSpHomeScrollL.TabStop = False
        Me.PictureBoxSpHomeScrollL.Visible = False
        '
        'PictureBoxSpAwayScrollL
        '
        Me.PictureBoxSpAwayScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpAwayScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSpAwayScrollL.Image = CType(resources.GetObject("PictureBoxSpAwayScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayScrollL.Location = New System.Drawing.Point(297, 92)
        Me.PictureBoxSpAwayScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpAwayScrollL.Name = "PictureBoxSpAwayScrollL"
        Me.PictureBoxSpAwayScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpAwayScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpAwayScrollL.TabIndex = 25
        Me.PictureBoxSpAwayScrollL.TabStop = False
        Me.PictureBoxSpAwayScrollL.Visible = False
        '
        'ComboBoxSpHome
        '
        Me.ComboBoxSpHome.BackColor = System.Drawing.Color.White
        Me.ComboBoxSpHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSpHome.FormattingEnabled = True
        Me.ComboBoxSpHome.Location = New System.Drawing.Point(251, 310)
        Me.ComboBoxSpHome.Name = "ComboBoxSpHome"
        Me.ComboBoxSpHome.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxSpHome.TabIndex = 35
        Me.ComboBoxSpHome.Visible = False
        '
        'LabelSpHomeProjection
        '
        Me.LabelSpHomeProjection.AutoSize = True
        Me.LabelSpHomeProjection.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpHomeProjection.BorderColor = System.Drawing.Color.Transparent
        Me.LabelSpHomeProjection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpHomeProjection.Edge = 2
        Me.LabelSpHomeProjection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeProjection.ForeColor = System.Drawing.Color.Silver
        Me.LabelSpHomeProjection.Location = New System.Drawing.Point(110, 312)
        Me.LabelSpHomeProjection.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelSpHomeProjection.Name = "LabelSpHomeProjection"
        Me.LabelSpHomeProjection.Padding = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.LabelSpHomeProjection.Size = New System.Drawing.Size(61, 16)
        Me.LabelSpHomeProjection.TabIndex = 34
        Me.LabelSpHomeProjection.Text = "Projection"
        Me.LabelSpHomeProjection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpHomeStats
        '
        Me.LabelSpHomeStats.AutoSize = True
        Me.LabelSpHomeStats.BackColor = System.Drawing.Color.Orange
        Me.LabelSpHomeStats.BorderColor = System.Drawing.Color.Transparent
        Me.LabelSpHomeStats.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpHomeStats.Edge = 2
        Me.LabelSpHomeStats.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeStats.ForeColor = System.Drawing.Color.Black
        Me.LabelSpHomeStats.Location = New System.Drawing.Point(72, 312)
        Me.LabelSpHomeStats.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelSpHomeStats.Name = "LabelSpHomeStats"
        Me.LabelSpHomeStats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.LabelSpHomeStats.Size = New System.Drawing.Size(38, 16)
        Me.LabelSpHomeStats.TabIndex = 33
        Me.LabelSpHomeStats.Text = "Stats"
        Me.LabelSpHomeStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSpHomeStatus
        '
        Me.PanelSpHomeStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelSpHomeStatus.Controls.Add(Me.LabelSpHomeStatusDel)
        Me.PanelSpHomeStatus.Controls.Add(Me.LabelSpHomeStatusCust)
        Me.PanelSpHomeStatus.Controls.Add(Me.LabelSpHomeStatusProb)
        Me.PanelSpHomeStatus.Controls.Add(Me.LabelSpHomeStatusConf)
        Me.PanelSpHomeStatus.Location = New System.Drawing.Point(71, 281)
        Me.PanelSpHomeStatus.Name = "PanelSpHomeStatus"
        Me.PanelSpHomeStatus.Size = New System.Drawing.Size(243, 15)
        Me.PanelSpHomeStatus.TabIndex = 32
        '
        'LabelSpHomeStatusDel
        '
        Me.LabelSpHomeStatusDel.AutoSize = True
        Me.LabelSpHomeStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelSpHomeStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpHomeStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelSpHomeStatusDel.Location = New System.Drawing.Point(181, 2)
        Me.LabelSpHomeStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelSpHomeStatusDel.Name = "LabelSpHomeStatusDel"
        Me.LabelSpHomeStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelSpHomeStatusDel.TabIndex = 28
        Me.LabelSpHomeStatusDel.Text = "DEL"
        Me.LabelSpHomeStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSpHomeStatusDel.Visible = False
        '
        'LabelSpHomeStatusCust
        '
        Me.LabelSpHomeStatusCust.AutoSize = True
        Me.LabelSpHomeStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpHomeStatusCust.Location = New System.Drawing.Point(131, 2)
        Me.LabelSpHomeStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpHomeStatusCust.Name = "LabelSpHomeStatusCust"
        Me.LabelSpHomeStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelSpHomeStatusCust.TabIndex = 27
        Me.LabelSpHomeStatusCust.Text = "CUSTOM"
        Me.LabelSpHomeStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpHomeStatusProb
        '
        Me.LabelSpHomeStatusProb.AutoSize = True
        Me.LabelSpHomeStatusProb.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeStatusProb.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpHomeStatusProb.Location = New System.Drawing.Point(72, 2)
        Me.LabelSpHomeStatusProb.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpHomeStatusProb.Name = "LabelSpHomeStatusProb"
        Me.LabelSpHomeStatusProb.Size = New System.Drawing.Size(54, 11)
        Me.LabelSpHomeStatusProb.TabIndex = 25
        Me.LabelSpHomeStatusProb.Text = "PROBABLE"
        Me.LabelSpHomeStatusProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpHomeStatusConf
        '
        Me.LabelSpHomeStatusConf.AutoSize = True
        Me.LabelSpHomeStatusConf.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeStatusConf.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpHomeStatusConf.Location = New System.Drawing.Point(3, 2)
        Me.LabelSpHomeStatusConf.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpHomeStatusConf.Name = "LabelSpHomeStatusConf"
        Me.LabelSpHomeStatusConf.Size = New System.Drawing.Size(64, 11)
        Me.LabelSpHomeStatusConf.TabIndex = 24
        Me.LabelSpHomeStatusConf.Text = "CONFIRMED"
        Me.LabelSpHomeStatusConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxSpHomeChange
        '
        Me.PictureBoxSpHomeChange.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpHomeChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxSpHomeChange.Image = CType(resources.GetObject("PictureBoxSpHomeChange.Image"), System.Drawing.Image)
        Me.PictureBoxSpHomeChange.Location = New System.Drawing.Point(69, 260)
        Me.PictureBoxSpHomeChange.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpHomeChange.Name = "PictureBoxSpHomeChange"
        Me.PictureBoxSpHomeChange.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpHomeChange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpHomeChange.TabIndex = 31
        Me.PictureBoxSpHomeChange.TabStop = False
        '
        'LabelSpHomeName
        '
        Me.LabelSpHomeName.AutoSize = True
        Me.LabelSpHomeName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpHomeName.Location = New System.Drawing.Point(87, 259)
        Me.LabelSpHomeName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelSpHomeName.Name = "LabelSpHomeName"
        Me.LabelSpHomeName.Size = New System.Drawing.Size(112, 16)
        Me.LabelSpHomeName.TabIndex = 29
        Me.LabelSpHomeName.Text = "Ryan Vogelsong"
        '
        'LabelSpHomeHand
        '
        Me.LabelSpHomeHand.AutoSize = True
        Me.LabelSpHomeHand.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeHand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelSpHomeHand.Location = New System.Drawing.Point(277, 262)
        Me.LabelSpHomeHand.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpHomeHand.Name = "LabelSpHomeHand"
        Me.LabelSpHomeHand.Size = New System.Drawing.Size(27, 13)
        Me.LabelSpHomeHand.TabIndex = 30
        Me.LabelSpHomeHand.Text = "RHP"
        '
        'PanelSpHomePic
        '
        Me.PanelSpHomePic.BackColor = System.Drawing.Color.Transparent
        Me.PanelSpHomePic.BackgroundImage = CType(resources.GetObject("PanelSpHomePic.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpHomePic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpHomePic.Controls.Add(Me.PictureBoxSpHome)
        Me.PanelSpHomePic.Location = New System.Drawing.Point(6, 259)
        Me.PanelSpHomePic.Name = "PanelSpHomePic"
        Me.PanelSpHomePic.Size = New System.Drawing.Size(60, 71)
        Me.PanelSpHomePic.TabIndex = 28
        '
        'PictureBoxSpHome
        '
        Me.PictureBoxSpHome.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSpHome.Image = CType(resources.GetObject("PictureBoxSpHome.Image"), System.Drawing.Image)
        Me.PictureBoxSpHome.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxSpHome.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpHome.Name = "PictureBoxSpHome"
        Me.PictureBoxSpHome.Size = New System.Drawing.Size(60, 71)
        Me.PictureBoxSpHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSpHome.TabIndex = 0
        Me.PictureBoxSpHome.TabStop = False
        '
        'LabelSpHomeBorder
        '
        Me.LabelSpHomeBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelSpHomeBorder.Location = New System.Drawing.Point(5, 250)
        Me.LabelSpHomeBorder.Name = "LabelSpHomeBorder"
        Me.LabelSpHomeBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelSpHomeBorder.TabIndex = 27
        Me.LabelSpHomeBorder.Text = "Label1"
        '
        'LabelSpHomeTeam
        '
        Me.LabelSpHomeTeam.AutoSize = True
        Me.LabelSpHomeTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpHomeTeam.ForeColor = System.Drawing.Color.White
        Me.LabelSpHomeTeam.Location = New System.Drawing.Point(9, 231)
        Me.LabelSpHomeTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpHomeTeam.Name = "LabelSpHomeTeam"
        Me.LabelSpHomeTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelSpHomeTeam.TabIndex = 26
        Me.LabelSpHomeTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'PictureBoxSpAwayScrollR
        '
        Me.PictureBoxSpAwayScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpAwayScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSpAwayScrollR.Image = CType(resources.GetObject("PictureBoxSpAwayScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayScrollR.Location = New System.Drawing.Point(297, 92)
        Me.PictureBoxSpAwayScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpAwayScrollR.Name = "PictureBoxSpAwayScrollR"
        Me.PictureBoxSpAwayScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpAwayScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpAwayScrollR.TabIndex = 24
        Me.PictureBoxSpAwayScrollR.TabStop = False
        '
        'LabelSpAwayProjection
        '
        Me.LabelSpAwayProjection.AutoSize = True
        Me.LabelSpAwayProjection.BackColor = System.Drawing.Color.Transparent
        Me.LabelSpAwayProjection.BorderColor = System.Drawing.Color.Transparent
        Me.LabelSpAwayProjection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpAwayProjection.Edge = 2
        Me.LabelSpAwayProjection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayProjection.ForeColor = System.Drawing.Color.Silver
        Me.LabelSpAwayProjection.Location = New System.Drawing.Point(110, 91)
        Me.LabelSpAwayProjection.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelSpAwayProjection.Name = "LabelSpAwayProjection"
        Me.LabelSpAwayProjection.Padding = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.LabelSpAwayProjection.Size = New System.Drawing.Size(61, 16)
        Me.LabelSpAwayProjection.TabIndex = 3
        Me.LabelSpAwayProjection.Text = "Projection"
        Me.LabelSpAwayProjection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpAwayStats
        '
        Me.LabelSpAwayStats.AutoSize = True
        Me.LabelSpAwayStats.BackColor = System.Drawing.Color.Orange
        Me.LabelSpAwayStats.BorderColor = System.Drawing.Color.Transparent
        Me.LabelSpAwayStats.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpAwayStats.Edge = 2
        Me.LabelSpAwayStats.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayStats.ForeColor = System.Drawing.Color.Black
        Me.LabelSpAwayStats.Location = New System.Drawing.Point(72, 91)
        Me.LabelSpAwayStats.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelSpAwayStats.Name = "LabelSpAwayStats"
        Me.LabelSpAwayStats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.LabelSpAwayStats.Size = New System.Drawing.Size(38, 16)
        Me.LabelSpAwayStats.TabIndex = 2
        Me.LabelSpAwayStats.Text = "Stats"
        Me.LabelSpAwayStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSpAwayStatus
        '
        Me.PanelSpAwayStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelSpAwayStatus.Controls.Add(Me.LabelSpAwayStatusDel)
        Me.PanelSpAwayStatus.Controls.Add(Me.LabelSpAwayStatusCust)
        Me.PanelSpAwayStatus.Controls.Add(Me.LabelSpAwayStatusProb)
        Me.PanelSpAwayStatus.Controls.Add(Me.LabelSpAwayStatusConf)
        Me.PanelSpAwayStatus.Location = New System.Drawing.Point(71, 60)
        Me.PanelSpAwayStatus.Name = "PanelSpAwayStatus"
        Me.PanelSpAwayStatus.Size = New System.Drawing.Size(243, 15)
        Me.PanelSpAwayStatus.TabIndex = 23
        '
        'LabelSpAwayStatusDel
        '
        Me.LabelSpAwayStatusDel.AutoSize = True
        Me.LabelSpAwayStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelSpAwayStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSpAwayStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelSpAwayStatusDel.Location = New System.Drawing.Point(181, 2)
        Me.LabelSpAwayStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelSpAwayStatusDel.Name = "LabelSpAwayStatusDel"
        Me.LabelSpAwayStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelSpAwayStatusDel.TabIndex = 28
        Me.LabelSpAwayStatusDel.Text = "DEL"
        Me.LabelSpAwayStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSpAwayStatusDel.Visible = False
        '
        'LabelSpAwayStatusCust
        '
        Me.LabelSpAwayStatusCust.AutoSize = True
        Me.LabelSpAwayStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpAwayStatusCust.Location = New System.Drawing.Point(131, 2)
        Me.LabelSpAwayStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpAwayStatusCust.Name = "LabelSpAwayStatusCust"
        Me.LabelSpAwayStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelSpAwayStatusCust.TabIndex = 27
        Me.LabelSpAwayStatusCust.Text = "CUSTOM"
        Me.LabelSpAwayStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpAwayStatusProb
        '
        Me.LabelSpAwayStatusProb.AutoSize = True
        Me.LabelSpAwayStatusProb.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayStatusProb.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpAwayStatusProb.Location = New System.Drawing.Point(72, 2)
        Me.LabelSpAwayStatusProb.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpAwayStatusProb.Name = "LabelSpAwayStatusProb"
        Me.LabelSpAwayStatusProb.Size = New System.Drawing.Size(54, 11)
        Me.LabelSpAwayStatusProb.TabIndex = 25
        Me.LabelSpAwayStatusProb.Text = "PROBABLE"
        Me.LabelSpAwayStatusProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpAwayStatusConf
        '
        Me.LabelSpAwayStatusConf.AutoSize = True
        Me.LabelSpAwayStatusConf.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpAwayStatusConf.ForeColor = System.Drawing.Color.Gray
        Me.LabelSpAwayStatusConf.Location = New System.Drawing.Point(3, 2)
        Me.LabelSpAwayStatusConf.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSpAwayStatusConf.Name = "LabelSpAwayStatusConf"
        Me.LabelSpAwayStatusConf.Size = New System.Drawing.Size(64, 11)
        Me.LabelSpAwayStatusConf.TabIndex = 24
        Me.LabelSpAwayStatusConf.Text = "CONFIRMED"
        Me.LabelSpAwayStatusConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSpAwayPic
        '
        Me.PanelSpAwayPic.BackColor = System.Drawing.Color.Transparent
        Me.PanelSpAwayPic.BackgroundImage = CType(resources.GetObject("PanelSpAwayPic.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpAwayPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpAwayPic.Controls.Add(Me.PictureBoxSpAway)
        Me.PanelSpAwayPic.Location = New System.Drawing.Point(6, 39)
        Me.PanelSpAwayPic.Name = "PanelSpAwayPic"
        Me.PanelSpAwayPic.Size = New System.Drawing.Size(60, 71)
        Me.PanelSpAwayPic.TabIndex = 22
        '
        'LabelSpAwayBorder
        '
        Me.LabelSpAwayBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelSpAwayBorder.Location = New System.Drawing.Point(5, 30)
        Me.LabelSpAwayBorder.Name = "LabelSpAwayBorder"
        Me.LabelSpAwayBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelSpAwayBorder.TabIndex = 21
        Me.LabelSpAwayBorder.Text = "Label1"
        '
        'PictureBoxSpAwayChange
        '
        Me.PictureBoxSpAwayChange.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSpAwayChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxSpAwayChange.Image = CType(resources.GetObject("PictureBoxSpAwayChange.Image"), System.Drawing.Image)
        Me.PictureBoxSpAwayChange.Location = New System.Drawing.Point(69, 39)
        Me.PictureBoxSpAwayChange.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxSpAwayChange.Name = "PictureBoxSpAwayChange"
        Me.PictureBoxSpAwayChange.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSpAwayChange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSpAwayChange.TabIndex = 20
        Me.PictureBoxSpAwayChange.TabStop = False
        '
        'TabPageLineups
        '
        Me.TabPageLineups.Controls.Add(Me.PanelLineups)
        Me.TabPageLineups.Location = New System.Drawing.Point(4, 4)
        Me.TabPageLineups.Name = "TabPageLineups"
        Me.TabPageLineups.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLineups.Size = New System.Drawing.Size(327, 608)
        Me.TabPageLineups.TabIndex = 1
        Me.TabPageLineups.Text = "TabPage2"
        Me.TabPageLineups.UseVisualStyleBackColor = True
        '
        'PanelLineups
        '
        Me.PanelLineups.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsChangeBatter)
        Me.PanelLineups.Controls.Add(Me.ComboBoxLineupsHome)
        Me.PanelLineups.Controls.Add(Me.PanelLineupsHomeStats)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsChangeBatter)
        Me.PanelLineups.Controls.Add(Me.ComboBoxLineupsAway)
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsHomeScrollL)
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsHomeScrollR)
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsInfo)
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsAwayScrollL)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsInfo)
        Me.PanelLineups.Controls.Add(Me.PanelLineupsHomeStatus)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsHomeBorder)
        Me.PanelLineups.Controls.Add(Me.PictureBoxLineupsAwayScrollR)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsHomeTeam)
        Me.PanelLineups.Controls.Add(Me.PanelLineupsAwayStats)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsAwayBorder)
        Me.PanelLineups.Controls.Add(Me.LabelLineupsAwayTeam)
        Me.PanelLineups.Controls.Add(Me.PanelLineupsAwayStatus)
        Me.PanelLineups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLineups.Location = New System.Drawing.Point(3, 3)
        Me.PanelLineups.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLineups.Name = "PanelLineups"
        Me.PanelLineups.Size = New System.Drawing.Size(321, 602)
        Me.PanelLineups.TabIndex = 1
        '
        'PictureBoxLineupsChangeBatter
        '
        Me.PictureBoxLineupsChangeBatter.Image = CType(resources.GetObject("PictureBoxLineupsChangeBatter.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsChangeBatter.Location = New System.Drawing.Point(8, 526)
        Me.PictureBoxLineupsChangeBatter.Name = "PictureBoxLineupsChangeBatter"
        Me.PictureBoxLineupsChangeBatter.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsChangeBatter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsChangeBatter.TabIndex = 33
        Me.PictureBoxLineupsChangeBatter.TabStop = False
        '
        'ComboBoxLineupsHome
        '
        Me.ComboBoxLineupsHome.BackColor = System.Drawing.Color.White
        Me.ComboBoxLineupsHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLineupsHome.FormattingEnabled = True
        Me.ComboBoxLineupsHome.Location = New System.Drawing.Point(243, 296)
        Me.ComboBoxLineupsHome.Name = "ComboBoxLineupsHome"
        Me.ComboBoxLineupsHome.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxLineupsHome.TabIndex = 26
        Me.ComboBoxLineupsHome.Visible = False
        '
        'PanelLineupsHomeStats
        '
        Me.PanelLineupsHomeStats.Controls.Add(Me.ListViewLineupsHomeStats)
        Me.PanelLineupsHomeStats.Controls.Add(Me.PanelLineupsHomeStatsH)
        Me.PanelLineupsHomeStats.Location = New System.Drawing.Point(6, 317)
        Me.PanelLineupsHomeStats.Name = "PanelLineupsHomeStats"
        Me.PanelLineupsHomeStats.Size = New System.Drawing.Size(308, 194)
        Me.PanelLineupsHomeStats.TabIndex = 31
        '
        'ListViewLineupsHomeStats
        '
        Me.ListViewLineupsHomeStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewLineupsHomeStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLineupsHomeStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLineupsHomeStats.ForeColor = System.Drawing.Color.White
        Me.ListViewLineupsHomeStats.FullRowSelect = True
        Me.ListViewLineupsHomeStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLineupsHomeStats.HideSelection = False
        Me.ListViewLineupsHomeStats.Location = New System.Drawing.Point(0, 19)
        Me.ListViewLineupsHomeStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewLineupsHomeStats.MultiSelect = False
        Me.ListViewLineupsHomeStats.Name = "ListViewLineupsHomeStats"
        Me.ListViewLineupsHomeStats.Size = New System.Drawing.Size(465, 184)
        Me.ListViewLineupsHomeStats.TabIndex = 22
        Me.ListViewLineupsHomeStats.UseCompatibleStateImageBehavior = False
        Me.ListViewLineupsHomeStats.View = System.Windows.Forms.View.Details
        '
        'PanelLineupsHomeStatsH
        '
        Me.PanelLineupsHomeStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelLineupsHomeStatsH.Controls.Add(Me.ListViewLineupsHomeStatsH)
        Me.PanelLineupsHomeStatsH.Enabled = False
        Me.PanelLineupsHomeStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelLineupsHomeStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLineupsHomeStatsH.Name = "PanelLineupsHomeStatsH"
        Me.PanelLineupsHomeStatsH.Size = New System.Drawing.Size(308, 19)
        Me.PanelLineupsHomeStatsH.TabIndex = 21
        '
        'ListViewLineupsHomeStatsH
        '
        Me.ListViewLineupsHomeStatsH.BackColor = System.Drawing.Color.Silver
        Me.ListViewLineupsHomeStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLineupsHomeStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLineupsHomeStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewLineupsHomeStatsH.FullRowSelect = True
        Me.ListViewLineupsHomeStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLineupsHomeStatsH.Location = New System.Drawing.Point(0, 1)
        Me.ListViewLineupsHomeStatsH.Name = "ListViewLineupsHomeStatsH"
        Me.ListViewLineupsHomeStatsH.Scrollable = False
        Me.ListViewLineupsHomeStatsH.Size = New System.Drawing.Size(465, 19)
        Me.ListViewLineupsHomeStatsH.TabIndex = 6
        Me.ListViewLineupsHomeStatsH.TabStop = False
        Me.ListViewLineupsHomeStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewLineupsHomeStatsH.View = System.Windows.Forms.View.Details
        '
        'LabelLineupsChangeBatter
        '
        Me.LabelLineupsChangeBatter.AutoSize = True
        Me.LabelLineupsChangeBatter.BackColor = System.Drawing.Color.Transparent
        Me.LabelLineupsChangeBatter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsChangeBatter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelLineupsChangeBatter.Location = New System.Drawing.Point(27, 526)
        Me.LabelLineupsChangeBatter.Name = "LabelLineupsChangeBatter"
        Me.LabelLineupsChangeBatter.Size = New System.Drawing.Size(180, 13)
        Me.LabelLineupsChangeBatter.TabIndex = 32
        Me.LabelLineupsChangeBatter.Text = "Change batter by clicking on player."
        '
        'ComboBoxLineupsAway
        '
        Me.ComboBoxLineupsAway.BackColor = System.Drawing.Color.White
        Me.ComboBoxLineupsAway.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLineupsAway.FormattingEnabled = True
        Me.ComboBoxLineupsAway.Location = New System.Drawing.Point(243, 33)
        Me.ComboBoxLineupsAway.Name = "ComboBoxLineupsAway"
        Me.ComboBoxLineupsAway.Size = New System.Drawing.Size(43, 21)
        Me.ComboBoxLineupsAway.TabIndex = 23
        Me.ComboBoxLineupsAway.Visible = False
        '
        'PictureBoxLineupsHomeScrollL
        '
        Me.PictureBoxLineupsHomeScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLineupsHomeScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxLineupsHomeScrollL.Image = CType(resources.GetObject("PictureBoxLineupsHomeScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsHomeScrollL.Location = New System.Drawing.Point(298, 299)
        Me.PictureBoxLineupsHomeScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLineupsHomeScrollL.Name = "PictureBoxLineupsHomeScrollL"
        Me.PictureBoxLineupsHomeScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsHomeScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsHomeScrollL.TabIndex = 29
        Me.PictureBoxLineupsHomeScrollL.TabStop = False
        Me.PictureBoxLineupsHomeScrollL.Visible = False
        '
        'PictureBoxLineupsHomeScrollR
        '
        Me.PictureBoxLineupsHomeScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLineupsHomeScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxLineupsHomeScrollR.Image = CType(resources.GetObject("PictureBoxLineupsHomeScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsHomeScrollR.Location = New System.Drawing.Point(298, 299)
        Me.PictureBoxLineupsHomeScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLineupsHomeScrollR.Name = "PictureBoxLineupsHomeScrollR"
        Me.PictureBoxLineupsHomeScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsHomeScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsHomeScrollR.TabIndex = 30
        Me.PictureBoxLineupsHomeScrollR.TabStop = False
        '
        'PictureBoxLineupsInfo
        '
        Me.PictureBoxLineupsInfo.Image = CType(resources.GetObject("PictureBoxLineupsInfo.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsInfo.Location = New System.Drawing.Point(9, 546)
        Me.PictureBoxLineupsInfo.Name = "PictureBoxLineupsInfo"
        Me.PictureBoxLineupsInfo.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsInfo.TabIndex = 23
        Me.PictureBoxLineupsInfo.TabStop = False
        '
        'PictureBoxLineupsAwayScrollL
        '
        Me.PictureBoxLineupsAwayScrollL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLineupsAwayScrollL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxLineupsAwayScrollL.Image = CType(resources.GetObject("PictureBoxLineupsAwayScrollL.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsAwayScrollL.Location = New System.Drawing.Point(298, 37)
        Me.PictureBoxLineupsAwayScrollL.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLineupsAwayScrollL.Name = "PictureBoxLineupsAwayScrollL"
        Me.PictureBoxLineupsAwayScrollL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsAwayScrollL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsAwayScrollL.TabIndex = 26
        Me.PictureBoxLineupsAwayScrollL.TabStop = False
        Me.PictureBoxLineupsAwayScrollL.Visible = False
        '
        'LabelLineupsInfo
        '
        Me.LabelLineupsInfo.AutoSize = True
        Me.LabelLineupsInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelLineupsInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelLineupsInfo.Location = New System.Drawing.Point(27, 546)
        Me.LabelLineupsInfo.Name = "LabelLineupsInfo"
        Me.LabelLineupsInfo.Size = New System.Drawing.Size(112, 13)
        Me.LabelLineupsInfo.TabIndex = 22
        Me.LabelLineupsInfo.Text = "Current season stats."
        '
        'PanelLineupsHomeStatus
        '
        Me.PanelLineupsHomeStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelLineupsHomeStatus.Controls.Add(Me.LabelLineupsHomeStatusDel)
        Me.PanelLineupsHomeStatus.Controls.Add(Me.LabelLineupsHomeStatusCust)
        Me.PanelLineupsHomeStatus.Controls.Add(Me.LabelLineupsHomeStatusPrev)
        Me.PanelLineupsHomeStatus.Controls.Add(Me.LabelLineupsHomeStatusConf)
        Me.PanelLineupsHomeStatus.Location = New System.Drawing.Point(6, 299)
        Me.PanelLineupsHomeStatus.Name = "PanelLineupsHomeStatus"
        Me.PanelLineupsHomeStatus.Size = New System.Drawing.Size(222, 15)
        Me.PanelLineupsHomeStatus.TabIndex = 28
        '
        'LabelLineupsHomeStatusDel
        '
        Me.LabelLineupsHomeStatusDel.AutoSize = True
        Me.LabelLineupsHomeStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelLineupsHomeStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLineupsHomeStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsHomeStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelLineupsHomeStatusDel.Location = New System.Drawing.Point(187, 2)
        Me.LabelLineupsHomeStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelLineupsHomeStatusDel.Name = "LabelLineupsHomeStatusDel"
        Me.LabelLineupsHomeStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelLineupsHomeStatusDel.TabIndex = 28
        Me.LabelLineupsHomeStatusDel.Text = "DEL"
        Me.LabelLineupsHomeStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelLineupsHomeStatusDel.Visible = False
        '
        'LabelLineupsHomeStatusCust
        '
        Me.LabelLineupsHomeStatusCust.AutoSize = True
        Me.LabelLineupsHomeStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsHomeStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsHomeStatusCust.Location = New System.Drawing.Point(137, 2)
        Me.LabelLineupsHomeStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsHomeStatusCust.Name = "LabelLineupsHomeStatusCust"
        Me.LabelLineupsHomeStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelLineupsHomeStatusCust.TabIndex = 27
        Me.LabelLineupsHomeStatusCust.Text = "CUSTOM"
        Me.LabelLineupsHomeStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineupsHomeStatusPrev
        '
        Me.LabelLineupsHomeStatusPrev.AutoSize = True
        Me.LabelLineupsHomeStatusPrev.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsHomeStatusPrev.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsHomeStatusPrev.Location = New System.Drawing.Point(72, 2)
        Me.LabelLineupsHomeStatusPrev.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsHomeStatusPrev.Name = "LabelLineupsHomeStatusPrev"
        Me.LabelLineupsHomeStatusPrev.Size = New System.Drawing.Size(61, 11)
        Me.LabelLineupsHomeStatusPrev.TabIndex = 25
        Me.LabelLineupsHomeStatusPrev.Text = "PREV GAME"
        Me.LabelLineupsHomeStatusPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineupsHomeStatusConf
        '
        Me.LabelLineupsHomeStatusConf.AutoSize = True
        Me.LabelLineupsHomeStatusConf.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsHomeStatusConf.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsHomeStatusConf.Location = New System.Drawing.Point(3, 2)
        Me.LabelLineupsHomeStatusConf.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsHomeStatusConf.Name = "LabelLineupsHomeStatusConf"
        Me.LabelLineupsHomeStatusConf.Size = New System.Drawing.Size(64, 11)
        Me.LabelLineupsHomeStatusConf.TabIndex = 24
        Me.LabelLineupsHomeStatusConf.Text = "CONFIRMED"
        Me.LabelLineupsHomeStatusConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineupsHomeBorder
        '
        Me.LabelLineupsHomeBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelLineupsHomeBorder.Location = New System.Drawing.Point(5, 293)
        Me.LabelLineupsHomeBorder.Name = "LabelLineupsHomeBorder"
        Me.LabelLineupsHomeBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelLineupsHomeBorder.TabIndex = 27
        Me.LabelLineupsHomeBorder.Text = "Label1"
        '
        'PictureBoxLineupsAwayScrollR
        '
        Me.PictureBoxLineupsAwayScrollR.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLineupsAwayScrollR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxLineupsAwayScrollR.Image = CType(resources.GetObject("PictureBoxLineupsAwayScrollR.Image"), System.Drawing.Image)
        Me.PictureBoxLineupsAwayScrollR.Location = New System.Drawing.Point(298, 37)
        Me.PictureBoxLineupsAwayScrollR.Margin = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PictureBoxLineupsAwayScrollR.Name = "PictureBoxLineupsAwayScrollR"
        Me.PictureBoxLineupsAwayScrollR.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLineupsAwayScrollR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLineupsAwayScrollR.TabIndex = 27
        Me.PictureBoxLineupsAwayScrollR.TabStop = False
        '
        'LabelLineupsHomeTeam
        '
        Me.LabelLineupsHomeTeam.AutoSize = True
        Me.LabelLineupsHomeTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsHomeTeam.ForeColor = System.Drawing.Color.White
        Me.LabelLineupsHomeTeam.Location = New System.Drawing.Point(9, 274)
        Me.LabelLineupsHomeTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsHomeTeam.Name = "LabelLineupsHomeTeam"
        Me.LabelLineupsHomeTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelLineupsHomeTeam.TabIndex = 25
        Me.LabelLineupsHomeTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'PanelLineupsAwayStats
        '
        Me.PanelLineupsAwayStats.Controls.Add(Me.ListViewLineupsAwayStats)
        Me.PanelLineupsAwayStats.Controls.Add(Me.PanelLineupsAwayStatsH)
        Me.PanelLineupsAwayStats.Location = New System.Drawing.Point(6, 54)
        Me.PanelLineupsAwayStats.Name = "PanelLineupsAwayStats"
        Me.PanelLineupsAwayStats.Size = New System.Drawing.Size(308, 194)
        Me.PanelLineupsAwayStats.TabIndex = 23
        '
        'LabelLineupsAwayBorder
        '
        Me.LabelLineupsAwayBorder.BackColor = System.Drawing.Color.Silver
        Me.LabelLineupsAwayBorder.Location = New System.Drawing.Point(5, 30)
        Me.LabelLineupsAwayBorder.Name = "LabelLineupsAwayBorder"
        Me.LabelLineupsAwayBorder.Size = New System.Drawing.Size(309, 2)
        Me.LabelLineupsAwayBorder.TabIndex = 23
        Me.LabelLineupsAwayBorder.Text = "Label1"
        '
        'LabelLineupsAwayTeam
        '
        Me.LabelLineupsAwayTeam.AutoSize = True
        Me.LabelLineupsAwayTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsAwayTeam.ForeColor = System.Drawing.Color.White
        Me.LabelLineupsAwayTeam.Location = New System.Drawing.Point(9, 11)
        Me.LabelLineupsAwayTeam.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsAwayTeam.Name = "LabelLineupsAwayTeam"
        Me.LabelLineupsAwayTeam.Size = New System.Drawing.Size(168, 14)
        Me.LabelLineupsAwayTeam.TabIndex = 22
        Me.LabelLineupsAwayTeam.Text = "ARIZONA DIAMONDBACKS"
        '
        'PanelLineupsAwayStatus
        '
        Me.PanelLineupsAwayStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.PanelLineupsAwayStatus.Controls.Add(Me.LabelLineupsAwayStatusDel)
        Me.PanelLineupsAwayStatus.Controls.Add(Me.LabelLineupsAwayStatusCust)
        Me.PanelLineupsAwayStatus.Controls.Add(Me.LabelLineupsAwayStatusPrev)
        Me.PanelLineupsAwayStatus.Controls.Add(Me.LabelLineupsAwayStatusConf)
        Me.PanelLineupsAwayStatus.Location = New System.Drawing.Point(6, 36)
        Me.PanelLineupsAwayStatus.Name = "PanelLineupsAwayStatus"
        Me.PanelLineupsAwayStatus.Size = New System.Drawing.Size(222, 15)
        Me.PanelLineupsAwayStatus.TabIndex = 24
        '
        'LabelLineupsAwayStatusDel
        '
        Me.LabelLineupsAwayStatusDel.AutoSize = True
        Me.LabelLineupsAwayStatusDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelLineupsAwayStatusDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLineupsAwayStatusDel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsAwayStatusDel.ForeColor = System.Drawing.Color.White
        Me.LabelLineupsAwayStatusDel.Location = New System.Drawing.Point(187, 2)
        Me.LabelLineupsAwayStatusDel.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LabelLineupsAwayStatusDel.Name = "LabelLineupsAwayStatusDel"
        Me.LabelLineupsAwayStatusDel.Size = New System.Drawing.Size(22, 11)
        Me.LabelLineupsAwayStatusDel.TabIndex = 28
        Me.LabelLineupsAwayStatusDel.Text = "DEL"
        Me.LabelLineupsAwayStatusDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelLineupsAwayStatusDel.Visible = False
        '
        'LabelLineupsAwayStatusCust
        '
        Me.LabelLineupsAwayStatusCust.AutoSize = True
        Me.LabelLineupsAwayStatusCust.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsAwayStatusCust.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsAwayStatusCust.Location = New System.Drawing.Point(137, 2)
        Me.LabelLineupsAwayStatusCust.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsAwayStatusCust.Name = "LabelLineupsAwayStatusCust"
        Me.LabelLineupsAwayStatusCust.Size = New System.Drawing.Size(47, 11)
        Me.LabelLineupsAwayStatusCust.TabIndex = 27
        Me.LabelLineupsAwayStatusCust.Text = "CUSTOM"
        Me.LabelLineupsAwayStatusCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineupsAwayStatusPrev
        '
        Me.LabelLineupsAwayStatusPrev.AutoSize = True
        Me.LabelLineupsAwayStatusPrev.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsAwayStatusPrev.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsAwayStatusPrev.Location = New System.Drawing.Point(72, 2)
        Me.LabelLineupsAwayStatusPrev.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsAwayStatusPrev.Name = "LabelLineupsAwayStatusPrev"
        Me.LabelLineupsAwayStatusPrev.Size = New System.Drawing.Size(61, 11)
        Me.LabelLineupsAwayStatusPrev.TabIndex = 25
        Me.LabelLineupsAwayStatusPrev.Text = "PREV GAME"
        Me.LabelLineupsAwayStatusPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLineupsAwayStatusConf
        '
        Me.LabelLineupsAwayStatusConf.AutoSize = True
        Me.LabelLineupsAwayStatusConf.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLineupsAwayStatusConf.ForeColor = System.Drawing.Color.Gray
        Me.LabelLineupsAwayStatusConf.Location = New System.Drawing.Point(3, 2)
        Me.LabelLineupsAwayStatusConf.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelLineupsAwayStatusConf.Name = "LabelLineupsAwayStatusConf"
        Me.LabelLineupsAwayStatusConf.Size = New System.Drawing.Size(64, 11)
        Me.LabelLineupsAwayStatusConf.TabIndex = 24
        Me.LabelLineupsAwayStatusConf.Text = "CONFIRMED"
        Me.LabelLineupsAwayStatusConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageBullpens
        '
        Me.TabPageBullpens.Controls.Add(Me.PanelBullpens)
        Me.TabPageBullpens.Location = New System.Drawing.Point(4, 4)
        Me.TabPageBullpens.Name = "TabPageBullpens"
        Me.TabPageBullpens.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBullpens.Size = New System.Drawing.Size(327, 608)
        Me.TabPageBullpens.TabIndex = 2
        Me.TabPageBullpens.Text = "TabPage3"
        Me.TabPageBullpens.UseVisualStyleBackColor = True
        '
        'PanelBullpens
        '
        Me.PanelBullpens.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensChangePitcher)
        Me.PanelBullpens.Controls.Add(Me.ComboBoxBullpensHome)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensChangePitcher)
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensInfo)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensInfo)
        Me.PanelBullpens.Controls.Add(Me.PanelBullpensHomeStats)
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensHomeScrollL)
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensHomeScrollR)
        Me.PanelBullpens.Controls.Add(Me.ComboBoxBullpensAway)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensAwayTeam)
        Me.PanelBullpens.Controls.Add(Me.PanelBullpensHomeStatus)
        Me.PanelBullpens.Controls.Add(Me.PanelBullpensAwayStats)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensHomeBorder)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensAwayBorder)
        Me.PanelBullpens.Controls.Add(Me.LabelBullpensHomeTeam)
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensAwayScrollL)
        Me.PanelBullpens.Controls.Add(Me.PictureBoxBullpensAwayScrollR)
        Me.PanelBullpens.Controls.Add(Me.PanelBullpensAwayStatus)
        Me.PanelBullpens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBullpens.Location = New System.Drawing.Point(3, 3)
        Me.PanelBullpens.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBullpens.Name = "PanelBullpens"
        Me.PanelBullpens.Size = New System.Drawing.Size(321, 602)
        Me.PanelBullpens.TabIndex = 2
        '
        'PictureBoxBullpensChangePitcher
        '
        Me.PictureBoxBullpensChangePitcher.Image = CType(resources.GetObject("PictureBoxBullpensChangePitcher.Image"), System.Drawing.Image)
        Me.PictureBoxBullpensChangePitcher.Location = New System.Drawing.Point(8, 526)
        Me.PictureBoxBullpensChangePitcher.Name = "PictureBoxBullpensChangePitcher"
        Me.PictureBoxBullpensChangePitcher.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBullpensChangePitcher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBullpensChangePitcher.TabIndex = 35
        Me.PictureBoxBullpensChangePitcher.TabStop = False
        '
        'ComboBoxBullpensHome
        '
        Me.ComboBoxBullpensHome.BackColor = System.Drawing.Color.White
        Me.ComboBoxBullpensHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBullpensHome.FormattingEnabled = True
        Me.ComboBoxBullpensHome.Location = New System.Drawing.Point(241, 283)
        Me.ComboBoxBullpensHome.Name = "ComboBoxBullpensHome"
    End Sub

End Class
