Namespace My

    ' Under Mono an exception that no handler catches ends the program: show it and go on, as Windows does.
    ' One file for the three programs of the suite.
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
