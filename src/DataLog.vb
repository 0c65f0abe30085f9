Public Class DataLog
    Private Sub DataLog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The user's close only hides the window, so Tools > Data Log can show it again with the
        ' log kept.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
