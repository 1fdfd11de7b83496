<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests
    <Fact>
    Public Sub MainWindowLoadsWithItsFiveTabs()
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        Assert.Equal(5, f.CalcTabs.TabPages.Count)
        Assert.Same(f.tabStart, f.CalcTabs.TabPages(0))
        f.Close()
    End Sub
End Class
