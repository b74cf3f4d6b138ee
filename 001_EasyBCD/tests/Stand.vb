''' <summary>
''' Starts the program's form as the program does, in a run folder of its own with the stand-ins
''' of stubs/ and a fresh copy of a store, and answers its dialogs.
''' </summary>
Module Stand
    Public ReadOnly Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs"))
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "easybcd-tests")
    Public ReadOnly Log As String = IO.Path.Combine(Folder, "stubs.log")
    Public ReadOnly Settings As Global.EasyBCD.My.MySettings = Global.EasyBCD.My.MySettings.Default
    Public Dialogs As New List(Of String)
    Private Pending As Timer

    ''' <summary>
    ''' Shows the form on a copy of Store (a file of stubs/, else a path), once Setup has changed
    ''' the settings that the start reads.
    ''' </summary>
    Public Function Start(Optional ByVal Store As String = "sample-store.json", Optional ByVal Setup As Action = Nothing) As Global.EasyBCD.EasyBCD
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        IO.Directory.CreateDirectory(Folder)
        IO.File.Copy(IO.Path.Combine(Stubs, Store), IO.Path.Combine(Folder, "store.json"))
        IO.File.Copy(IO.Path.Combine(Stubs, "bcdedit.exe"), IO.Path.Combine(Folder, "bcdedit.exe"))
        Environment.SetEnvironmentVariable("BCDEDIT_STORE", IO.Path.Combine(Folder, "store.json"))
        Environment.SetEnvironmentVariable("STUBS_LOG", Log)
        Environment.SetEnvironmentVariable("DD_DISKS", IO.Path.Combine(Stubs, "disks"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Stubs) Then Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = Folder
        Settings.Reset()
        If Setup IsNot Nothing Then Setup()
        Dialogs.Clear()
        If Pending IsNot Nothing Then Pending.Dispose()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Global.EasyBCD.My.MyProject.Forms.EasyBCD = Nothing
        Dim Form As Global.EasyBCD.EasyBCD = Global.EasyBCD.My.MyProject.Forms.EasyBCD
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>
    ''' Does Action to the next dialog that opens, once: its caption is kept in Dialogs.
    ''' </summary>
    Public Sub WhenDialog(ByVal Action As Action(Of Form))
        Dim Timer As New Timer With {.Interval = 50}
        Pending = Timer
        AddHandler Timer.Tick, Sub()
                                   For Each Open As Form In Application.OpenForms
                                       If Open.Modal Then
                                           Timer.Dispose()
                                           Dialogs.Add(Open.Text)
                                           Action(Open)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Timer.Start()
    End Sub

    Public Sub Answer(ByVal Result As DialogResult)
        WhenDialog(Sub(Dialog) Dialog.DialogResult = Result)
    End Sub

    ''' <summary>
    ''' Lets the form's timers, background work and dialogs run for Milliseconds.
    ''' </summary>
    Public Sub Wait(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' What the stand-in bcdedit now lists of the store, or says to other Arguments.
    ''' </summary>
    Public Function Listing(Optional ByVal Arguments As String = "/enum") As String
        Dim Process As Process = Diagnostics.Process.Start(New ProcessStartInfo(IO.Path.Combine(Folder, "bcdedit.exe"), Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Listing = Process.StandardOutput.ReadToEnd()
        Process.WaitForExit()
    End Function

    ''' <summary>
    ''' Waits until the stand-ins of the programs started have recorded Line.
    ''' </summary>
    Public Sub AssertRecorded(ByVal Line As String)
        Dim Until As Date = Now.AddSeconds(10)
        Do Until Now > Until OrElse (Recorded().Contains(Line & vbLf))
            Threading.Thread.Sleep(50)
        Loop
        Assert.Contains(Line & vbLf, Recorded())
    End Sub

    Public Function Recorded() As String
        Return If(IO.File.Exists(Log), IO.File.ReadAllText(Log), "")
    End Function
End Module
