Partial Public Class EasyBCD

    ''' <summary>
    ''' What Parse reads from the store: the counters and, for each entry at the same index, its
    ''' fields. RefreshBCD clears them before every read.
    ''' </summary>
    Public TotalNo As Integer
    ''' <summary>
    ''' DefaultEntry, BootDevice and CurTimeOut hold whatever the last read of the store put there.
    ''' BootDevice is the prefix of every NST path. It is also the partition= value of new boot
    ''' sector entries, so a read must come before any add or NeoGrub action.
    ''' </summary>
    Public DefaultEntry As String
    Public BootDevice As String
    Public CurTimeOut As Integer
    ''' <summary>
    ''' NeoGrub_Installed decides whether the NeoGrub button removes or installs. NeoGrub_Index is
    ''' the list index of its entry, and MoveEntry keeps it in step when rows swap.
    ''' </summary>
    Public NeoGrub_Installed As Boolean
    Public NeoGrub_Index As Integer
    ''' <summary>
    ''' Each array has 26 slots (upper bound 25). Entry k keeps its fields at index k of every
    ''' array, and only the first TotalNo slots hold entries.
    ''' </summary>
    Public IDList(25), NameList(25), DeviceList(25), OSDeviceList(25), PathList(25), RootList(25), PAEList(25), NXList(25), SOSList(25), KernelDebugList(25), BootDebugList(25), DriverVerifyList(25), DeductMemList(25), LimCPUList(25) As String

    'Whether the running update check speaks only of a newer version.
    Private QuietUpdate As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns the field arrays themselves, so clearing or swapping through the result changes the
    ''' fields. A new per-entry array must be added here, or RefreshBCD will leave stale values in
    ''' it and MoveEntry will not move it.
    ''' </summary>
    Private Function Lists() As String()()
        Return New String()() {IDList, NameList, DeviceList, OSDeviceList, PathList, RootList, PAEList, NXList, SOSList, KernelDebugList, BootDebugList, DriverVerifyList, DeductMemList, LimCPUList}
    End Function

    ''' <summary>
    ''' Reads the store anew: clears the lists and counters, then parses the output of /enum into
    ''' them and into the overview of BCDbox.
    ''' </summary>
    Public Sub RefreshBCD()
        ' Counters and lists are reset first, so entries from an earlier, longer store do not
        ' survive a read of a shorter one.
        TotalNo = 0
        CurTimeOut = 0
        DefaultEntry = ""
        BootDevice = ""
        NeoGrub_Installed = False
        NeoGrub_Index = 0
        For Each List As String() In Lists()
            Array.Clear(List, 0, List.Length)
        Next
        ' /enum lists the store, and Parse runs only after it, filling BCDbox and the fields
        ' above.
        RedirectRun(BCD.BCDedit, "/enum")
        Parse(BCDbox)
    End Sub

    ''' <summary>
    ''' Puts every Advanced Options control in its off state. The spin boxes go to 0, which
    ''' AdvancedApply treats as removing the value.
    ''' </summary>
    Public Sub ResetTab3()
        For Each Box As CheckBox In New CheckBox() {NoDriverVerify, PAE, NX, BootDebug, KernelDebug, SOS}
            Box.Checked = False
        Next
        DeductMem.Value = 0
        LimCPU.Value = 0
    End Sub

    ''' <summary>
    ''' Restarting Expire on each message keeps every new text up for a full interval, instead of
    ''' being cut short by the tick of an earlier one.
    ''' </summary>
    Private Sub Status(ByVal Text As String)
        StatusLabel.Text = Text
        Expire.Stop()
        Expire.Start()
    End Sub

    ''' <summary>
    ''' One-shot: the tick blanks the label and stops the timer until Status starts it again.
    ''' </summary>
    Private Sub Expire_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Expire.Tick
        StatusLabel.Text = ""
        Expire.Stop()
    End Sub

    ''' <summary>
    ''' Runs bcdedit with the arguments given and waits for it. Arguments that hold backslashes are
    ''' quoted, as Mono splits a command line as a POSIX shell does.
    ''' </summary>
    Private Sub Edit(ByVal Arguments As String)
        InvisibleRun(BCD.BCDedit, Arguments)
    End Sub

    ''' <summary>
    ''' Creates an entry in the store and returns the identifier that bcdedit gives it.
    ''' </summary>
    Private Function CreateEntry(ByVal Name As String, ByVal Application As String) As String
        ' The name is quoted so that a description with spaces stays one argument.
        RedirectRun(BCD.BCDedit, "/create /d """ & Name & """ /application " & Application)
        ' Takes the first brace-enclosed run of hex digits and dashes in the output. From a line
        ' such as "The entry {1a2b3c4d-0000-1111-2222-333344445555} was created" the match is the
        ' braced part, dashes included.
        Return System.Text.RegularExpressions.Regex.Match(Pr.StandardOutput.ReadToEnd(), "\{[0-9a-fA-F-]+\}").Value
    End Function

    ''' <summary>
    ''' Adds a boot sector entry that boots the file at Path on the boot partition, last in the
    ''' display order.
    ''' </summary>
    Private Sub AddBootSector(ByVal Name As String, ByVal Path As String)
        ' The identifier has to come first, because the three steps after it address the new entry
        ' by it.
        Dim ID As String = CreateEntry(Name, "bootsector")
        ' BootDevice is used as it stands, so the entry points at the boot partition from the last
        ' read of the store.
        Edit("/set " & ID & " device partition=" & BootDevice)
        Edit("/set " & ID & " path """ & Path & """")
        ' /addlast puts the entry at the end of the boot menu rather than at its head.
        Edit("/displayorder " & ID & " /addlast")
    End Sub

    ''' <summary>
    ''' Copies the boot sector of a partition with dd into the NST folder of the boot partition,
    ''' under the file name given, and adds a boot sector entry for it.
    ''' </summary>
    Private Sub AddLoader(ByVal Name As String, ByVal File As String, ByVal Drive As Integer, ByVal Partition As Integer)
        ' CreateDirectory does nothing when NST already exists, so repeated adds do not fail here.
        IO.Directory.CreateDirectory(BootDevice & "\NST")
        ' bs=512 count=1 copies exactly one sector, the partition's boot sector. Drive 0,
        ' Partition 2 reads \\?\Device\Harddisk0\Partition2. The if= operand is quoted whole
        ' because it holds backslashes.
        InvisibleRun("dd.exe", """if=\\?\Device\Harddisk" & Drive & "\Partition" & Partition & """ of=""" & BootDevice & "\NST\" & File & """ bs=512 count=1")
        ' The path is relative to the partition that AddBootSector sets as the device, so it must
        ' start at the NST folder.
        AddBootSector(Name, "\NST\" & File)
        ' The store is read again so the new entry shows in the lists, and then the Add/Remove tab
        ' is redrawn.
        RefreshBCD()
        Tab2()
        Status("Added the entry """ & Name & """.")
    End Sub

    ''' <summary>
    ''' Copies the first sector of a disk with dd, which holds its partition table.
    ''' </summary>
    Private Function ReadSector0(ByVal Drive As Integer, ByVal File As String) As Byte()
        ' Partition0 names the whole disk, so this reads sector 0 with its partition table rather
        ' than a partition's boot sector.
        InvisibleRun("dd.exe", """if=\\?\Device\Harddisk" & Drive & "\Partition0"" of=""" & File & """ bs=512 count=1")
        ' The file stays on disk; the caller decides whether to keep it (AutomatedBackup) or
        ' delete it (FindMacPartition).
        Return IO.File.ReadAllBytes(File)
    End Function

    Private Function YesNo(ByVal Value As Boolean) As String
        Return If(Value, "Yes", "No")
    End Function

    Private Function Ask(ByVal Question As String) As Boolean
        Return MessageBox.Show(Question, "EasyBCD", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
    End Function

    ''' <summary>
    ''' Whether Interval days (Unit 0), weeks (1) or months (2) have passed since Last.
    ''' </summary>
    Private Function Due(ByVal Last As Date, ByVal Interval As Integer, ByVal Unit As Integer) As Boolean
        ' Unit indexes the three-element array, so only 0, 1 and 2 are valid. For example, with
        ' Last ten days ago, Interval 2 and Unit 1, Last plus two weeks is four days ahead, so the
        ' result is False.
        Return Now >= DateAdd(New DateInterval() {DateInterval.Day, DateInterval.WeekOfYear, DateInterval.Month}(Unit), Interval, Last)
    End Function

    ''' <summary>
    ''' Each display mode has its own font setting. This runs on every mode switch and whenever
    ''' settings are applied.
    ''' </summary>
    Private Sub ApplyFont()
        If Detailed.Checked Then
            BCDbox.Font = New Font(My.Settings.DetailedFont, My.Settings.DetailedFontSize)
        Else
            BCDbox.Font = New Font(My.Settings.OverviewFont, My.Settings.OverviewFontSize)
        End If
    End Sub

    Private Sub ApplySettings()
        ApplyFont()
        WordWrap.Checked = My.Settings.WordWrap
        ' The size is applied only with WindowSave on; FormClosing writes it back under the same
        ' condition.
        If My.Settings.WindowSave Then Size = New Size(My.Settings.WindowWidth, My.Settings.WindowHeight)
    End Sub

    Private Sub EasyBCD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Nothing works without bcdedit, so cancelling the dialog ends the program. The chosen
        ' file replaces the default path for this session.
        If Not IO.File.Exists(BCD.BCDedit) Then
            If FileFinder.ShowDialog() <> Windows.Forms.DialogResult.OK Then End
            BCD.BCDedit = FileFinder.FileName
        End If
        ' DefaultDisplay 1 opens in Detailed mode. The store is read before the radio button is
        ' checked, because checking it raises DisplayMode_CheckedChanged, which redraws the first
        ' tab.
        If My.Settings.DefaultDisplay = 1 Then
            RefreshBCD()
            Detailed.Checked = True
        Else
            Overview.Checked = True
        End If
        ApplySettings()
        ' Setting SelectedIndex runs RunTabRule through Tabs_SelectedIndexChanged only when the
        ' index actually changes.
        Tabs.SelectedIndex = My.Settings.DefaultTab
        AutomatedBackup()
        ' An automatic check runs quietly: failures and "no update" stay silent, and only a newer
        ' version is shown.
        If My.Settings.AutoUpdate AndAlso Due(My.Settings.LastUpdate, My.Settings.UpdateInterval, My.Settings.UpdateUnit) Then CheckForUpdates(True)
    End Sub

    Private Sub EasyBCD_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.WindowSave Then
            My.Settings.WindowWidth = Width
            My.Settings.WindowHeight = Height
        End If
    End Sub

    ''' <summary>
    ''' Copies sector 0 of drive 0 into the backup folder, where backups are on and the interval
    ''' has passed since the newest file there.
    ''' </summary>
    Private Sub AutomatedBackup()
        ' With backups off or no folder set, nothing is read or written.
        If Not My.Settings.BackupEnabled OrElse My.Settings.BackupDirectory = "" Then Exit Sub
        Dim Folder As String = My.Settings.BackupDirectory
        IO.Directory.CreateDirectory(Folder)
        ' Starting from Date.MinValue makes an empty folder due at once, so the first backup is
        ' made on the first start.
        Dim Newest As Date = Date.MinValue
        For Each File As String In IO.Directory.GetFiles(Folder)
            If IO.File.GetLastWriteTime(File) > Newest Then Newest = IO.File.GetLastWriteTime(File)
        Next
        If Not Due(Newest, My.Settings.BackupInterval, My.Settings.BackupUnit) Then Exit Sub
        ' The time stamp in the name goes down to seconds, so each backup is a new file and none
        ' is overwritten.
        ReadSector0(0, IO.Path.Combine(Folder, "MBR-" & Now.ToString("yyyy-MM-dd-HHmmss") & ".bin"))
        Status("The MBR was backed up to " & Folder & ".")
    End Sub

    '----- View Settings -----

    Private Sub DisplayMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Overview.CheckedChanged, Detailed.CheckedChanged
        ' A switch raises CheckedChanged on both buttons. Only the one being checked goes on, so
        ' the font and redraw run once.
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        ApplyFont()
        Tab0()
    End Sub

    'Parse and Spit end lines with vbCr alone, which Windows' RichTextBox takes for a line break
    'and Mono's does not; this gives Mono's the line feeds that Windows' holds in their place.
    Private Sub BCDbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCDbox.TextChanged
        ' Replacing the text raises TextChanged again. By then no vbCr is left, so the handler
        ' stops after one pass.
        If BCDbox.Text.Contains(vbCr) Then BCDbox.Text = BCDbox.Text.Replace(vbCr, vbLf)
    End Sub

    Private Sub WordWrap_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WordWrap.CheckedChanged
        BCDbox.WordWrap = WordWrap.Checked
    End Sub

    '----- Toolbox and pages -----

    Private Sub Toolbox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewSettings.Click, ConfigureBCD.Click, ChangeEntries.Click, AdvancedOptions.Click, ManageBootloader.Click, Utilities.Click
        ' The clicked button's position in this array is the tab index, so the order here must
        ' follow the order of the tabs.
        Tabs.SelectedIndex = Array.IndexOf(New Object() {ViewSettings, ConfigureBCD, ChangeEntries, AdvancedOptions, ManageBootloader, Utilities}, sender)
    End Sub

    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tabs.SelectedIndexChanged
        RunTabRule()
    End Sub

    Private Sub RunTabRule()
        ' Each tab has its own routine that fills it; an index outside 0 to 5 runs none.
        Select Case Tabs.SelectedIndex
            Case 0 : Tab0()
            Case 1 : Tab1()
            Case 2 : Tab2()
            Case 3 : Tab3()
            Case 4 : Tab4()
            Case 5 : Tab5()
        End Select
    End Sub

    Private Sub RescanBCDStoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RescanBCDStoreToolStripMenuItem.Click
        ' The store is read first so the current tab is redrawn from fresh lists.
        RefreshBCD()
        RunTabRule()
        Status("The BCD store was read again.")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    '----- Configure BCD -----

    Private Sub GlobalSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GlobalSettings.Click
        ' The DefaultOS row is used directly as an index into IDList, so its rows must follow list
        ' order. With no row selected, only the timeout is written.
        If DefaultOS.SelectedIndex >= 0 Then Edit("/default " & IDList(DefaultOS.SelectedIndex))
        Edit("/timeout " & BootTimeout.Value)
        RefreshBCD()
        Tab1()
        Status("The global settings were saved.")
    End Sub

    Private Sub EntryOS_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EntryOS.SelectedIndexChanged
        If EntryOS.SelectedIndex < 0 Then Exit Sub
        NewName.Text = NameList(EntryOS.SelectedIndex)
        NewDrive.Text = DeviceList(EntryOS.SelectedIndex)
        NewName.Enabled = True
        NewDrive.Enabled = True
        EntrySettings.Enabled = True
    End Sub

    Private Sub EntrySettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EntrySettings.Click
        If NewName.Text = "" Then
            MessageBox.Show("Please enter a name for this entry.", "No Name Given", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The row is kept because RefreshBCD and Tab1 rebuild the combo box; it is selected again
        ' at the end.
        Dim i As Integer = EntryOS.SelectedIndex
        Edit("/set " & IDList(i) & " description """ & NewName.Text & """")
        ' Device and osdevice are rewritten only when the drive text changed. The trailing
        ' backslash is trimmed, so "D:\" becomes partition=D:.
        If NewDrive.Text <> DeviceList(i) Then
            Edit("/set " & IDList(i) & " device partition=" & NewDrive.Text.TrimEnd("\"c))
            Edit("/set " & IDList(i) & " osdevice partition=" & NewDrive.Text.TrimEnd("\"c))
        End If
        RefreshBCD()
        Tab1()
        EntryOS.SelectedIndex = i
        Status("The settings of """ & NewName.Text & """ were saved.")
    End Sub

    Private Sub DriveHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DriveHelp.Click
        MessageBox.Show("The drive letter of the partition that this entry boots from, such as C:" & vbCr & "Changing it moves both the entry's device and its Windows partition there.", "Drive", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '----- Add/Remove Entries: existing entries -----

    Private Sub EntryList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EntryList.SelectedIndexChanged
        ' All three buttons need a selected row, and an empty selection disables them together.
        Dim Selected As Boolean = EntryList.SelectedIndex >= 0
        MoveUp.Enabled = Selected
        Delete.Enabled = Selected
        MoveDown.Enabled = Selected
    End Sub

    ''' <summary>
    ''' Moves the selected row by Offset, and its entry with it, so that Save writes the new order.
    ''' </summary>
    Private Sub MoveEntry(ByVal Offset As Integer)
        ' For example, row 1 with Offset -1 gives j = 0. A move past either end (j < 0 or j >=
        ' TotalNo) leaves everything as it was.
        Dim i As Integer = EntryList.SelectedIndex, j As Integer = i + Offset
        If i < 0 Or j < 0 Or j >= TotalNo Then Exit Sub
        ' Swapping slots i and j in every array keeps each entry's fields together at one index.
        For Each List As String() In Lists()
            Dim Item As String = List(i)
            List(i) = List(j)
            List(j) = Item
        Next
        ' NeoGrub_Index follows its entry, whichever of the two swapped slots it was in.
        If NeoGrub_Index = i Then
            NeoGrub_Index = j
        ElseIf NeoGrub_Index = j Then
            NeoGrub_Index = i
        End If
        ' Only the in-memory order changes here; the store keeps its order until SaveOrder writes
        ' it.
        Tab2()
        EntryList.SelectedIndex = j
    End Sub

    Private Sub MoveUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveUp.Click
        MoveEntry(-1)
    End Sub

    Private Sub MoveDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveDown.Click
        MoveEntry(1)
    End Sub

    Private Sub SaveOrder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveOrder.Click
        ' Joins only the first TotalNo identifiers, in list order, for example "/displayorder
        ' {ntldr} {current}". The empty slots after them are left out.
        Edit("/displayorder " & String.Join(" ", IDList, 0, TotalNo))
        RefreshBCD()
        Tab2()
        Status("The order of the entries was saved.")
    End Sub

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Delete.Click
        Dim i As Integer = EntryList.SelectedIndex
        If i < 0 Then Exit Sub
        ' The name is taken before RefreshBCD clears NameList, because the status text needs it
        ' afterwards.
        Dim Name As String = NameList(i)
        If Not Ask("Are you sure you want to delete the entry """ & Name & """?") Then Exit Sub
        Edit("/delete " & IDList(i))
        RefreshBCD()
        Tab2()
        Status("The entry """ & Name & """ was deleted.")
    End Sub

    '----- Add/Remove Entries: Windows -----

    Private Sub WindowsVersion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WindowsVersion.SelectedIndexChanged
        WindowsAdd.Enabled = WindowsVersion.SelectedIndex >= 0
    End Sub

    Private Sub WindowsAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WindowsAdd.Click
        ' TrimEnd drops the trailing backslash, so "C:\" gives partition=C:, the form bcdedit's
        ' partition= value takes.
        Dim Drive As String = "partition=" & EntryDrive.Text.TrimEnd("\"c)
        Dim ID As String = "{ntldr}"
        ' Row 0 creates a new osloader entry that starts winload.exe. Every other row uses the
        ' fixed {ntldr} identifier.
        If WindowsVersion.SelectedIndex = 0 Then
            ID = CreateEntry(EntryName.Text, "osloader")
            Edit("/set " & ID & " osdevice " & Drive)
            Edit("/set " & ID & " path ""\Windows\system32\winload.exe""")
            Edit("/set " & ID & " systemroot ""\Windows""")
        Else
            'The legacy entry is made once; it starts ntldr, whose own menu is boot.ini.
            Edit("/create {ntldr} /d """ & EntryName.Text & """")
            Edit("/set {ntldr} description """ & EntryName.Text & """")
            Edit("/set {ntldr} path ""\ntldr""")
        End If
        ' Both branches meet here, so device and display order are set the same way for either
        ' identifier.
        Edit("/set " & ID & " device " & Drive)
        Edit("/displayorder " & ID & " /addlast")
        RefreshBCD()
        Tab2()
        Status("Added the entry """ & EntryName.Text & """.")
    End Sub

    Private Sub DriveHelp2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DriveHelp2.Click
        MessageBox.Show("The drive that Windows is installed on, such as C:\" & vbCr & "For Windows NT/2k/XP/2k3 and 95/98/ME, the drive that holds ntldr and boot.ini.", "Drive", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '----- Add/Remove Entries: Linux/BSD -----

    Private Sub lBootloader_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lBootloader.SelectedIndexChanged
        LinuxAdd.Enabled = lBootloader.SelectedIndex >= 0
    End Sub

    Private Sub LinuxAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LinuxAdd.Click
        ' Rows 0, 1 and 2 name the sector file grub, lilo or bsd in the NST folder. The button is
        ' enabled only with a row selected, so the index is never -1.
        AddLoader(LinuxName.Text, New String() {"grub", "lilo", "bsd"}(lBootloader.SelectedIndex), CInt(lDrive.Value), CInt(lPartition.Value))
    End Sub

    Private Sub Drive_number_help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Drive_number_help.Click
        MessageBox.Show("Hard drives are numbered from 0, in the order the BIOS sees them; partitions are numbered from 1." & vbCr & "Pick the partition whose boot sector holds the bootloader.", "Hard Drive and Partition", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '----- Add/Remove Entries: Mac OS X -----

    Private Sub MacVersion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MacVersion.SelectedIndexChanged
        MacAdd.Enabled = MacVersion.SelectedIndex >= 0
    End Sub

    Private Sub Mac_man_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Mac_man.CheckedChanged
        mDrive.Enabled = Mac_man.Checked
        mPartition.Enabled = Mac_man.Checked
    End Sub

    Private Sub MacAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MacAdd.Click
        Dim Drive As Integer = CInt(mDrive.Value), Partition As Integer = CInt(mPartition.Value)
        ' Auto-configure assumes drive 0, partition 2. For MacVersion row 1 it searches the
        ' partition table of drive 0 instead.
        If Mac_auto.Checked Then
            Drive = 0
            Partition = 2
            If MacVersion.SelectedIndex = 1 Then Partition = FindMacPartition()
        End If
        ' Partitions count from 1, so 0 stops the add. It comes from a failed search, or from a
        ' manual value of 0.
        If Partition = 0 Then
            MessageBox.Show("No Mac OS X partition (type 0xAF) was found on the first hard drive. Choose its drive and partition by hand.", "Mac OS X Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        AddLoader(MacName.Text, "mac", Drive, Partition)
    End Sub

    ''' <summary>
    ''' The number of the first partition of type 0xAF (Mac OS X) in the partition table of drive
    ''' 0, or 0 where there is none.
    ''' </summary>
    Private Function FindMacPartition() As Integer
        ' A temporary file receives the sector and is deleted as soon as its bytes are in memory.
        Dim File As String = IO.Path.GetTempFileName()
        Dim Sector As Byte() = ReadSector0(0, File)
        IO.File.Delete(File)
        ' The table starts at byte 446 and holds four 16-byte entries, each with its type byte at
        ' offset 4. For p = 2 that is byte 446 + 32 + 4 = 482, and a match there returns 3.
        For p As Integer = 0 To 3
            ' The length check keeps a short read from indexing past its end.
            If Sector.Length >= 512 AndAlso Sector(446 + 16 * p + 4) = &HAF Then Return p + 1
        Next
        Return 0
    End Function

    Private Sub mDriveHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mDriveHelp.Click
        MessageBox.Show("Hard drives are numbered from 0 and partitions from 1." & vbCr & "Pick the partition that Mac OS X is installed on; auto-configure finds it on the first hard drive.", "Hard Drive and Partition", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '----- Add/Remove Entries: NeoGrub -----

    Private Sub NeoGrub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NeoGrub.Click
        ' The trailing backslash lets the file names be appended directly.
        Dim Folder As String = BootDevice & "\NST\"
        ' One button does both jobs: it removes NeoGrub when an entry for it was found, and
        ' installs it otherwise.
        If NeoGrub_Installed Then
            ' The entry is removed by the index recorded for it, and then its two files are
            ' deleted.
            Edit("/delete " & IDList(NeoGrub_Index))
            IO.File.Delete(Folder & "Stage1")
            IO.File.Delete(Folder & "menu.lst")
            Status("NeoGrub was removed.")
        Else
            IO.Directory.CreateDirectory(Folder)
            ' Stage1 comes from the program's own folder and overwrites any earlier copy.
            IO.File.Copy(IO.Path.Combine(My.Application.Info.DirectoryPath, "Stage1"), Folder & "Stage1", True)
            ' A minimal menu.lst with default 0 and timeout 5, written with LF line ends.
            IO.File.WriteAllText(Folder & "menu.lst", "# NeoGrub configuration file" & vbLf & "default 0" & vbLf & "timeout 5" & vbLf)
            AddBootSector("NeoGrub Bootloader", "\NST\Stage1")
            Status("NeoGrub was installed.")
        End If
        ' The read resets NeoGrub_Installed and NeoGrub_Index, and the store sets them again
        ' before the tab is redrawn.
        RefreshBCD()
        Tab2()
    End Sub

    Private Sub NeoGrub_Config_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NeoGrub_Config.Click
        Run.Run("notepad.exe", """" & BootDevice & "\NST\menu.lst""")
    End Sub

    '----- Advanced Options -----

    Private Sub LHList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LHList.SelectedIndexChanged
        If LHList.SelectedIndex < 0 Then Exit Sub
        ' LHList rows need not match list indexes, so Tab3Count maps the row to the index whose
        ' fields are shown.
        Dim i As Integer = Tab3Count(LHList.SelectedIndex)
        NoDriverVerify.Checked = DriverVerifyList(i) = "Yes"
        ' PAE shows checked only for ForceEnable. NX shows checked for anything but AlwaysOff, so
        ' an entry with no nx value shows NX on.
        PAE.Checked = PAEList(i) = "ForceEnable"
        NX.Checked = NXList(i) <> "AlwaysOff"
        BootDebug.Checked = BootDebugList(i) = "Yes"
        KernelDebug.Checked = KernelDebugList(i) = "Yes"
        SOS.Checked = SOSList(i) = "Yes"
        ' Val reads a missing value as 0. Math.Min caps a stored value above the control's Maximum
        ' so that setting Value does not fail.
        DeductMem.Value = Math.Min(Val(DeductMemList(i)), DeductMem.Maximum)
        LimCPU.Value = Math.Min(Val(LimCPUList(i)), LimCPU.Maximum)
        For Each Option_ As Control In New Control() {NoDriverVerify, PAE, NX, BootDebug, KernelDebug, SOS, DeductMem, LimCPU, AdvancedApply}
            Option_.Enabled = True
        Next
    End Sub

    Private Sub AdvancedApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdvancedApply.Click
        Dim Row As Integer = LHList.SelectedIndex
        ' The row goes through Tab3Count, as in LHList's handler, so the settings reach the same
        ' entry that is shown.
        Dim ID As String = IDList(Tab3Count(Row))
        Edit("/set " & ID & " nointegritychecks " & YesNo(NoDriverVerify.Checked))
        ' Unchecked PAE is written as Default, not as a forced off. NX is written as OptIn when
        ' checked and AlwaysOff when not.
        Edit("/set " & ID & " pae " & If(PAE.Checked, "ForceEnable", "Default"))
        Edit("/set " & ID & " nx " & If(NX.Checked, "OptIn", "AlwaysOff"))
        Edit("/set " & ID & " bootdebug " & YesNo(BootDebug.Checked))
        Edit("/set " & ID & " debug " & YesNo(KernelDebug.Checked))
        Edit("/set " & ID & " sos " & YesNo(SOS.Checked))
        ' A zero deletes removememory (and below, numproc) from the entry rather than writing 0.
        Edit(If(DeductMem.Value = 0, "/deletevalue " & ID & " removememory", "/set " & ID & " removememory " & DeductMem.Value))
        Edit(If(LimCPU.Value = 0, "/deletevalue " & ID & " numproc", "/set " & ID & " numproc " & LimCPU.Value))
        ' Tab3 rebuilds LHList, so the row is selected again, and its checkboxes are filled from
        ' the store as read after the change.
        RefreshBCD()
        Tab3()
        LHList.SelectedIndex = Row
        Status("The advanced options were applied.")
    End Sub

    '----- Manage Bootloader -----

    Private Sub WriteMBR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WriteMBR.Click
        ' Asks first. InstallLH then picks the Vista code or the XP code through MBR.
        If Not Ask("Are you sure you want to write the " & If(InstallLH.Checked, "Windows Vista", "Windows XP") & " bootloader to the MBR?") Then Exit Sub
        If InstallLH.Checked Then
            MBR.WriteLH()
        Else
            MBR.WriteNT()
        End If
        Status("The MBR was written.")
    End Sub

    Private Sub SavePath_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SavePath.TextChanged
        ' Backup and Restore stay disabled until their path box holds text.
        Backup.Enabled = SavePath.Text <> ""
    End Sub

    Private Sub RestorePath_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RestorePath.TextChanged
        Restore.Enabled = RestorePath.Text <> ""
    End Sub

    Private Sub BackupBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackupBrowse.Click
        Using Dialog As New SaveFileDialog
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then SavePath.Text = Dialog.FileName
        End Using
    End Sub

    Private Sub RestoreBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestoreBrowse.Click
        Using Dialog As New OpenFileDialog
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then RestorePath.Text = Dialog.FileName
        End Using
    End Sub

    Private Sub Backup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Backup.Click
        ' Export leaves the store as it was, so no new read is needed; import below changes it, so
        ' that handler reads again.
        Edit("/export """ & SavePath.Text & """")
        Status("The settings were backed up to " & SavePath.Text & ".")
    End Sub

    Private Sub Restore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Restore.Click
        Edit("/import """ & RestorePath.Text & """")
        RefreshBCD()
        Status("The settings were restored from " & RestorePath.Text & ".")
    End Sub

    '----- Utilities -----

    'Each utility: the program, its arguments, its name and what it does, in the order of UtilityButtons.
    Private ReadOnly UtilityInfo As String(,) = { _
        {"msinfo32.exe", "", "System Information", "Shows the hardware, drivers and software of this computer."}, _
        {"rstrui.exe", "", "System Restore", "Returns the system files and settings to an earlier restore point."}, _
        {"powershell.exe", "", "PowerShell", "Opens the Windows PowerShell command console."}, _
        {"TweakVI.exe", "", "TweakVI", "Tunes the settings, services and performance of Windows Vista."}, _
        {"control.exe", "wscui.cpl", "Security Center", "Shows the firewall, update and virus protection state of Windows."}, _
        {"control.exe", "", "Control Panel", "Opens the Windows Control Panel."}}

    ''' <summary>
    ''' Button i here belongs to row i of UtilityInfo, so both must keep the same order.
    ''' </summary>
    Private Function UtilityButtons() As Object()
        Return New Object() {SystemInfo, SystemRestore, PowerConsole, TweakVI, SecurityCenter, ControlPanel}
    End Function

    Private Sub Utility_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemInfo.Click, SystemRestore.Click, PowerConsole.Click, TweakVI.Click, SecurityCenter.Click, ControlPanel.Click
        ' The handler is bound only to these six buttons, so IndexOf always finds the sender.
        Dim i As Integer = Array.IndexOf(UtilityButtons(), sender)
        ' Column 0 is the program and column 1 its arguments; Security Center, for example, runs
        ' control.exe with wscui.cpl.
        Run.Run(UtilityInfo(i, 0), UtilityInfo(i, 1))
        Status("Started " & UtilityInfo(i, 2) & ".")
    End Sub

    Private Sub Utility_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles SystemInfo.MouseEnter, SystemRestore.MouseEnter, PowerConsole.MouseEnter, TweakVI.MouseEnter, SecurityCenter.MouseEnter, ControlPanel.MouseEnter
        Dim i As Integer = Array.IndexOf(UtilityButtons(), sender)
        UtilityName.Text = UtilityInfo(i, 2)
        UtilityDescription.Text = UtilityInfo(i, 3)
    End Sub

    '----- File menu: updates -----

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates(False)
    End Sub

    Private Sub CheckForUpdates(ByVal Quiet As Boolean)
        ' A check already running is left alone; a second RunWorkerAsync would fail, and
        ' QuietUpdate would be overwritten mid-check.
        If UpdateChecker.IsBusy Then Exit Sub
        QuietUpdate = Quiet
        Progress.Visible = True
        ' The address goes in as the worker's argument, so DoWork reads no settings itself.
        UpdateChecker.RunWorkerAsync(My.Settings.UpdateURI)
    End Sub

    Private Sub UpdateChecker_DoWork(ByVal sender As Object, ByVal e As ComponentModel.DoWorkEventArgs) Handles UpdateChecker.DoWork
        Using Client As New Net.WebClient
            ' Runs on the worker thread. The reply is trimmed and parsed as a Version, and any
            ' network or parse failure reaches RunWorkerCompleted as e.Error.
            e.Result = New Version(Client.DownloadString(CStr(e.Argument)).Trim())
        End Using
    End Sub

    Private Sub UpdateChecker_RunWorkerCompleted(ByVal sender As Object, ByVal e As ComponentModel.RunWorkerCompletedEventArgs) Handles UpdateChecker.RunWorkerCompleted
        ' The progress bar is hidden on every outcome, before the error check.
        Progress.Visible = False
        If e.Error IsNot Nothing Then
            If Not QuietUpdate Then MessageBox.Show("EasyBCD could not check for updates: " & e.Error.Message, "Check for Updates", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' LastUpdate moves only on success, so a failed automatic check is due again at the next
        ' start.
        My.Settings.LastUpdate = Now
        ' Version compares part by part: 1.7.10 is newer than 1.7.9, which a plain string
        ' comparison would get wrong.
        If CType(e.Result, Version) > My.Application.Info.Version Then
            MessageBox.Show("EasyBCD " & e.Result.ToString() & " is available; this is version " & My.Application.Info.Version.ToString() & ". Get it from the Help menu's Documentation page.", "New Version Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not QuietUpdate Then
            MessageBox.Show("You have the newest version of EasyBCD.", "No Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Status("Checked for updates.")
    End Sub

    '----- Tools menu -----

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Using Dialog As New Form, Grid As New PropertyGrid
            Dialog.Text = "EasyBCD Options"
            Dialog.Size = New Size(400, 500)
            Grid.Dock = DockStyle.Fill
            ' Only settings marked user-scoped are shown in the grid.
            Grid.BrowsableAttributes = New ComponentModel.AttributeCollection(New Configuration.UserScopedSettingAttribute())
            Grid.SelectedObject = My.Settings
            Dialog.Controls.Add(Grid)
            Dialog.ShowDialog(Me)
        End Using
        ' The settings are saved however the dialog was closed, and then applied at once.
        My.Settings.Save()
        ApplySettings()
        Status("The options were saved.")
    End Sub

    Private Sub EditLegacyEntriesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditLegacyEntriesToolStripMenuItem.Click
        Run.Run("notepad.exe", """" & My.Settings.LegacyIni & """")
    End Sub

    Private Sub RestartComputerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestartComputerToolStripMenuItem.Click
        ' -r -t 0 restarts with no delay, and only after the user confirms.
        If Ask("Are you sure you want to restart the computer now?") Then Run.Run("shutdown.exe", "-r -t 0")
    End Sub

    '----- Help menu -----

    Private Sub Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentationToolStripMenuItem.Click, SupportToolStripMenuItem.Click, SubmitABugToolStripMenuItem.Click
        ' Documentation is the default address; the other two menu items replace it.
        Dim Address As String = My.Settings.DocumentationURI
        If sender Is SupportToolStripMenuItem Then Address = My.Settings.SupportURI
        If sender Is SubmitABugToolStripMenuItem Then Address = My.Settings.BugURI
        Run.Run("explorer.exe", Address)
    End Sub

    Private Sub PrivacyPolicyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrivacyPolicyToolStripMenuItem.Click
        MessageBox.Show("EasyBCD contacts no one but for the update check, which reads the newest version number from " & My.Settings.UpdateURI & ". It sends nothing about you or your computer.", "Privacy Policy", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show(My.Application.Info.Title & " " & My.Application.Info.Version.ToString() & vbCr & "Reads and edits the Windows Vista boot configuration store.", "About EasyBCD", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
