''' <summary>
''' Gates the FTP client behind one local account read through EncryptionLoc.LireDonneesUtilisateur,
''' with a single button whose caption picks the mode: "Sign up", "Sign in" or "Reset user". On
''' load, the form shows the confirm-password panel and the sign-up caption when Item5 equals 1.
''' Each click re-reads the tuple, then either checks the input against the stored credentials or
''' saves new ones through MettreAJourDonneesUtilisateur. Failed sign-ins and failed resets share
''' one counter, so three failures in all disable the input fields.
''' </summary>
Public Class Login
    ''' <summary>
    ''' Counts failed attempts while the form is open; values past 3 match no branch, so the label
    ''' stays LOCKED.
    ''' </summary>
    Dim trynow As Integer = 0
    Dim trynowreset As Integer = 0

    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim loginData As Tuple(Of String, String, String, String, String) = EncryptionLoc.LireDonneesUtilisateur()
        ' Item5 is a string, so this comparison relies on implicit conversion; "1" selects the
        ' first-run sign-up layout.
        If loginData.Item5 = 1 Then ''DB is fresh
            LBLfirstlog.Visible = True
            PANELconfirmpassword.Visible = True
            BTNsignin.Text = "Sign up"
        Else
            LBLfirstlog.Visible = False
            PANELconfirmpassword.Visible = False
            BTNsignin.Text = "Sign in"
        End If

    End Sub

    Private Sub CHKshowPassord_CheckedChanged(sender As Object, e As EventArgs) Handles CHKshowPassord.CheckedChanged
        If (CHKshowPassord.Checked) Then
            TXTpass.PasswordChar = ""
        Else
            TXTpass.PasswordChar = "*"
        End If
    End Sub

    Private Sub BTNsignin_Click(sender As Object, e As EventArgs) Handles BTNsignin.Click
        ' The data is read fresh on every click, so credentials saved by a sign-up earlier in this
        ' session are used by the next sign-in.
        Dim loginData As Tuple(Of String, String, String, String, String) = EncryptionLoc.LireDonneesUtilisateur()
        If (BTNsignin.Text = "Sign in") Then
            ' Both values must match the stored user (Item3) and password (Item4).
            If (TXTuser.Text = loginData.Item3 AndAlso TXTpass.Text = loginData.Item4) Then
                FTPclient.LBLloged.Text = "You are currently logged in."
                FTPclient.logedIN = True
                LBLinfoConn.Visible = False
                FTPclient.BTNConnection.Visible = False
                LogOrNot.Check()
                Me.Close()

            Else ''Wrong login or password
                LBLinfoConn.Visible = True
                ' On the third wrong attempt trynow becomes 3, which disables both text boxes but
                ' leaves the button clickable.
                trynow = trynow + 1
                If trynow = 1 Then LBLinfoConn.Text = "2 more chance"
                If trynow = 2 Then LBLinfoConn.Text = "1 more chance"
                If trynow = 3 Then
                    LBLinfoConn.Text = "LOCKED"
                    TXTpass.Enabled = False
                    TXTuser.Enabled = False
                End If
            End If
        End If

        ' This runs after the sign-in block, so when a sign-up switches the caption to "Sign in",
        ' the same click does not also try to log in.
        If (BTNsignin.Text = "Sign up") Then
            If (TXTuser.Text = "qwerty123" AndAlso TXTpass.Text = "qwerty123") Then
                MsgBox("Cannot use a basic login like that")
                Return
            End If
            If TXTpass.Text = Me.TXTconfirmPass.Text Then
                EncryptionLoc.MettreAJourDonneesUtilisateur(Me.TXTuser.Text, Me.TXTpass.Text, "0")
                MsgBox("Congrats! Your new account have been created.")
                LBLfirstlog.Visible = False
                PANELconfirmpassword.Visible = False
                BTNsignin.Text = "Sign in"

            Else
                MsgBox("Password dosen't match. Please try again.")
            End If
        Else

        End If


        If (BTNsignin.Text = "Reset user") Then
            ' In reset mode, the confirm field holds the provider password, which is checked
            ' against Item2.
            If loginData.Item2 = Me.TXTconfirmPass.Text Then
                If (TXTuser.Text = "qwerty123" AndAlso TXTpass.Text = "qwerty123") Then
                    MsgBox("Cannot use a basic login like that")
                    Return
                End If
                EncryptionLoc.MettreAJourDonneesUtilisateur(Me.TXTuser.Text, Me.TXTpass.Text, "0")
                Me.Close()
                MsgBox("User successfully reseted! Welcome back " + Me.TXTuser.Text)

            Else
                If (TXTuser.Text = "qwerty123" AndAlso TXTpass.Text = "qwerty123") Then
                    MsgBox("Cannot use a basic login like that")
                    Return
                End If
                LBLinfoConn.Visible = True
                ' Uses the same trynow as sign-in, so earlier failed sign-ins reduce the reset
                ' attempts left.
                trynow = trynow + 1
                If trynow = 1 Then
                    MsgBox("Provider password dosen't match with our record, please try again.")
                    LBLinfoConn.Text = "2 more chance"
                End If

                If trynow = 2 Then
                    MsgBox("Provider password dosen't match with our record, please try again.")
                    LBLinfoConn.Text = "1 more chance"
                End If
                If trynow = 3 Then
                    MsgBox("Provider password dosen't match with our record, please call us back.")
                    LBLinfoConn.Text = "LOCKED"
                    TXTpass.Enabled = False
                    TXTuser.Enabled = False
                    Me.TXTconfirmPass.Enabled = False
                End If
            End If
        End If
    End Sub

End Class
