' Main borderless window that hosts the application's other screens. On load it prepares fonts and
' the settings folder, and it creates the settings database only when neither the plain nor the
' encrypted copy exists. It then runs the login check and settings encryption, and routes all
' Console output into a hidden console window. Side-menu buttons toggle submenu panels through
' ShowSubMenu so at most one is open. Leaf buttons embed a child form in PanelChildForm through
' OpenChildform, which tracks the hosted form in currentForm. Moving and maximizing are handled by
' hand because the caption bar is removed.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class FTPclient

    Public logedIN As Boolean = False
    Public FirstLaunch As Boolean = True

    'Variables for movingform
    <DllImport("user32.dll")>
    Public Shared Function ReleaseCapture() As Boolean
    End Function
    <DllImport("user32.dll")>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HT_CAPTION makes Windows treat a click on the form body as a
    ''' click on a title bar, so the system starts a window move.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HT_CAPTION As Integer = 2

    ''' <summary>
    ''' Holds the child form currently embedded in PanelChildForm, so OpenChildform can close it
    ''' when another form is requested.
    ''' </summary>
    Private currentForm As Form = Nothing


    'LOAD THE FORM
    Private Sub FTPclient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Utimate_tool_Icon

        Graphique.LoadCustomFont()

        EncryptionLoc.CreateSettingFolder()

        HideSubMenu()

        controlebarbuttons()

        Dim settingsDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings")
        Dim dbPath As String = Path.Combine(settingsDirectory, "settings.db")
        Dim encryptedDBPath As String = Path.Combine(settingsDirectory, "settings.db.aes")

        ' Vérifiez si la base de données ou ses versions chiffrées n'existent pas
        If Not File.Exists(dbPath) AndAlso Not File.Exists(encryptedDBPath) Then
            CreateDB.InitialiserBaseDeDonnees()
        End If

        ' Vérifiez si l'utilisateur est connecté et chiffrez les paramètres
        LogOrNot.Check()
        ' Runs after the existence check, so the database is present in one of its two forms by
        ' this point.
        EncryptionLoc.ChiffrementSettings()

        ' Blocks the UI thread for one second, which delays the window's first display.
        Thread.Sleep(1000)

        Dim userData As Tuple(Of String, String, String, String, String) = EncryptionLoc.LireDonneesUtilisateur()

        ' Show then Hide creates the console window and its controls before output is pointed at
        ' RICHconsole; BTNhelp shows the same window later.
        LocalConsole.Show()
        LocalConsole.Hide()
        ' From here on every Console.Write in the process is appended to RICHconsole through
        ' RichTextBoxConsole.
        Console.SetOut(New RichTextBoxConsole(LocalConsole.RICHconsole))

    End Sub


    'ALL THE FORM MECANIC
    Private Sub HideSubMenu()
        PanelSubmenuLogin.Visible = False
        PanelSubMenuFTP.Visible = False
        PanelSubMenuBackup.Visible = False
        PanelSubMenuAI.Visible = False
    End Sub

    'Side mennu 
    Private Sub BTNlogin_Click(sender As Object, e As EventArgs) Handles BTNlogin.Click
        OpenChildform(Login)
        HideSubMenu()
    End Sub

    Private Sub BTNChangePass_Click(sender As Object, e As EventArgs) Handles BTNChangePass.Click
        ' The Login form is embedded first and then switched into reset mode by relabelling its
        ' fields and revealing the confirm-password panel.
        OpenChildform(Login)
        Login.PANELconfirmpassword.Visible = True
        Login.LBLuser.Text = "New User : "
        Login.LBLpassword.Text = "New Password : "
        Login.LBLconfirmPassword.Text = "Provider Password :"
        Login.LBLexplaincost.Text = "The Provider password must be generate by us. Please contact us to have one."
        Login.BTNsignin.Text = "Reset user"
        Login.PANELconfirmpassword.Visible = True
        HideSubMenu()
    End Sub

    Private Sub BTNFTPclient_Click(sender As Object, e As EventArgs) Handles BTNFTPclient.Click
        OpenChildform(FTP)
        HideSubMenu()
    End Sub

    Private Sub BTNFTPsettings_Click(sender As Object, e As EventArgs) Handles BTNFTPsettings.Click
        ' Decryption runs before SettingsFTP is embedded.
        EncryptionLoc.DecryptAndDisplay()

        OpenChildform(SettingsFTP)
        HideSubMenu()
    End Sub

    Private Sub BTNrecovery_Click(sender As Object, e As EventArgs)
        OpenChildform(Recovery)
        HideSubMenu()
    End Sub

    Private Sub BTNsecureFolder_Click(sender As Object, e As EventArgs) Handles BTNsecureFolder.Click
        OpenChildform(Bunker)
        HideSubMenu()
    End Sub

    Private Sub BTNchatBot_Click(sender As Object, e As EventArgs) Handles BTNchatBot.Click
        OpenChildform(MainChat)
        HideSubMenu()
    End Sub

    'Buton to open panel
    Private Sub ShowSubMenu(submenu As Panel)
        ' Example: with the login submenu open, clicking BTNFTPglobal hides login and shows the
        ' FTP submenu, and a second click hides FTP, leaving none open.
        If submenu.Visible = False Then
            HideSubMenu()
            submenu.Visible = True
        Else
            submenu.Visible = False
        End If
    End Sub

    Private Sub BTNConnection_Click(sender As Object, e As EventArgs) Handles BTNConnection.Click
        ShowSubMenu(PanelSubmenuLogin)
    End Sub

    Private Sub BTNFTPglobal_Click(sender As Object, e As EventArgs) Handles BTNFTPglobal.Click
        ShowSubMenu(PanelSubMenuFTP)
    End Sub

    Private Sub BTNsecurity_Click(sender As Object, e As EventArgs) Handles BTNsecurity.Click
        ShowSubMenu(PanelSubMenuBackup)
    End Sub

    Private Sub BTNai_Click(sender As Object, e As EventArgs) Handles BTNai.Click
        ShowSubMenu(PanelSubMenuAI)
    End Sub

    'Open form in the child panel
    Private Sub OpenChildform(childform As Form)
        Try
            ' Fermer le formulaire actuel, si existant
            If currentForm IsNot Nothing AndAlso currentForm IsNot childform Then
                currentForm.Close()
            End If

            ' Assigner le nouveau formulaire à la variable currentForm
            currentForm = childform

            ' Afficher le nouveau formulaire
            childform.TopLevel = False
            childform.FormBorderStyle = FormBorderStyle.None
            childform.Dock = DockStyle.Fill
            Me.PanelChildForm.Controls.Add(childform)
            Me.PanelChildForm.Tag = childform
            childform.BringToFront()
            childform.Show()
        Catch ex As Exception
            ' Gérer l'exception
            MessageBox.Show("Error while opening this window: " & ex.Message)
        End Try
    End Sub


    'DRAG AND RESIZE FORM
    Private Sub FTPclient_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Gérer les différents états de la fenêtre
        If Me.WindowState = FormWindowState.Maximized Then
            ' Dropping the sizing frame while maximized lets the window fill MaximizedBounds
            ' exactly; the frame returns when the window is restored.
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
    End Sub

    Private Sub FTPclient_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            ' ReleaseCapture frees the mouse first so the simulated caption click can start the
            ' system drag loop.
            SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
        End If
    End Sub


    'Basic Mecanics
    Private Sub controlebarbuttons()
        ' An empty title and no control box remove the standard caption buttons, which BTNclose
        ' and BTNminimize replace.
        Me.Text = ""
        Me.ControlBox = False
        Me.DoubleBuffered = True
        ' Limiting maximized bounds to the primary screen's working area keeps a maximized window
        ' from covering the taskbar.
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
    End Sub

    Private Sub BTNhelp_Click(sender As Object, e As EventArgs) Handles BTNhelp.Click
        LocalConsole.Show()
    End Sub

    Private Sub PanelSubmenuLogin_Paint(sender As Object, e As PaintEventArgs) Handles PanelSubmenuLogin.Paint

    End Sub

    Private Sub LBLname_Click(sender As Object, e As EventArgs) Handles LBLname.Click

    End Sub

    Private Sub PanelLogo_Paint(sender As Object, e As PaintEventArgs) Handles PanelLogo.Paint

    End Sub

    Private Sub PanelSubMenuFTP_Paint(sender As Object, e As PaintEventArgs) Handles PanelSubMenuFTP.Paint

    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without raising FormClosing on this window or on any
    ''' embedded child form.
    ''' </summary>
    Private Sub BTNclose_Click(sender As Object, e As EventArgs) Handles BTNclose.Click
        End
    End Sub

    Private Sub BTNminimize_Click(sender As Object, e As EventArgs) Handles BTNminimize.Click
        WindowState = FormWindowState.Minimized
    End Sub
End Class
