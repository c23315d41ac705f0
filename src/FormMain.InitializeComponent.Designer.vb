Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelRefreshQuestion2 = New System.Windows.Forms.Label()
        Me.LabelRefreshQuestion = New System.Windows.Forms.Label()
        Me.LabelBackEnd = New System.Windows.Forms.Label()
        Me.PanelMenuTop = New System.Windows.Forms.Panel()
        Me.LabelBetHistory = New System.Windows.Forms.Label()
        Me.LabelMid1 = New System.Windows.Forms.Label()
        Me.LabelHelp = New System.Windows.Forms.Label()
        Me.LabelMid2 = New System.Windows.Forms.Label()
        Me.LabelSettings = New System.Windows.Forms.Label()
        Me.LabelPinLogin = New System.Windows.Forms.Label()
        Me.LabelRefresh = New System.Windows.Forms.Label()
        Me.LabelMultiGameSim = New System.Windows.Forms.Label()
        Me.LabelPinInfo = New System.Windows.Forms.Label()
        Me.LabelRefresh3 = New System.Windows.Forms.Label()
        Me.LabelRefresh2 = New System.Windows.Forms.Label()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.PictureBoxCalendar = New System.Windows.Forms.PictureBox()
        Me.ComboBoxSchedule = New System.Windows.Forms.ComboBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ListViewLineupsAwayStats = New System.Windows.Forms.ListView()
        Me.PanelLineupsAwayStatsH = New System.Windows.Forms.Panel()
        Me.ListViewLineupsAwayStatsH = New System.Windows.Forms.ListView()
        Me.PanelSpAway = New System.Windows.Forms.Panel()
        Me.TabControlSpAwayStatsProj = New System.Windows.Forms.TabControl()
        Me.TabPageSpAwayStats = New System.Windows.Forms.TabPage()
        Me.PanelSpAwayStats = New System.Windows.Forms.Panel()
        Me.PanelSpAwayStatsH = New System.Windows.Forms.Panel()
        Me.ListViewSpAwayStatsH = New System.Windows.Forms.ListView()
        Me.ListViewSpAwayStats = New System.Windows.Forms.ListView()
        Me.TabPageSpAwayProj = New System.Windows.Forms.TabPage()
        Me.PanelSpAwayProj = New System.Windows.Forms.Panel()
        Me.PictureBoxSpAwayProjInfo = New System.Windows.Forms.PictureBox()
        Me.LabelSpAwayProjText = New System.Windows.Forms.Label()
        Me.ListViewSpAwayProj = New System.Windows.Forms.ListView()
        Me.PanelSpAwayProjH = New System.Windows.Forms.Panel()
        Me.ListViewSpAwayProjH = New System.Windows.Forms.ListView()
        Me.PictureBoxSpAwayArrowDown = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSpAwayArrowUp = New System.Windows.Forms.PictureBox()
        Me.LabelSpAwayTeam = New System.Windows.Forms.Label()
        Me.LabelSpAwayHand = New System.Windows.Forms.Label()
        Me.LabelSpAwayName = New System.Windows.Forms.Label()
        Me.ComboBoxSpAway = New System.Windows.Forms.ComboBox()
        Me.PictureBoxSpAway = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.LabelUmpireQuestion2 = New System.Windows.Forms.Label()
        Me.LabelBallparkQuestion2 = New System.Windows.Forms.Label()
        Me.LabelUmpireQuestion = New System.Windows.Forms.Label()
        Me.LabelBallparkQuestion = New System.Windows.Forms.Label()
        Me.PanelBet = New System.Windows.Forms.Panel()
        Me.LabelBetSlip = New System.Windows.Forms.Label()
        Me.TextBoxBet = New System.Windows.Forms.TextBox()
        Me.LabelTrackBarBet = New System.Windows.Forms.Label()
        Me.TrackBarBet = New System.Windows.Forms.TrackBar()
        Me.ComboBoxBet = New System.Windows.Forms.ComboBox()
        Me.PanelTot = New System.Windows.Forms.Panel()
        Me.PictureBoxBetTotOver = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBetTotUnder = New System.Windows.Forms.PictureBox()
        Me.LabelTotBet = New System.Windows.Forms.Label()
        Me.LabelTotOdds = New System.Windows.Forms.Label()
        Me.LabelTotEv = New System.Windows.Forms.Label()
        Me.LabelTotProb = New System.Windows.Forms.Label()
        Me.LabelTotLine = New System.Windows.Forms.Label()
        Me.PanelToEvOver = New System.Windows.Forms.Panel()
        Me.PanelTotOverBreakEven = New System.Windows.Forms.Panel()
        Me.PanelToEvOver2 = New System.Windows.Forms.Panel()
        Me.PanelTotEvOver3 = New System.Windows.Forms.Panel()
        Me.LabelTotEvOver = New System.Windows.Forms.Label()
        Me.LabelTotLineOver = New System.Windows.Forms.Label()
        Me.LabelTotProbOver2 = New System.Windows.Forms.Label()
        Me.PanelToEvUnder = New System.Windows.Forms.Panel()
        Me.PanelTotUnderBreakEven = New System.Windows.Forms.Panel()
        Me.PanelToEvUnder2 = New System.Windows.Forms.Panel()
        Me.PanelTotEvUnder3 = New System.Windows.Forms.Panel()
        Me.LabelTotEvUnder = New System.Windows.Forms.Label()
        Me.LabelTotOddsOver = New System.Windows.Forms.Label()
        Me.LabelTotLineUnder = New System.Windows.Forms.Label()
        Me.LabelTotProbUnder2 = New System.Windows.Forms.Label()
        Me.LabelTotOddsUnder = New System.Windows.Forms.Label()
        Me.LabelTotals2 = New System.Windows.Forms.Label()
        Me.PanelRl = New System.Windows.Forms.Panel()
        Me.PictureBoxBetRlHome = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBetRlAway = New System.Windows.Forms.PictureBox()
        Me.LabelRlBet = New System.Windows.Forms.Label()
        Me.LabelRlOddsHome = New System.Windows.Forms.Label()
        Me.LabelRlOddsAway = New System.Windows.Forms.Label()
        Me.LabelRlOdds = New System.Windows.Forms.Label()
        Me.LabelRlEv = New System.Windows.Forms.Label()
        Me.LabelRlProb = New System.Windows.Forms.Label()
        Me.LabelRlHcp = New System.Windows.Forms.Label()
        Me.PanelRlEvAway = New System.Windows.Forms.Panel()
        Me.PanelRlAwayBreakEven = New System.Windows.Forms.Panel()
        Me.PanelRlEvAway2 = New System.Windows.Forms.Panel()
        Me.PanelRlEvAway3 = New System.Windows.Forms.Panel()
        Me.LabelRlEvAway = New System.Windows.Forms.Label()
        Me.LabelRlHcpAway = New System.Windows.Forms.Label()
        Me.PanelRlEvHome = New System.Windows.Forms.Panel()
        Me.PanelRlHomeBreakEven = New System.Windows.Forms.Panel()
        Me.PanelRlEvHome2 = New System.Windows.Forms.Panel()
        Me.PanelRlEvHome3 = New System.Windows.Forms.Panel()
        Me.LabelRlEvHome = New System.Windows.Forms.Label()
        Me.LabelRlHcpHome = New System.Windows.Forms.Label()
        Me.LabelRlProbHome2 = New System.Windows.Forms.Label()
        Me.LabelRlProbAway2 = New System.Windows.Forms.Label()
        Me.LabelSpread2 = New System.Windows.Forms.Label()
        Me.PanelMl = New System.Windows.Forms.Panel()
        Me.PictureBoxBetMlHome = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBetMlAway = New System.Windows.Forms.PictureBox()
        Me.LabelMlBet = New System.Windows.Forms.Label()
        Me.LabelMlOddsHome = New System.Windows.Forms.Label()
        Me.LabelMlOddsAway = New System.Windows.Forms.Label()
        Me.LabelMlOdds = New System.Windows.Forms.Label()
        Me.LabelMlEv = New System.Windows.Forms.Label()
        Me.LabelMlProb = New System.Windows.Forms.Label()
        Me.PanelMlEvAway = New System.Windows.Forms.Panel()
        Me.PanelMlAwayBreakEven = New System.Windows.Forms.Panel()
        Me.PanelMlEvAway2 = New System.Windows.Forms.Panel()
        Me.PanelMlEvAway3 = New System.Windows.Forms.Panel()
        Me.LabelMlEvAway = New System.Windows.Forms.Label()
        Me.LabelMlTeam = New System.Windows.Forms.Label()
        Me.PanelMlEvHome = New System.Windows.Forms.Panel()
        Me.PanelMlHomeBreakEven = New System.Windows.Forms.Panel()
        Me.PanelMlEvHome2 = New System.Windows.Forms.Panel()
        Me.PanelMlEvHome3 = New System.Windows.Forms.Panel()
        Me.LabelMlEvHome = New System.Windows.Forms.Label()
        Me.LabelMlProbHome2 = New System.Windows.Forms.Label()
        Me.LabelMlTeamHome = New System.Windows.Forms.Label()
        Me.LabelMlTeamAway = New System.Windows.Forms.Label()
        Me.LabelMlProbAway2 = New System.Windows.Forms.Label()
        Me.LabelMoneyline2 = New System.Windows.Forms.Label()
        Me.LabelRoof = New System.Windows.Forms.Label()
        Me.ComboBoxUmpires = New System.Windows.Forms.ComboBox()
        Me.LabelMatchupDateTime = New System.Windows.Forms.Label()
        Me.LabelBallpark = New System.Windows.Forms.Label()
        Me.PictureBoxUmpire = New System.Windows.Forms.PictureBox()
        Me.PanelWeather = New System.Windows.Forms.Panel()
        Me.LabelWindOff = New System.Windows.Forms.Label()
        Me.LabelWind = New System.Windows.Forms.Label()
        Me.LabelTemp2 = New System.Windows.Forms.Label()
        Me.LabelForecast = New System.Windows.Forms.Label()
        Me.LabelTemp1 = New System.Windows.Forms.Label()
        Me.PictureBoxWeather1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxWeather2 = New System.Windows.Forms.PictureBox()
        Me.LabelUmpire = New System.Windows.Forms.Label()
        Me.PanelUmpireStatus = New System.Windows.Forms.Panel()
        Me.LabelUmpireStatusDel = New System.Windows.Forms.Label()
        Me.LabelUmpireStatusCust = New System.Windows.Forms.Label()
        Me.LabelUmpireStatusConf = New System.Windows.Forms.Label()
        Me.PanelLeftSpacer = New System.Windows.Forms.Panel()
        Me.LabelUmpire2 = New System.Windows.Forms.Label()
        Me.PanelSim6 = New System.Windows.Forms.Panel()
        Me.PanelSim5 = New System.Windows.Forms.Panel()
        Me.LabelSimulate2 = New System.Windows.Forms.Label()
        Me.LabelSimulating = New System.Windows.Forms.Label()
        Me.PanelSim2 = New System.Windows.Forms.Panel()
        Me.PanelSim3 = New System.Windows.Forms.Panel()
        Me.LabelSimTime = New System.Windows.Forms.Label()
        Me.PictureBoxSim = New System.Windows.Forms.PictureBox()
        Me.LabelMatchupSimulation = New System.Windows.Forms.Label()
        Me.PanelSim = New System.Windows.Forms.Panel()
        Me.PanelTeamHome2 = New System.Windows.Forms.Panel()
        Me.LabelTeamColorHome = New System.Windows.Forms.Label()
        Me.LabelOpsHome2 = New System.Windows.Forms.Label()
        Me.LabelOpsHome = New System.Windows.Forms.Label()
        Me.LabelRpEraHome2 = New System.Windows.Forms.Label()
        Me.LabelConfLineupHome2 = New System.Windows.Forms.Label()
        Me.LabelRpEraHome = New System.Windows.Forms.Label()
        Me.LabelRPGHome2 = New System.Windows.Forms.Label()
        Me.LabelTeamHome2 = New System.Windows.Forms.Label()
        Me.LabelConfLineupHome = New System.Windows.Forms.Label()
        Me.LabelRPGHome = New System.Windows.Forms.Label()
        Me.PanelSpHome2 = New System.Windows.Forms.Panel()
        Me.LabelSpSimStatsHome = New System.Windows.Forms.Label()
        Me.LabelSpTeamHome = New System.Windows.Forms.Label()
        Me.LabelSpHome2 = New System.Windows.Forms.Label()
        Me.PanelPicSpHome = New System.Windows.Forms.Panel()
        Me.PictureBoxSpHome2 = New System.Windows.Forms.PictureBox()
        Me.LabelSimBoxScore = New System.Windows.Forms.Label()
        Me.PanelTeamAway2 = New System.Windows.Forms.Panel()
        Me.LabelTeamColorAway = New System.Windows.Forms.Label()
        Me.LabelOpsAway2 = New System.Windows.Forms.Label()
        Me.LabelOpsAway = New System.Windows.Forms.Label()
        Me.LabelRpEraAway2 = New System.Windows.Forms.Label()
        Me.LabelConfLineupAway2 = New System.Windows.Forms.Label()
        Me.LabelRpEraAway = New System.Windows.Forms.Label()
        Me.LabelRPGAway2 = New System.Windows.Forms.Label()
        Me.LabelTeamAway2 = New System.Windows.Forms.Label()
        Me.LabelConfLineupAway = New System.Windows.Forms.Label()
        Me.LabelRPGAway = New System.Windows.Forms.Label()
        Me.PanelSpAway2 = New System.Windows.Forms.Panel()
        Me.LabelSpSimStatsAway = New System.Windows.Forms.Label()
        Me.LabelSpTeamAway = New System.Windows.Forms.Label()
        Me.LabelSpAway2 = New System.Windows.Forms.Label()
        Me.PanelPicSpAway = New System.Windows.Forms.Panel()
        Me.PictureBoxSpAway2 = New System.Windows.Forms.PictureBox()
        Me.PanelSim4 = New System.Windows.Forms.Panel()
        Me.PanelTotProbOver = New System.Windows.Forms.Panel()
        Me.LabelTotProbOver = New System.Windows.Forms.Label()
        Me.PanelTotOver = New System.Windows.Forms.Panel()
        Me.LabelTotOver = New System.Windows.Forms.Label()
        Me.PanelRlProbHome = New System.Windows.Forms.Panel()
        Me.LabelRlProbHome = New System.Windows.Forms.Label()
        Me.PanelTotProbUnder = New System.Windows.Forms.Panel()
        Me.LabelTotProbUnder = New System.Windows.Forms.Label()
        Me.PanelMlHome = New System.Windows.Forms.Panel()
        Me.LabelMlProbHome = New System.Windows.Forms.Label()
        Me.PanelMlAway = New System.Windows.Forms.Panel()
        Me.LabelMlProbAway = New System.Windows.Forms.Label()
        Me.PanelTotUnder = New System.Windows.Forms.Panel()
        Me.LabelTotUnder = New System.Windows.Forms.Label()
        Me.TrackBarTotals = New System.Windows.Forms.TrackBar()
        Me.PanelRlAway = New System.Windows.Forms.Panel()
        Me.LabelRlAway = New System.Windows.Forms.Label()
        Me.TrackBarSpread = New System.Windows.Forms.TrackBar()
        Me.PanelRlProbAway = New System.Windows.Forms.Panel()
        Me.LabelRlProbAway = New System.Windows.Forms.Label()
        Me.PanelRlHome = New System.Windows.Forms.Panel()
        Me.LabelRlHome = New System.Windows.Forms.Label()
        Me.PanelTeamHome = New System.Windows.Forms.Panel()
        Me.LabelTeamHome = New System.Windows.Forms.Label()
        Me.PictureBoxHome = New System.Windows.Forms.PictureBox()
        Me.PanelTeamAway = New System.Windows.Forms.Panel()
        Me.LabelTeamAway = New System.Windows.Forms.Label()
        Me.PictureBoxAway = New System.Windows.Forms.PictureBox()
        Me.LabelTotals = New System.Windows.Forms.Label()
        Me.LabelTeam = New System.Windows.Forms.Label()
        Me.LabelMoneyline = New System.Windows.Forms.Label()
        Me.LabelSpread = New System.Windows.Forms.Label()
        Me.PanelLeftRight = New System.Windows.Forms.Panel()
        Me.PanelMatchupInfo = New System.Windows.Forms.Panel()
        Me.LabelExl2 = New System.Windows.Forms.Label()
        Me.LabelExl1 = New System.Windows.Forms.Label()
        Me.LabelMatchupInfo2 = New System.Windows.Forms.Label()
        Me.LabelMatchupInfo = New System.Windows.Forms.Label()
        Me.PanelPlayerInfo = New System.Windows.Forms.Panel()
        Me.LabelPlayerInfo2 = New System.Windows.Forms.Label()
        Me.LabelPlayerInfo = New System.Windows.Forms.Label()
        Me.PanelLast10Away = New System.Windows.Forms.Panel()
        Me.LabelL10AwayG10 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG9 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG8 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG7 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG6 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG5 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG4 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG3 = New System.Windows.Forms.Label()
        Me.ListViewLast10Away = New System.Windows.Forms.ListView()
        Me.LabelL10AwayG2 = New System.Windows.Forms.Label()
        Me.LabelL10AwayG1 = New System.Windows.Forms.Label()
        Me.LabelLast10Away = New System.Windows.Forms.Label()
        Me.PanelLast10Home = New System.Windows.Forms.Panel()
        Me.LabelL10HomeG10 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG9 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG8 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG7 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG6 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG5 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG4 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG3 = New System.Windows.Forms.Label()
        Me.ListViewLast10Home = New System.Windows.Forms.ListView()
        Me.LabelL10HomeG2 = New System.Windows.Forms.Label()
        Me.LabelL10HomeG1 = New System.Windows.Forms.Label()
        Me.LabelLast10Home = New System.Windows.Forms.Label()
        Me.PanelMatchup = New ShapedPanelBottom()
        Me.LabelSeries = New System.Windows.Forms.Label()
        Me.LabelMatchup = New System.Windows.Forms.Label()
        Me.PanelRight = New System.Windows.Forms.Panel()
        Me.PanelTabRight = New System.Windows.Forms.Panel()
        Me.TabControlRight = New System.Windows.Forms.TabControl()
        Me.TabPageSP = New System.Windows.Forms.TabPage()
        Me.PanelSP = New System.Windows.Forms.Panel()
        Me.PanelSpHome = New System.Windows.Forms.Panel()
        Me.TabControlSpHomeStatsProj = New System.Windows.Forms.TabControl()
        Me.TabPageSpHomeStats = New System.Windows.Forms.TabPage()
        Me.PanelSpHomeStats = New System.Windows.Forms.Panel()
        Me.PanelSpHomeStatsH = New System.Windows.Forms.Panel()
        Me.ListViewSpHomeStatsH = New System.Windows.Forms.ListView()
        Me.ListViewSpHomeStats = New System.Windows.Forms.ListView()
        Me.TabPageSpHomeProj = New System.Windows.Forms.TabPage()
        Me.PanelSpHomeProj = New System.Windows.Forms.Panel()
        Me.PictureBoxSpHomeProjInfo = New System.Windows.Forms.PictureBox()
        Me.LabelSpHomeProjText = New System.Windows.Forms.Label()
        Me.ListViewSpHomeProj = New System.Windows.Forms.ListView()
        Me.PanelSpHomeProjH = New System.Windows.Forms.Panel()
        Me.ListViewSpHomeProjH = New System.Windows.Forms.ListView()
        Me.PictureBoxSpHomeScrollR = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSpHomeScrollL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSpAwayScrollL = New System.Windows.Forms.PictureBox()
        Me.ComboBoxSpHome = New System.Windows.Forms.ComboBox()
        Me.LabelSpHomeProjection = New ShapedLabelTop()
        Me.LabelSpHomeStats = New ShapedLabelTop()
        Me.PanelSpHomeStatus = New System.Windows.Forms.Panel()
        Me.LabelSpHomeStatusDel = New System.Windows.Forms.Label()
        Me.LabelSpHomeStatusCust = New System.Windows.Forms.Label()
        Me.LabelSpHomeStatusProb = New System.Windows.Forms.Label()
        Me.LabelSpHomeStatusConf = New System.Windows.Forms.Label()
        Me.PictureBoxSpHomeChange = New System.Windows.Forms.PictureBox()
        Me.LabelSpHomeName = New System.Windows.Forms.Label()
        Me.LabelSpHomeHand = New System.Windows.Forms.Label()
        Me.PanelSpHomePic = New System.Windows.Forms.Panel()
        Me.PictureBoxSpHome = New System.Windows.Forms.PictureBox()
        Me.LabelSpHomeBorder = New System.Windows.Forms.Label()
        Me.LabelSpHomeTeam = New System.Windows.Forms.Label()
        Me.PictureBoxSpAwayScrollR = New System.Windows.Forms.PictureBox()
        Me.LabelSpAwayProjection = New ShapedLabelTop()
        Me.LabelSpAwayStats = New ShapedLabelTop()
        Me.PanelSpAwayStatus = New System.Windows.Forms.Panel()
        Me.LabelSpAwayStatusDel = New System.Windows.Forms.Label()
        Me.LabelSpAwayStatusCust = New System.Windows.Forms.Label()
        Me.LabelSpAwayStatusProb = New System.Windows.Forms.Label()
        Me.LabelSpAwayStatusConf = New System.Windows.Forms.Label()
        Me.PanelSpAwayPic = New System.Windows.Forms.Panel()
        Me.LabelSpAwayBorder = New System.Windows.Forms.Label()
        Me.PictureBoxSpAwayChange = New System.Windows.Forms.PictureBox()
        Me.TabPageLineups = New System.Windows.Forms.TabPage()
        Me.PanelLineups = New System.Windows.Forms.Panel()
        Me.PictureBoxLineupsChangeBatter = New System.Windows.Forms.PictureBox()
        Me.ComboBoxLineupsHome = New System.Windows.Forms.ComboBox()
        Me.PanelLineupsHomeStats = New System.Windows.Forms.Panel()
        Me.ListViewLineupsHomeStats = New System.Windows.Forms.ListView()
        Me.PanelLineupsHomeStatsH = New System.Windows.Forms.Panel()
        Me.ListViewLineupsHomeStatsH = New System.Windows.Forms.ListView()
        Me.LabelLineupsChangeBatter = New System.Windows.Forms.Label()
        Me.ComboBoxLineupsAway = New System.Windows.Forms.ComboBox()
        Me.PictureBoxLineupsHomeScrollL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLineupsHomeScrollR = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLineupsInfo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLineupsAwayScrollL = New System.Windows.Forms.PictureBox()
        Me.LabelLineupsInfo = New System.Windows.Forms.Label()
        Me.PanelLineupsHomeStatus = New System.Windows.Forms.Panel()
        Me.LabelLineupsHomeStatusDel = New System.Windows.Forms.Label()
        Me.LabelLineupsHomeStatusCust = New System.Windows.Forms.Label()
        Me.LabelLineupsHomeStatusPrev = New System.Windows.Forms.Label()
        Me.LabelLineupsHomeStatusConf = New System.Windows.Forms.Label()
        Me.LabelLineupsHomeBorder = New System.Windows.Forms.Label()
        Me.PictureBoxLineupsAwayScrollR = New System.Windows.Forms.PictureBox()
        Me.LabelLineupsHomeTeam = New System.Windows.Forms.Label()
        Me.PanelLineupsAwayStats = New System.Windows.Forms.Panel()
        Me.LabelLineupsAwayBorder = New System.Windows.Forms.Label()
        Me.LabelLineupsAwayTeam = New System.Windows.Forms.Label()
        Me.PanelLineupsAwayStatus = New System.Windows.Forms.Panel()
        Me.LabelLineupsAwayStatusDel = New System.Windows.Forms.Label()
        Me.LabelLineupsAwayStatusCust = New System.Windows.Forms.Label()
        Me.LabelLineupsAwayStatusPrev = New System.Windows.Forms.Label()
        Me.LabelLineupsAwayStatusConf = New System.Windows.Forms.Label()
        Me.TabPageBullpens = New System.Windows.Forms.TabPage()
        Me.PanelBullpens = New System.Windows.Forms.Panel()
        Me.PictureBoxBullpensChangePitcher = New System.Windows.Forms.PictureBox()
        Me.ComboBoxBullpensHome = New System.Windows.Forms.ComboBox()
        Me.LabelBullpensChangePitcher = New System.Windows.Forms.Label()
        Me.PictureBoxBullpensInfo = New System.Windows.Forms.PictureBox()
        Me.LabelBullpensInfo = New System.Windows.Forms.Label()
        Me.PanelBullpensHomeStats = New System.Windows.Forms.Panel()
        Me.ListViewBullpensHomeStats = New System.Windows.Forms.ListView()
        Me.PanelLBullpensHomeStatsH = New System.Windows.Forms.Panel()
        Me.ListViewBullpensHomeStatsH = New System.Windows.Forms.ListView()
        Me.PictureBoxBullpensHomeScrollL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBullpensHomeScrollR = New System.Windows.Forms.PictureBox()
        Me.ComboBoxBullpensAway = New System.Windows.Forms.ComboBox()
        Me.LabelBullpensAwayTeam = New System.Windows.Forms.Label()
        Me.PanelBullpensHomeStatus = New System.Windows.Forms.Panel()
        Me.LabelBullpensHomeStatusDel = New System.Windows.Forms.Label()
        Me.LabelBullpensHomeStatusCust = New System.Windows.Forms.Label()
        Me.LabelBullpensHomeStatusDef = New System.Windows.Forms.Label()
        Me.PanelBullpensAwayStats = New System.Windows.Forms.Panel()
        Me.ListViewBullpensAwayStats = New System.Windows.Forms.ListView()
        Me.PanelLBullpensAwayStatsH = New System.Windows.Forms.Panel()
        Me.ListViewBullpensAwayStatsH = New System.Windows.Forms.ListView()
        Me.LabelBullpensHomeBorder = New System.Windows.Forms.Label()
        Me.LabelBullpensAwayBorder = New System.Windows.Forms.Label()
        Me.LabelBullpensHomeTeam = New System.Windows.Forms.Label()
        Me.PictureBoxBullpensAwayScrollL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBullpensAwayScrollR = New System.Windows.Forms.PictureBox()
        Me.PanelBullpensAwayStatus = New System.Windows.Forms.Panel()
        Me.LabelBullpensAwayStatusDel = New System.Windows.Forms.Label()
        Me.LabelBullpensAwayStatusCust = New System.Windows.Forms.Label()
        Me.LabelBullpensAwayStatusDef = New System.Windows.Forms.Label()
        Me.LabelBullpens = New ShapedLabelTop()
        Me.LabelLineups = New ShapedLabelTop()
        Me.LabelSP = New ShapedLabelTop()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelMenuTop.SuspendLayout()
        CType(Me.PictureBoxCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLineupsAwayStatsH.SuspendLayout()
        Me.PanelSpAway.SuspendLayout()
        Me.TabControlSpAwayStatsProj.SuspendLayout()
        Me.TabPageSpAwayStats.SuspendLayout()
        Me.PanelSpAwayStats.SuspendLayout()
        Me.PanelSpAwayStatsH.SuspendLayout()
        Me.TabPageSpAwayProj.SuspendLayout()
        Me.PanelSpAwayProj.SuspendLayout()
        CType(Me.PictureBoxSpAwayProjInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpAwayProjH.SuspendLayout()
        CType(Me.PictureBoxSpAwayArrowDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpAwayArrowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpAway, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        Me.PanelBet.SuspendLayout()
        CType(Me.TrackBarBet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTot.SuspendLayout()
        CType(Me.PictureBoxBetTotOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBetTotUnder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelToEvOver.SuspendLayout()
        Me.PanelToEvOver2.SuspendLayout()
        Me.PanelTotEvOver3.SuspendLayout()
        Me.PanelToEvUnder.SuspendLayout()
        Me.PanelToEvUnder2.SuspendLayout()
        Me.PanelTotEvUnder3.SuspendLayout()
        Me.PanelRl.SuspendLayout()
        CType(Me.PictureBoxBetRlHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBetRlAway, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRlEvAway.SuspendLayout()
        Me.PanelRlEvAway2.SuspendLayout()
        Me.PanelRlEvAway3.SuspendLayout()
        Me.PanelRlEvHome.SuspendLayout()
        Me.PanelRlEvHome2.SuspendLayout()
        Me.PanelRlEvHome3.SuspendLayout()
        Me.PanelMl.SuspendLayout()
        CType(Me.PictureBoxBetMlHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBetMlAway, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMlEvAway.SuspendLayout()
        Me.PanelMlEvAway2.SuspendLayout()
        Me.PanelMlEvAway3.SuspendLayout()
        Me.PanelMlEvHome.SuspendLayout()
        Me.PanelMlEvHome2.SuspendLayout()
        Me.PanelMlEvHome3.SuspendLayout()
        CType(Me.PictureBoxUmpire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWeather.SuspendLayout()
        CType(Me.PictureBoxWeather1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxWeather2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUmpireStatus.SuspendLayout()
        Me.PanelSim6.SuspendLayout()
        Me.PanelSim5.SuspendLayout()
        Me.PanelSim2.SuspendLayout()
        CType(Me.PictureBoxSim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSim.SuspendLayout()
        Me.PanelTeamHome2.SuspendLayout()
        Me.PanelSpHome2.SuspendLayout()
        Me.PanelPicSpHome.SuspendLayout()
        CType(Me.PictureBoxSpHome2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeamAway2.SuspendLayout()
        Me.PanelSpAway2.SuspendLayout()
        Me.PanelPicSpAway.SuspendLayout()
        CType(Me.PictureBoxSpAway2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSim4.SuspendLayout()
        Me.PanelTotProbOver.SuspendLayout()
        Me.PanelTotOver.SuspendLayout()
        Me.PanelRlProbHome.SuspendLayout()
        Me.PanelTotProbUnder.SuspendLayout()
        Me.PanelMlHome.SuspendLayout()
        Me.PanelMlAway.SuspendLayout()
        Me.PanelTotUnder.SuspendLayout()
        CType(Me.TrackBarTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRlAway.SuspendLayout()
        CType(Me.TrackBarSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRlProbAway.SuspendLayout()
        Me.PanelRlHome.SuspendLayout()
        Me.PanelTeamHome.SuspendLayout()
        CType(Me.PictureBoxHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeamAway.SuspendLayout()
        CType(Me.PictureBoxAway, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLeftRight.SuspendLayout()
        Me.PanelMatchupInfo.SuspendLayout()
        Me.PanelPlayerInfo.SuspendLayout()
        Me.PanelLast10Away.SuspendLayout()
        Me.PanelLast10Home.SuspendLayout()
        Me.PanelMatchup.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTabRight.SuspendLayout()
        Me.TabControlRight.SuspendLayout()
        Me.TabPageSP.SuspendLayout()
        Me.PanelSP.SuspendLayout()
        Me.PanelSpHome.SuspendLayout()
        Me.TabControlSpHomeStatsProj.SuspendLayout()
        Me.TabPageSpHomeStats.SuspendLayout()
        Me.PanelSpHomeStats.SuspendLayout()
        Me.PanelSpHomeStatsH.SuspendLayout()
        Me.TabPageSpHomeProj.SuspendLayout()
        Me.PanelSpHomeProj.SuspendLayout()
        CType(Me.PictureBoxSpHomeProjInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpHomeProjH.SuspendLayout()
        CType(Me.PictureBoxSpHomeScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpHomeScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpAwayScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpHomeStatus.SuspendLayout()
        CType(Me.PictureBoxSpHomeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpHomePic.SuspendLayout()
        CType(Me.PictureBoxSpHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpAwayScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpAwayStatus.SuspendLayout()
        Me.PanelSpAwayPic.SuspendLayout()
        CType(Me.PictureBoxSpAwayChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLineups.SuspendLayout()
        Me.PanelLineups.SuspendLayout()
        CType(Me.PictureBoxLineupsChangeBatter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLineupsHomeStats.SuspendLayout()
        Me.PanelLineupsHomeStatsH.SuspendLayout()
        CType(Me.PictureBoxLineupsHomeScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLineupsHomeScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLineupsInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLineupsAwayScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLineupsHomeStatus.SuspendLayout()
        CType(Me.PictureBoxLineupsAwayScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLineupsAwayStats.SuspendLayout()
        Me.PanelLineupsAwayStatus.SuspendLayout()
        Me.TabPageBullpens.SuspendLayout()
        Me.PanelBullpens.SuspendLayout()
        CType(Me.PictureBoxBullpensChangePitcher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBullpensInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBullpensHomeStats.SuspendLayout()
        Me.PanelLBullpensHomeStatsH.SuspendLayout()
        CType(Me.PictureBoxBullpensHomeScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBullpensHomeScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBullpensHomeStatus.SuspendLayout()
        Me.PanelBullpensAwayStats.SuspendLayout()
        Me.PanelLBullpensAwayStatsH.SuspendLayout()
        CType(Me.PictureBoxBullpensAwayScrollL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBullpensAwayScrollR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBullpensAwayStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 689)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1352, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.LabelRefreshQuestion2)
        Me.PanelTop.Controls.Add(Me.LabelRefreshQuestion)
        Me.PanelTop.Controls.Add(Me.LabelBackEnd)
        Me.PanelTop.Controls.Add(Me.PanelMenuTop)
        Me.PanelTop.Controls.Add(Me.LabelPinLogin)
        Me.PanelTop.Controls.Add(Me.LabelRefresh)
        Me.PanelTop.Controls.Add(Me.LabelMultiGameSim)
        Me.PanelTop.Controls.Add(Me.LabelPinInfo)
        Me.PanelTop.Controls.Add(Me.LabelRefresh3)
        Me.PanelTop.Controls.Add(Me.LabelRefresh2)
        Me.PanelTop.Controls.Add(Me.LabelDate)
        Me.PanelTop.Controls.Add(Me.PictureBoxCalendar)
        Me.PanelTop.Controls.Add(Me.ComboBoxSchedule)
        Me.PanelTop.Controls.Add(Me.PictureBoxLogo)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1352, 54)
        Me.PanelTop.TabIndex = 10
        '
        'LabelRefreshQuestion2
        '
        Me.LabelRefreshQuestion2.BackColor = System.Drawing.Color.White
        Me.LabelRefreshQuestion2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRefreshQuestion2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRefreshQuestion2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefreshQuestion2.ForeColor = System.Drawing.Color.Black
        Me.LabelRefreshQuestion2.Location = New System.Drawing.Point(902, 8)
        Me.LabelRefreshQuestion2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelRefreshQuestion2.Name = "LabelRefreshQuestion2"
        Me.LabelRefreshQuestion2.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelRefreshQuestion2.Size = New System.Drawing.Size(86, 17)
        Me.LabelRefreshQuestion2.TabIndex = 142
        Me.LabelRefreshQuestion2.Text = "Checks online for odds, lineups, umpire info and weather data. You have to be lo" &
    "gged in to Pinnacle and have a funded account for the odds update to work."
        Me.LabelRefreshQuestion2.Visible = False
        '
        'LabelRefreshQuestion
        '
        Me.LabelRefreshQuestion.AutoSize = True
        Me.LabelRefreshQuestion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRefreshQuestion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefreshQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelRefreshQuestion.Location = New System.Drawing.Point(873, 8)
        Me.LabelRefreshQuestion.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelRefreshQuestion.Name = "LabelRefreshQuestion"
        Me.LabelRefreshQuestion.Size = New System.Drawing.Size(20, 13)
        Me.LabelRefreshQuestion.TabIndex = 141
        Me.LabelRefreshQuestion.Text = "[?]"
        '
        'LabelBackEnd
        '
        Me.LabelBackEnd.AutoSize = True
        Me.LabelBackEnd.BackColor = System.Drawing.Color.Transparent
        Me.LabelBackEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBackEnd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBackEnd.ForeColor = System.Drawing.Color.Lime
        Me.LabelBackEnd.Location = New System.Drawing.Point(1267, 7)
        Me.LabelBackEnd.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelBackEnd.Name = "LabelBackEnd"
        Me.LabelBackEnd.Size = New System.Drawing.Size(60, 13)
        Me.LabelBackEnd.TabIndex = 111
        Me.LabelBackEnd.Text = "Back-end"
        Me.LabelBackEnd.Visible = False
        '
        'PanelMenuTop
        '
        Me.PanelMenuTop.Controls.Add(Me.LabelBetHistory)
        Me.PanelMenuTop.Controls.Add(Me.LabelMid1)
        Me.PanelMenuTop.Controls.Add(Me.LabelHelp)
        Me.PanelMenuTop.Controls.Add(Me.LabelMid2)
        Me.PanelMenuTop.Controls.Add(Me.LabelSettings)
        Me.PanelMenuTop.Location = New System.Drawing.Point(1126, 29)
        Me.PanelMenuTop.Name = "PanelMenuTop"
        Me.PanelMenuTop.Size = New System.Drawing.Size(207, 19)
        Me.PanelMenuTop.TabIndex = 110
        '
        'LabelBetHistory
        '
        Me.LabelBetHistory.AutoSize = True
        Me.LabelBetHistory.BackColor = System.Drawing.Color.Transparent
        Me.LabelBetHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBetHistory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBetHistory.ForeColor = System.Drawing.Color.Silver
        Me.LabelBetHistory.Location = New System.Drawing.Point(76, 3)
        Me.LabelBetHistory.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelBetHistory.Name = "LabelBetHistory"
        Me.LabelBetHistory.Size = New System.Drawing.Size(80, 13)
        Me.LabelBetHistory.TabIndex = 113
        Me.LabelBetHistory.Text = "BET HISTORY"
        Me.LabelBetHistory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMid1
        '
        Me.LabelMid1.AutoSize = True
        Me.LabelMid1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMid1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMid1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMid1.Location = New System.Drawing.Point(64, 3)
        Me.LabelMid1.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelMid1.Name = "LabelMid1"
        Me.LabelMid1.Size = New System.Drawing.Size(14, 13)
        Me.LabelMid1.TabIndex = 112
        Me.LabelMid1.Text = "|"
        Me.LabelMid1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHelp
        '
        Me.LabelHelp.AutoSize = True
        Me.LabelHelp.BackColor = System.Drawing.Color.Transparent
        Me.LabelHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelHelp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHelp.ForeColor = System.Drawing.Color.Silver
        Me.LabelHelp.Location = New System.Drawing.Point(168, 3)
        Me.LabelHelp.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(34, 13)
        Me.LabelHelp.TabIndex = 111
        Me.LabelHelp.Text = "HELP"
        Me.LabelHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMid2
        '
        Me.LabelMid2.AutoSize = True
        Me.LabelMid2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMid2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMid2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMid2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMid2.Location = New System.Drawing.Point(154, 3)
        Me.LabelMid2.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelMid2.Name = "LabelMid2"
        Me.LabelMid2.Size = New System.Drawing.Size(14, 13)
        Me.LabelMid2.TabIndex = 108
        Me.LabelMid2.Text = "|"
        Me.LabelMid2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSettings
        '
        Me.LabelSettings.AutoSize = True
        Me.LabelSettings.BackColor = System.Drawing.Color.Transparent
        Me.LabelSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSettings.ForeColor = System.Drawing.Color.Silver
        Me.LabelSettings.Location = New System.Drawing.Point(6, 3)
        Me.LabelSettings.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelSettings.Name = "LabelSettings"
        Me.LabelSettings.Size = New System.Drawing.Size(61, 13)
        Me.LabelSettings.TabIndex = 107
        Me.LabelSettings.Text = "SETTINGS"
        Me.LabelSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPinLogin
        '
        Me.LabelPinLogin.BackColor = System.Drawing.Color.Gray
        Me.LabelPinLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPinLogin.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinLogin.ForeColor = System.Drawing.Color.White
        Me.LabelPinLogin.Location = New System.Drawing.Point(679, 28)
        Me.LabelPinLogin.Name = "LabelPinLogin"
        Me.LabelPinLogin.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelPinLogin.Size = New System.Drawing.Size(63, 17)
        Me.LabelPinLogin.TabIndex = 31
        Me.LabelPinLogin.Text = "LOGIN"
        Me.LabelPinLogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRefresh
        '
        Me.LabelRefresh.BackColor = System.Drawing.Color.Gray
        Me.LabelRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRefresh.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefresh.ForeColor = System.Drawing.Color.White
        Me.LabelRefresh.Location = New System.Drawing.Point(679, 7)
        Me.LabelRefresh.Name = "LabelRefresh"
        Me.LabelRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelRefresh.Size = New System.Drawing.Size(63, 17)
        Me.LabelRefresh.TabIndex = 30
        Me.LabelRefresh.Text = "REFRESH"
        Me.LabelRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMultiGameSim
        '
        Me.LabelMultiGameSim.AutoSize = True
        Me.LabelMultiGameSim.BackColor = System.Drawing.Color.Transparent
        Me.LabelMultiGameSim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelMultiGameSim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMultiGameSim.ForeColor = System.Drawing.Color.Silver
        Me.LabelMultiGameSim.Location = New System.Drawing.Point(508, 27)
        Me.LabelMultiGameSim.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelMultiGameSim.Name = "LabelMultiGameSim"
        Me.LabelMultiGameSim.Size = New System.Drawing.Size(116, 13)
        Me.LabelMultiGameSim.TabIndex = 29
        Me.LabelMultiGameSim.Text = "Multi-game sim >>"
        '
        'LabelPinInfo
        '
        Me.LabelPinInfo.AutoSize = True
        Me.LabelPinInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelPinInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinInfo.ForeColor = System.Drawing.Color.White
        Me.LabelPinInfo.Location = New System.Drawing.Point(748, 29)
        Me.LabelPinInfo.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelPinInfo.Name = "LabelPinInfo"
        Me.LabelPinInfo.Size = New System.Drawing.Size(84, 13)
        Me.LabelPinInfo.TabIndex = 26
        Me.LabelPinInfo.Text = "login to Pinnacle"
        '
        'LabelRefresh3
        '
        Me.LabelRefresh3.AutoSize = True
        Me.LabelRefresh3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefresh3.ForeColor = System.Drawing.Color.Khaki
        Me.LabelRefresh3.Location = New System.Drawing.Point(841, 8)
        Me.LabelRefresh3.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelRefresh3.Name = "LabelRefresh3"
        Me.LabelRefresh3.Size = New System.Drawing.Size(32, 13)
        Me.LabelRefresh3.TabIndex = 25
        Me.LabelRefresh3.Text = "2 min"
        Me.LabelRefresh3.Visible = False
        '
        'LabelRefresh2
        '
        Me.LabelRefresh2.AutoSize = True
        Me.LabelRefresh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefresh2.ForeColor = System.Drawing.Color.White
        Me.LabelRefresh2.Location = New System.Drawing.Point(748, 8)
        Me.LabelRefresh2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelRefresh2.Name = "LabelRefresh2"
        Me.LabelRefresh2.Size = New System.Drawing.Size(94, 13)
        Me.LabelRefresh2.TabIndex = 24
        Me.LabelRefresh2.Text = "auto refresh is off"
        '
        'LabelDate
        '
        Me.LabelDate.AutoSize = True
        Me.LabelDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDate.ForeColor = System.Drawing.Color.White
        Me.LabelDate.Location = New System.Drawing.Point(508, 12)
        Me.LabelDate.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(71, 13)
        Me.LabelDate.TabIndex = 21
        Me.LabelDate.Text = "Sep 30, 2016"
        '
        'PictureBoxCalendar
        '
        Me.PictureBoxCalendar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxCalendar.Image = CType(resources.GetObject("PictureBoxCalendar.Image"), System.Drawing.Image)
        Me.PictureBoxCalendar.Location = New System.Drawing.Point(461, 12)
        Me.PictureBoxCalendar.Name = "PictureBoxCalendar"
        Me.PictureBoxCalendar.Size = New System.Drawing.Size(28, 25)
        Me.PictureBoxCalendar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxCalendar.TabIndex = 20
        Me.PictureBoxCalendar.TabStop = False
        '
        'ComboBoxSchedule
        '
        Me.ComboBoxSchedule.BackColor = System.Drawing.Color.White
        Me.ComboBoxSchedule.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSchedule.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSchedule.FormattingEnabled = True
        Me.ComboBoxSchedule.Location = New System.Drawing.Point(264, 14)
        Me.ComboBoxSchedule.Name = "ComboBoxSchedule"
        Me.ComboBoxSchedule.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxSchedule.TabIndex = 19
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(15, 5)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(217, 43)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLogo.TabIndex = 18
        Me.PictureBoxLogo.TabStop = False
        '
        'ListViewLineupsAwayStats
        '
        Me.ListViewLineupsAwayStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewLineupsAwayStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLineupsAwayStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLineupsAwayStats.ForeColor = System.Drawing.Color.White
        Me.ListViewLineupsAwayStats.FullRowSelect = True
        Me.ListViewLineupsAwayStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLineupsAwayStats.HideSelection = False
        Me.ListViewLineupsAwayStats.Location = New System.Drawing.Point(0, 19)
        Me.ListViewLineupsAwayStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewLineupsAwayStats.MultiSelect = False
        Me.ListViewLineupsAwayStats.Name = "ListViewLineupsAwayStats"
        Me.ListViewLineupsAwayStats.Size = New System.Drawing.Size(465, 184)
        Me.ListViewLineupsAwayStats.TabIndex = 22
        Me.ListViewLineupsAwayStats.UseCompatibleStateImageBehavior = False
        Me.ListViewLineupsAwayStats.View = System.Windows.Forms.View.Details
        '
        'PanelLineupsAwayStatsH
        '
        Me.PanelLineupsAwayStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelLineupsAwayStatsH.Controls.Add(Me.ListViewLineupsAwayStatsH)
        Me.PanelLineupsAwayStatsH.Enabled = False
        Me.PanelLineupsAwayStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelLineupsAwayStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLineupsAwayStatsH.Name = "PanelLineupsAwayStatsH"
        Me.PanelLineupsAwayStatsH.Size = New System.Drawing.Size(308, 19)
        Me.PanelLineupsAwayStatsH.TabIndex = 21
        '
        'ListViewLineupsAwayStatsH
        '
        Me.ListViewLineupsAwayStatsH.BackColor = System.Drawing.Color.Silver
        Me.ListViewLineupsAwayStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewLineupsAwayStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewLineupsAwayStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewLineupsAwayStatsH.FullRowSelect = True
        Me.ListViewLineupsAwayStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewLineupsAwayStatsH.Location = New System.Drawing.Point(0, 1)
        Me.ListViewLineupsAwayStatsH.Name = "ListViewLineupsAwayStatsH"
        Me.ListViewLineupsAwayStatsH.Scrollable = False
        Me.ListViewLineupsAwayStatsH.Size = New System.Drawing.Size(465, 19)
        Me.ListViewLineupsAwayStatsH.TabIndex = 6
        Me.ListViewLineupsAwayStatsH.TabStop = False
        Me.ListViewLineupsAwayStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewLineupsAwayStatsH.View = System.Windows.Forms.View.Details
        '
        'PanelSpAway
        '
        Me.PanelSpAway.Controls.Add(Me.TabControlSpAwayStatsProj)
        Me.PanelSpAway.Location = New System.Drawing.Point(6, 108)
        Me.PanelSpAway.Name = "PanelSpAway"
        Me.PanelSpAway.Size = New System.Drawing.Size(308, 110)
        Me.PanelSpAway.TabIndex = 19
        '
        'TabControlSpAwayStatsProj
        '
        Me.TabControlSpAwayStatsProj.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControlSpAwayStatsProj.Controls.Add(Me.TabPageSpAwayStats)
        Me.TabControlSpAwayStatsProj.Controls.Add(Me.TabPageSpAwayProj)
        Me.TabControlSpAwayStatsProj.Location = New System.Drawing.Point(-5, -4)
        Me.TabControlSpAwayStatsProj.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlSpAwayStatsProj.Name = "TabControlSpAwayStatsProj"
        Me.TabControlSpAwayStatsProj.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlSpAwayStatsProj.SelectedIndex = 0
        Me.TabControlSpAwayStatsProj.Size = New System.Drawing.Size(474, 154)
        Me.TabControlSpAwayStatsProj.TabIndex = 19
        '
        'TabPageSpAwayStats
        '
        Me.TabPageSpAwayStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPageSpAwayStats.Controls.Add(Me.PanelSpAwayStats)
        Me.TabPageSpAwayStats.Location = New System.Drawing.Point(4, 4)
        Me.TabPageSpAwayStats.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageSpAwayStats.Name = "TabPageSpAwayStats"
        Me.TabPageSpAwayStats.Size = New System.Drawing.Size(466, 125)
        Me.TabPageSpAwayStats.TabIndex = 0
        Me.TabPageSpAwayStats.Text = "Stats"
        '
        'PanelSpAwayStats
        '
        Me.PanelSpAwayStats.Controls.Add(Me.PanelSpAwayStatsH)
        Me.PanelSpAwayStats.Controls.Add(Me.ListViewSpAwayStats)
        Me.PanelSpAwayStats.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpAwayStats.Name = "PanelSpAwayStats"
        Me.PanelSpAwayStats.Size = New System.Drawing.Size(309, 113)
        Me.PanelSpAwayStats.TabIndex = 22
        '
        'PanelSpAwayStatsH
        '
        Me.PanelSpAwayStatsH.BackColor = System.Drawing.SystemColors.Menu
        Me.PanelSpAwayStatsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSpAwayStatsH.Controls.Add(Me.ListViewSpAwayStatsH)
        Me.PanelSpAwayStatsH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSpAwayStatsH.Enabled = False
        Me.PanelSpAwayStatsH.Location = New System.Drawing.Point(0, 0)
        Me.PanelSpAwayStatsH.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSpAwayStatsH.Name = "PanelSpAwayStatsH"
        Me.PanelSpAwayStatsH.Size = New System.Drawing.Size(309, 20)
        Me.PanelSpAwayStatsH.TabIndex = 8
        '
        'ListViewSpAwayStatsH
        '
        Me.ListViewSpAwayStatsH.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListViewSpAwayStatsH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpAwayStatsH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpAwayStatsH.ForeColor = System.Drawing.Color.Black
        Me.ListViewSpAwayStatsH.FullRowSelect = True
        Me.ListViewSpAwayStatsH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpAwayStatsH.Location = New System.Drawing.Point(0, 0)
        Me.ListViewSpAwayStatsH.Name = "ListViewSpAwayStatsH"
        Me.ListViewSpAwayStatsH.Scrollable = False
        Me.ListViewSpAwayStatsH.Size = New System.Drawing.Size(463, 18)
        Me.ListViewSpAwayStatsH.TabIndex = 6
        Me.ListViewSpAwayStatsH.TabStop = False
        Me.ListViewSpAwayStatsH.UseCompatibleStateImageBehavior = False
        Me.ListViewSpAwayStatsH.View = System.Windows.Forms.View.Details
        '
        'ListViewSpAwayStats
        '
        Me.ListViewSpAwayStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ListViewSpAwayStats.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSpAwayStats.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewSpAwayStats.ForeColor = System.Drawing.Color.White
        Me.ListViewSpAwayStats.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewSpAwayStats.HideSelection = False
        Me.ListViewSpAwayStats.Location = New System.Drawing.Point(0, 20)
        Me.ListViewSpAwayStats.Margin = New System.Windows.Forms.Padding(0)
        Me.ListViewSpAwayStats.MultiSelect = False
        Me.ListViewSpAwayStats.Name = "ListViewSpAwayStats"
        Me.ListViewSpAwayStats.Size = New System.Drawing.Size(465, 61)
        Me.ListViewSpAwayStats.TabIndex = 14
        Me.ListViewSpAwayStats.UseCompatibleStateImageBehavior = False
        Me.ListViewSpAwayStats.View = System.Windows.Forms.View.Details
        '
        'TabPageSpAwayProj
        '
        Me.TabPageSpAwayProj.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPageSpAwayProj.Controls.Add(Me.PanelSpAwayProj)
        Me.TabPageSpAwayProj.Location = New System.Drawing.Point(4, 4)
        Me.TabPageSpAwayProj.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageSpAwayProj.Name = "TabPageSpAwayProj"
        Me.TabPageSpAwayProj.Size = New System.Drawing.Size(466, 125)
        Me.TabPageSpAwayProj.TabIndex = 1
        Me.TabPageSpAwayProj.Text = "Projection"
        '
        'PanelSpAwayProj
        '
        Me.PanelSpAwayProj.Controls.Add(Me.PictureBoxSpAwayProjInfo)
        Me.PanelSpAwayProj.Controls.Add(Me.LabelSpAwayProjText)
        Me.PanelSpAwayProj.Controls.Add(Me.ListViewSpAwayProj)
        Me.PanelSpAwayProj.Controls.Add(Me.PanelSpAwayProjH)
        Me.PanelSpAwayProj.Location = New System.Drawing.Point(0, 0)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
