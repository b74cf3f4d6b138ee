''' <summary>
''' Refreshes each tab's controls from the lists that Parser filled on the EasyBCD form. Tab0
''' reloads the data, and the other tabs build list boxes and set which controls are enabled.
''' Tab3Count connects rows in LHList back to entry indices.
''' </summary>
Module TabRules
    ''' <summary>
    ''' VB arrays are declared by upper bound, so this one has 26 slots (0 to 25), one per entry
    ''' listed in LHList.
    ''' </summary>
    Public Tab3Count(25) As Integer

    Public Sub Tab0()
        ' In detailed mode the raw bcdedit text is shown. Otherwise the parsed summary is rebuilt.
        If EasyBCD.Detailed.Checked = True Then
            Spit(EasyBCD.BCDbox)
        Else
            EasyBCD.RefreshBCD()
        End If
    End Sub

    Public Sub Tab1()
        EasyBCD.DefaultOS.Items.Clear()
        EasyBCD.EntryOS.Items.Clear()
        Dim i As Integer
        For i = 0 To EasyBCD.TotalNo - 1
            EasyBCD.DefaultOS.Items.Add(EasyBCD.NameList(i))
            EasyBCD.EntryOS.Items.Add(EasyBCD.NameList(i))
        Next
        ' This works because Parse has already changed DefaultEntry from an identifier to an entry
        ' name, which matches the list items.
        EasyBCD.DefaultOS.SelectedItem = EasyBCD.DefaultEntry
        EasyBCD.BootTimeout.Value = EasyBCD.CurTimeOut
        Try
            ' With no entries, setting index 0 throws, and the exception is swallowed.
            ' SelectedIndex then stays -1, so the check below disables the editing controls.
            EasyBCD.EntryOS.SelectedIndex = 0
        Catch ex As Exception : End Try
        If EasyBCD.EntryOS.SelectedIndex <> 0 Then
            EasyBCD.NewDrive.Text = ""
            EasyBCD.NewName.Text = ""
            EasyBCD.NewDrive.Enabled = False
            EasyBCD.NewName.Enabled = False
            EasyBCD.EntrySettings.Enabled = False
        End If
    End Sub

    Public Sub Tab2()
        EasyBCD.EntryList.Items.Clear()
        Dim i As Integer
        For i = 0 To EasyBCD.TotalNo - 1
            EasyBCD.EntryList.Items.Add(EasyBCD.NameList(i))
        Next
        ' These buttons start disabled until a row is selected, also when there are no entries.
        EasyBCD.MoveUp.Enabled = False
        EasyBCD.Delete.Enabled = False
        EasyBCD.MoveDown.Enabled = False
        ' The NeoGrub flag and BootDevice both come from Parse. For example, "C:" gives the path
        ' C:\NST\menu.lst.
        If EasyBCD.NeoGrub_Installed = True Then
            EasyBCD.NGTalk.Text = "NeoGrub is currently installed. The boot configuration file is located at " & EasyBCD.BootDevice & "\NST\menu.lst - Use the Configure button below to modify it."
            EasyBCD.NeoGrub.Text = "    Remove NeoGrub"
            EasyBCD.NeoGrub.Image = My.Resources.cog_delete
            EasyBCD.NeoGrub_Config.Enabled = True
        Else
            EasyBCD.NGTalk.Text = "If you don't have Grub or LILO already installed to the bootsector, you can use the NeoGrub Loader to boot into Linux, SkyOS, or BSD from Windows."
            EasyBCD.NeoGrub.Text = "   Install NeoGrub"
            EasyBCD.NeoGrub.Image = My.Resources.cog
            EasyBCD.NeoGrub_Config.Enabled = False
        End If
    End Sub

    Public Sub Tab3()
        EasyBCD.ResetTab3()
        Dim i As Integer
        Dim ii As Integer = 0 'For non ntldr entries
        EasyBCD.LHList.Items.Clear()
        For i = 0 To EasyBCD.TotalNo - 1
            If EasyBCD.PathList(i) <> "\ntldr" Then
                EasyBCD.LHList.Items.Add(EasyBCD.NameList(i))
                ' For example, entries [A (\ntldr), B, C] give the rows B and C, with Tab3Count(0)
                ' = 1 and Tab3Count(1) = 2.
                Tab3Count(ii) = i
                ii += 1
            End If
        Next
        Try
            EasyBCD.LHList.SelectedIndex = 0
        Catch ex As Exception : End Try
        ' The list is empty only when every entry uses \ntldr. Then index 0 cannot be selected,
        ' and the advanced options are disabled.
        If EasyBCD.LHList.SelectedIndex <> 0 Then
            EasyBCD.NoDriverVerify.Enabled = False
            EasyBCD.NX.Enabled = False
            EasyBCD.LimCPU.Enabled = False
            EasyBCD.DeductMem.Enabled = False
            EasyBCD.PAE.Enabled = False
            EasyBCD.BootDebug.Enabled = False
            EasyBCD.KernelDebug.Enabled = False
            EasyBCD.SOS.Enabled = False
            EasyBCD.AdvancedApply.Enabled = False
        End If
    End Sub

    Public Sub Tab4()
        ' Backup and restore stay off until a path is chosen again.
        EasyBCD.Backup.Enabled = False
        EasyBCD.Restore.Enabled = False
        EasyBCD.SavePath.Text = ""
    End Sub

    Public Sub Tab5()
        EasyBCD.UtilityName.Text = ""
        EasyBCD.UtilityDescription.Text = ""
    End Sub

End Module
