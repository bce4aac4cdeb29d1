<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Exercises the main menu and the values loaded at start-up. The assembly attribute above turns
''' off xUnit's parallel runs, so these tests and the student tests never drive the shared open
''' forms at the same time.
''' </summary>
Public Class StartTests
    Inherits ScreenTests

    <Fact>
    Public Sub EachMenuEntryShowsItsScreenAndItsMenuLinkReturns()
        ' Each entry holds a menu control name and the three-digit suffix of the screen it opens,
        ' split at the space: "cmdStudentPain 049" gives pairEntry(0) = "cmdStudentPain" and the
        ' screen "frmIMSH049".
        For Each pairEntry In {"cmdShopping 001", "cmdNutrients 005", "cmdColors 007", "cmdDiagnostics 008", "cmdLanguage 009", "cmdUsers 010",
                               "cmdAbout 011", "cmdContact 012", "cmdStore 013", "cmdPrepare 014", "cmdCook 015", "cmdConsume 016",
                               "cmdCountries 018", "cmdLogReactions 028", "cmdCommonCodes 029", "cmdLocations 030", "cmdGenetics 033",
                               "cmdGlycemicIndex 044", "cmdQuickDiary 046", "cmdMissingDates 047", "cmdSummary 048", "cmdStudentPain 049",
                               "cmdPreferences 054", "cmdPackingLists 059"}.Select(Function(entry) entry.Split(" "c))
            ClickOn(Find(Run(Function() Forms.frmIMSH000), pairEntry(0)))
            ' The visible screens must be exactly the opened one, so the menu has to be hidden
            ' while that screen shows.
            Assert.Equal({"frmIMSH" & pairEntry(1)}, VisibleScreens())
            ' Single throws unless exactly one open form has that name, so a screen left open
            ' twice fails here.
            ClickOn(Find(Application.OpenForms.Cast(Of Form).Single(Function(frm) frm.Name = "frmIMSH" & pairEntry(1)), "txtMenu"))
            Assert.Equal({"frmIMSH000"}, VisibleScreens())
        Next
        ' Screen 049, visited in the loop, must show the student ID held in modCommon.
        Assert.Equal(Heron.modCommon.pintStudentID.ToString(), TextOf(Run(Function() Forms.frmIMSH049.txtStudentID)))
    End Sub

    <Fact>
    Public Sub StartUpReadsDatabaseUserAndPreferences()
        ' Single fails the test unless exactly one version row has that mode and end date.
        Assert.Equal(Rows("SELECT ch_version_desc FROM tblVersions WHERE cc_mode = 'PR' AND dt_end = '9999-12-31 00:00:00'").Single(), Heron.modCommon.pszDatabaseVersion)
        Assert.Equal(25, Heron.modCommon.pintLoggedUserID)
        Assert.Equal(Color.FromArgb(128, 64, 0), Run(Function() Forms.frmIMSH000.BackColor))
    End Sub
End Class
