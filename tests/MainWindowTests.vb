<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests
    ''' <summary>
    ''' The options file in the user's application-data folder that OK in the options dialog writes
    ''' and the next start reads.
    ''' </summary>
    Private Shared ReadOnly OptionsFile As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "CalcExcess/Data/options.txt")

    Private Shared Function Started() As CalcExcess.frmM
        ' My.Forms gives a new frmM once Close has disposed the last one, so a restart is Close
        ' followed by Started.
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub MainWindowLoadsWithItsFiveTabs()
        Dim f = Started()
        ' Five tabs with the start page on, the start tab first.
        Assert.Equal(5, f.CalcTabs.TabPages.Count)
        Assert.Same(f.tabStart, f.CalcTabs.TabPages(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub ToolsMenuLandsOnEachTabAndViewTogglesTheStatusBar()
        Dim f = Started()
        f.CalculatorToolStripMenuItem.PerformClick()
        ' The calculator is tab 3 and finance tab 4.
        Assert.Equal(3, f.CalcTabs.SelectedIndex)
        f.FinanceToolStripMenuItem.PerformClick()
        Assert.Equal(4, f.CalcTabs.SelectedIndex)
        Dim shown = f.StatusStrip1.Visible
        f.StatusBarToolStripMenuItem.PerformClick()
        Assert.NotEqual(shown, f.StatusStrip1.Visible)
        ' Hiding the status bar leaves the window 675 pixels high, showing it 700.
        Assert.Equal(If(shown, 675, 700), f.Height)
        f.Close()
    End Sub

    <Fact>
    Public Sub OptionsOkSavesAndAppliesAndClosingKeepsTheStateForTheNextStart()
        Dim f = Started()
        f.PreferencesToolStripMenuItem.PerformClick()
        Dim o = CalcExcess.My.MyProject.Forms.frmOptions
        ' Ticking the no-start-page option and pressing OK removes the start tab at once, leaving
        ' 4.
        o.cbDontStartPage.Checked = True
        o.OK_Button.PerformClick()
        Assert.Equal(4, f.CalcTabs.TabPages.Count)
        ' OK writes this option as "True" at index 58 of the options file's lines.
        Assert.Equal("True", System.IO.File.ReadAllLines(OptionsFile)(58))
        f.PreferencesToolStripMenuItem.PerformClick()
        o.cbDontStartPage.Checked = False
        o.OK_Button.PerformClick()
        ' Unticking it puts the start tab back in first place.
        Assert.Equal(0, f.CalcTabs.TabPages.IndexOf(f.tabStart))
        ' The status bar hidden and both keyboard bans ticked come back at the next start.
        Dim shown = f.StatusStrip1.Visible
        ' The menu item toggles, so it is clicked only when the bar was shown.
        If shown Then f.StatusBarToolStripMenuItem.PerformClick()
        f.PreferencesToolStripMenuItem.PerformClick()
        o.CheckBox3.Checked = True
        o.cbDontEnterFiz.Checked = True
        o.OK_Button.PerformClick()
        f.Close()
        f = Started()
        ' After the restart, the hidden bar, its unchecked item and the read-only boxes can only
        ' come from the saved options.
        Assert.False(f.StatusStrip1.Visible)
        Assert.False(f.StatusBarToolStripMenuItem.Checked)
        Assert.True(f.txtResult.ReadOnly)
        Assert.True(f.txtResultString.ReadOnly)
        ' Everything is set back and saved, so later starts see the earlier state.
        If shown Then f.StatusBarToolStripMenuItem.PerformClick()
        f.PreferencesToolStripMenuItem.PerformClick()
        o.CheckBox3.Checked = False
        o.cbDontEnterFiz.Checked = False
        o.OK_Button.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub AfterTheToolbarsOptionsDialogTheMainWindowWorks()
        Dim f = Started()
        Dim o = CalcExcess.My.MyProject.Forms.frmOptions
        f.PreferencesToolStripMenuItem.PerformClick()
        o.OK_Button.PerformClick()
        Dim usable As Boolean
        ' btnOptions opens the dialog modally; the handler records whether the dialog still takes
        ' input.
        Answering(f, AddressOf f.btnOptions.PerformClick, Sub(w)
                                                              usable = o.Enabled
                                                              o.OK_Button.PerformClick()
                                                              ' Ends the dialog where OK could not.
                                                              o.Hide()
                                                          End Sub)
        Assert.True(usable)
        ' Once the modal dialog ends, the main window is enabled again.
        Assert.True(f.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub AutostartOptionWritesTheRunValueAndUntickedTakesItAway()
        Dim f = Started()
        f.PreferencesToolStripMenuItem.PerformClick()
        Dim o = CalcExcess.My.MyProject.Forms.frmOptions
        Dim name = IO.Path.GetFileName(Application.ExecutablePath)
        ' HKCU's Run key is opened afresh for each read; the program's value is named by its
        ' executable's file name.
        Dim run = Function() Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        ' Ticking writes the Run value at once and unticking deletes it, before any OK.
        o.cbAutostart.Checked = True
        Assert.Equal(Application.ExecutablePath, run().GetValue(name))
        o.cbAutostart.Checked = False
        Assert.Null(run().GetValue(name))
        ' Cancel takes back what was changed, the Run value too.
        o.cbAutostart.Checked = True
        ' Cancel unticks the box and removes the value again.
        o.Cancel_Button.PerformClick()
        Assert.False(o.cbAutostart.Checked)
        Assert.Null(run().GetValue(name))
        ' "По умолчанию" after an OK brings the defaults into the dialog, the Run value and the window.
        f.PreferencesToolStripMenuItem.PerformClick()
        o.cbAutostart.Checked = True
        o.NumericUpDown2.Value = 5
        o.OK_Button.PerformClick()
        f.PreferencesToolStripMenuItem.PerformClick()
        ' Button2 restores the defaults: autostart off with no Run value, and the window's
        ' NumericUpDown2 back to 13.
        o.Button2.PerformClick()
        Assert.False(o.cbAutostart.Checked)
        Assert.Null(run().GetValue(name))
        Assert.Equal(13, CInt(f.NumericUpDown2))
        f.Close()
    End Sub

    <Fact>
    Public Sub LicenceWindowOpensFromTheHelpMenuAndCloses()
        Dim f = Started()
        f.LicenseToolStripMenuItem.PerformClick()
        Dim l = CalcExcess.My.MyProject.Forms.frmLicense
        ' The licence window opens read-only, and its close button hides it.
        Assert.True(l.Visible)
        Assert.True(l.txtLicense.ReadOnly)
        l.btnClose.PerformClick()
        Assert.False(l.Visible)
        f.Close()
    End Sub
End Class
