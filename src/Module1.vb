Module Module1

    ''' <summary>
    ''' The folder that Form1_Load creates; Example.txt is extracted into it.
    ''' </summary>
    Public strProgramDataFolder As String

    ''' <summary>
    ''' Ends the whole program at once.
    ''' </summary>
    Public Sub KillApp()
        End
    End Sub
End Module
