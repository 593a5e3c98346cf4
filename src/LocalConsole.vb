''' <summary>
''' The help console: Console output is sent to RICHconsole once FTPclient has loaded.
''' </summary>
Public Class LocalConsole
    Private Sub LocalConsole_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing by the box only hides the form, so Console keeps a live RICHconsole
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
