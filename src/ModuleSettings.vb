''' <summary>
''' Copies the rows of generalSettings column 1 into the global settings used by the program. Each
''' flag is True only when its row holds "YES".
''' </summary>
Module ModuleSettings
    Public Sub refreshSettings()
        'refresh public defs 
        oddsFormat = generalSettings(0, 1)
        defBetSize = generalSettings(1, 1)
        simulations = generalSettings(2, 1)
        If generalSettings(3, 1) = "YES" Then pf = True Else pf = False
        If generalSettings(4, 1) = "YES" Then platoonSplits = True Else platoonSplits = False
        If generalSettings(5, 1) = "YES" Then weatherImpact = True Else weatherImpact = False
        If generalSettings(6, 1) = "YES" Then umpireImpact = True Else umpireImpact = False
    End Sub
End Module
