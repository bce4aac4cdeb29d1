<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Inherits ScreenTests

    <Fact>
    Public Sub MenuEntryShowsItsScreenAndMenuLinkReturns()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdGenetics))
        Assert.Equal({"frmIMSH033"}, VisibleScreens())
        ClickOn(Run(Function() Forms.frmIMSH033.txtMenu))
        Assert.Equal({"frmIMSH000"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub StartUpReadsDatabaseUserAndPreferences()
        Assert.Equal(Rows("SELECT ch_version_desc FROM tblVersions WHERE cc_mode = 'PR' AND dt_end = '9999-12-31 00:00:00'").Single(), Heron.modCommon.pszDatabaseVersion)
        Assert.Equal(25, Heron.modCommon.pintLoggedUserID)
        Assert.Equal(Color.FromArgb(128, 64, 0), Run(Function() Forms.frmIMSH000.BackColor))
    End Sub
End Class
