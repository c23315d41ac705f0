<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBackEnd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBackEnd))
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonSimulate = New System.Windows.Forms.Button()
        Me.LabelRegularSeasonSim = New System.Windows.Forms.Label()
        Me.LabelProgress = New System.Windows.Forms.Label()
        Me.ButtonProjectedWins = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ButtonNlStartersFix = New System.Windows.Forms.Button()
        Me.LabelNlStarters = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonCustLineupsDel = New System.Windows.Forms.Button()
        Me.LabelCustLineups = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ButtonAutoBetStart = New System.Windows.Forms.Button()
        Me.LabelAutoBet = New System.Windows.Forms.Label()
        Me.ButtonAutoBetEnd = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(207, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(72, 26)
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonSimulate
        '
        Me.ButtonSimulate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSimulate.Location = New System.Drawing.Point(285, 3)
        Me.ButtonSimulate.Name = "ButtonSimulate"
        Me.ButtonSimulate.Size = New System.Drawing.Size(72, 26)
        Me.ButtonSimulate.TabIndex = 8
        Me.ButtonSimulate.Text = "Simulate"
        Me.ButtonSimulate.UseVisualStyleBackColor = True
        '
        'LabelRegularSeasonSim
        '
        Me.LabelRegularSeasonSim.AutoSize = True
        Me.LabelRegularSeasonSim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegularSeasonSim.ForeColor = System.Drawing.Color.White
        Me.LabelRegularSeasonSim.Location = New System.Drawing.Point(9, 10)
        Me.LabelRegularSeasonSim.Name = "LabelRegularSeasonSim"
        Me.LabelRegularSeasonSim.Size = New System.Drawing.Size(121, 13)
        Me.LabelRegularSeasonSim.TabIndex = 9
        Me.LabelRegularSeasonSim.Text = "Regular Season Sim"
        '
        'LabelProgress
        '
        Me.LabelProgress.AutoSize = True
        Me.LabelProgress.ForeColor = System.Drawing.Color.White
        Me.LabelProgress.Location = New System.Drawing.Point(149, 10)
        Me.LabelProgress.Name = "LabelProgress"
        Me.LabelProgress.Size = New System.Drawing.Size(42, 13)
        Me.LabelProgress.TabIndex = 10
        Me.LabelProgress.Text = "1/2430"
        '
        'ButtonProjectedWins
        '
        Me.ButtonProjectedWins.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonProjectedWins.Location = New System.Drawing.Point(373, 3)
        Me.ButtonProjectedWins.Name = "ButtonProjectedWins"
        Me.ButtonProjectedWins.Size = New System.Drawing.Size(102, 26)
        Me.ButtonProjectedWins.TabIndex = 11
        Me.ButtonProjectedWins.Text = "Projected Wins"
        Me.ButtonProjectedWins.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ButtonSimulate)
        Me.Panel1.Controls.Add(Me.LabelProgress)
        Me.Panel1.Controls.Add(Me.ButtonProjectedWins)
        Me.Panel1.Controls.Add(Me.LabelRegularSeasonSim)
        Me.Panel1.Controls.Add(Me.ButtonCancel)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 34)
        Me.Panel1.TabIndex = 12
        Me.Panel1.Tag = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ButtonNlStartersFix)
        Me.Panel2.Controls.Add(Me.LabelNlStarters)
        Me.Panel2.Location = New System.Drawing.Point(12, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 34)
        Me.Panel2.TabIndex = 13
        Me.Panel2.Tag = ""
        '
        'ButtonNlStartersFix
        '
        Me.ButtonNlStartersFix.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNlStartersFix.Location = New System.Drawing.Point(207, 3)
        Me.ButtonNlStartersFix.Name = "ButtonNlStartersFix"
        Me.ButtonNlStartersFix.Size = New System.Drawing.Size(72, 26)
        Me.ButtonNlStartersFix.TabIndex = 11
        Me.ButtonNlStartersFix.Text = "Fix"
        Me.ButtonNlStartersFix.UseVisualStyleBackColor = True
        '
        'LabelNlStarters
        '
        Me.LabelNlStarters.AutoSize = True
        Me.LabelNlStarters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNlStarters.ForeColor = System.Drawing.Color.White
        Me.LabelNlStarters.Location = New System.Drawing.Point(9, 10)
        Me.LabelNlStarters.Name = "LabelNlStarters"
        Me.LabelNlStarters.Size = New System.Drawing.Size(91, 13)
        Me.LabelNlStarters.TabIndex = 9
        Me.LabelNlStarters.Text = "NL Starters Fix"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel3.Controls.Add(Me.ButtonCustLineupsDel)
        Me.Panel3.Controls.Add(Me.LabelCustLineups)
        Me.Panel3.Location = New System.Drawing.Point(12, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(498, 34)
        Me.Panel3.TabIndex = 14
        Me.Panel3.Tag = ""
        '
        'ButtonCustLineupsDel
        '
        Me.ButtonCustLineupsDel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCustLineupsDel.Location = New System.Drawing.Point(207, 3)
        Me.ButtonCustLineupsDel.Name = "ButtonCustLineupsDel"
        Me.ButtonCustLineupsDel.Size = New System.Drawing.Size(72, 26)
        Me.ButtonCustLineupsDel.TabIndex = 11
        Me.ButtonCustLineupsDel.Text = "Delete"
        Me.ButtonCustLineupsDel.UseVisualStyleBackColor = True
        '
        'LabelCustLineups
        '
        Me.LabelCustLineups.AutoSize = True
        Me.LabelCustLineups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCustLineups.ForeColor = System.Drawing.Color.White
        Me.LabelCustLineups.Location = New System.Drawing.Point(9, 10)
        Me.LabelCustLineups.Name = "LabelCustLineups"
        Me.LabelCustLineups.Size = New System.Drawing.Size(96, 13)
        Me.LabelCustLineups.TabIndex = 9
        Me.LabelCustLineups.Text = "Custom Lineups"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 247)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(524, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel4.Controls.Add(Me.ButtonAutoBetEnd)
        Me.Panel4.Controls.Add(Me.ButtonAutoBetStart)
        Me.Panel4.Controls.Add(Me.LabelAutoBet)
        Me.Panel4.Location = New System.Drawing.Point(12, 117)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(498, 114)
        Me.Panel4.TabIndex = 16
        Me.Panel4.Tag = ""
        '
        'ButtonAutoBetStart
        '
        Me.ButtonAutoBetStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAutoBetStart.Location = New System.Drawing.Point(207, 3)
        Me.ButtonAutoBetStart.Name = "ButtonAutoBetStart"
        Me.ButtonAutoBetStart.Size = New System.Drawing.Size(72, 26)
        Me.ButtonAutoBetStart.TabIndex = 11
        Me.ButtonAutoBetStart.Text = "Start"
        Me.ButtonAutoBetStart.UseVisualStyleBackColor = True
        '
        'LabelAutoBet
        '
        Me.LabelAutoBet.AutoSize = True
        Me.LabelAutoBet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAutoBet.ForeColor = System.Drawing.Color.White
        Me.LabelAutoBet.Location = New System.Drawing.Point(9, 10)
        Me.LabelAutoBet.Name = "LabelAutoBet"
        Me.LabelAutoBet.Size = New System.Drawing.Size(51, 13)
        Me.LabelAutoBet.TabIndex = 9
        Me.LabelAutoBet.Text = "Autobet"
        '
        'ButtonAutoBetEnd
        '
        Me.ButtonAutoBetEnd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAutoBetEnd.Location = New System.Drawing.Point(285, 3)
        Me.ButtonAutoBetEnd.Name = "ButtonAutoBetEnd"
        Me.ButtonAutoBetEnd.Size = New System.Drawing.Size(72, 26)
        Me.ButtonAutoBetEnd.TabIndex = 12
        Me.ButtonAutoBetEnd.Text = "End"
        Me.ButtonAutoBetEnd.UseVisualStyleBackColor = True
        '
        'FormBackEnd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(524, 269)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormBackEnd"
        Me.Text = "Back-End"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ButtonSimulate As Button
    Friend WithEvents LabelRegularSeasonSim As Label
    Friend WithEvents LabelProgress As Label
    Friend WithEvents ButtonProjectedWins As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ButtonNlStartersFix As Button
    Friend WithEvents LabelNlStarters As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ButtonCustLineupsDel As Button
    Friend WithEvents LabelCustLineups As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ButtonAutoBetStart As Button
    Friend WithEvents LabelAutoBet As Label
    Friend WithEvents ButtonAutoBetEnd As Button
End Class
