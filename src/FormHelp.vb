''' <summary>
''' Shows help topics in a window with a topic tree and two labels. Selecting a node in the tree
''' runs the AfterSelect handler. The handler looks up a fixed paragraph of help text by the node's
''' caption and writes the caption and the paragraph into the two labels. The lookup is a string
''' match against hard-coded topic names. The form keeps no state beyond what its controls hold.
''' </summary>
Public Class FormHelp

    Private Sub TreeViewHelp_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeViewHelp.AfterSelect
        ' AfterSelect is raised after the selection has changed, so SelectedNode refers to the
        ' node just chosen here; only its visible caption is used, not its position in the tree or
        ' any tag.
        Dim selectedNode As String = TreeViewHelp.SelectedNode.Text
        ' Left without an initial value because every branch of the Select Case, including Case
        ' Else, assigns it, so it is always set before being copied into the label.
        Dim selectedText As String

        ' Each Case label must equal a node caption exactly, spacing included; string comparison
        ' follows the project's Option Compare setting, which is case-sensitive under the default
        ' Binary mode. Renaming a node in the designer without changing its Case label here makes
        ' that topic fall through to Case Else and show an empty body.
        Select Case selectedNode
            Case "Data update"
                selectedText = "A data update with game and player stats from the most recent MLB match-day is usually ready a few hours after the last match has finished. The start screen of The Handicapper shows which data version is currently used. You can check if there is an update available by pressing the refresh button. You can also check for an updated image gallery."
            Case "Simulation algorithm"
                ' Topics with several paragraphs are built by joining string literals with vbCrLf
                ' & vbCrLf, which puts a blank line between paragraphs in the label. The trailing
                ' & lets each literal continue on the next source line.
                selectedText = "The heart and soul of The Handicapper is its simulation algorithm. The simulation is a Monte Carlo, which uses player probabilities, ballpark and weather data as input to generate a score matrix and player stats for the simulated matchup. The creation of the input data is a dynamic process, which takes into account current- and historical player stats, player trends, platoon splits (player stats vs. right-/left handed batters/pitchers), park factors (different ballparks has different run environments) and weather impact (temperature and wind speed and direction)." & vbCrLf & vbCrLf &
                    "The input data is created on a daily basis by Bluegrove Data Works and uploaded to the website. The data package can then be downloaded via The Handicapper (the software recognizes whether there is an update available). The data package includes about 17,000 text-files, which contains game-, team-, player- and lineup data to name some." & vbCrLf & vbCrLf &
                    "The user can choose what data and in which manner to user it. The simulation starts by initializing the input data. In this part of the process probability outcomes are created for each batter vs. pitcher matchup. The simulation algorithm is then using these probabilities when playing the game (simulating) x-number of times. If a game is simulated e.g. 10,000 times, there are on average about 750,000 randomized events that occurs. The result of the simulation process is a score matrix, which includes the result (occurrence of each individual result) from the 10,000 simulations."
            Case "Odds"
                selectedText = "Odds And lines are from Pinnacle (www.pinnacle.com). As a bookmaker and market maker Pinnacle is regarded as the best in business in bettor friendly lines and general accountability. The Handicapper offers the option for clients of Pinnacle to place bets via the software. Bluegrove Data Works have no formal or informal relationship with Pinnacle."
            Case "Starting pitchers"
                selectedText = "The projection tab shows probabilities for the selected starting pitcher for all plate appearence occurences against a leagueaverage batter (both LHB And RHB)."
            Case "Batters"
                selectedText = "As default The Handicapper uses lineups from the most recent game ('PREV GAME') against a same handed pitcher as the current opposing pitcher. Lineups can be manually modified by selecting the player you want to replace from the lineup. When the lineups are 'CONFIRMED', it means that either the game has finished, or lineups have been published. Current season stats are shown for each player."
            Case "Bullpen"
                selectedText = "For Spring Training games league average bullpens are used by default."
            Case "Default bet size"
                selectedText = "Default bet size is the amount in default Pinnacle currency (real money) or units (play money) that is suggested when selecting a bet."
            Case "Default settings"
                selectedText = "By pressing 'Use Default' custom settings will be deleted and default settings will be restored."
            Case "Simulation"
                selectedText = "Choose whether or not to use park factors, platoon splits and if weather conditions and home plate umpire should be considered a factor in the simulation."
            Case "Nr of simulations"
                selectedText = "Number of simulations is the actual number of times a game is being played (simulated). On average there are 75 randomized plate appearences in a simulated game."
            Case "Park factors"
                selectedText = "Park factors are used because all the ballparks have different dimensions and weather profiles. If you want to fairly evaluate players, you need to take context into account. Park factors does that." & vbCrLf & vbCrLf &
                    "Park Factors are not used for Spring Training simulations, even if they are marked as 'YES' in Settings. They are though used for generating player probabilities if marked as 'YES' in settings."
            Case "Platoon splits"
                selectedText = "If platoon splits are used player projections takes into account how players do against left/right handed pitchers/batters, instead of not splitting up the stats."
            Case "Weather"
                selectedText = "If weather impact is used, projected temperature and wind at the ballpark are factored into the simulation results. For example high temperature can mean a run environment with higher a probability of runs scored."
            Case "Umpire"
                selectedText = "If umpire impact is used, umpire profile will have an impact on strikeout- and walk probabilities." & vbCrLf & vbCrLf &
                    "Umpire impact is not used for Spring Training simulations, even if it is marked as 'YES' in Settings."
            Case "Player valuation"
                selectedText = "Choose how much stats for current season, last two weeks or last two seasons should be considered when creating player probabilities. Player projections and league average stats can (should) also be included." & vbCrLf & vbCrLf &
                    "Select the lower boundary for which full percentage of the stat considered are used. If for example a batter has 45 plate appearences on his belt the current season, current season is set to 40 % and PA for max To 450 PAs, only 10 % (45/450) of current season stats are going to be used for this players probability distribution. The remaining 30 % is transfered to player projection and league average."
            Case "Expected value"
                ' The worked example converts +115 to decimal odds 2.15 and divides by 1/0.52,
                ' which gives 2.15 × 0.52 = 1.118. Rounded, that is the 1.12 shown, and it is
                ' above one, so the example bet counts as having value.
                selectedText = "EV (expected value) is calculated by dividing odds (decimal/european) with the inverese of probability [eg. +115/(1/52%) = 2.15/(1/0.52) = 1.12]. A value greater than one (1) means there is value on the bet."
            Case "Place bet"
                selectedText = "When you place a bet (either real money wager with Pinnacle or play money wager) the bet is stored to the betHistory.txt file which is located in the user-folder (location is shown on start screen). If you are manually editing the file, remember to leave the cursor to the last empty line in the textfile."
            ' Any caption without a matching Case reaches this branch, for example a grouping node
            ' or a renamed topic, and gets an empty body.
            Case Else
                selectedText = ""
        End Select

        ' The header always takes the node's caption, even when the body is empty, so selecting an
        ' unknown node still shows its name with blank text below it.
        LabelHeader.Text = selectedNode
        LabelText.Text = selectedText

    End Sub

End Class
