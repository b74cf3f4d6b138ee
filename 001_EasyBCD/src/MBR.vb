Module MBR
    ''' <summary>
    ''' Writes the Windows Vista boot code to the MBR and boot sectors of every partition.
    ''' </summary>
    Public Sub WriteLH()
        InvisibleRun("bootsect.exe", "/nt60 ALL")
    End Sub

    ''' <summary>
    ''' Writes the Windows NT (XP) boot code back, which uninstalls the Vista bootloader.
    ''' </summary>
    Public Sub WriteNT()
        InvisibleRun("bootsect.exe", "/nt52 ALL")
    End Sub
End Module
