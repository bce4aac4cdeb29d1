<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Public Sub New()
        StartProgram()
    End Sub

    <Fact>
    Public Sub MenuEntryShowsItsScreenAndMenuLinkReturns()
        ClickOn(Run(Function() Forms.frmIMSH000).cmdGenetics)
        Assert.True(Run(Function() Forms.frmIMSH033.Visible))
        Assert.False(Run(Function() Forms.frmIMSH000.Visible))
        ClickOn(Run(Function() Forms.frmIMSH033.txtMenu))
        Assert.True(Run(Function() Forms.frmIMSH000.Visible))
        Assert.False(Run(Function() Forms.frmIMSH033.Visible))
    End Sub
End Class
