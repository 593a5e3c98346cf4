Public Class LogOrNot

    ''' <summary>
    ''' Shows the FTP, AI and Security menus only once a user is logged in; Login and Help always
    ''' stay.
    ''' </summary>
    Public Shared Sub Check()
        FTPclient.BTNFTPglobal.Visible = FTPclient.logedIN
        FTPclient.BTNai.Visible = FTPclient.logedIN
        FTPclient.BTNsecurity.Visible = FTPclient.logedIN
    End Sub
End Class
