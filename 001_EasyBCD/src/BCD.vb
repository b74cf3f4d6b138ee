Module BCD
    ''' <summary>
    ''' The path of bcdedit. It lies in the system folder; where it is missing there, the form asks
    ''' for it with its FileFinder dialog at start.
    ''' </summary>
    Public BCDedit As String = IO.Path.Combine(Environment.SystemDirectory, "bcdedit.exe")
End Module
