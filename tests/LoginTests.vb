Imports EllaVia

Public Class LoginTests
    Inherits Banc

    ''' <summary>
    ''' The button chosen decides the form's mode (Sign up, Sign in or Reset user), and the default
    ''' Login instance is returned.
    ''' </summary>
    Private Function OuvrirLogin(principal As FTPclient, bouton As Button) As Login
        principal.BTNConnection.PerformClick()
        bouton.PerformClick()
        Return Forms.Login
    End Function

    ''' <summary>
    ''' Boites is cleared first so that each call checks only its own message boxes; Pomper then
    ''' lets Banc's timer close them.
    ''' </summary>
    Private Sub Valider(login As Login, utilisateur As String, motDePasse As String, confirmation As String)
        login.TXTuser.Text = utilisateur
        login.TXTpass.Text = motDePasse
        login.TXTconfirmPass.Text = confirmation
        Boites.Clear()
        login.BTNsignin.PerformClick()
        Pomper()
    End Sub

    <Fact>
    Public Sub LInscriptionRefuseLeCompteDeBaseEtDesMotsDePasseDifferents()
        Dim principal As FTPclient = Demarrer()
        ' With settings just created, no account has been chosen yet, so the form offers Sign up.
        Dim login As Login = OuvrirLogin(principal, principal.BTNlogin)
        Assert.Equal("Sign up", login.BTNsignin.Text)

        ' The credentials that CreateDB stores by default are refused as a new account.
        Valider(login, "qwerty123", "qwerty123", "qwerty123")
        Assert.Equal({"Cannot use a basic login like that"}, Boites)
        ' The confirmation differs, so the form stays in sign-up mode.
        Valider(login, "alice", "secret1", "secret2")
        Assert.Equal({"Password dosen't match. Please try again."}, Boites)
        Assert.Equal("Sign up", login.BTNsignin.Text)

        Valider(login, "alice", "secret1", "secret1")
        Assert.Equal({"Congrats! Your new account have been created."}, Boites)
        ' After a successful sign-up, the same form switches to Sign in.
        Assert.Equal("Sign in", login.BTNsignin.Text)
        ' Sign-in ignores the confirmation field.
        Valider(login, "alice", "secret1", "")
        Assert.True(principal.logedIN)
    End Sub

    <Fact>
    Public Sub LaConnexionSeVerrouilleAuTroisiemeEchecEtMontreLesMenusUneFoisConnecte()
        Dim principal As FTPclient = Demarrer()
        ' Writes an account straight into the settings, so the form opens in sign-in mode.
        EncryptionLoc.MettreAJourDonneesUtilisateur("bob", "pw", "0")
        Dim login As Login = OuvrirLogin(principal, principal.BTNlogin)
        Assert.Equal("Sign in", login.BTNsignin.Text)

        ' Each wrong password counts down, and the third locks the form.
        For Each attendu As String In {"2 more chance", "1 more chance", "LOCKED"}
            Valider(login, "bob", "faux", "")
            Assert.Equal(attendu, login.LBLinfoConn.Text)
        Next
        Assert.False(login.TXTuser.Enabled OrElse login.TXTpass.Enabled)
        Assert.False(principal.logedIN)

        ' Forgets the locked default instance, so the next click gets a new Login with its fields
        ' usable.
        Forms.Login = Nothing
        login = OuvrirLogin(principal, principal.BTNlogin)
        Assert.False(principal.BTNFTPglobal.Visible OrElse principal.BTNai.Visible OrElse principal.BTNsecurity.Visible)
        Valider(login, "bob", "pw", "")
        Assert.Equal("You are currently logged in.", principal.LBLloged.Text)
        Assert.False(principal.BTNConnection.Visible)
        Assert.True(principal.BTNFTPglobal.Visible AndAlso principal.BTNai.Visible AndAlso principal.BTNsecurity.Visible)
        ' A good sign-in updates the main window, shows the menus and closes the Login form.
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub AfficherLeMotDePasseLeDemasqueEtLeMasque()
        Dim principal As FTPclient = Demarrer()
        Dim login As Login = OuvrirLogin(principal, principal.BTNlogin)

        login.CHKshowPassord.Checked = True
        ' NullChar shows the text as typed.
        Assert.Equal(ControlChars.NullChar, login.TXTpass.PasswordChar)
        login.CHKshowPassord.Checked = False
        Assert.Equal("*"c, login.TXTpass.PasswordChar)
    End Sub

    <Fact>
    Public Sub ChangerDeMotDePasseExigeLeMotDePasseFournisseur()
        Dim principal As FTPclient = Demarrer()
        EncryptionLoc.MettreAJourDonneesUtilisateur("bob", "pw", "0")
        Dim login As Login = OuvrirLogin(principal, principal.BTNChangePass)
        Assert.Equal("Reset user", login.BTNsignin.Text)
        ' In Reset user mode, the confirmation panel holds the provider password.
        Assert.True(login.PANELconfirmpassword.Visible)

        ' An empty provider password is refused like a wrong one; the third locks.
        Valider(login, "carol", "neuf", "")
        Assert.Equal({"Provider password dosen't match with our record, please try again."}, Boites)
        Assert.Equal("2 more chance", login.LBLinfoConn.Text)
        Valider(login, "carol", "neuf", "faux")
        Assert.Equal("1 more chance", login.LBLinfoConn.Text)
        Valider(login, "carol", "neuf", "faux")
        ' The third failure ends with a different message, asking the user to call back.
        Assert.Equal({"Provider password dosen't match with our record, please call us back."}, Boites)
        Assert.Equal("LOCKED", login.LBLinfoConn.Text)
        Assert.False(login.TXTuser.Enabled OrElse login.TXTpass.Enabled OrElse login.TXTconfirmPass.Enabled)
        ' The locked reset left the stored account unchanged.
        Assert.Equal("bob", EncryptionLoc.LireDonneesUtilisateur().Item3)
    End Sub
End Class
