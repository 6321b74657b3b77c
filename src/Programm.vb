Module Programm
    Sub Main()
        Application.Run(fmStart)
    End Sub
End Module
