Imports EllaVia

Public Class FTPclientTests
    Inherits Banc

    ''' <summary>
    ''' The FTP settings screen shows this with six dots appended, and the FTP client screen with
    ''' three.
    ''' </summary>
    Private Const Revendeur As String = "Error while reading the key, it seem to no exist, please contact your dealer"

    <Fact>
    Public Sub UnPremierDemarrageSansLicenceCreeLesReglagesChiffres()
        ' The base class removed Settings, so this is a first start.
        Demarrer()

        Assert.Equal({"Error: 'infok.bin' or 'settings.db' does not exist at the application root."}, Boites)
        Assert.True(File.Exists(Chemin("Settings", "settings.db.aes")))
        ' Only the encrypted settings remain, and EncryptionLoc still reads them.
        Assert.False(File.Exists(Chemin("Settings", "settings.db")))
        Assert.Equal("1", EncryptionLoc.LireDonneesUtilisateur().Item5)
    End Sub

    <Fact>
    Public Sub LeMenuLateralOuvreUnSousMenuALaFois()
        Dim principal As FTPclient = Demarrer()
        ' The AI button is one of the menus that LogOrNot shows only after sign-in.
        SeConnecter(principal)

        principal.BTNConnection.PerformClick()
        Assert.True(principal.PanelSubmenuLogin.Visible)
        principal.BTNai.PerformClick()
        Assert.True(principal.PanelSubMenuAI.Visible)
        ' Opening one submenu closes the other.
        Assert.False(principal.PanelSubmenuLogin.Visible)
        principal.BTNai.PerformClick()
        ' A second click on the same button closes its own submenu.
        Assert.False(principal.PanelSubMenuAI.Visible)
    End Sub

    <Fact>
    Public Sub LesReglagesFTPSansLicenceMontrentLeMessageDuRevendeurPuisLEcran()
        Dim principal As FTPclient = Demarrer()
        SeConnecter(principal)
        ' Drops the boxes from startup so that only those raised by these clicks are checked.
        Boites.Clear()

        principal.BTNFTPglobal.PerformClick()
        principal.BTNFTPsettings.PerformClick()

        Assert.Equal({Revendeur & "......"}, Boites)
        Assert.Contains(Forms.SettingsFTP, principal.PanelChildForm.Controls.Cast(Of Control)())
        ' Without a licence, the key information stays empty.
        Assert.Equal("", Forms.SettingsFTP.RichTXTKeyinfo.Text)
    End Sub

    <Fact>
    Public Sub LeClientFTPSansLicenceSOuvreVide()
        Dim principal As FTPclient = Demarrer()
        SeConnecter(principal)
        Boites.Clear()

        principal.BTNFTPglobal.PerformClick()
        principal.BTNFTPclient.PerformClick()

        Assert.Equal({Revendeur & "..."}, Boites)
        Assert.Contains(Forms.FTP, principal.PanelChildForm.Controls.Cast(Of Control)())
        ' FTP_Load returns before ListerDossier when no licence lines are read.
        Assert.Empty(Forms.FTP.LISTfiles.Items)
    End Sub

    <Fact>
    Public Sub LaBarreDeFenetreReduitAgranditSansBordureEtLaisseAppuyerSurLeCorps()
        ' Mono reads a shown window's state back from X, where nothing here minimizes or
        ' maximizes it; a form not yet shown keeps the state that it is given.
        Using fenetre As New FTPclient()
            ' PerformClick only clicks a control that can be selected, which a button on a form
            ' never shown is not, so OnClick is invoked directly.
            Evenement(fenetre.BTNminimize, "OnClick", EventArgs.Empty)
            Assert.Equal(FormWindowState.Minimized, fenetre.WindowState)
            fenetre.WindowState = FormWindowState.Maximized
            ' The resize handler picks the border from the window state: Maximized gives None and
            ' Normal gives Sizable.
            Evenement(fenetre, "OnResize", EventArgs.Empty)
            Assert.Equal(FormBorderStyle.None, fenetre.FormBorderStyle)
            fenetre.WindowState = FormWindowState.Normal
            Evenement(fenetre, "OnResize", EventArgs.Empty)
            Assert.Equal(FormBorderStyle.Sizable, fenetre.FormBorderStyle)
        End Using

        ' The press goes through ReleaseCapture and SendMessage, the user32 stand-in here.
        Dim principal As FTPclient = Demarrer()
        Evenement(principal, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        ' The window must still be shown after a left press on its body.
        Assert.True(principal.Visible)
    End Sub
End Class
