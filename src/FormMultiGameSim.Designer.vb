<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultiGameSim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMultiGameSim))
        Me.ListViewMultiGame = New System.Windows.Forms.ListView()
        Me.LabelSimulate2 = New System.Windows.Forms.Label()
        Me.PanelSim2 = New System.Windows.Forms.Panel()
        Me.PanelSim3 = New System.Windows.Forms.Panel()
        Me.LabelSimGames = New System.Windows.Forms.Label()
        Me.PictureBoxSim = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPause = New System.Windows.Forms.PictureBox()
        Me.PanelSim2.SuspendLayout()
        CType(Me.PictureBoxSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPause, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewMultiGame
        '
        Me.ListViewMultiGame.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewMultiGame.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewMultiGame.FullRowSelect = True
        Me.ListViewMultiGame.GridLines = True
        Me.ListViewMultiGame.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewMultiGame.Location = New System.Drawing.Point(-1, 51)
        Me.ListViewMultiGame.Name = "ListViewMultiGame"
        Me.ListViewMultiGame.Size = New System.Drawing.Size(358, 252)
        Me.ListViewMultiGame.TabIndex = 0
        Me.ListViewMultiGame.UseCompatibleStateImageBehavior = False
        Me.ListViewMultiGame.View = System.Windows.Forms.View.Details
        '
        'LabelSimulate2
        '
        Me.LabelSimulate2.AutoSize = True
        Me.LabelSimulate2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimulate2.ForeColor = System.Drawing.Color.Black
        Me.LabelSimulate2.Location = New System.Drawing.Point(78, 12)
        Me.LabelSimulate2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSimulate2.Name = "LabelSimulate2"
        Me.LabelSimulate2.Size = New System.Drawing.Size(59, 11)
        Me.LabelSimulate2.TabIndex = 114
        Me.LabelSimulate2.Text = "SIMULATE"
        Me.LabelSimulate2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSim2
        '
        Me.PanelSim2.BackColor = System.Drawing.Color.Silver
        Me.PanelSim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSim2.Controls.Add(Me.PanelSim3)
        Me.PanelSim2.Location = New System.Drawing.Point(236, 27)
        Me.PanelSim2.Name = "PanelSim2"
        Me.PanelSim2.Size = New System.Drawing.Size(100, 8)
        Me.PanelSim2.TabIndex = 113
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
        'LabelSimGames
        '
        Me.LabelSimGames.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimGames.ForeColor = System.Drawing.Color.Black
        Me.LabelSimGames.Location = New System.Drawing.Point(78, 22)
        Me.LabelSimGames.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelSimGames.Name = "LabelSimGames"
        Me.LabelSimGames.Size = New System.Drawing.Size(130, 13)
        Me.LabelSimGames.TabIndex = 112
        Me.LabelSimGames.Text = "Select game(s)"
        Me.LabelSimGames.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxSim
        '
        Me.PictureBoxSim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSim.Image = CType(resources.GetObject("PictureBoxSim.Image"), System.Drawing.Image)
        Me.PictureBoxSim.Location = New System.Drawing.Point(13, 12)
        Me.PictureBoxSim.Name = "PictureBoxSim"
        Me.PictureBoxSim.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxSim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSim.TabIndex = 111
        Me.PictureBoxSim.TabStop = False
        '
        'PictureBoxPause
        '
        Me.PictureBoxPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPause.Image = CType(resources.GetObject("PictureBoxPause.Image"), System.Drawing.Image)
        Me.PictureBoxPause.Location = New System.Drawing.Point(44, 12)
        Me.PictureBoxPause.Name = "PictureBoxPause"
        Me.PictureBoxPause.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxPause.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxPause.TabIndex = 115
        Me.PictureBoxPause.TabStop = False
        '
        'FormMultiGameSim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(356, 303)
        Me.Controls.Add(Me.PictureBoxPause)
        Me.Controls.Add(Me.LabelSimulate2)
        Me.Controls.Add(Me.PanelSim2)
        Me.Controls.Add(Me.LabelSimGames)
        Me.Controls.Add(Me.PictureBoxSim)
        Me.Controls.Add(Me.ListViewMultiGame)
        Me.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormMultiGameSim"
        Me.Text = "Multi-game sim"
        Me.PanelSim2.ResumeLayout(False)
        CType(Me.PictureBoxSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPause, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewMultiGame As ListView
    Friend WithEvents LabelSimulate2 As Label
    Friend WithEvents PanelSim2 As Panel
    Friend WithEvents PanelSim3 As Panel
    Friend WithEvents LabelSimGames As Label
    Friend WithEvents PictureBoxSim As PictureBox
    Friend WithEvents PictureBoxPause As PictureBox
End Class
