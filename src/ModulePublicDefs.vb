''' <summary>
''' Holds the program's shared state as module-level fields: scoring constants, data tables, the
''' selected game and bet, feature toggles and UI flags. Fields declared without a type are Object,
''' so each can hold a whole array, such as one copied from dataArray after importTextFile. The
''' initializers run when the module is first accessed.
''' </summary>
Module ModulePublicDefs

    ''' <summary>
    ''' Run values for singles, doubles, triples and home runs, used as weights in weighted on-base
    ''' average (wOBA).
    ''' </summary>
    Public Const wOBA1B As Double = 0.879
    Public Const wOBA2B As Double = 1.241
    Public Const wOBA3B As Double = 1.567
    Public Const wOBAHR As Double = 2.012

    Public screenSize, schedule, desTeams, teamColors, simSettingsW, simSettingsL
    Public allPitchers, allPitchersSeasonStats, allPitchersPlayoffsStats, startingPitchers, probables
    Public allBatters, allBattersSeasonStats, allBattersPlayoffsStats
    Public leagueAvg
    ''' <summary>
    ''' pitBattingProb is fixed at one row of nine columns, indices 0 to 8.
    ''' </summary>
    Public leagueAvgProb, pitBattingProb(0, 8)
    Public weatherTemp, weatherWind, weatherWind1B, weatherWind2B, weatherWind3B, weatherWindHR, weatherRoof
    Public umpires, problemNames, injuries, generalSettings
    Public simulations As Integer, simProbWeights

    Public oddsFormat As String = "EUR"

    Public defBetSize As Double = 2

    Public pf As Boolean = True
    Public platoonSplits As Boolean = True
    Public weatherImpact As Boolean = True
    Public umpireImpact As Boolean = True

    ''' <summary>
    ''' The data folder under the executable's directory. It ends in a backslash, so file names can
    ''' be appended directly.
    ''' </summary>
    Public thPath As String = Application.StartupPath & "\files\"
    ''' <summary>
    ''' The culture's separator string is stored as its first character. ModuleFile swaps '.' for it
    ''' when reading files and back when writing them.
    ''' </summary>
    Public ds As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator()
    Public thVersion As String = "4.2.9"

    Public dataUpdateDate As Double = 0
    Public dataUpdateVersion As Integer = 1
    Public dataErr As Boolean = False

    Public dlCancel As Boolean = False
    Public dlProgress As Double = 0

    Public gameDate As Integer, gameRow As Integer
    Public gameID As String, gameType As String
    Public awayTeamRow As Integer, homeTeamRow As Integer
    Public awayTeamShort As String, homeTeamShort As String
    Public awayPitcher As Integer, homePitcher As Integer
    Public awayPitcherDes, homePitcherDes, awayPitcherStats, homePitcherStats
    Public awayLineup, homeLineup, awayBullpen, homeBullpen
    Public umpire As Integer

    ''' <summary>
    ''' Reading BackgroundImage from My.Forms.FormMain creates the default FormMain instance if none
    ''' exists yet.
    ''' </summary>
    Public formMainLoaded As Boolean = False, bgImage = My.Forms.FormMain.BackgroundImage

    Public pinLastUpdate As Double
    Public pinLogin As Boolean
    Public pinUserId As String
    Public pinPassword As String
    Public pinBalance As Double

    Public gameChange As Boolean

    Public buttonClick As Boolean = False, multiSim As Boolean = False, cancelSim As Boolean = False

    Public spAShowStats As Boolean, spAShowProjection As Boolean
    Public spHShowStats As Boolean, spHShowProjection As Boolean

    Public startMacroOn As Boolean

    Public cbBet As String

    Public tbBet As String

    Public selectedBetOdds As String
    Public selectedBetBetSize As String

End Module
