''' <summary>
''' Opened only by FTPclient.BTNrecovery_Click, whose button is hidden.
''' </summary>
Public Class Recovery
End Class
