<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPclient
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTPclient))
        Me.PanelMenuSide = New System.Windows.Forms.Panel()
        Me.PanelSubMenuBackup = New System.Windows.Forms.Panel()
        Me.BTNsecureFolder = New System.Windows.Forms.Button()
        Me.BTNrecovery = New System.Windows.Forms.Button()
        Me.BTNsecurity = New System.Windows.Forms.Button()
        Me.PanelSubMenuAI = New System.Windows.Forms.Panel()
        Me.BTNimagesGenerator = New System.Windows.Forms.Button()
        Me.BTNchatBot = New System.Windows.Forms.Button()
        Me.BTNai = New System.Windows.Forms.Button()
        Me.BTNhelp = New System.Windows.Forms.Button()
        Me.PanelSubMenuFTP = New System.Windows.Forms.Panel()
        Me.BTNFTPsettings = New System.Windows.Forms.Button()
        Me.BTNFTPclient = New System.Windows.Forms.Button()
        Me.BTNFTPglobal = New System.Windows.Forms.Button()
        Me.PanelSubmenuLogin = New System.Windows.Forms.Panel()
        Me.BTNChangePass = New System.Windows.Forms.Button()
        Me.BTNlogin = New System.Windows.Forms.Button()
        Me.BTNConnection = New System.Windows.Forms.Button()
        Me.PanelLogo = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LBLname = New System.Windows.Forms.Label()
        Me.PanelChildForm = New System.Windows.Forms.Panel()
        Me.LBLUtilitiname = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BTNclose = New System.Windows.Forms.Button()
        Me.BTNminimize = New System.Windows.Forms.Button()
        Me.LBLloged = New System.Windows.Forms.Label()
        Me.PanelMenuSide.SuspendLayout()
        Me.PanelSubMenuBackup.SuspendLayout()
        Me.PanelSubMenuAI.SuspendLayout()
        Me.PanelSubMenuFTP.SuspendLayout()
        Me.PanelSubmenuLogin.SuspendLayout()
        Me.PanelLogo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelChildForm.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMenuSide
        '
        Me.PanelMenuSide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelMenuSide.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelMenuSide.Controls.Add(Me.PanelSubMenuBackup)
        Me.PanelMenuSide.Controls.Add(Me.BTNsecurity)
        Me.PanelMenuSide.Controls.Add(Me.PanelSubMenuAI)
        Me.PanelMenuSide.Controls.Add(Me.BTNai)
        Me.PanelMenuSide.Controls.Add(Me.BTNhelp)
        Me.PanelMenuSide.Controls.Add(Me.PanelSubMenuFTP)
        Me.PanelMenuSide.Controls.Add(Me.BTNFTPglobal)
        Me.PanelMenuSide.Controls.Add(Me.PanelSubmenuLogin)
        Me.PanelMenuSide.Controls.Add(Me.BTNConnection)
        Me.PanelMenuSide.Controls.Add(Me.PanelLogo)
        Me.PanelMenuSide.Location = New System.Drawing.Point(0, 26)
        Me.PanelMenuSide.Name = "PanelMenuSide"
        Me.PanelMenuSide.Size = New System.Drawing.Size(250, 624)
        Me.PanelMenuSide.TabIndex = 0
        '
        'PanelSubMenuBackup
        '
        Me.PanelSubMenuBackup.Controls.Add(Me.BTNsecureFolder)
        Me.PanelSubMenuBackup.Controls.Add(Me.BTNrecovery)
        Me.PanelSubMenuBackup.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubMenuBackup.Location = New System.Drawing.Point(0, 531)
        Me.PanelSubMenuBackup.Name = "PanelSubMenuBackup"
        Me.PanelSubMenuBackup.Size = New System.Drawing.Size(250, 77)
        Me.PanelSubMenuBackup.TabIndex = 11
        '
        'BTNsecureFolder
        '
        Me.BTNsecureFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNsecureFolder.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNsecureFolder.FlatAppearance.BorderSize = 0
        Me.BTNsecureFolder.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNsecureFolder.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNsecureFolder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNsecureFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNsecureFolder.ForeColor = System.Drawing.Color.White
        Me.BTNsecureFolder.Location = New System.Drawing.Point(0, 35)
        Me.BTNsecureFolder.Name = "BTNsecureFolder"
        Me.BTNsecureFolder.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNsecureFolder.Size = New System.Drawing.Size(250, 35)
        Me.BTNsecureFolder.TabIndex = 1
        Me.BTNsecureFolder.Text = "Secured Folder"
        Me.BTNsecureFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNsecureFolder.UseVisualStyleBackColor = False
        '
        'BTNrecovery
        '
        Me.BTNrecovery.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNrecovery.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNrecovery.FlatAppearance.BorderSize = 0
        Me.BTNrecovery.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNrecovery.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNrecovery.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNrecovery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNrecovery.ForeColor = System.Drawing.Color.White
        Me.BTNrecovery.Location = New System.Drawing.Point(0, 0)
        Me.BTNrecovery.Name = "BTNrecovery"
        Me.BTNrecovery.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNrecovery.Size = New System.Drawing.Size(250, 35)
        Me.BTNrecovery.TabIndex = 0
        Me.BTNrecovery.Text = "Recovery"
        Me.BTNrecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNrecovery.UseVisualStyleBackColor = False
        Me.BTNrecovery.Visible = False
        '
        'BTNsecurity
        '
        Me.BTNsecurity.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNsecurity.FlatAppearance.BorderSize = 0
        Me.BTNsecurity.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNsecurity.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNsecurity.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNsecurity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNsecurity.ForeColor = System.Drawing.Color.White
        Me.BTNsecurity.Location = New System.Drawing.Point(0, 474)
        Me.BTNsecurity.Name = "BTNsecurity"
        Me.BTNsecurity.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.BTNsecurity.Size = New System.Drawing.Size(250, 57)
        Me.BTNsecurity.TabIndex = 10
        Me.BTNsecurity.Text = "Security"
        Me.BTNsecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNsecurity.UseVisualStyleBackColor = True
        '
        'PanelSubMenuAI
        '
        Me.PanelSubMenuAI.Controls.Add(Me.BTNimagesGenerator)
        Me.PanelSubMenuAI.Controls.Add(Me.BTNchatBot)
        Me.PanelSubMenuAI.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubMenuAI.Location = New System.Drawing.Point(0, 399)
        Me.PanelSubMenuAI.Name = "PanelSubMenuAI"
        Me.PanelSubMenuAI.Size = New System.Drawing.Size(250, 75)
        Me.PanelSubMenuAI.TabIndex = 9
        '
        'BTNimagesGenerator
        '
        Me.BTNimagesGenerator.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNimagesGenerator.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNimagesGenerator.FlatAppearance.BorderSize = 0
        Me.BTNimagesGenerator.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNimagesGenerator.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNimagesGenerator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNimagesGenerator.ForeColor = System.Drawing.Color.White
        Me.BTNimagesGenerator.Location = New System.Drawing.Point(0, 35)
        Me.BTNimagesGenerator.Name = "BTNimagesGenerator"
        Me.BTNimagesGenerator.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNimagesGenerator.Size = New System.Drawing.Size(250, 35)
        Me.BTNimagesGenerator.TabIndex = 1
        Me.BTNimagesGenerator.Text = "Images Generator"
        Me.BTNimagesGenerator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNimagesGenerator.UseVisualStyleBackColor = False
        '
        'BTNchatBot
        '
        Me.BTNchatBot.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNchatBot.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNchatBot.FlatAppearance.BorderSize = 0
        Me.BTNchatBot.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNchatBot.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNchatBot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNchatBot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNchatBot.ForeColor = System.Drawing.Color.White
        Me.BTNchatBot.Location = New System.Drawing.Point(0, 0)
        Me.BTNchatBot.Name = "BTNchatBot"
        Me.BTNchatBot.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNchatBot.Size = New System.Drawing.Size(250, 35)
        Me.BTNchatBot.TabIndex = 0
        Me.BTNchatBot.Text = "Chat bot"
        Me.BTNchatBot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNchatBot.UseVisualStyleBackColor = False
        '
        'BTNai
        '
        Me.BTNai.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNai.FlatAppearance.BorderSize = 0
        Me.BTNai.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNai.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNai.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNai.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNai.ForeColor = System.Drawing.Color.White
        Me.BTNai.Location = New System.Drawing.Point(0, 342)
        Me.BTNai.Name = "BTNai"
        Me.BTNai.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.BTNai.Size = New System.Drawing.Size(250, 57)
        Me.BTNai.TabIndex = 8
        Me.BTNai.Text = "AI"
        Me.BTNai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNai.UseVisualStyleBackColor = True
        '
        'BTNhelp
        '
        Me.BTNhelp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BTNhelp.FlatAppearance.BorderSize = 0
        Me.BTNhelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNhelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNhelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNhelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNhelp.ForeColor = System.Drawing.Color.White
        Me.BTNhelp.Location = New System.Drawing.Point(0, 574)
        Me.BTNhelp.Name = "BTNhelp"
        Me.BTNhelp.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.BTNhelp.Size = New System.Drawing.Size(250, 50)
        Me.BTNhelp.TabIndex = 7
        Me.BTNhelp.Text = "Help"
        Me.BTNhelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNhelp.UseVisualStyleBackColor = True
        '
        'PanelSubMenuFTP
        '
        Me.PanelSubMenuFTP.Controls.Add(Me.BTNFTPsettings)
        Me.PanelSubMenuFTP.Controls.Add(Me.BTNFTPclient)
        Me.PanelSubMenuFTP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubMenuFTP.Location = New System.Drawing.Point(0, 269)
        Me.PanelSubMenuFTP.Name = "PanelSubMenuFTP"
        Me.PanelSubMenuFTP.Size = New System.Drawing.Size(250, 73)
        Me.PanelSubMenuFTP.TabIndex = 4
        '
        'BTNFTPsettings
        '
        Me.BTNFTPsettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNFTPsettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNFTPsettings.FlatAppearance.BorderSize = 0
        Me.BTNFTPsettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNFTPsettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNFTPsettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNFTPsettings.ForeColor = System.Drawing.Color.White
        Me.BTNFTPsettings.Location = New System.Drawing.Point(0, 35)
        Me.BTNFTPsettings.Name = "BTNFTPsettings"
        Me.BTNFTPsettings.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNFTPsettings.Size = New System.Drawing.Size(250, 35)
        Me.BTNFTPsettings.TabIndex = 1
        Me.BTNFTPsettings.Text = "Settings"
        Me.BTNFTPsettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNFTPsettings.UseVisualStyleBackColor = False
        '
        'BTNFTPclient
        '
        Me.BTNFTPclient.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNFTPclient.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNFTPclient.FlatAppearance.BorderSize = 0
        Me.BTNFTPclient.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNFTPclient.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNFTPclient.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNFTPclient.ForeColor = System.Drawing.Color.White
        Me.BTNFTPclient.Location = New System.Drawing.Point(0, 0)
        Me.BTNFTPclient.Name = "BTNFTPclient"
        Me.BTNFTPclient.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNFTPclient.Size = New System.Drawing.Size(250, 35)
        Me.BTNFTPclient.TabIndex = 0
        Me.BTNFTPclient.Text = "Client"
        Me.BTNFTPclient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNFTPclient.UseVisualStyleBackColor = False
        '
        'BTNFTPglobal
        '
        Me.BTNFTPglobal.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNFTPglobal.FlatAppearance.BorderSize = 0
        Me.BTNFTPglobal.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNFTPglobal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNFTPglobal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNFTPglobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNFTPglobal.ForeColor = System.Drawing.Color.White
        Me.BTNFTPglobal.Location = New System.Drawing.Point(0, 212)
        Me.BTNFTPglobal.Name = "BTNFTPglobal"
        Me.BTNFTPglobal.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.BTNFTPglobal.Size = New System.Drawing.Size(250, 57)
        Me.BTNFTPglobal.TabIndex = 3
        Me.BTNFTPglobal.Text = "FTP"
        Me.BTNFTPglobal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNFTPglobal.UseVisualStyleBackColor = True
        '
        'PanelSubmenuLogin
        '
        Me.PanelSubmenuLogin.Controls.Add(Me.BTNChangePass)
        Me.PanelSubmenuLogin.Controls.Add(Me.BTNlogin)
        Me.PanelSubmenuLogin.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubmenuLogin.Location = New System.Drawing.Point(0, 137)
        Me.PanelSubmenuLogin.Name = "PanelSubmenuLogin"
        Me.PanelSubmenuLogin.Size = New System.Drawing.Size(250, 75)
        Me.PanelSubmenuLogin.TabIndex = 2
        '
        'BTNChangePass
        '
        Me.BTNChangePass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNChangePass.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNChangePass.FlatAppearance.BorderSize = 0
        Me.BTNChangePass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNChangePass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNChangePass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNChangePass.ForeColor = System.Drawing.Color.White
        Me.BTNChangePass.Location = New System.Drawing.Point(0, 35)
        Me.BTNChangePass.Name = "BTNChangePass"
        Me.BTNChangePass.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNChangePass.Size = New System.Drawing.Size(250, 35)
        Me.BTNChangePass.TabIndex = 1
        Me.BTNChangePass.Text = "Change password"
        Me.BTNChangePass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNChangePass.UseVisualStyleBackColor = False
        '
        'BTNlogin
        '
        Me.BTNlogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BTNlogin.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNlogin.FlatAppearance.BorderSize = 0
        Me.BTNlogin.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNlogin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNlogin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNlogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNlogin.ForeColor = System.Drawing.Color.White
        Me.BTNlogin.Location = New System.Drawing.Point(0, 0)
        Me.BTNlogin.Name = "BTNlogin"
        Me.BTNlogin.Padding = New System.Windows.Forms.Padding(35, 0, 0, 0)
        Me.BTNlogin.Size = New System.Drawing.Size(250, 35)
        Me.BTNlogin.TabIndex = 0
        Me.BTNlogin.Text = "Sign in"
        Me.BTNlogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNlogin.UseVisualStyleBackColor = False
        '
        'BTNConnection
        '
        Me.BTNConnection.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNConnection.FlatAppearance.BorderSize = 0
        Me.BTNConnection.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BTNConnection.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BTNConnection.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BTNConnection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNConnection.ForeColor = System.Drawing.Color.White
        Me.BTNConnection.Location = New System.Drawing.Point(0, 80)
        Me.BTNConnection.Name = "BTNConnection"
        Me.BTNConnection.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.BTNConnection.Size = New System.Drawing.Size(250, 57)
        Me.BTNConnection.TabIndex = 1
        Me.BTNConnection.Text = "Login"
        Me.BTNConnection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNConnection.UseVisualStyleBackColor = True
        '
        'PanelLogo
        '
        Me.PanelLogo.Controls.Add(Me.PictureBox1)
        Me.PanelLogo.Controls.Add(Me.LBLname)
        Me.PanelLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLogo.Location = New System.Drawing.Point(0, 0)
        Me.PanelLogo.Name = "PanelLogo"
        Me.PanelLogo.Size = New System.Drawing.Size(250, 80)
        Me.PanelLogo.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.EllaVia.My.Resources.Resources.DALL_E_2023_10_07_22_39_30_removebg_preview2
        Me.PictureBox1.Location = New System.Drawing.Point(3, -14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.PictureBox1.Size = New System.Drawing.Size(80, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LBLname
        '
        Me.LBLname.AutoSize = True
        Me.LBLname.Font = New System.Drawing.Font("Palace Script MT", 48.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLname.ForeColor = System.Drawing.Color.White
        Me.LBLname.Location = New System.Drawing.Point(70, 31)
        Me.LBLname.Name = "LBLname"
        Me.LBLname.Size = New System.Drawing.Size(168, 60)
        Me.LBLname.TabIndex = 1
        Me.LBLname.Text = "Veltera"
        '
        'PanelChildForm
        '
        Me.PanelChildForm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelChildForm.BackColor = System.Drawing.Color.DimGray
        Me.PanelChildForm.Controls.Add(Me.LBLUtilitiname)
        Me.PanelChildForm.Controls.Add(Me.PictureBox2)
        Me.PanelChildForm.Location = New System.Drawing.Point(250, 26)
        Me.PanelChildForm.Name = "PanelChildForm"
        Me.PanelChildForm.Size = New System.Drawing.Size(817, 624)
        Me.PanelChildForm.TabIndex = 3
        '
        'LBLUtilitiname
        '
        Me.LBLUtilitiname.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LBLUtilitiname.AutoSize = True
        Me.LBLUtilitiname.Font = New System.Drawing.Font("Palace Script MT", 48.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLUtilitiname.ForeColor = System.Drawing.Color.White
        Me.LBLUtilitiname.Location = New System.Drawing.Point(204, 345)
        Me.LBLUtilitiname.Name = "LBLUtilitiname"
        Me.LBLUtilitiname.Size = New System.Drawing.Size(392, 60)
        Me.LBLUtilitiname.TabIndex = 2
        Me.LBLUtilitiname.Text = "Veltera Ultimate tool "
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox2.Image = Global.EllaVia.My.Resources.Resources.DALL_E_2023_10_07_22_39_30_removebg_preview2
        Me.PictureBox2.Location = New System.Drawing.Point(240, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(322, 262)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'BTNclose
        '
        Me.BTNclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNclose.FlatAppearance.BorderSize = 0
        Me.BTNclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BTNclose.ForeColor = System.Drawing.Color.White
        Me.BTNclose.Location = New System.Drawing.Point(1042, -1)
        Me.BTNclose.Name = "BTNclose"
        Me.BTNclose.Size = New System.Drawing.Size(25, 22)
        Me.BTNclose.TabIndex = 4
        Me.BTNclose.Text = "X"
        Me.BTNclose.UseVisualStyleBackColor = True
        '
        'BTNminimize
        '
        Me.BTNminimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNminimize.FlatAppearance.BorderSize = 0
        Me.BTNminimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNminimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BTNminimize.ForeColor = System.Drawing.Color.White
        Me.BTNminimize.Location = New System.Drawing.Point(1011, -2)
        Me.BTNminimize.Name = "BTNminimize"
        Me.BTNminimize.Size = New System.Drawing.Size(25, 22)
        Me.BTNminimize.TabIndex = 5
        Me.BTNminimize.Text = "--"
        Me.BTNminimize.UseVisualStyleBackColor = True
        '
        'LBLloged
        '
        Me.LBLloged.AutoSize = True
        Me.LBLloged.ForeColor = System.Drawing.Color.White
        Me.LBLloged.Location = New System.Drawing.Point(0, 4)
        Me.LBLloged.Name = "LBLloged"
        Me.LBLloged.Size = New System.Drawing.Size(100, 17)
        Me.LBLloged.TabIndex = 6
        Me.LBLloged.Text = "Not connected"
        '
        'FTPclient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1067, 650)
        Me.Controls.Add(Me.LBLloged)
        Me.Controls.Add(Me.BTNminimize)
        Me.Controls.Add(Me.BTNclose)
        Me.Controls.Add(Me.PanelChildForm)
        Me.Controls.Add(Me.PanelMenuSide)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1083, 629)
        Me.Name = "FTPclient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ultimate tool"
        Me.PanelMenuSide.ResumeLayout(False)
        Me.PanelSubMenuBackup.ResumeLayout(False)
        Me.PanelSubMenuAI.ResumeLayout(False)
        Me.PanelSubMenuFTP.ResumeLayout(False)
        Me.PanelSubmenuLogin.ResumeLayout(False)
        Me.PanelLogo.ResumeLayout(False)
        Me.PanelLogo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelChildForm.ResumeLayout(False)
        Me.PanelChildForm.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelMenuSide As Panel
    Friend WithEvents PanelChildForm As Panel
    Friend WithEvents LBLUtilitiname As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents BTNclose As Button
    Friend WithEvents BTNhelp As Button
    Friend WithEvents PanelSubMenuFTP As Panel
    Friend WithEvents BTNFTPsettings As Button
    Friend WithEvents BTNFTPclient As Button
    Friend WithEvents BTNFTPglobal As Button
    Friend WithEvents PanelSubmenuLogin As Panel
    Friend WithEvents BTNChangePass As Button
    Friend WithEvents BTNlogin As Button
    Friend WithEvents BTNConnection As Button
    Friend WithEvents PanelLogo As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LBLname As Label
    Friend WithEvents BTNminimize As Button
    Friend WithEvents LBLloged As Label
    Friend WithEvents BTNai As Button
    Friend WithEvents PanelSubMenuAI As Panel
    Friend WithEvents BTNimagesGenerator As Button
    Friend WithEvents BTNchatBot As Button
    Friend WithEvents PanelSubMenuBackup As Panel
    Friend WithEvents BTNsecureFolder As Button
    Friend WithEvents BTNrecovery As Button
    Friend WithEvents BTNsecurity As Button
End Class
