' Handles any exception that escapes the application by showing its message in an error box,
' logging it at Critical severity, and making sure the application then exits.
Imports System.Text


Namespace My

Partial Friend Class MyApplication

    Private Sub MyApplication_UnhandledException(ByVal sender As Object, _
        ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) _
                Handles Me.UnhandledException

        Try
            Dim msg As New StringBuilder

            msg.AppendLine("Unhandled exception accrued in the application!")
            msg.AppendLine("The application will exit. We are sorry for the inconvenience!")
            msg.AppendLine()
            msg.Append(e.Exception.Message)
            MessageBox.Show(msg.ToString(), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Runs only after the user closes the message box, and is skipped if the box throws.
            ErrorLog.ExceptionToFile(e.Exception, TraceEventType.Critical)
        Finally
            ' Sits in Finally so the application exits even when building the message, showing it
            ' or logging fails.
            e.ExitApplication = True
        End Try
    End Sub

End Class

End Namespace
