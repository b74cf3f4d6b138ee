''' <summary>
''' Turns the text that bcdedit writes to standard output into the shared per-entry lists on the
''' EasyBCD form, and shows a summary or the raw text in a RichTextBox. Parse reads a stream that an
''' earlier RedirectRun call left open in Pr. Global settings come first, then one block per boot
''' entry; each entry's identifier line advances EasyBCD.TotalNo, and later fields in that block are
''' stored at TotalNo - 1. Spit starts its own bcdedit /enum run and copies the lines as they are.
''' Both dispose the stream and Pr when they finish, so every later read needs a new RedirectRun.
''' </summary>
Module Parser
    ''' <summary>
    ''' Reads the output of the process already started in Pr, so RedirectRun must run first. The
    ''' summary is fed by two loops: the global settings come before the first entry's header, and
    ''' the per-entry fields come after it.
    ''' </summary>
    Public Sub Parse(ByVal TextBox As RichTextBox)
        Dim line As String
        Dim P As IO.StreamReader = Pr.StandardOutput
        TextBox.Text = ""
        Do
            line = P.ReadLine
            If line Is Nothing Then Exit Do
            ' These two messages mean the store could not be read. The line after them decides the
            ' outcome: access denied, or an offer to rewrite the MBR. Every branch ends with End,
            ' which closes the application.
            If line.StartsWith("The boot configuration data store could not be opened.") Or line.StartsWith("There was an error enumerating the boot configuration data entries.") Then
                line = P.ReadLine
                If line.StartsWith("Access is denied") Then
                    MessageBox.Show("Cannot access BCD Registry - Access is denied." & vbCr & vbCr & _
                                    "Please right-click the EasyBCD shortcut, and select 'Run as Administrator' to try again.", "Error Accessing BCD Registry!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                Else
                    'Try to re-install the MBR
                    Dim rez As DialogResult = MessageBox.Show("It seems that you're using Windows XP, and the Windows Vista BCD hasn't been properly installed. Would you like to configure it now?", "Install the Windows Vista Bootloader?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If rez = Windows.Forms.DialogResult.Yes Then
                        rez = MessageBox.Show("Warning! " & vbCr & vbCr & "Are you sure you want to install the Windows Vista bootloader? You must have Vista installed on your hard drive somewhere for this step to succeed, or else you will not be able to boot into Windows. Did you used to have the Windows Vista bootloader installed?", "Warning!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If rez = Windows.Forms.DialogResult.Yes Then
                            MBR.WriteLH()
                            MessageBox.Show("EasyBCD has rewritten your MBR. In order for the changes to take effect, EasyBCD will now close. Please restart EasyBCD at your convenience to begin the ultimate Vista bootloader customization process", "MBR Successfully Installed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End
                        Else
                            MessageBox.Show("No action has been taken.", "Action Canceled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End
                        End If
                    Else
                        MessageBox.Show("No action has been taken.", "Action Canceled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End
                    End If
                End If
            End If
            If line.StartsWith("default") Then
                ' The code expects each value to start at character 24, after the padded label, so
                ' Remove(0, 24) leaves only the value. For example, a timeout line padded out to
                ' 24 characters and followed by 30 leaves "30". At this point DefaultEntry holds
                ' an identifier; the loop after parsing replaces it with a name.
                line = line.Remove(0, 24)
                EasyBCD.DefaultEntry = line
            End If
            If line.StartsWith("device") Then
                line = line.Remove(0, 24)
                ' For example, "partition=C:" is stored as "C:". Tab2 later uses it to build the
                ' path of menu.lst.
                EasyBCD.BootDevice = line.Replace("partition=", "")
            End If
            If line.StartsWith("timeout") Then
                line = line.Remove(0, 24)
                ' CInt throws if the value part is not a whole number.
                EasyBCD.CurTimeOut = CInt(line)
            End If
        Loop Until line = "Windows Boot Loader" Or line = "Windows Legacy OS Loader" Or line = "Real-mode Boot Sector"
        ' The header line that ended the first loop arrives here first and matches no field. Each
        ' line is tested against every prefix, but only after its value has been cut out of the
        ' line.
        Do Until line Is Nothing
            If line.StartsWith("identifier") Then
                line = line.Remove(0, 24)
                ' An identifier opens a new entry. Every other field writes at TotalNo - 1, so a
                ' field that comes before the first identifier would use index -1.
                EasyBCD.IDList(EasyBCD.TotalNo) = line
                EasyBCD.TotalNo += 1
            End If
            If line.StartsWith("device") Then
                line = line.Remove(0, 24)
                ' For example, "unknown" becomes "Deleted Partition" and "boot" becomes "Active
                ' Boot Partition". Otherwise the 10 characters of "partition=" are dropped, so
                ' "partition=D:" becomes "D:".
                If line.StartsWith("unkno") Then
                    line = "Deleted Partition"
                ElseIf line.StartsWith("boot") Then
                    line = "Active Boot Partition"
                Else : line = line.Remove(0, 10)
                End If
                EasyBCD.DeviceList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("path") Then
                line = line.Remove(0, 24)
                EasyBCD.PathList(EasyBCD.TotalNo - 1) = line
                ' A path of \NST\Stage1 marks the NeoGrub entry. Its index is kept for later use.
                If line = "\NST\Stage1" Then
                    EasyBCD.NeoGrub_Installed = True
                    EasyBCD.NeoGrub_Index = EasyBCD.TotalNo - 1
                End If
            End If
            If line.StartsWith("description") Then
                line = line.Remove(0, 24)
                EasyBCD.NameList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("osdevice") Then
                line = line.Remove(0, 24)
                If line.StartsWith("unkno") Then
                    line = "Deleted Partition"
                ElseIf line.StartsWith("boot") Then
                    line = "Active Boot Partition"
                Else : line = line.Remove(0, 10)
                End If
                ' This check only works if the entry's path line came before its osdevice line.
                ' For \ntldr entries the partition is replaced with "N/A".
                If EasyBCD.PathList(EasyBCD.TotalNo - 1) = "\ntldr" Then line = "N/A"
                EasyBCD.OSDeviceList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("systemroot") Then
                line = line.Remove(0, 24)
                EasyBCD.RootList(EasyBCD.TotalNo - 1) = line
                ' As with osdevice, \ntldr entries show "N/A", but only if their path was already
                ' read.
                If EasyBCD.PathList(EasyBCD.TotalNo - 1) = "\ntldr" Then EasyBCD.RootList(EasyBCD.TotalNo - 1) = "N/A"
            End If
            If line.StartsWith("pae") Then
                line = line.Remove(0, 24)
                EasyBCD.PAEList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("nx") Then
                line = line.Remove(0, 24)
                EasyBCD.NXList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("sos") Then
                line = line.Remove(0, 24)
                EasyBCD.SOSList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("debug") Then
                line = line.Remove(0, 24)
                EasyBCD.KernelDebugList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("bootdebug") Then
                line = line.Remove(0, 24)
                EasyBCD.BootDebugList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("nointegritychecks") Then
                line = line.Remove(0, 24)
                EasyBCD.DriverVerifyList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("removememory") Then
                line = line.Remove(0, 24)
                EasyBCD.DeductMemList(EasyBCD.TotalNo - 1) = line
            End If
            If line.StartsWith("numproc") Then
                line = line.Remove(0, 24)
                EasyBCD.LimCPUList(EasyBCD.TotalNo - 1) = line
            End If
            line = P.ReadLine
        Loop
        Dim i As Integer
        ' Finds the entry whose identifier matches the default and switches DefaultEntry to that
        ' entry's description. If nothing matches, the identifier stays in place.
        For i = 0 To EasyBCD.TotalNo - 1
            If EasyBCD.IDList(i) = EasyBCD.DefaultEntry Then
                EasyBCD.DefaultEntry = EasyBCD.NameList(i)
                Exit For
            End If
        Next
        line = Nothing
        ' Releases the redirected stream and the process, so Pr cannot be read again until
        ' RedirectRun runs again.
        P.Dispose()
        P.Close()
        Pr.Dispose()
        Pr.Close()
        If EasyBCD.TotalNo = 1 Then
            TextBox.Text = "There is one entry in the Vista Bootloader."
        Else : TextBox.Text = "There are a total of " & EasyBCD.TotalNo & " entries listed in the Vista Bootloader."
        End If
        TextBox.AppendText(vbCr & "Bootloader TimeOut: " & EasyBCD.CurTimeOut & " seconds.")
        TextBox.AppendText(vbCr & "Default OS: " & EasyBCD.DefaultEntry)
        For i = 0 To EasyBCD.TotalNo - 1
            ' A backslash is added after the drive, so "C:" is shown as "C:\".
            TextBox.AppendText(vbCr & vbCr & "Entry #" & i + 1 & vbCr & vbCr & "Name:  " & EasyBCD.NameList(i) & vbCr & "BCD ID:  " & EasyBCD.IDList(i) & vbCr & "Drive:  " & EasyBCD.DeviceList(i) & "\" & vbCr & "Bootloader Path:  " & EasyBCD.PathList(i) & vbCr & "Windows Directory:  " & EasyBCD.RootList(i))
        Next
    End Sub

    Public Sub Spit(ByVal Textbox As RichTextBox)
        ' This call starts a fresh bcdedit run, so Spit does not need an earlier RedirectRun.
        RedirectRun(BCD.BCDedit, "/enum")
        Textbox.Text = Nothing
        Dim P As IO.StreamReader = Pr.StandardOutput
        Dim line As String = Nothing
        ' The first line read is thrown away, and the second read overwrites it before the loop
        ' shows anything.
        line = P.ReadLine
        line = P.ReadLine
        Do Until line Is Nothing
            Textbox.AppendText(line & vbCr)
            line = P.ReadLine
        Loop
        P.Close()
        P.Dispose()
        Pr.Dispose()
        Pr.Close()
    End Sub
End Module
