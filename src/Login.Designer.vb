<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.TXTuser = New System.Windows.Forms.TextBox()
        Me.TXTpass = New System.Windows.Forms.TextBox()
        Me.LBLuser = New System.Windows.Forms.Label()
        Me.LBLpassword = New System.Windows.Forms.Label()
        Me.BTNsignin = New System.Windows.Forms.Button()
        Me.LBLfirstlog = New System.Windows.Forms.Label()
        Me.LBLexplaincost = New System.Windows.Forms.Label()
        Me.CHKshowPassord = New System.Windows.Forms.CheckBox()
        Me.PANELuser = New System.Windows.Forms.Panel()
        Me.PANELBTNsignin = New System.Windows.Forms.Panel()
        Me.LBLinfoConn = New System.Windows.Forms.Label()
        Me.PANELconfirmpassword = New System.Windows.Forms.Panel()
        Me.LBLconfirmPassword = New System.Windows.Forms.Label()
        Me.TXTconfirmPass = New System.Windows.Forms.TextBox()
        Me.PANELpassword = New System.Windows.Forms.Panel()
        Me.PANELuser.SuspendLayout()
        Me.PANELBTNsignin.SuspendLayout()
        Me.PANELconfirmpassword.SuspendLayout()
        Me.PANELpassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'TXTuser
        '
        Me.TXTuser.BackColor = System.Drawing.Color.White
        Me.TXTuser.Dock = System.Windows.Forms.DockStyle.Top
        Me.TXTuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTuser.ForeColor = System.Drawing.Color.Black
        Me.TXTuser.Location = New System.Drawing.Point(0, 29)
        Me.TXTuser.Margin = New System.Windows.Forms.Padding(4)
        Me.TXTuser.Name = "TXTuser"
        Me.TXTuser.Size = New System.Drawing.Size(340, 35)
        Me.TXTuser.TabIndex = 0
        '
        'TXTpass
        '
        Me.TXTpass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTpass.BackColor = System.Drawing.Color.White
        Me.TXTpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTpass.ForeColor = System.Drawing.Color.Black
        Me.TXTpass.Location = New System.Drawing.Point(0, 36)
        Me.TXTpass.Margin = New System.Windows.Forms.Padding(4)
        Me.TXTpass.Name = "TXTpass"
        Me.TXTpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXTpass.Size = New System.Drawing.Size(340, 35)
        Me.TXTpass.TabIndex = 1
        '
        'LBLuser
        '
        Me.LBLuser.AutoSize = True
        Me.LBLuser.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLuser.ForeColor = System.Drawing.Color.White
        Me.LBLuser.Location = New System.Drawing.Point(0, 0)
        Me.LBLuser.Name = "LBLuser"
        Me.LBLuser.Size = New System.Drawing.Size(82, 29)
        Me.LBLuser.TabIndex = 3
        Me.LBLuser.Text = "User : "
        '
        'LBLpassword
        '
        Me.LBLpassword.AutoSize = True
        Me.LBLpassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLpassword.ForeColor = System.Drawing.Color.White
        Me.LBLpassword.Location = New System.Drawing.Point(1, 0)
        Me.LBLpassword.Name = "LBLpassword"
        Me.LBLpassword.Size = New System.Drawing.Size(132, 29)
        Me.LBLpassword.TabIndex = 4
        Me.LBLpassword.Text = "Password :"
        '
        'BTNsignin
        '
        Me.BTNsignin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNsignin.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.BTNsignin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNsignin.ForeColor = System.Drawing.Color.White
        Me.BTNsignin.Location = New System.Drawing.Point(6, 30)
        Me.BTNsignin.Name = "BTNsignin"
        Me.BTNsignin.Size = New System.Drawing.Size(331, 50)
        Me.BTNsignin.TabIndex = 5
        Me.BTNsignin.Text = "Sign in"
        Me.BTNsignin.UseVisualStyleBackColor = False
        '
        'LBLfirstlog
        '
        Me.LBLfirstlog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLfirstlog.AutoSize = True
        Me.LBLfirstlog.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLfirstlog.ForeColor = System.Drawing.Color.White
        Me.LBLfirstlog.Location = New System.Drawing.Point(219, 37)
        Me.LBLfirstlog.Name = "LBLfirstlog"
        Me.LBLfirstlog.Size = New System.Drawing.Size(359, 29)
        Me.LBLfirstlog.TabIndex = 6
        Me.LBLfirstlog.Text = "Please create your new account."
        '
        'LBLexplaincost
        '
        Me.LBLexplaincost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLexplaincost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLexplaincost.ForeColor = System.Drawing.Color.White
        Me.LBLexplaincost.Location = New System.Drawing.Point(12, 430)
        Me.LBLexplaincost.Name = "LBLexplaincost"
        Me.LBLexplaincost.Size = New System.Drawing.Size(777, 34)
        Me.LBLexplaincost.TabIndex = 7
        Me.LBLexplaincost.Text = resources.GetString("LBLexplaincost.Text")
        Me.LBLexplaincost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHKshowPassord
        '
        Me.CHKshowPassord.AutoSize = True
        Me.CHKshowPassord.ForeColor = System.Drawing.Color.White
        Me.CHKshowPassord.Location = New System.Drawing.Point(6, 3)
        Me.CHKshowPassord.Name = "CHKshowPassord"
        Me.CHKshowPassord.Size = New System.Drawing.Size(126, 21)
        Me.CHKshowPassord.TabIndex = 8
        Me.CHKshowPassord.Text = "Show Password"
        Me.CHKshowPassord.UseVisualStyleBackColor = True
        '
        'PANELuser
        '
        Me.PANELuser.Controls.Add(Me.PANELBTNsignin)
        Me.PANELuser.Controls.Add(Me.PANELconfirmpassword)
        Me.PANELuser.Controls.Add(Me.PANELpassword)
        Me.PANELuser.Controls.Add(Me.TXTuser)
        Me.PANELuser.Controls.Add(Me.LBLuser)
        Me.PANELuser.Location = New System.Drawing.Point(224, 84)
        Me.PANELuser.Name = "PANELuser"
        Me.PANELuser.Size = New System.Drawing.Size(340, 350)
        Me.PANELuser.TabIndex = 9
        '
        'PANELBTNsignin
        '
        Me.PANELBTNsignin.Controls.Add(Me.LBLinfoConn)
        Me.PANELBTNsignin.Controls.Add(Me.CHKshowPassord)
        Me.PANELBTNsignin.Controls.Add(Me.BTNsignin)
        Me.PANELBTNsignin.Dock = System.Windows.Forms.DockStyle.Top
        Me.PANELBTNsignin.Location = New System.Drawing.Point(0, 227)
        Me.PANELBTNsignin.Name = "PANELBTNsignin"
        Me.PANELBTNsignin.Size = New System.Drawing.Size(340, 87)
        Me.PANELBTNsignin.TabIndex = 12
        '
        'LBLinfoConn
        '
        Me.LBLinfoConn.AutoSize = True
        Me.LBLinfoConn.ForeColor = System.Drawing.Color.White
        Me.LBLinfoConn.Location = New System.Drawing.Point(185, 7)
        Me.LBLinfoConn.Name = "LBLinfoConn"
        Me.LBLinfoConn.Size = New System.Drawing.Size(89, 17)
        Me.LBLinfoConn.TabIndex = 10
        Me.LBLinfoConn.Text = "LBLinfoConn"
        Me.LBLinfoConn.Visible = False
        '
        'PANELconfirmpassword
        '
        Me.PANELconfirmpassword.Controls.Add(Me.LBLconfirmPassword)
        Me.PANELconfirmpassword.Controls.Add(Me.TXTconfirmPass)
        Me.PANELconfirmpassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.PANELconfirmpassword.Location = New System.Drawing.Point(0, 137)
        Me.PANELconfirmpassword.Name = "PANELconfirmpassword"
        Me.PANELconfirmpassword.Size = New System.Drawing.Size(340, 90)
        Me.PANELconfirmpassword.TabIndex = 11
        '
        'LBLconfirmPassword
        '
        Me.LBLconfirmPassword.AutoSize = True
        Me.LBLconfirmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLconfirmPassword.ForeColor = System.Drawing.Color.White
        Me.LBLconfirmPassword.Location = New System.Drawing.Point(1, 0)
        Me.LBLconfirmPassword.Name = "LBLconfirmPassword"
        Me.LBLconfirmPassword.Size = New System.Drawing.Size(220, 29)
        Me.LBLconfirmPassword.TabIndex = 4
        Me.LBLconfirmPassword.Text = "Confirm password :"
        '
        'TXTconfirmPass
        '
        Me.TXTconfirmPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTconfirmPass.BackColor = System.Drawing.Color.White
        Me.TXTconfirmPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTconfirmPass.ForeColor = System.Drawing.Color.Black
        Me.TXTconfirmPass.Location = New System.Drawing.Point(0, 36)
        Me.TXTconfirmPass.Margin = New System.Windows.Forms.Padding(4)
        Me.TXTconfirmPass.Name = "TXTconfirmPass"
        Me.TXTconfirmPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXTconfirmPass.Size = New System.Drawing.Size(340, 35)
        Me.TXTconfirmPass.TabIndex = 1
        '
        'PANELpassword
        '
        Me.PANELpassword.Controls.Add(Me.LBLpassword)
        Me.PANELpassword.Controls.Add(Me.TXTpass)
        Me.PANELpassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.PANELpassword.Location = New System.Drawing.Point(0, 64)
        Me.PANELpassword.Name = "PANELpassword"
        Me.PANELpassword.Size = New System.Drawing.Size(340, 73)
        Me.PANELpassword.TabIndex = 9
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(801, 473)
        Me.Controls.Add(Me.PANELuser)
        Me.Controls.Add(Me.LBLexplaincost)
        Me.Controls.Add(Me.LBLfirstlog)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Login"
        Me.Text = "Login"
        Me.PANELuser.ResumeLayout(False)
        Me.PANELuser.PerformLayout()
        Me.PANELBTNsignin.ResumeLayout(False)
        Me.PANELBTNsignin.PerformLayout()
        Me.PANELconfirmpassword.ResumeLayout(False)
        Me.PANELconfirmpassword.PerformLayout()
        Me.PANELpassword.ResumeLayout(False)
        Me.PANELpassword.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TXTuser As TextBox
    Friend WithEvents TXTpass As TextBox
    Friend WithEvents LBLuser As Label
    Friend WithEvents LBLpassword As Label
    Friend WithEvents BTNsignin As Button
    Friend WithEvents LBLfirstlog As Label
    Friend WithEvents LBLexplaincost As Label
    Friend WithEvents CHKshowPassord As CheckBox
    Friend WithEvents PANELuser As Panel
    Friend WithEvents PANELBTNsignin As Panel
    Friend WithEvents PANELconfirmpassword As Panel
    Friend WithEvents LBLconfirmPassword As Label
    Friend WithEvents TXTconfirmPass As TextBox
    Friend WithEvents PANELpassword As Panel
    Friend WithEvents LBLinfoConn As Label
End Class
