'Writing the MBR, backup and restore, and the utilities.
Public Class ManageTests

    <Fact>
    Public Sub WriteMbrWritesTheCheckedBootCodeOnceConfirmed()
        Dim Form = Start()
        Form.ManageBootloader.PerformClick()
        ' The first click is answered No, and the expected log has only two lines, so the refusal
        ' must start nothing.
        Answer(DialogResult.No)
        Form.WriteMBR.PerformClick()
        Answer(DialogResult.Yes)
        Form.WriteMBR.PerformClick()
        ' With the NT box checked, the next confirmed write records the /nt52 run after the /nt60
        ' run already logged.
        Form.InstallNT.Checked = True
        Answer(DialogResult.Yes)
        Form.WriteMBR.PerformClick()
        Assert.Equal("bootsect.exe /nt60 ALL" & vbLf & "bootsect.exe /nt52 ALL" & vbLf, Recorded())
    End Sub

    <Fact>
    Public Sub ARestoreBringsBackTheStoreThatWasBackedUp()
        Dim Form = Start()
        Dim Saved = IO.Path.Combine(Folder, "backup.bcd")
        Form.ManageBootloader.PerformClick()
        ' Both buttons stay disabled while their path boxes are empty, and typing a save path is
        ' enough to enable Backup.
        Assert.False(Form.Backup.Enabled Or Form.Restore.Enabled)
        Form.SavePath.Text = Saved
        Assert.True(Form.Backup.Enabled)
        Form.Backup.PerformClick()
        ' The store is changed only after the backup, so finding {ntldr} again proves the restore
        ' and the re-read that gives 2 entries.
        Listing("/delete {ntldr}")
        Form.RestorePath.Text = Saved
        Form.Restore.PerformClick()
        Assert.Contains("identifier              {ntldr}", Listing())
        Assert.Equal(2, Form.TotalNo)
    End Sub

    <Fact>
    Public Sub UtilitiesStartAndDescribeThemselves()
        Dim Form = Start()
        Form.Utilities.PerformClick()
        Dim Buttons = {Form.SystemInfo, Form.SystemRestore, Form.PowerConsole, Form.TweakVI, Form.SecurityCenter, Form.ControlPanel}
        For Each Button In Buttons
            Button.PerformClick()
        Next
        For Each Line In {"msinfo32.exe", "rstrui.exe", "powershell.exe", "TweakVI.exe", "control.exe wscui.cpl", "control.exe"}
            AssertRecorded(Line)
        Next
        ' OnMouseEnter is protected, so reflection is used to raise a hover on the Security Center
        ' button, which fills in the name and description.
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.SecurityCenter, {EventArgs.Empty})
        Assert.Equal("Security Center", Form.UtilityName.Text)
        Assert.NotEqual("", Form.UtilityDescription.Text)
    End Sub
End Class
