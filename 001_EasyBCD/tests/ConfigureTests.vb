'Configure BCD, existing entries and advanced options, read back from the store.
Public Class ConfigureTests

    ''' <summary>
    ''' Row 1 of DefaultOS must become {ntldr} as the default, and DefaultEntry is checked after the
    ''' new read of the store that GlobalSettings runs.
    ''' </summary>
    <Fact>
    Public Sub GlobalSettingsSetTheDefaultAndTimeout()
        Dim Form = Start()
        Form.ConfigureBCD.PerformClick()
        Form.DefaultOS.SelectedIndex = 1
        Form.BootTimeout.Value = 10
        Form.GlobalSettings.PerformClick()
        Assert.Contains("default                 {ntldr}", Listing())
        Assert.Contains("timeout                 10", Listing())
        Assert.Equal("Earlier Version of Windows", Form.DefaultEntry)
    End Sub

    ''' <summary>
    ''' "D:\" must land as partition=D: for both device and osdevice, which shows the trailing
    ''' backslash is trimmed. NameList(0) shows the lists were read again.
    ''' </summary>
    <Fact>
    Public Sub EntrySettingsRenameAndMoveAnEntry()
        Dim Form = Start()
        Form.ConfigureBCD.PerformClick()
        Assert.Equal("Microsoft Windows Vista", Form.NewName.Text)
        Assert.True(Form.EntrySettings.Enabled)
        Form.NewName.Text = "Vista on D"
        Form.NewDrive.Text = "D:\"
        Form.EntrySettings.PerformClick()
        Dim Store = Listing()
        Assert.Contains("description             Vista on D", Store)
        Assert.Contains("device                  partition=D:", Store)
        Assert.Contains("osdevice                partition=D:", Store)
        Assert.Equal("Vista on D", Form.NameList(0))
    End Sub

    ''' <summary>
    ''' With no name, only the "No Name Given" box may appear, and the store listing must be
    ''' identical before and after.
    ''' </summary>
    <Fact>
    Public Sub AnEmptyNameIsRefused()
        Dim Form = Start()
        Form.ConfigureBCD.PerformClick()
        Dim Before = Listing()
        Form.NewName.Text = ""
        Answer(DialogResult.OK)
        Form.EntrySettings.PerformClick()
        Assert.Equal({"No Name Given"}, Dialogs)
        Assert.Equal(Before, Listing())
    End Sub

    ''' <summary>
    ''' MoveUp on row 1 swaps rows 0 and 1 in memory only, and SaveOrder then writes {ntldr} before
    ''' {current}. Row 1 is then the Vista entry, so a confirmed delete removes {current} and leaves
    ''' one row.
    ''' </summary>
    <Fact>
    Public Sub EntriesAreReorderedAndDeleted()
        Dim Form = Start()
        Form.ChangeEntries.PerformClick()
        Assert.False(Form.MoveUp.Enabled)
        Form.EntryList.SelectedIndex = 1
        Assert.True(Form.MoveUp.Enabled And Form.Delete.Enabled And Form.MoveDown.Enabled)
        Form.MoveUp.PerformClick()
        Assert.Equal("Earlier Version of Windows", Form.EntryList.Items(0))
        Form.SaveOrder.PerformClick()
        Assert.Contains("displayorder            {ntldr}" & vbLf & "                        {current}", Listing())
        Form.EntryList.SelectedIndex = 1
        Answer(DialogResult.Yes)
        Form.Delete.PerformClick()
        Assert.DoesNotContain("identifier              {current}", Listing())
        Assert.Equal(1, Form.EntryList.Items.Count)
        Assert.Equal("The entry ""Microsoft Windows Vista"" was deleted.", Form.StatusLabel.Text)
    End Sub

    ''' <summary>
    ''' Answering No to the confirmation must leave {current} in the store.
    ''' </summary>
    <Fact>
    Public Sub AnEntryIsKeptWhenTheDeleteIsNotConfirmed()
        Dim Form = Start()
        Form.ChangeEntries.PerformClick()
        Form.EntryList.SelectedIndex = 0
        Answer(DialogResult.No)
        Form.Delete.PerformClick()
        Assert.Contains("identifier              {current}", Listing())
    End Sub

    ''' <summary>
    ''' NX starts checked and PAE unchecked. Unchecked KernelDebug is written as debug No. Setting
    ''' DeductMem back to 0 removes removememory, while numproc keeps its 2.
    ''' </summary>
    <Fact>
    Public Sub AdvancedOptionsAreShownAndApplied()
        Dim Form = Start()
        Form.AdvancedOptions.PerformClick()
        Assert.True(Form.NX.Checked And Form.AdvancedApply.Enabled)
        Assert.False(Form.PAE.Checked)
        Form.PAE.Checked = True
        Form.SOS.Checked = True
        Form.NX.Checked = False
        Form.DeductMem.Value = 64
        Form.LimCPU.Value = 2
        Form.AdvancedApply.PerformClick()
        Dim Store = Listing()
        For Each Line In {"pae                     ForceEnable", "sos                     Yes", "nx                      AlwaysOff", "removememory            64", "numproc                 2", "debug                   No"}
            Assert.Contains(Line, Store)
        Next
        Assert.True(Form.PAE.Checked And Form.SOS.Checked)
        Form.DeductMem.Value = 0
        Form.AdvancedApply.PerformClick()
        Assert.DoesNotContain("removememory", Listing())
        Assert.Contains("numproc                 2", Listing())
    End Sub

    ''' <summary>
    ''' With {ntldr} first in the display order, LHList row 0 maps to list index 1. SOS therefore
    ''' lands in SOSList(1), and slot 0 stays Nothing.
    ''' </summary>
    <Fact>
    Public Sub AdvancedRowsSkipTheLegacyEntry()
        Dim Form = Start()
        Listing("/displayorder {ntldr} {current}")
        Form.RescanBCDStoreToolStripMenuItem.PerformClick()
        Form.AdvancedOptions.PerformClick()
        Assert.Equal(1, TabRules.Tab3Count(0))
        Form.SOS.Checked = True
        Form.AdvancedApply.PerformClick()
        Assert.Equal("Yes", Form.SOSList(1))
        Assert.Null(Form.SOSList(0))
    End Sub
End Class
