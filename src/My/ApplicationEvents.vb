Namespace My

    Partial Friend Class MyApplication

        ''' <summary>An exception that a handler leaves unhandled is shown, and the program goes on.</summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(e.Exception.Message, "TermComsDORLERIA")
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
