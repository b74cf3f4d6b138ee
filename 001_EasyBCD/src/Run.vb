''' <summary>
''' Starts external programs in three ways. InvisibleRun hides the program and blocks until it
''' exits. RedirectRun stores the process in the shared Pr with its output captured, for Parser to
''' read. Run launches the program and returns without waiting.
''' </summary>
Module Run
    Public Pr As New Process

    Public Sub InvisibleRun(ByVal exe As String, ByVal Arguments As String)
        Dim p As New Process
        p.StartInfo.FileName = exe
        p.StartInfo.Arguments = Arguments
        p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        p.StartInfo.CreateNoWindow = True
        p.Start()
        p.WaitForExit()
        p.Dispose()
    End Sub

    Public Sub RedirectRun(ByVal exe As String, Optional ByVal Arguments As String = "") 'For Parsing
        Try
            Pr = New Process
            Pr.StartInfo.FileName = exe
            Pr.StartInfo.Arguments = Arguments
            Pr.StartInfo.UseShellExecute = False
            Pr.StartInfo.RedirectStandardOutput = True
            Pr.StartInfo.RedirectStandardError = True
            Pr.StartInfo.CreateNoWindow = True
            Pr.Start()
            ' Waits at most 5000 ms and then returns even if the program is still running. The
            ' captured output stays available through Pr.StandardOutput.
            Pr.WaitForExit(5000)
        Catch ex As Exception
            ' If the start fails, Pr still holds the new, unstarted process, so a later read of
            ' its output fails.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Sub Run(ByVal exe As String, Optional ByVal arguments As String = "")
        Try
            Pr = New Process
            Pr.StartInfo.FileName = exe
            Pr.StartInfo.Arguments = arguments
            Pr.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Dispose only frees this handle. The launched program keeps running.
        Pr.Dispose()
    End Sub

End Module
