''' <summary>
''' Ends the application; On Error Resume Next discards any exit error.
''' </summary>
Module modExitApp

    Public Function ExitApp()
        On Error Resume Next
        Application.Exit()
    End Function
End Module
