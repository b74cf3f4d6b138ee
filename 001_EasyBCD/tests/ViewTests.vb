'The start, View Settings, the toolbox and pages, and the status line.
Public Class ViewTests

    <Fact>
    Public Sub StartShowsTheOverviewOfTheStore()
        Dim Form = Start()
        ' The sample store holds two entries with the Vista entry as default, boots from C: and
        ' has a 30 second timeout.
        Assert.Contains("There are a total of 2 entries", Form.BCDbox.Text)
        Assert.Contains("Default OS: Microsoft Windows Vista", Form.BCDbox.Text)
        Assert.Contains("Name:  Earlier Version of Windows", Form.BCDbox.Text)
        Assert.Equal("C:", Form.BootDevice)
        Assert.Equal(30, Form.CurTimeOut)
    End Sub

    <Fact>
    Public Sub ParseNamesOddDevicesAndKeepsAnUnknownDefault()
        ' A rooted path makes Path.Combine inside Start ignore stubs/, so these stores come from
        ' the test output folder.
        Dim Form = Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "odd-store.json"))
        Assert.Contains("There is one entry in the Vista Bootloader.", Form.BCDbox.Text)
        ' A default that matches no entry is shown by its raw identifier, and unusual devices get
        ' readable names.
        Assert.Contains("Default OS: {missing}", Form.BCDbox.Text)
        Assert.Equal("Deleted Partition", Form.DeviceList(0))
        Assert.Equal("Active Boot Partition", Form.OSDeviceList(0))
        'A store whose only entry is a boot sector.
        Form = Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sector-store.json"))
        Assert.Contains("Default OS: Linux", Form.BCDbox.Text)
        Assert.Equal("C:", Form.BootDevice)
    End Sub

    <Fact>
    Public Sub DetailedShowsTheRawListingAndWordWrapWraps()
        Dim Form = Start()
        ' Detailed view shows the raw bcdedit listing in Consolas; choosing Overview switches back
        ' to the summary.
        Form.Detailed.Checked = True
        Assert.Contains("identifier              {ntldr}", Form.BCDbox.Text)
        Assert.Equal("Consolas", Form.BCDbox.Font.OriginalFontName)
        Form.WordWrap.Checked = True
        Assert.True(Form.BCDbox.WordWrap)
        Form.Overview.Checked = True
        Assert.Contains("There are a total of 2 entries", Form.BCDbox.Text)
    End Sub

    <Fact>
    Public Sub SettingsGiveTheStartingDisplayAndPage()
        Dim Form = Start(Setup:=Sub()
                                    ' DefaultDisplay 1 opens in the detailed view and DefaultTab 2
                                    ' opens the entries page, which already lists both entries.
                                    Settings.DefaultDisplay = 1
                                    Settings.WordWrap = True
                                    Settings.DefaultTab = 2
                                End Sub)
        Assert.True(Form.Detailed.Checked)
        Assert.True(Form.BCDbox.WordWrap)
        Assert.Equal(2, Form.Tabs.SelectedIndex)
        Assert.Equal(2, Form.EntryList.Items.Count)
    End Sub

    <Fact>
    Public Sub ToolboxButtonsOpenTheirPagesAndRunTheirRules()
        Dim Form = Start()
        ' Each toolbox button selects its own tab and fills it: ConfigureBCD is tab 1, and
        ' ViewSettings returns to tab 0.
        Form.ConfigureBCD.PerformClick()
        Assert.Equal(1, Form.Tabs.SelectedIndex)
        Assert.Equal("Microsoft Windows Vista", Form.DefaultOS.SelectedItem)
        Form.ChangeEntries.PerformClick()
        Assert.Equal(2, Form.EntryList.Items.Count)
        Form.AdvancedOptions.PerformClick()
        Assert.Equal(1, Form.LHList.Items.Count)
        Form.ManageBootloader.PerformClick()
        Assert.False(Form.Backup.Enabled)
        Form.Utilities.PerformClick()
        Assert.Equal("", Form.UtilityName.Text)
        Form.ViewSettings.PerformClick()
        Assert.Equal(0, Form.Tabs.SelectedIndex)
    End Sub

    <Fact>
    Public Sub RefreshReadsTheStoreAgainAndTheStatusLineClears()
        Dim Form = Start()
        Form.ChangeEntries.PerformClick()
        ' The entry is deleted after the page is open, so only the rescan can bring the list down
        ' to 1.
        Listing("/delete {ntldr}")
        Form.RescanBCDStoreToolStripMenuItem.PerformClick()
        Assert.Equal(1, Form.EntryList.Items.Count)
        Assert.NotEqual("", Form.StatusLabel.Text)
        ' Wait pumps messages for the Expire interval plus 500 ms, so that timer can fire and
        ' clear the status line.
        Wait(Form.Expire.Interval + 500)
        Assert.Equal("", Form.StatusLabel.Text)
        Form.ExitToolStripMenuItem.PerformClick()
        ' Exit must close and dispose the form.
        Assert.True(Form.IsDisposed)
    End Sub
End Class
