'The update check, Options, automated backup, and the Tools and Help menus.
Public Class MenuTests
    ''' <summary>
    ''' The version text sent to every request; it is read again for each response, so a test can
    ''' change it between two checks.
    ''' </summary>
    Private Served As String

    ''' <summary>
    ''' Starts a server on 127.0.0.1 that answers each request with the version text in Served.
    ''' </summary>
    Private Function Serve(ByVal Listener As Net.HttpListener) As String
        ' Random.Next excludes its upper bound, so the port lies in 20000 to 59999. A port already
        ' in use makes Listener.Start throw and fails the test.
        Dim Port As Integer = New Random().Next(20000, 60000)
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Listener.Start()
        ' Answer is declared first so the lambda can refer to itself: each response re-arms
        ' BeginGetContext, and the listener keeps serving until the Using block disposes it.
        Dim Answer As AsyncCallback = Nothing
        Answer = Sub(Result)
                     Dim Context = Listener.EndGetContext(Result)
                     Dim Bytes = Text.Encoding.ASCII.GetBytes(Served)
                     Context.Response.ContentLength64 = Bytes.Length
                     Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
                     Context.Response.Close()
                     Listener.BeginGetContext(Answer, Nothing)
                 End Sub
        Listener.BeginGetContext(Answer, Nothing)
        ' The listener answers any path, so the file name only has to match what the update check
        ' asks for.
        Return "http://127.0.0.1:" & Port & "/EasyBCD.ver"
    End Function

    Private Sub AwaitUpdateCheck(ByVal Form As Global.EasyBCD.EasyBCD)
        Dim Until As Date = Now.AddSeconds(20)
        ' Wait pumps the message loop so the background check can finish and the queued Answer can
        ' close its dialog. The loop gives up after 20 seconds, and the final 300 ms covers the
        ' dialog that comes after Progress hides.
        Do While Form.Progress.Visible And Now < Until
            Wait(50)
        Loop
        Wait(300)
    End Sub

    <Fact>
    Public Sub UpdateChecksTellANewerVersionFromTheSameOne()
        Using Listener As New Net.HttpListener
            Served = "99.0"
            Dim Form = Start(Setup:=Sub()
                                        Settings("UpdateURI") = Serve(Listener)
                                        Settings.AutoUpdate = True
                                    End Sub)
            Answer(DialogResult.OK)
            AwaitUpdateCheck(Form)
            Assert.Equal({"New Version Available"}, Dialogs)
            ' A completed check must store its time in LastUpdate.
            Assert.True(Settings.LastUpdate > Now.AddMinutes(-1))
            ' When the program's own version is served, the menu check reports No Updates. Dialogs
            ' is not cleared between the two checks, so it holds both captions.
            Served = Global.EasyBCD.My.MyProject.Application.Info.Version.ToString()
            Answer(DialogResult.OK)
            Form.CheckForUpdatesToolStripMenuItem.PerformClick()
            AwaitUpdateCheck(Form)
            Assert.Equal({"New Version Available", "No Updates"}, Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub NoCheckIsMadeAtStartBeforeTheIntervalHasPassed()
        Dim Form = Start(Setup:=Sub()
                                    Settings("UpdateURI") = "http://127.0.0.1:9/EasyBCD.ver"
                                    Settings.AutoUpdate = True
                                    ' The last check was six days ago, and the assertion requires
                                    ' that no check starts at launch, so the port-9 address is
                                    ' never called.
                                    Settings.LastUpdate = Now.AddDays(-6)
                                End Sub)
        Assert.False(Form.UpdateChecker.IsBusy)
    End Sub

    <Fact>
    Public Sub OptionsAreSavedAndApplied()
        Dim Form = Start()
        WhenDialog(Sub(Dialog)
                       ' The Options dialog is taken to hold a PropertyGrid over the settings as
                       ' its first control. Setting WordWrap there and closing the dialog acts as
                       ' the user's edit.
                       Dim Grid = CType(Dialog.Controls(0), PropertyGrid)
                       CType(Grid.SelectedObject, Global.EasyBCD.My.MySettings).WordWrap = True
                       Dialog.Close()
                   End Sub)
        Form.OptionsToolStripMenuItem.PerformClick()
        Assert.True(Form.BCDbox.WordWrap)
        ' Reload re-reads the stored settings, so WordWrap being true proves it was saved, and
        ' LegacyIni must keep its default.
        Settings.Reload()
        Assert.True(Settings.WordWrap)
        Assert.Equal("C:\Boot.ini", Settings.LegacyIni)
    End Sub

    <Fact>
    Public Sub TheWindowKeepsItsSizeWhereAsked()
        Dim Form = Start(Setup:=Sub()
                                    Settings.WindowSave = True
                                    Settings.WindowWidth = 700
                                End Sub)
        ' With WindowSave on, the stored width is applied at start and the height is written back
        ' when the form closes.
        Assert.Equal(700, Form.Width)
        Form.Height = 500
        Form.Close()
        Assert.Equal(500, Settings.WindowHeight)
    End Sub

    <Fact>
    Public Sub AnAutomatedBackupIsMadeOnlyWhenDue()
        Dim Backups = IO.Path.Combine(IO.Path.GetTempPath(), "easybcd-backups")
        ' The backup folder is cleared first, because Start removes only Folder and never this
        ' directory.
        If IO.Directory.Exists(Backups) Then IO.Directory.Delete(Backups, True)
        Dim Setup = Sub()
                        Settings.BackupEnabled = True
                        Settings.BackupDirectory = Backups
                    End Sub
        Start(Setup:=Setup)
        Dim Made = IO.Directory.GetFiles(Backups)
        Assert.Equal(1, Made.Length)
        ' Byte 466 is the type byte of the second MBR partition entry, so the backup must hold a
        ' copy of the disk's boot sector.
        Assert.Equal(&HAF, IO.File.ReadAllBytes(Made(0))(446 + 16 + 4))
        Start(Setup:=Setup)
        ' The second start uses the same settings and folder and must not add a second backup.
        Assert.Equal(1, IO.Directory.GetFiles(Backups).Length)
    End Sub

    <Fact>
    Public Sub ToolsAndHelpMenusStartTheirProgramsAndSpeak()
        Dim Form = Start()
        Form.EditLegacyEntriesToolStripMenuItem.PerformClick()
        AssertRecorded("notepad.exe C:\Boot.ini")
        ' Restart asks for confirmation, which adds the "EasyBCD" caption; the documentation and
        ' bug links open no dialog, leaving three captions.
        Answer(DialogResult.Yes)
        Form.RestartComputerToolStripMenuItem.PerformClick()
        AssertRecorded("shutdown.exe -r -t 0")
        Form.DocumentationToolStripMenuItem.PerformClick()
        AssertRecorded("explorer.exe " & Settings.DocumentationURI)
        Form.SubmitABugToolStripMenuItem.PerformClick()
        AssertRecorded("explorer.exe " & Settings.BugURI)
        Answer(DialogResult.OK)
        Form.PrivacyPolicyToolStripMenuItem.PerformClick()
        Answer(DialogResult.OK)
        Form.AboutToolStripMenuItem.PerformClick()
        Assert.Equal({"EasyBCD", "Privacy Policy", "About EasyBCD"}, Dialogs)
    End Sub
End Class
