<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHelp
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

    'NOTE: The following procedure Is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Data update")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Simulation algorithm")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Default bet size")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Default settings")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General", New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nr of simulations")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Park factors")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Platoon splits")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Weather")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Umpire")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Simulation", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Player valuation")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Settings", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode11, TreeNode12})
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Starting pitchers")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Batters")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bullpen")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lineups", New System.Windows.Forms.TreeNode() {TreeNode14, TreeNode15, TreeNode16})
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Odds")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Expected value")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Place bet")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bet", New System.Windows.Forms.TreeNode() {TreeNode19, TreeNode20})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHelp))
        Me.TreeViewHelp = New System.Windows.Forms.TreeView()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.PanelRight = New System.Windows.Forms.Panel()
        Me.LabelText = New System.Windows.Forms.Label()
        Me.PanelRightTop = New System.Windows.Forms.Panel()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.PanelLeft.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelRightTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeViewHelp
        '
        Me.TreeViewHelp.BackColor = System.Drawing.SystemColors.Control
        Me.TreeViewHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewHelp.Indent = 12
        Me.TreeViewHelp.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TreeViewHelp.Location = New System.Drawing.Point(9, 9)
        Me.TreeViewHelp.Name = "TreeViewHelp"
        TreeNode1.Name = "NodeDataUpdate"
        TreeNode1.Text = "Data update"
        TreeNode2.Name = "NodeSimAlgo"
        TreeNode2.Text = "Simulation algorithm"
        TreeNode3.Name = "NodeDefBetSize"
        TreeNode3.NodeFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode3.Text = "Default bet size"
        TreeNode4.Name = "NodeDefaultSettings"
        TreeNode4.Text = "Default settings"
        TreeNode5.Name = "NodeSettingsGeneral"
        TreeNode5.Text = "General"
        TreeNode6.Name = "NodeSettingsSimulationNrOfSims"
        TreeNode6.Text = "Nr of simulations"
        TreeNode7.Name = "NodeSettingsSimulationPF"
        TreeNode7.Text = "Park factors"
        TreeNode8.Name = "NodeSettingsSimulationPlatoonSplits"
        TreeNode8.Text = "Platoon splits"
        TreeNode9.Name = "NodeSettingsSimulationWeather"
        TreeNode9.Text = "Weather"
        TreeNode10.Name = "NodeSettingsSimulationUmpire"
        TreeNode10.Text = "Umpire"
        TreeNode11.Name = "NodeSettingsSimulation"
        TreeNode11.Text = "Simulation"
        TreeNode12.Name = "NodeSettingsPlayerValuation"
        TreeNode12.Text = "Player valuation"
        TreeNode13.Name = "NodeSettings"
        TreeNode13.NodeFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode13.Text = "Settings"
        TreeNode14.Name = "NodeStarters"
        TreeNode14.Text = "Starting pitchers"
        TreeNode15.Name = "NodeBatters"
        TreeNode15.Text = "Batters"
        TreeNode16.Name = "NodeBullpen"
        TreeNode16.Text = "Bullpen"
        TreeNode17.Name = "NodeLineups"
        TreeNode17.Text = "Lineups"
        TreeNode18.Name = "NodeOdds"
        TreeNode18.Text = "Odds"
        TreeNode19.Name = "NodeEv"
        TreeNode19.Text = "Expected value"
        TreeNode20.Name = "NodeBet"
        TreeNode20.Text = "Place bet"
        TreeNode21.Name = "NodeBet"
        TreeNode21.Text = "Bet"
        Me.TreeViewHelp.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode13, TreeNode17, TreeNode18, TreeNode21})
        Me.TreeViewHelp.Size = New System.Drawing.Size(187, 357)
        Me.TreeViewHelp.TabIndex = 9
        '
        'PanelLeft
        '
        Me.PanelLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLeft.Controls.Add(Me.TreeViewHelp)
        Me.PanelLeft.Location = New System.Drawing.Point(-1, 0)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(204, 384)
        Me.PanelLeft.TabIndex = 10
        '
        'PanelRight
        '
        Me.PanelRight.BackColor = System.Drawing.Color.White
        Me.PanelRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRight.Controls.Add(Me.LabelText)
        Me.PanelRight.Controls.Add(Me.PanelRightTop)
        Me.PanelRight.Location = New System.Drawing.Point(202, 0)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(478, 384)
        Me.PanelRight.TabIndex = 8
        '
        'LabelText
        '
        Me.LabelText.Location = New System.Drawing.Point(9, 30)
        Me.LabelText.Name = "LabelText"
        Me.LabelText.Size = New System.Drawing.Size(453, 336)
        Me.LabelText.TabIndex = 1
        Me.LabelText.Text = "Text"
        '
        'PanelRightTop
        '
        Me.PanelRightTop.BackColor = System.Drawing.Color.White
        Me.PanelRightTop.Controls.Add(Me.LabelHeader)
        Me.PanelRightTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelRightTop.Name = "PanelRightTop"
        Me.PanelRightTop.Size = New System.Drawing.Size(501, 24)
        Me.PanelRightTop.TabIndex = 0
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.BackColor = System.Drawing.Color.Transparent
        Me.LabelHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.ForeColor = System.Drawing.Color.Black
        Me.LabelHeader.Location = New System.Drawing.Point(9, 5)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(50, 14)
        Me.LabelHeader.TabIndex = 0
        Me.LabelHeader.Text = "Header"
        Me.LabelHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(675, 379)
        Me.Controls.Add(Me.PanelLeft)
        Me.Controls.Add(Me.PanelRight)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "The Handicapper Help"
        Me.PanelLeft.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.PanelRightTop.ResumeLayout(False)
        Me.PanelRightTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TreeViewHelp As TreeView
    Friend WithEvents PanelLeft As Panel
    Friend WithEvents PanelRight As Panel
    Friend WithEvents LabelText As Label
    Friend WithEvents PanelRightTop As Panel
    Friend WithEvents LabelHeader As Label
End Class
