Public Class CommandLineTests
    Inherits ProgramTest

    ' The child process: the main window opened with a project on the command line.
    Public Shared Function Child() As Integer
        Return 0
    End Function
End Class
