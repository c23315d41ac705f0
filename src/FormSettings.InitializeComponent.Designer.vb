Partial Class FormSettings
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSettings))
        Me.LabelOddsFormat = New System.Windows.Forms.Label()
        Me.ComboBoxOddsFormat = New System.Windows.Forms.ComboBox()
        Me.LabelDefBetSize = New System.Windows.Forms.Label()
        Me.TextBoxDefBetSize = New System.Windows.Forms.TextBox()
        Me.TextBoxNrOfSims = New System.Windows.Forms.TextBox()
        Me.LabelNrOfSims = New System.Windows.Forms.Label()
        Me.ComboBoxParkFactors = New System.Windows.Forms.ComboBox()
        Me.LabelParkFactors = New System.Windows.Forms.Label()
        Me.ComboBoxPlatoonSplits = New System.Windows.Forms.ComboBox()
        Me.LabelPlatoonSplits = New System.Windows.Forms.Label()
        Me.ComboBoxWeather = New System.Windows.Forms.ComboBox()
        Me.LabelWeather = New System.Windows.Forms.Label()
        Me.ComboBoxUmpire = New System.Windows.Forms.ComboBox()
        Me.LabelUmpire = New System.Windows.Forms.Label()
        Me.LabelBatters = New System.Windows.Forms.Label()
        Me.LabelCurrentSeason = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonBat = New System.Windows.Forms.TrackBar()
        Me.PanelGeneral = New System.Windows.Forms.Panel()
        Me.PanelSim = New System.Windows.Forms.Panel()
        Me.PanelPlayerValuation = New System.Windows.Forms.Panel()
        Me.PanelTotal = New System.Windows.Forms.Panel()
        Me.LabelTotalRPVal = New System.Windows.Forms.Label()
        Me.LabelTotalSPVal = New System.Windows.Forms.Label()
        Me.LabelTotalBatVal = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.PanelLeagueAvg = New System.Windows.Forms.Panel()
        Me.LabelLeagueAvgRPVal = New System.Windows.Forms.Label()
        Me.TrackBarLeagueAvgRP = New System.Windows.Forms.TrackBar()
        Me.LabelLeagueAvgSPVal = New System.Windows.Forms.Label()
        Me.TrackBarLeagueAvgSP = New System.Windows.Forms.TrackBar()
        Me.LabelLeagueAvgBatVal = New System.Windows.Forms.Label()
        Me.TrackBarLeagueAvgBat = New System.Windows.Forms.TrackBar()
        Me.LabelLeagueAvg = New System.Windows.Forms.Label()
        Me.PanelProjection = New System.Windows.Forms.Panel()
        Me.LabelProjectionRPVal = New System.Windows.Forms.Label()
        Me.TrackBarProjectionRP = New System.Windows.Forms.TrackBar()
        Me.LabelProjectionSPVal = New System.Windows.Forms.Label()
        Me.TrackBarProjectionSP = New System.Windows.Forms.TrackBar()
        Me.LabelProjectionBatVal = New System.Windows.Forms.Label()
        Me.TrackBarProjectionBat = New System.Windows.Forms.TrackBar()
        Me.LabelProjection = New System.Windows.Forms.Label()
        Me.PanelHistory = New System.Windows.Forms.Panel()
        Me.LabelHistoryRPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarHistoryRPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelHistorySPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarHistorySPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelHistoryBatValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarHistoryBatPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelHistoryPAIP = New System.Windows.Forms.Label()
        Me.LabelHistoryRPVal = New System.Windows.Forms.Label()
        Me.TrackBarHistoryRP = New System.Windows.Forms.TrackBar()
        Me.LabelHistorySPVal = New System.Windows.Forms.Label()
        Me.TrackBarHistorySP = New System.Windows.Forms.TrackBar()
        Me.LabelHistoryBatVal = New System.Windows.Forms.Label()
        Me.TrackBarHistoryBat = New System.Windows.Forms.TrackBar()
        Me.LabelHistory = New System.Windows.Forms.Label()
        Me.PanelLast2W = New System.Windows.Forms.Panel()
        Me.LabelLast2WRPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarLast2WRPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelLast2WSPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarLast2WSPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelLast2WBatValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarLast2WBatPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelLast2WPAIP = New System.Windows.Forms.Label()
        Me.LabelLast2WRPVal = New System.Windows.Forms.Label()
        Me.TrackBarLast2WRP = New System.Windows.Forms.TrackBar()
        Me.LabelLast2WSPVal = New System.Windows.Forms.Label()
        Me.TrackBarLast2WSP = New System.Windows.Forms.TrackBar()
        Me.LabelLast2WBatVal = New System.Windows.Forms.Label()
        Me.TrackBarLast2WBat = New System.Windows.Forms.TrackBar()
        Me.LabelLast2W = New System.Windows.Forms.Label()
        Me.PanelCurrentSeason = New System.Windows.Forms.Panel()
        Me.LabelCurrentSeasonRPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonRPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelCurrentSeasonSPValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonSPPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelCurrentSeasonBatValPAIP = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonBatPAIP = New System.Windows.Forms.TrackBar()
        Me.LabelCurrentSeasonPAIP = New System.Windows.Forms.Label()
        Me.LabelCurrentSeasonRPVal = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonRP = New System.Windows.Forms.TrackBar()
        Me.LabelCurrentSeasonSPVal = New System.Windows.Forms.Label()
        Me.TrackBarCurrentSeasonSP = New System.Windows.Forms.TrackBar()
        Me.LabelCurrentSeasonBatVal = New System.Windows.Forms.Label()
        Me.LabelRelievers = New System.Windows.Forms.Label()
        Me.LabelStarters = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.LabelGeneral = New TheHandicapper.ShapedLabelTop()
        Me.LabelSimulation = New TheHandicapper.ShapedLabelTop()
        Me.LabelPlayerValuation = New TheHandicapper.ShapedLabelTop()
        CType(Me.TrackBarCurrentSeasonBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGeneral.SuspendLayout()
        Me.PanelSim.SuspendLayout()
        Me.PanelPlayerValuation.SuspendLayout()
        Me.PanelTotal.SuspendLayout()
        Me.PanelLeagueAvg.SuspendLayout()
        CType(Me.TrackBarLeagueAvgRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLeagueAvgSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLeagueAvgBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProjection.SuspendLayout()
        CType(Me.TrackBarProjectionRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarProjectionSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarProjectionBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHistory.SuspendLayout()
        CType(Me.TrackBarHistoryRPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHistorySPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHistoryBatPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHistoryRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHistorySP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHistoryBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLast2W.SuspendLayout()
        CType(Me.TrackBarLast2WRPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLast2WSPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLast2WBatPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLast2WRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLast2WSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLast2WBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCurrentSeason.SuspendLayout()
        CType(Me.TrackBarCurrentSeasonRPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCurrentSeasonSPPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCurrentSeasonBatPAIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCurrentSeasonRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCurrentSeasonSP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelOddsFormat
        '
        Me.LabelOddsFormat.AutoSize = True
        Me.LabelOddsFormat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOddsFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelOddsFormat.Location = New System.Drawing.Point(10, 17)
        Me.LabelOddsFormat.Name = "LabelOddsFormat"
        Me.LabelOddsFormat.Size = New System.Drawing.Size(77, 13)
        Me.LabelOddsFormat.TabIndex = 0
        Me.LabelOddsFormat.Text = "Odds format"
        Me.LabelOddsFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxOddsFormat
        '
        Me.ComboBoxOddsFormat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOddsFormat.FormattingEnabled = True
        Me.ComboBoxOddsFormat.Location = New System.Drawing.Point(120, 14)
        Me.ComboBoxOddsFormat.Name = "ComboBoxOddsFormat"
        Me.ComboBoxOddsFormat.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxOddsFormat.TabIndex = 1
        '
        'LabelDefBetSize
        '
        Me.LabelDefBetSize.AutoSize = True
        Me.LabelDefBetSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDefBetSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelDefBetSize.Location = New System.Drawing.Point(10, 45)
        Me.LabelDefBetSize.Name = "LabelDefBetSize"
        Me.LabelDefBetSize.Size = New System.Drawing.Size(95, 13)
        Me.LabelDefBetSize.TabIndex = 2
        Me.LabelDefBetSize.Text = "Default bet size"
        Me.LabelDefBetSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxDefBetSize
        '
        Me.TextBoxDefBetSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDefBetSize.Location = New System.Drawing.Point(120, 42)
        Me.TextBoxDefBetSize.Name = "TextBoxDefBetSize"
        Me.TextBoxDefBetSize.Size = New System.Drawing.Size(70, 21)
        Me.TextBoxDefBetSize.TabIndex = 3
        '
        'TextBoxNrOfSims
        '
        Me.TextBoxNrOfSims.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNrOfSims.Location = New System.Drawing.Point(159, 14)
        Me.TextBoxNrOfSims.Name = "TextBoxNrOfSims"
        Me.TextBoxNrOfSims.Size = New System.Drawing.Size(70, 21)
        Me.TextBoxNrOfSims.TabIndex = 5
        '
        'LabelNrOfSims
        '
        Me.LabelNrOfSims.AutoSize = True
        Me.LabelNrOfSims.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNrOfSims.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelNrOfSims.Location = New System.Drawing.Point(11, 17)
        Me.LabelNrOfSims.Name = "LabelNrOfSims"
        Me.LabelNrOfSims.Size = New System.Drawing.Size(133, 13)
        Me.LabelNrOfSims.TabIndex = 4
        Me.LabelNrOfSims.Text = "Number of simulations"
        Me.LabelNrOfSims.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxParkFactors
        '
        Me.ComboBoxParkFactors.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxParkFactors.FormattingEnabled = True
        Me.ComboBoxParkFactors.Location = New System.Drawing.Point(159, 42)
        Me.ComboBoxParkFactors.Name = "ComboBoxParkFactors"
        Me.ComboBoxParkFactors.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxParkFactors.TabIndex = 9
        '
        'LabelParkFactors
        '
        Me.LabelParkFactors.AutoSize = True
        Me.LabelParkFactors.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelParkFactors.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelParkFactors.Location = New System.Drawing.Point(11, 45)
        Me.LabelParkFactors.Name = "LabelParkFactors"
        Me.LabelParkFactors.Size = New System.Drawing.Size(76, 13)
        Me.LabelParkFactors.TabIndex = 8
        Me.LabelParkFactors.Text = "Park factors"
        Me.LabelParkFactors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxPlatoonSplits
        '
        Me.ComboBoxPlatoonSplits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPlatoonSplits.FormattingEnabled = True
        Me.ComboBoxPlatoonSplits.Location = New System.Drawing.Point(353, 14)
        Me.ComboBoxPlatoonSplits.Name = "ComboBoxPlatoonSplits"
        Me.ComboBoxPlatoonSplits.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxPlatoonSplits.TabIndex = 11
        '
        'LabelPlatoonSplits
        '
        Me.LabelPlatoonSplits.AutoSize = True
        Me.LabelPlatoonSplits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlatoonSplits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelPlatoonSplits.Location = New System.Drawing.Point(242, 17)
        Me.LabelPlatoonSplits.Name = "LabelPlatoonSplits"
        Me.LabelPlatoonSplits.Size = New System.Drawing.Size(83, 13)
        Me.LabelPlatoonSplits.TabIndex = 10
        Me.LabelPlatoonSplits.Text = "Platoon splits"
        Me.LabelPlatoonSplits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxWeather
        '
        Me.ComboBoxWeather.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxWeather.FormattingEnabled = True
        Me.ComboBoxWeather.Location = New System.Drawing.Point(353, 42)
        Me.ComboBoxWeather.Name = "ComboBoxWeather"
        Me.ComboBoxWeather.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxWeather.TabIndex = 13
        '
        'LabelWeather
        '
        Me.LabelWeather.AutoSize = True
        Me.LabelWeather.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeather.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelWeather.Location = New System.Drawing.Point(242, 45)
        Me.LabelWeather.Name = "LabelWeather"
        Me.LabelWeather.Size = New System.Drawing.Size(56, 13)
        Me.LabelWeather.TabIndex = 12
        Me.LabelWeather.Text = "Weather"
        Me.LabelWeather.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxUmpire
        '
        Me.ComboBoxUmpire.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUmpire.FormattingEnabled = True
        Me.ComboBoxUmpire.Location = New System.Drawing.Point(159, 69)
        Me.ComboBoxUmpire.Name = "ComboBoxUmpire"
        Me.ComboBoxUmpire.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxUmpire.TabIndex = 15
        '
        'LabelUmpire
        '
        Me.LabelUmpire.AutoSize = True
        Me.LabelUmpire.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUmpire.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelUmpire.Location = New System.Drawing.Point(11, 72)
        Me.LabelUmpire.Name = "LabelUmpire"
        Me.LabelUmpire.Size = New System.Drawing.Size(115, 13)
        Me.LabelUmpire.TabIndex = 14
        Me.LabelUmpire.Text = "Home plate umpire"
        Me.LabelUmpire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBatters
        '
        Me.LabelBatters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBatters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelBatters.Location = New System.Drawing.Point(139, 5)
        Me.LabelBatters.Name = "LabelBatters"
        Me.LabelBatters.Size = New System.Drawing.Size(147, 18)
        Me.LabelBatters.TabIndex = 17
        Me.LabelBatters.Text = "Batters"
        Me.LabelBatters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCurrentSeason
        '
        Me.LabelCurrentSeason.AutoSize = True
        Me.LabelCurrentSeason.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeason.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelCurrentSeason.Location = New System.Drawing.Point(1, 7)
        Me.LabelCurrentSeason.Name = "LabelCurrentSeason"
        Me.LabelCurrentSeason.Size = New System.Drawing.Size(94, 13)
        Me.LabelCurrentSeason.TabIndex = 20
        Me.LabelCurrentSeason.Text = "Current Season"
        Me.LabelCurrentSeason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBarCurrentSeasonBat
        '
        Me.TrackBarCurrentSeasonBat.AutoSize = False
        Me.TrackBarCurrentSeasonBat.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonBat.LargeChange = 1
        Me.TrackBarCurrentSeasonBat.Location = New System.Drawing.Point(134, 4)
        Me.TrackBarCurrentSeasonBat.Maximum = 100
        Me.TrackBarCurrentSeasonBat.Name = "TrackBarCurrentSeasonBat"
        Me.TrackBarCurrentSeasonBat.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonBat.TabIndex = 22
        Me.TrackBarCurrentSeasonBat.TickFrequency = 10
        '
        'PanelGeneral
        '
        Me.PanelGeneral.BackColor = System.Drawing.Color.Transparent
        Me.PanelGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGeneral.Controls.Add(Me.TextBoxDefBetSize)
        Me.PanelGeneral.Controls.Add(Me.LabelDefBetSize)
        Me.PanelGeneral.Controls.Add(Me.ComboBoxOddsFormat)
        Me.PanelGeneral.Controls.Add(Me.LabelOddsFormat)
        Me.PanelGeneral.Location = New System.Drawing.Point(12, 28)
        Me.PanelGeneral.Name = "PanelGeneral"
        Me.PanelGeneral.Size = New System.Drawing.Size(212, 108)
        Me.PanelGeneral.TabIndex = 24
        '
        'PanelSim
        '
        Me.PanelSim.BackColor = System.Drawing.Color.Transparent
        Me.PanelSim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSim.Controls.Add(Me.ComboBoxUmpire)
        Me.PanelSim.Controls.Add(Me.LabelUmpire)
        Me.PanelSim.Controls.Add(Me.ComboBoxWeather)
        Me.PanelSim.Controls.Add(Me.LabelWeather)
        Me.PanelSim.Controls.Add(Me.ComboBoxPlatoonSplits)
        Me.PanelSim.Controls.Add(Me.LabelPlatoonSplits)
        Me.PanelSim.Controls.Add(Me.ComboBoxParkFactors)
        Me.PanelSim.Controls.Add(Me.LabelParkFactors)
        Me.PanelSim.Controls.Add(Me.TextBoxNrOfSims)
        Me.PanelSim.Controls.Add(Me.LabelNrOfSims)
        Me.PanelSim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelSim.Location = New System.Drawing.Point(239, 28)
        Me.PanelSim.Name = "PanelSim"
        Me.PanelSim.Size = New System.Drawing.Size(442, 108)
        Me.PanelSim.TabIndex = 25
        '
        'PanelPlayerValuation
        '
        Me.PanelPlayerValuation.BackColor = System.Drawing.Color.Transparent
        Me.PanelPlayerValuation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPlayerValuation.Controls.Add(Me.PanelTotal)
        Me.PanelPlayerValuation.Controls.Add(Me.PanelLeagueAvg)
        Me.PanelPlayerValuation.Controls.Add(Me.PanelProjection)
        Me.PanelPlayerValuation.Controls.Add(Me.PanelHistory)
        Me.PanelPlayerValuation.Controls.Add(Me.PanelLast2W)
        Me.PanelPlayerValuation.Controls.Add(Me.PanelCurrentSeason)
        Me.PanelPlayerValuation.Controls.Add(Me.LabelRelievers)
        Me.PanelPlayerValuation.Controls.Add(Me.LabelStarters)
        Me.PanelPlayerValuation.Controls.Add(Me.LabelBatters)
        Me.PanelPlayerValuation.Location = New System.Drawing.Point(12, 164)
        Me.PanelPlayerValuation.Name = "PanelPlayerValuation"
        Me.PanelPlayerValuation.Size = New System.Drawing.Size(669, 336)
        Me.PanelPlayerValuation.TabIndex = 26
        '
        'PanelTotal
        '
        Me.PanelTotal.Controls.Add(Me.LabelTotalRPVal)
        Me.PanelTotal.Controls.Add(Me.LabelTotalSPVal)
        Me.PanelTotal.Controls.Add(Me.LabelTotalBatVal)
        Me.PanelTotal.Controls.Add(Me.LabelTotal)
        Me.PanelTotal.Location = New System.Drawing.Point(8, 294)
        Me.PanelTotal.Name = "PanelTotal"
        Me.PanelTotal.Size = New System.Drawing.Size(656, 34)
        Me.PanelTotal.TabIndex = 40
        '
        'LabelTotalRPVal
        '
        Me.LabelTotalRPVal.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelTotalRPVal.Name = "LabelTotalRPVal"
        Me.LabelTotalRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelTotalRPVal.TabIndex = 29
        Me.LabelTotalRPVal.Text = "100%"
        Me.LabelTotalRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotalSPVal
        '
        Me.LabelTotalSPVal.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalSPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalSPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelTotalSPVal.Name = "LabelTotalSPVal"
        Me.LabelTotalSPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelTotalSPVal.TabIndex = 25
        Me.LabelTotalSPVal.Text = "100%"
        Me.LabelTotalSPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotalBatVal
        '
        Me.LabelTotalBatVal.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelTotalBatVal.Name = "LabelTotalBatVal"
        Me.LabelTotalBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelTotalBatVal.TabIndex = 23
        Me.LabelTotalBatVal.Text = "100%"
        Me.LabelTotalBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotal
        '
        Me.LabelTotal.AutoSize = True
        Me.LabelTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelTotal.Location = New System.Drawing.Point(1, 8)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(36, 13)
        Me.LabelTotal.TabIndex = 20
        Me.LabelTotal.Text = "Total"
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLeagueAvg
        '
        Me.PanelLeagueAvg.Controls.Add(Me.LabelLeagueAvgRPVal)
        Me.PanelLeagueAvg.Controls.Add(Me.TrackBarLeagueAvgRP)
        Me.PanelLeagueAvg.Controls.Add(Me.LabelLeagueAvgSPVal)
        Me.PanelLeagueAvg.Controls.Add(Me.TrackBarLeagueAvgSP)
        Me.PanelLeagueAvg.Controls.Add(Me.LabelLeagueAvgBatVal)
        Me.PanelLeagueAvg.Controls.Add(Me.TrackBarLeagueAvgBat)
        Me.PanelLeagueAvg.Controls.Add(Me.LabelLeagueAvg)
        Me.PanelLeagueAvg.Location = New System.Drawing.Point(8, 260)
        Me.PanelLeagueAvg.Name = "PanelLeagueAvg"
        Me.PanelLeagueAvg.Size = New System.Drawing.Size(656, 34)
        Me.PanelLeagueAvg.TabIndex = 40
        '
        'LabelLeagueAvgRPVal
        '
        Me.LabelLeagueAvgRPVal.BackColor = System.Drawing.Color.White
        Me.LabelLeagueAvgRPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLeagueAvgRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeagueAvgRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelLeagueAvgRPVal.Name = "LabelLeagueAvgRPVal"
        Me.LabelLeagueAvgRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLeagueAvgRPVal.TabIndex = 29
        Me.LabelLeagueAvgRPVal.Text = "100%"
        Me.LabelLeagueAvgRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLeagueAvgRP
        '
        Me.TrackBarLeagueAvgRP.AutoSize = False
        Me.TrackBarLeagueAvgRP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLeagueAvgRP.LargeChange = 1
        Me.TrackBarLeagueAvgRP.Location = New System.Drawing.Point(495, 4)
        Me.TrackBarLeagueAvgRP.Maximum = 100
        Me.TrackBarLeagueAvgRP.Name = "TrackBarLeagueAvgRP"
        Me.TrackBarLeagueAvgRP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLeagueAvgRP.TabIndex = 28
        Me.TrackBarLeagueAvgRP.TickFrequency = 10
        '
        'LabelLeagueAvgSPVal
        '
        Me.LabelLeagueAvgSPVal.BackColor = System.Drawing.Color.White
        Me.LabelLeagueAvgSPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLeagueAvgSPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeagueAvgSPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelLeagueAvgSPVal.Name = "LabelLeagueAvgSPVal"
        Me.LabelLeagueAvgSPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLeagueAvgSPVal.TabIndex = 25
        Me.LabelLeagueAvgSPVal.Text = "100%"
        Me.LabelLeagueAvgSPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLeagueAvgSP
        '
        Me.TrackBarLeagueAvgSP.AutoSize = False
        Me.TrackBarLeagueAvgSP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLeagueAvgSP.LargeChange = 1
        Me.TrackBarLeagueAvgSP.Location = New System.Drawing.Point(315, 3)
        Me.TrackBarLeagueAvgSP.Maximum = 100
        Me.TrackBarLeagueAvgSP.Name = "TrackBarLeagueAvgSP"
        Me.TrackBarLeagueAvgSP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLeagueAvgSP.TabIndex = 24
        Me.TrackBarLeagueAvgSP.TickFrequency = 10
        '
        'LabelLeagueAvgBatVal
        '
        Me.LabelLeagueAvgBatVal.BackColor = System.Drawing.Color.White
        Me.LabelLeagueAvgBatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLeagueAvgBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeagueAvgBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelLeagueAvgBatVal.Name = "LabelLeagueAvgBatVal"
        Me.LabelLeagueAvgBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLeagueAvgBatVal.TabIndex = 23
        Me.LabelLeagueAvgBatVal.Text = "100%"
        Me.LabelLeagueAvgBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLeagueAvgBat
        '
        Me.TrackBarLeagueAvgBat.AutoSize = False
        Me.TrackBarLeagueAvgBat.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLeagueAvgBat.LargeChange = 1
        Me.TrackBarLeagueAvgBat.Location = New System.Drawing.Point(134, 4)
        Me.TrackBarLeagueAvgBat.Maximum = 100
        Me.TrackBarLeagueAvgBat.Name = "TrackBarLeagueAvgBat"
        Me.TrackBarLeagueAvgBat.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLeagueAvgBat.TabIndex = 22
        Me.TrackBarLeagueAvgBat.TickFrequency = 10
        '
        'LabelLeagueAvg
        '
        Me.LabelLeagueAvg.AutoSize = True
        Me.LabelLeagueAvg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeagueAvg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelLeagueAvg.Location = New System.Drawing.Point(1, 7)
        Me.LabelLeagueAvg.Name = "LabelLeagueAvg"
        Me.LabelLeagueAvg.Size = New System.Drawing.Size(98, 13)
        Me.LabelLeagueAvg.TabIndex = 20
        Me.LabelLeagueAvg.Text = "League average"
        Me.LabelLeagueAvg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelProjection
        '
        Me.PanelProjection.Controls.Add(Me.LabelProjectionRPVal)
        Me.PanelProjection.Controls.Add(Me.TrackBarProjectionRP)
        Me.PanelProjection.Controls.Add(Me.LabelProjectionSPVal)
        Me.PanelProjection.Controls.Add(Me.TrackBarProjectionSP)
        Me.PanelProjection.Controls.Add(Me.LabelProjectionBatVal)
        Me.PanelProjection.Controls.Add(Me.TrackBarProjectionBat)
        Me.PanelProjection.Controls.Add(Me.LabelProjection)
        Me.PanelProjection.Location = New System.Drawing.Point(8, 226)
        Me.PanelProjection.Name = "PanelProjection"
        Me.PanelProjection.Size = New System.Drawing.Size(656, 34)
        Me.PanelProjection.TabIndex = 39
        '
        'LabelProjectionRPVal
        '
        Me.LabelProjectionRPVal.BackColor = System.Drawing.Color.White
        Me.LabelProjectionRPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelProjectionRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjectionRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelProjectionRPVal.Name = "LabelProjectionRPVal"
        Me.LabelProjectionRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelProjectionRPVal.TabIndex = 29
        Me.LabelProjectionRPVal.Text = "100%"
        Me.LabelProjectionRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarProjectionRP
        '
        Me.TrackBarProjectionRP.AutoSize = False
        Me.TrackBarProjectionRP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarProjectionRP.LargeChange = 1
        Me.TrackBarProjectionRP.Location = New System.Drawing.Point(495, 4)
        Me.TrackBarProjectionRP.Maximum = 100
        Me.TrackBarProjectionRP.Name = "TrackBarProjectionRP"
        Me.TrackBarProjectionRP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarProjectionRP.TabIndex = 28
        Me.TrackBarProjectionRP.TickFrequency = 10
        '
        'LabelProjectionSPVal
        '
        Me.LabelProjectionSPVal.BackColor = System.Drawing.Color.White
        Me.LabelProjectionSPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelProjectionSPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjectionSPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelProjectionSPVal.Name = "LabelProjectionSPVal"
        Me.LabelProjectionSPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelProjectionSPVal.TabIndex = 25
        Me.LabelProjectionSPVal.Text = "100%"
        Me.LabelProjectionSPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarProjectionSP
        '
        Me.TrackBarProjectionSP.AutoSize = False
        Me.TrackBarProjectionSP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarProjectionSP.LargeChange = 1
        Me.TrackBarProjectionSP.Location = New System.Drawing.Point(315, 3)
        Me.TrackBarProjectionSP.Maximum = 100
        Me.TrackBarProjectionSP.Name = "TrackBarProjectionSP"
        Me.TrackBarProjectionSP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarProjectionSP.TabIndex = 24
        Me.TrackBarProjectionSP.TickFrequency = 10
        '
        'LabelProjectionBatVal
        '
        Me.LabelProjectionBatVal.BackColor = System.Drawing.Color.White
        Me.LabelProjectionBatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelProjectionBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjectionBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelProjectionBatVal.Name = "LabelProjectionBatVal"
        Me.LabelProjectionBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelProjectionBatVal.TabIndex = 23
        Me.LabelProjectionBatVal.Text = "100%"
        Me.LabelProjectionBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarProjectionBat
        '
        Me.TrackBarProjectionBat.AutoSize = False
        Me.TrackBarProjectionBat.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarProjectionBat.LargeChange = 1
        Me.TrackBarProjectionBat.Location = New System.Drawing.Point(134, 4)
        Me.TrackBarProjectionBat.Maximum = 100
        Me.TrackBarProjectionBat.Name = "TrackBarProjectionBat"
        Me.TrackBarProjectionBat.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarProjectionBat.TabIndex = 22
        Me.TrackBarProjectionBat.TickFrequency = 10
        '
        'LabelProjection
        '
        Me.LabelProjection.AutoSize = True
        Me.LabelProjection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelProjection.Location = New System.Drawing.Point(1, 7)
        Me.LabelProjection.Name = "LabelProjection"
        Me.LabelProjection.Size = New System.Drawing.Size(65, 13)
        Me.LabelProjection.TabIndex = 20
        Me.LabelProjection.Text = "Projection"
        Me.LabelProjection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelHistory
        '
        Me.PanelHistory.Controls.Add(Me.LabelHistoryRPValPAIP)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistoryRPPAIP)
        Me.PanelHistory.Controls.Add(Me.LabelHistorySPValPAIP)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistorySPPAIP)
        Me.PanelHistory.Controls.Add(Me.LabelHistoryBatValPAIP)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistoryBatPAIP)
        Me.PanelHistory.Controls.Add(Me.LabelHistoryPAIP)
        Me.PanelHistory.Controls.Add(Me.LabelHistoryRPVal)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistoryRP)
        Me.PanelHistory.Controls.Add(Me.LabelHistorySPVal)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistorySP)
        Me.PanelHistory.Controls.Add(Me.LabelHistoryBatVal)
        Me.PanelHistory.Controls.Add(Me.TrackBarHistoryBat)
        Me.PanelHistory.Controls.Add(Me.LabelHistory)
        Me.PanelHistory.Location = New System.Drawing.Point(8, 159)
        Me.PanelHistory.Name = "PanelHistory"
        Me.PanelHistory.Size = New System.Drawing.Size(656, 67)
        Me.PanelHistory.TabIndex = 38
        '
        'LabelHistoryRPValPAIP
        '
        Me.LabelHistoryRPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelHistoryRPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistoryRPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistoryRPValPAIP.Location = New System.Drawing.Point(589, 32)
        Me.LabelHistoryRPValPAIP.Name = "LabelHistoryRPValPAIP"
        Me.LabelHistoryRPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistoryRPValPAIP.TabIndex = 36
        Me.LabelHistoryRPValPAIP.Text = "150"
        Me.LabelHistoryRPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistoryRPPAIP
        '
        Me.TrackBarHistoryRPPAIP.AutoSize = False
        Me.TrackBarHistoryRPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistoryRPPAIP.LargeChange = 1
        Me.TrackBarHistoryRPPAIP.Location = New System.Drawing.Point(495, 32)
        Me.TrackBarHistoryRPPAIP.Maximum = 100
        Me.TrackBarHistoryRPPAIP.Minimum = 1
        Me.TrackBarHistoryRPPAIP.Name = "TrackBarHistoryRPPAIP"
        Me.TrackBarHistoryRPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistoryRPPAIP.TabIndex = 35
        Me.TrackBarHistoryRPPAIP.TickFrequency = 10
        Me.TrackBarHistoryRPPAIP.Value = 1
        '
        'LabelHistorySPValPAIP
        '
        Me.LabelHistorySPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelHistorySPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistorySPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistorySPValPAIP.Location = New System.Drawing.Point(409, 32)
        Me.LabelHistorySPValPAIP.Name = "LabelHistorySPValPAIP"
        Me.LabelHistorySPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistorySPValPAIP.TabIndex = 34
        Me.LabelHistorySPValPAIP.Text = "150"
        Me.LabelHistorySPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistorySPPAIP
        '
        Me.TrackBarHistorySPPAIP.AutoSize = False
        Me.TrackBarHistorySPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistorySPPAIP.LargeChange = 1
        Me.TrackBarHistorySPPAIP.Location = New System.Drawing.Point(315, 31)
        Me.TrackBarHistorySPPAIP.Maximum = 100
        Me.TrackBarHistorySPPAIP.Minimum = 1
        Me.TrackBarHistorySPPAIP.Name = "TrackBarHistorySPPAIP"
        Me.TrackBarHistorySPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistorySPPAIP.TabIndex = 33
        Me.TrackBarHistorySPPAIP.TickFrequency = 10
        Me.TrackBarHistorySPPAIP.Value = 1
        '
        'LabelHistoryBatValPAIP
        '
        Me.LabelHistoryBatValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelHistoryBatValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistoryBatValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistoryBatValPAIP.Location = New System.Drawing.Point(228, 32)
        Me.LabelHistoryBatValPAIP.Name = "LabelHistoryBatValPAIP"
        Me.LabelHistoryBatValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistoryBatValPAIP.TabIndex = 32
        Me.LabelHistoryBatValPAIP.Text = "150"
        Me.LabelHistoryBatValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistoryBatPAIP
        '
        Me.TrackBarHistoryBatPAIP.AutoSize = False
        Me.TrackBarHistoryBatPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistoryBatPAIP.LargeChange = 1
        Me.TrackBarHistoryBatPAIP.Location = New System.Drawing.Point(134, 32)
        Me.TrackBarHistoryBatPAIP.Maximum = 100
        Me.TrackBarHistoryBatPAIP.Minimum = 1
        Me.TrackBarHistoryBatPAIP.Name = "TrackBarHistoryBatPAIP"
        Me.TrackBarHistoryBatPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistoryBatPAIP.TabIndex = 31
        Me.TrackBarHistoryBatPAIP.TickFrequency = 10
        Me.TrackBarHistoryBatPAIP.Value = 1
        '
        'LabelHistoryPAIP
        '
        Me.LabelHistoryPAIP.AutoSize = True
        Me.LabelHistoryPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistoryPAIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelHistoryPAIP.Location = New System.Drawing.Point(1, 35)
        Me.LabelHistoryPAIP.Name = "LabelHistoryPAIP"
        Me.LabelHistoryPAIP.Size = New System.Drawing.Size(74, 13)
        Me.LabelHistoryPAIP.TabIndex = 30
        Me.LabelHistoryPAIP.Text = "PA/IP for max"
        Me.LabelHistoryPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHistoryRPVal
        '
        Me.LabelHistoryRPVal.BackColor = System.Drawing.Color.White
        Me.LabelHistoryRPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistoryRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistoryRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelHistoryRPVal.Name = "LabelHistoryRPVal"
        Me.LabelHistoryRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistoryRPVal.TabIndex = 29
        Me.LabelHistoryRPVal.Text = "100%"
        Me.LabelHistoryRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistoryRP
        '
        Me.TrackBarHistoryRP.AutoSize = False
        Me.TrackBarHistoryRP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistoryRP.LargeChange = 1
        Me.TrackBarHistoryRP.Location = New System.Drawing.Point(495, 4)
        Me.TrackBarHistoryRP.Maximum = 100
        Me.TrackBarHistoryRP.Name = "TrackBarHistoryRP"
        Me.TrackBarHistoryRP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistoryRP.TabIndex = 28
        Me.TrackBarHistoryRP.TickFrequency = 10
        '
        'LabelHistorySPVal
        '
        Me.LabelHistorySPVal.BackColor = System.Drawing.Color.White
        Me.LabelHistorySPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistorySPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistorySPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelHistorySPVal.Name = "LabelHistorySPVal"
        Me.LabelHistorySPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistorySPVal.TabIndex = 25
        Me.LabelHistorySPVal.Text = "100%"
        Me.LabelHistorySPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistorySP
        '
        Me.TrackBarHistorySP.AutoSize = False
        Me.TrackBarHistorySP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistorySP.LargeChange = 1
        Me.TrackBarHistorySP.Location = New System.Drawing.Point(315, 3)
        Me.TrackBarHistorySP.Maximum = 100
        Me.TrackBarHistorySP.Name = "TrackBarHistorySP"
        Me.TrackBarHistorySP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistorySP.TabIndex = 24
        Me.TrackBarHistorySP.TickFrequency = 10
        '
        'LabelHistoryBatVal
        '
        Me.LabelHistoryBatVal.BackColor = System.Drawing.Color.White
        Me.LabelHistoryBatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHistoryBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistoryBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelHistoryBatVal.Name = "LabelHistoryBatVal"
        Me.LabelHistoryBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelHistoryBatVal.TabIndex = 23
        Me.LabelHistoryBatVal.Text = "100%"
        Me.LabelHistoryBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarHistoryBat
        '
        Me.TrackBarHistoryBat.AutoSize = False
        Me.TrackBarHistoryBat.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarHistoryBat.LargeChange = 1
        Me.TrackBarHistoryBat.Location = New System.Drawing.Point(134, 4)
        Me.TrackBarHistoryBat.Maximum = 100
        Me.TrackBarHistoryBat.Name = "TrackBarHistoryBat"
        Me.TrackBarHistoryBat.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarHistoryBat.TabIndex = 22
        Me.TrackBarHistoryBat.TickFrequency = 10
        '
        'LabelHistory
        '
        Me.LabelHistory.AutoSize = True
        Me.LabelHistory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHistory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelHistory.Location = New System.Drawing.Point(1, 7)
        Me.LabelHistory.Name = "LabelHistory"
        Me.LabelHistory.Size = New System.Drawing.Size(104, 13)
        Me.LabelHistory.TabIndex = 20
        Me.LabelHistory.Text = "Last two seasons"
        Me.LabelHistory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLast2W
        '
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WRPValPAIP)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WRPPAIP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WSPValPAIP)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WSPPAIP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WBatValPAIP)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WBatPAIP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WPAIP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WRPVal)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WRP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WSPVal)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WSP)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2WBatVal)
        Me.PanelLast2W.Controls.Add(Me.TrackBarLast2WBat)
        Me.PanelLast2W.Controls.Add(Me.LabelLast2W)
        Me.PanelLast2W.Location = New System.Drawing.Point(8, 92)
        Me.PanelLast2W.Name = "PanelLast2W"
        Me.PanelLast2W.Size = New System.Drawing.Size(656, 67)
        Me.PanelLast2W.TabIndex = 38
        '
        'LabelLast2WRPValPAIP
        '
        Me.LabelLast2WRPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelLast2WRPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WRPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WRPValPAIP.Location = New System.Drawing.Point(589, 32)
        Me.LabelLast2WRPValPAIP.Name = "LabelLast2WRPValPAIP"
        Me.LabelLast2WRPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WRPValPAIP.TabIndex = 36
        Me.LabelLast2WRPValPAIP.Text = "150"
        Me.LabelLast2WRPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WRPPAIP
        '
        Me.TrackBarLast2WRPPAIP.AutoSize = False
        Me.TrackBarLast2WRPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WRPPAIP.LargeChange = 1
        Me.TrackBarLast2WRPPAIP.Location = New System.Drawing.Point(495, 32)
        Me.TrackBarLast2WRPPAIP.Maximum = 50
        Me.TrackBarLast2WRPPAIP.Minimum = 1
        Me.TrackBarLast2WRPPAIP.Name = "TrackBarLast2WRPPAIP"
        Me.TrackBarLast2WRPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WRPPAIP.TabIndex = 35
        Me.TrackBarLast2WRPPAIP.TickFrequency = 5
        Me.TrackBarLast2WRPPAIP.Value = 1
        '
        'LabelLast2WSPValPAIP
        '
        Me.LabelLast2WSPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelLast2WSPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WSPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WSPValPAIP.Location = New System.Drawing.Point(409, 32)
        Me.LabelLast2WSPValPAIP.Name = "LabelLast2WSPValPAIP"
        Me.LabelLast2WSPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WSPValPAIP.TabIndex = 34
        Me.LabelLast2WSPValPAIP.Text = "150"
        Me.LabelLast2WSPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WSPPAIP
        '
        Me.TrackBarLast2WSPPAIP.AutoSize = False
        Me.TrackBarLast2WSPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WSPPAIP.LargeChange = 1
        Me.TrackBarLast2WSPPAIP.Location = New System.Drawing.Point(315, 31)
        Me.TrackBarLast2WSPPAIP.Maximum = 50
        Me.TrackBarLast2WSPPAIP.Minimum = 1
        Me.TrackBarLast2WSPPAIP.Name = "TrackBarLast2WSPPAIP"
        Me.TrackBarLast2WSPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WSPPAIP.TabIndex = 33
        Me.TrackBarLast2WSPPAIP.TickFrequency = 5
        Me.TrackBarLast2WSPPAIP.Value = 1
        '
        'LabelLast2WBatValPAIP
        '
        Me.LabelLast2WBatValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelLast2WBatValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WBatValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WBatValPAIP.Location = New System.Drawing.Point(228, 32)
        Me.LabelLast2WBatValPAIP.Name = "LabelLast2WBatValPAIP"
        Me.LabelLast2WBatValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WBatValPAIP.TabIndex = 32
        Me.LabelLast2WBatValPAIP.Text = "150"
        Me.LabelLast2WBatValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WBatPAIP
        '
        Me.TrackBarLast2WBatPAIP.AutoSize = False
        Me.TrackBarLast2WBatPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WBatPAIP.LargeChange = 1
        Me.TrackBarLast2WBatPAIP.Location = New System.Drawing.Point(134, 32)
        Me.TrackBarLast2WBatPAIP.Maximum = 100
        Me.TrackBarLast2WBatPAIP.Minimum = 1
        Me.TrackBarLast2WBatPAIP.Name = "TrackBarLast2WBatPAIP"
        Me.TrackBarLast2WBatPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WBatPAIP.TabIndex = 31
        Me.TrackBarLast2WBatPAIP.TickFrequency = 10
        Me.TrackBarLast2WBatPAIP.Value = 1
        '
        'LabelLast2WPAIP
        '
        Me.LabelLast2WPAIP.AutoSize = True
        Me.LabelLast2WPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WPAIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelLast2WPAIP.Location = New System.Drawing.Point(1, 35)
        Me.LabelLast2WPAIP.Name = "LabelLast2WPAIP"
        Me.LabelLast2WPAIP.Size = New System.Drawing.Size(74, 13)
        Me.LabelLast2WPAIP.TabIndex = 30
        Me.LabelLast2WPAIP.Text = "PA/IP for max"
        Me.LabelLast2WPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLast2WRPVal
        '
        Me.LabelLast2WRPVal.BackColor = System.Drawing.Color.White
        Me.LabelLast2WRPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelLast2WRPVal.Name = "LabelLast2WRPVal"
        Me.LabelLast2WRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WRPVal.TabIndex = 29
        Me.LabelLast2WRPVal.Text = "100%"
        Me.LabelLast2WRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WRP
        '
        Me.TrackBarLast2WRP.AutoSize = False
        Me.TrackBarLast2WRP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WRP.LargeChange = 1
        Me.TrackBarLast2WRP.Location = New System.Drawing.Point(495, 4)
        Me.TrackBarLast2WRP.Maximum = 100
        Me.TrackBarLast2WRP.Name = "TrackBarLast2WRP"
        Me.TrackBarLast2WRP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WRP.TabIndex = 28
        Me.TrackBarLast2WRP.TickFrequency = 10
        '
        'LabelLast2WSPVal
        '
        Me.LabelLast2WSPVal.BackColor = System.Drawing.Color.White
        Me.LabelLast2WSPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WSPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WSPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelLast2WSPVal.Name = "LabelLast2WSPVal"
        Me.LabelLast2WSPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WSPVal.TabIndex = 25
        Me.LabelLast2WSPVal.Text = "100%"
        Me.LabelLast2WSPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WSP
        '
        Me.TrackBarLast2WSP.AutoSize = False
        Me.TrackBarLast2WSP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WSP.LargeChange = 1
        Me.TrackBarLast2WSP.Location = New System.Drawing.Point(315, 3)
        Me.TrackBarLast2WSP.Maximum = 100
        Me.TrackBarLast2WSP.Name = "TrackBarLast2WSP"
        Me.TrackBarLast2WSP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WSP.TabIndex = 24
        Me.TrackBarLast2WSP.TickFrequency = 10
        '
        'LabelLast2WBatVal
        '
        Me.LabelLast2WBatVal.BackColor = System.Drawing.Color.White
        Me.LabelLast2WBatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLast2WBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2WBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelLast2WBatVal.Name = "LabelLast2WBatVal"
        Me.LabelLast2WBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelLast2WBatVal.TabIndex = 23
        Me.LabelLast2WBatVal.Text = "100%"
        Me.LabelLast2WBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarLast2WBat
        '
        Me.TrackBarLast2WBat.AutoSize = False
        Me.TrackBarLast2WBat.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarLast2WBat.LargeChange = 1
        Me.TrackBarLast2WBat.Location = New System.Drawing.Point(134, 4)
        Me.TrackBarLast2WBat.Maximum = 100
        Me.TrackBarLast2WBat.Name = "TrackBarLast2WBat"
        Me.TrackBarLast2WBat.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarLast2WBat.TabIndex = 22
        Me.TrackBarLast2WBat.TickFrequency = 10
        '
        'LabelLast2W
        '
        Me.LabelLast2W.AutoSize = True
        Me.LabelLast2W.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast2W.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelLast2W.Location = New System.Drawing.Point(1, 7)
        Me.LabelLast2W.Name = "LabelLast2W"
        Me.LabelLast2W.Size = New System.Drawing.Size(94, 13)
        Me.LabelLast2W.TabIndex = 20
        Me.LabelLast2W.Text = "Last two weeks"
        Me.LabelLast2W.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelCurrentSeason
        '
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonRPValPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonRPPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonSPValPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonSPPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonBatValPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonBatPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonPAIP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonRPVal)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonRP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonSPVal)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonSP)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeasonBatVal)
        Me.PanelCurrentSeason.Controls.Add(Me.TrackBarCurrentSeasonBat)
        Me.PanelCurrentSeason.Controls.Add(Me.LabelCurrentSeason)
        Me.PanelCurrentSeason.Location = New System.Drawing.Point(8, 25)
        Me.PanelCurrentSeason.Name = "PanelCurrentSeason"
        Me.PanelCurrentSeason.Size = New System.Drawing.Size(656, 67)
        Me.PanelCurrentSeason.TabIndex = 37
        '
        'LabelCurrentSeasonRPValPAIP
        '
        Me.LabelCurrentSeasonRPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonRPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonRPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonRPValPAIP.Location = New System.Drawing.Point(589, 32)
        Me.LabelCurrentSeasonRPValPAIP.Name = "LabelCurrentSeasonRPValPAIP"
        Me.LabelCurrentSeasonRPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonRPValPAIP.TabIndex = 36
        Me.LabelCurrentSeasonRPValPAIP.Text = "150"
        Me.LabelCurrentSeasonRPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarCurrentSeasonRPPAIP
        '
        Me.TrackBarCurrentSeasonRPPAIP.AutoSize = False
        Me.TrackBarCurrentSeasonRPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonRPPAIP.LargeChange = 1
        Me.TrackBarCurrentSeasonRPPAIP.Location = New System.Drawing.Point(495, 32)
        Me.TrackBarCurrentSeasonRPPAIP.Maximum = 100
        Me.TrackBarCurrentSeasonRPPAIP.Minimum = 1
        Me.TrackBarCurrentSeasonRPPAIP.Name = "TrackBarCurrentSeasonRPPAIP"
        Me.TrackBarCurrentSeasonRPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonRPPAIP.TabIndex = 35
        Me.TrackBarCurrentSeasonRPPAIP.TickFrequency = 10
        Me.TrackBarCurrentSeasonRPPAIP.Value = 1
        '
        'LabelCurrentSeasonSPValPAIP
        '
        Me.LabelCurrentSeasonSPValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonSPValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonSPValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonSPValPAIP.Location = New System.Drawing.Point(409, 32)
        Me.LabelCurrentSeasonSPValPAIP.Name = "LabelCurrentSeasonSPValPAIP"
        Me.LabelCurrentSeasonSPValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonSPValPAIP.TabIndex = 34
        Me.LabelCurrentSeasonSPValPAIP.Text = "150"
        Me.LabelCurrentSeasonSPValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarCurrentSeasonSPPAIP
        '
        Me.TrackBarCurrentSeasonSPPAIP.AutoSize = False
        Me.TrackBarCurrentSeasonSPPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonSPPAIP.LargeChange = 1
        Me.TrackBarCurrentSeasonSPPAIP.Location = New System.Drawing.Point(315, 31)
        Me.TrackBarCurrentSeasonSPPAIP.Maximum = 100
        Me.TrackBarCurrentSeasonSPPAIP.Minimum = 1
        Me.TrackBarCurrentSeasonSPPAIP.Name = "TrackBarCurrentSeasonSPPAIP"
        Me.TrackBarCurrentSeasonSPPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonSPPAIP.TabIndex = 33
        Me.TrackBarCurrentSeasonSPPAIP.TickFrequency = 10
        Me.TrackBarCurrentSeasonSPPAIP.Value = 1
        '
        'LabelCurrentSeasonBatValPAIP
        '
        Me.LabelCurrentSeasonBatValPAIP.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonBatValPAIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonBatValPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonBatValPAIP.Location = New System.Drawing.Point(228, 32)
        Me.LabelCurrentSeasonBatValPAIP.Name = "LabelCurrentSeasonBatValPAIP"
        Me.LabelCurrentSeasonBatValPAIP.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonBatValPAIP.TabIndex = 32
        Me.LabelCurrentSeasonBatValPAIP.Text = "150"
        Me.LabelCurrentSeasonBatValPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarCurrentSeasonBatPAIP
        '
        Me.TrackBarCurrentSeasonBatPAIP.AutoSize = False
        Me.TrackBarCurrentSeasonBatPAIP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonBatPAIP.LargeChange = 1
        Me.TrackBarCurrentSeasonBatPAIP.Location = New System.Drawing.Point(134, 32)
        Me.TrackBarCurrentSeasonBatPAIP.Maximum = 100
        Me.TrackBarCurrentSeasonBatPAIP.Minimum = 1
        Me.TrackBarCurrentSeasonBatPAIP.Name = "TrackBarCurrentSeasonBatPAIP"
        Me.TrackBarCurrentSeasonBatPAIP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonBatPAIP.TabIndex = 31
        Me.TrackBarCurrentSeasonBatPAIP.TickFrequency = 10
        Me.TrackBarCurrentSeasonBatPAIP.Value = 1
        '
        'LabelCurrentSeasonPAIP
        '
        Me.LabelCurrentSeasonPAIP.AutoSize = True
        Me.LabelCurrentSeasonPAIP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonPAIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelCurrentSeasonPAIP.Location = New System.Drawing.Point(1, 35)
        Me.LabelCurrentSeasonPAIP.Name = "LabelCurrentSeasonPAIP"
        Me.LabelCurrentSeasonPAIP.Size = New System.Drawing.Size(74, 13)
        Me.LabelCurrentSeasonPAIP.TabIndex = 30
        Me.LabelCurrentSeasonPAIP.Text = "PA/IP for max"
        Me.LabelCurrentSeasonPAIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCurrentSeasonRPVal
        '
        Me.LabelCurrentSeasonRPVal.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonRPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonRPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonRPVal.Location = New System.Drawing.Point(589, 4)
        Me.LabelCurrentSeasonRPVal.Name = "LabelCurrentSeasonRPVal"
        Me.LabelCurrentSeasonRPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonRPVal.TabIndex = 29
        Me.LabelCurrentSeasonRPVal.Text = "100%"
        Me.LabelCurrentSeasonRPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarCurrentSeasonRP
        '
        Me.TrackBarCurrentSeasonRP.AutoSize = False
        Me.TrackBarCurrentSeasonRP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonRP.LargeChange = 1
        Me.TrackBarCurrentSeasonRP.Location = New System.Drawing.Point(495, 4)
        Me.TrackBarCurrentSeasonRP.Maximum = 100
        Me.TrackBarCurrentSeasonRP.Name = "TrackBarCurrentSeasonRP"
        Me.TrackBarCurrentSeasonRP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonRP.TabIndex = 28
        Me.TrackBarCurrentSeasonRP.TickFrequency = 10
        '
        'LabelCurrentSeasonSPVal
        '
        Me.LabelCurrentSeasonSPVal.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonSPVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonSPVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonSPVal.Location = New System.Drawing.Point(409, 4)
        Me.LabelCurrentSeasonSPVal.Name = "LabelCurrentSeasonSPVal"
        Me.LabelCurrentSeasonSPVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonSPVal.TabIndex = 25
        Me.LabelCurrentSeasonSPVal.Text = "100%"
        Me.LabelCurrentSeasonSPVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarCurrentSeasonSP
        '
        Me.TrackBarCurrentSeasonSP.AutoSize = False
        Me.TrackBarCurrentSeasonSP.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarCurrentSeasonSP.LargeChange = 1
        Me.TrackBarCurrentSeasonSP.Location = New System.Drawing.Point(315, 3)
        Me.TrackBarCurrentSeasonSP.Maximum = 100
        Me.TrackBarCurrentSeasonSP.Name = "TrackBarCurrentSeasonSP"
        Me.TrackBarCurrentSeasonSP.Size = New System.Drawing.Size(88, 25)
        Me.TrackBarCurrentSeasonSP.TabIndex = 24
        Me.TrackBarCurrentSeasonSP.TickFrequency = 10
        '
        'LabelCurrentSeasonBatVal
        '
        Me.LabelCurrentSeasonBatVal.BackColor = System.Drawing.Color.White
        Me.LabelCurrentSeasonBatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCurrentSeasonBatVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentSeasonBatVal.Location = New System.Drawing.Point(228, 4)
        Me.LabelCurrentSeasonBatVal.Name = "LabelCurrentSeasonBatVal"
        Me.LabelCurrentSeasonBatVal.Size = New System.Drawing.Size(50, 21)
        Me.LabelCurrentSeasonBatVal.TabIndex = 23
        Me.LabelCurrentSeasonBatVal.Text = "100%"
        Me.LabelCurrentSeasonBatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRelievers
        '
        Me.LabelRelievers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelievers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelRelievers.Location = New System.Drawing.Point(500, 3)
        Me.LabelRelievers.Name = "LabelRelievers"
        Me.LabelRelievers.Size = New System.Drawing.Size(147, 18)
        Me.LabelRelievers.TabIndex = 27
        Me.LabelRelievers.Text = "Relievers"
        Me.LabelRelievers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelStarters
        '
        Me.LabelStarters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStarters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LabelStarters.Location = New System.Drawing.Point(320, 3)
        Me.LabelStarters.Name = "LabelStarters"
        Me.LabelStarters.Size = New System.Drawing.Size(147, 18)
        Me.LabelStarters.TabIndex = 26
        Me.LabelStarters.Text = "Starters"
        Me.LabelStarters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(531, 509)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(72, 26)
        Me.ButtonSave.TabIndex = 28
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(609, 509)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(72, 26)
        Me.ButtonCancel.TabIndex = 27
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonReset
        '
        Me.ButtonReset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReset.Location = New System.Drawing.Point(12, 509)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(84, 26)
        Me.ButtonReset.TabIndex = 32
        Me.ButtonReset.Text = "Use Default"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'LabelGeneral
        '
        Me.LabelGeneral.AutoSize = True
        Me.LabelGeneral.BackColor = System.Drawing.Color.White
        Me.LabelGeneral.BorderColor = System.Drawing.Color.Silver
        Me.LabelGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGeneral.Edge = 2
        Me.LabelGeneral.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral.Location = New System.Drawing.Point(12, 8)
        Me.LabelGeneral.Name = "LabelGeneral"
        Me.LabelGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelGeneral.Size = New System.Drawing.Size(52, 21)
        Me.LabelGeneral.TabIndex = 29
        Me.LabelGeneral.Text = "General"
        '
        'LabelSimulation
        '
        Me.LabelSimulation.AutoSize = True
        Me.LabelSimulation.BackColor = System.Drawing.Color.White
        Me.LabelSimulation.BorderColor = System.Drawing.Color.Silver
        Me.LabelSimulation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSimulation.Edge = 2
        Me.LabelSimulation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSimulation.Location = New System.Drawing.Point(239, 8)
        Me.LabelSimulation.Name = "LabelSimulation"
        Me.LabelSimulation.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelSimulation.Size = New System.Drawing.Size(63, 21)
        Me.LabelSimulation.TabIndex = 30
        Me.LabelSimulation.Text = "Simulation"
        '
        'LabelPlayerValuation
        '
        Me.LabelPlayerValuation.AutoSize = True
        Me.LabelPlayerValuation.BackColor = System.Drawing.Color.White
        Me.LabelPlayerValuation.BorderColor = System.Drawing.Color.Silver
        Me.LabelPlayerValuation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPlayerValuation.Edge = 2
        Me.LabelPlayerValuation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayerValuation.Location = New System.Drawing.Point(12, 144)
        Me.LabelPlayerValuation.Name = "LabelPlayerValuation"
        Me.LabelPlayerValuation.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPlayerValuation.Size = New System.Drawing.Size(92, 21)
        Me.LabelPlayerValuation.TabIndex = 31
        Me.LabelPlayerValuation.Text = "Player Valuation"
        '
        'FormSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(694, 543)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.PanelPlayerValuation)
        Me.Controls.Add(Me.PanelSim)
        Me.Controls.Add(Me.PanelGeneral)
        Me.Controls.Add(Me.LabelGeneral)
        Me.Controls.Add(Me.LabelSimulation)
        Me.Controls.Add(Me.LabelPlayerValuation)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Settings"
        Me.TopMost = True
        CType(Me.TrackBarCurrentSeasonBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGeneral.ResumeLayout(False)
        Me.PanelGeneral.PerformLayout()
        Me.PanelSim.ResumeLayout(False)
        Me.PanelSim.PerformLayout()
        Me.PanelPlayerValuation.ResumeLayout(False)
        Me.PanelTotal.ResumeLayout(False)
        Me.PanelTotal.PerformLayout()
        Me.PanelLeagueAvg.ResumeLayout(False)
        Me.PanelLeagueAvg.PerformLayout()
        CType(Me.TrackBarLeagueAvgRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLeagueAvgSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLeagueAvgBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProjection.ResumeLayout(False)
        Me.PanelProjection.PerformLayout()
        CType(Me.TrackBarProjectionRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarProjectionSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarProjectionBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHistory.ResumeLayout(False)
        Me.PanelHistory.PerformLayout()
        CType(Me.TrackBarHistoryRPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHistorySPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHistoryBatPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHistoryRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHistorySP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHistoryBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLast2W.ResumeLayout(False)
        Me.PanelLast2W.PerformLayout()
        CType(Me.TrackBarLast2WRPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLast2WSPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLast2WBatPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLast2WRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLast2WSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLast2WBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCurrentSeason.ResumeLayout(False)
        Me.PanelCurrentSeason.PerformLayout()
        CType(Me.TrackBarCurrentSeasonRPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCurrentSeasonSPPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCurrentSeasonBatPAIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCurrentSeasonRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCurrentSeasonSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
