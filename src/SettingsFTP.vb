''' <summary>
''' Handles the base class Load event with an empty handler, so loading runs no extra code.
''' </summary>
Public Class SettingsFTP
    Private Sub SettingsFTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
