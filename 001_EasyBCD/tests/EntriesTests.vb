'Adding Windows, Linux/BSD and Mac entries, NeoGrub, and the help buttons.
Public Class EntriesTests

    Private Function AddPage(ByVal Platform As Integer) As Global.EasyBCD.EasyBCD
        Dim Form = Start()
        Form.ChangeEntries.PerformClick()
        Form.Platform.SelectedIndex = Platform
        Return Form
    End Function

    ''' <summary>
    ''' Reads the file at Folder combined with C:\NST\&lt;File&gt; and keeps only the text before
    ''' its first NUL character, so a sector padded with zeros compares as its leading text; a file
    ''' with no NUL comes back whole.
    ''' </summary>
    Private Function Copied(ByVal File As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(Folder, "C:\NST\" & File)).Split(ChrW(0))(0)
    End Function

    <Fact>
    Public Sub AVistaEntryIsAddedOnTheDriveGiven()
        ' Before any version, name or drive is chosen, the Windows Add button must be disabled.
        Dim Form = AddPage(0)
        Assert.False(Form.WindowsAdd.Enabled)
        Form.WindowsVersion.SelectedIndex = 0
        Form.EntryName.Text = "Second Vista"
        Form.EntryDrive.Text = "D:\"
        Form.WindowsAdd.PerformClick()
        ' The sample store starts with two entries, so the added one takes index 2 and the list
        ' grows to 3. The drive typed as "D:\" must be kept as "D:" for both the device and the OS
        ' device.
        Assert.Equal("Second Vista", Form.NameList(2))
        Assert.Equal("D:", Form.DeviceList(2))
        Assert.Equal("D:", Form.OSDeviceList(2))
        Assert.Equal("\Windows\system32\winload.exe", Form.PathList(2))
        Assert.Equal("\Windows", Form.RootList(2))
        Assert.Equal(3, Form.EntryList.Items.Count)
    End Sub

    <Fact>
    Public Sub ALegacyEntryIsMadeWhereMissing()
        Dim Form = Start()
        ' The legacy entry is deleted from the store file through bcdedit after the form has
        ' started, so adding an XP entry has to make the Windows Legacy OS Loader again.
        Listing("/delete {ntldr}")
        Form.ChangeEntries.PerformClick()
        Form.WindowsVersion.SelectedIndex = 1
        Form.EntryName.Text = "Windows XP"
        Form.WindowsAdd.PerformClick()
        Assert.Contains("Windows Legacy OS Loader", Listing())
        ' Take(TotalNo) limits the comparison to the counted entries: after the delete and the
        ' add, exactly {current} and the new {ntldr} are left, in that order.
        Assert.Equal({"{current}", "{ntldr}"}, Form.IDList.Take(Form.TotalNo))
        Assert.Equal("Windows XP", Form.NameList(1))
        Assert.Equal("\ntldr", Form.PathList(1))
    End Sub

    <Fact>
    Public Sub ALinuxBootSectorIsCopiedAndBooted()
        Dim Form = AddPage(1)
        Form.lBootloader.SelectedIndex = 0
        Form.lPartition.Value = 1
        Form.LinuxName.Text = "Ubuntu"
        Form.LinuxAdd.PerformClick()
        ' The Linux boot sector copied to C:\NST\grub must begin with the text GRUB, and the new
        ' entry boots it from \NST\grub.
        Assert.Equal("GRUB", Copied("grub"))
        Assert.Equal("Ubuntu", Form.NameList(2))
        Assert.Equal("\NST\grub", Form.PathList(2))
        Assert.Contains("Real-mode Boot Sector", Listing())
    End Sub

    <Fact>
    Public Sub MacAutoConfigureFindsTheMacPartitionOfAPC()
        Dim Form = AddPage(2)
        ' Auto-configuration is left on here, and Start pointed DD_DISKS at stubs/disks, so the
        ' Mac partition is found on those images and C:\NST\mac is written.
        Form.MacVersion.SelectedIndex = 1
        Form.MacAdd.PerformClick()
        Assert.Equal("Mac OS X", Copied("mac"))
        Assert.Equal("NST Mac OS X", Form.NameList(2))
        ' Drive and partition become editable only once manual configuration is chosen.
        Form.Mac_man.Checked = True
        Assert.True(Form.mDrive.Enabled And Form.mPartition.Enabled)
    End Sub

    <Fact>
    Public Sub MacAutoConfigureRefusesADiskWithoutAMacPartition()
        Dim Form = AddPage(2)
        Dim Disks = IO.Path.Combine(Folder, "disks")
        IO.Directory.CreateDirectory(Disks)
        ' The image is 1024 zero bytes, except that the first partition table entry at byte 446
        ' gets a type byte (offset 4) and the low byte of its starting sector (offset 8). That is
        ' the one partition the scan sees.
        Dim Disk(1023) As Byte
        Disk(446 + 4) = &H83
        Disk(446 + 8) = 1
        IO.File.WriteAllBytes(IO.Path.Combine(Disks, "disk0.img"), Disk)
        Environment.SetEnvironmentVariable("DD_DISKS", Disks)
        Form.MacVersion.SelectedIndex = 1
        ' The answer is queued before the click: the Not Found dialog is modal, so the click
        ' returns only after the timer set up by Answer closes it.
        Answer(DialogResult.OK)
        Form.MacAdd.PerformClick()
        Assert.Equal({"Mac OS X Not Found"}, Dialogs)
        ' The refused disk adds nothing, so the count stays at the store's 2 entries.
        Assert.Equal(2, Form.TotalNo)
    End Sub

    <Fact>
    Public Sub NeoGrubIsInstalledConfiguredAndRemoved()
        Dim Form = AddPage(3)
        ' The NeoGrub button toggles: this click installs it and the one further down removes it.
        Form.NeoGrub.PerformClick()
        Assert.True(Form.NeoGrub_Installed)
        Assert.Equal("\NST\Stage1", Form.PathList(Form.NeoGrub_Index))
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "C:\NST\Stage1")))
        Assert.True(Form.NeoGrub_Config.Enabled)
        Form.NeoGrub_Config.PerformClick()
        ' AssertRecorded polls the stubs log for up to 10 seconds, because notepad is started as a
        ' separate process.
        AssertRecorded("notepad.exe C:\NST\menu.lst")
        Form.NeoGrub.PerformClick()
        Assert.False(Form.NeoGrub_Installed)
        ' Removing NeoGrub also deletes its menu.lst and takes its entry out again.
        Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "C:\NST\menu.lst")))
        Assert.Equal(2, Form.TotalNo)
    End Sub

    <Fact>
    Public Sub HelpButtonsExplainTheirFields()
        Dim Form = Start()
        Form.ConfigureBCD.PerformClick()
        Answer(DialogResult.OK)
        Form.DriveHelp.PerformClick()
        Form.ChangeEntries.PerformClick()
        ' Each tuple pairs a platform tab with the help button on that page. The tab is selected
        ' first because PerformClick does nothing on a button that cannot be selected, as a hidden
        ' one cannot. The last two buttons share one caption.
        For Each Page_Button In {Tuple.Create(0, Form.DriveHelp2), Tuple.Create(1, Form.Drive_number_help), Tuple.Create(2, Form.mDriveHelp)}
            Form.Platform.SelectedIndex = Page_Button.Item1
            Answer(DialogResult.OK)
            Page_Button.Item2.PerformClick()
        Next
        Assert.Equal({"Drive", "Drive", "Hard Drive and Partition", "Hard Drive and Partition"}, Dialogs)
    End Sub
End Class
