' Shows any exception that escapes the application in a critical message box, trimmed before its
' location text, then ends the application.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim pos As Integer
            Dim message As String
            message = e.Exception.ToString()
            pos = message.IndexOf(" in ")
            ' IndexOf gives -1 when " in " is absent, and a match at position 10 or earlier keeps
            ' the whole text; Mid then keeps the first pos characters.
            If pos > 10 Then
                message = Mid(message, 1, pos)
            End If
            message &= vbCrLf & "This program has stopped working."
            MsgBox(message, MsgBoxStyle.Critical, "Error")
            e.ExitApplication = True
        End Sub

    End Class

End Namespace
