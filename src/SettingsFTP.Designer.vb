<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsFTP
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsFTP))
        Me.LBLencryptionlevel = New System.Windows.Forms.Label()
        Me.LBLaes = New System.Windows.Forms.Label()
        Me.LBLprotocol = New System.Windows.Forms.Label()
        Me.RichTXTKeyinfo = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'LBLencryptionlevel
        '
        Me.LBLencryptionlevel.AutoSize = True
        Me.LBLencryptionlevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLencryptionlevel.ForeColor = System.Drawing.Color.White
        Me.LBLencryptionlevel.Location = New System.Drawing.Point(27, 62)
        Me.LBLencryptionlevel.Name = "LBLencryptionlevel"
        Me.LBLencryptionlevel.Size = New System.Drawing.Size(202, 25)
        Me.LBLencryptionlevel.TabIndex = 0
        Me.LBLencryptionlevel.Text = "Encryption 4096bits"
        '
        'LBLaes
        '
        Me.LBLaes.AutoSize = True
        Me.LBLaes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLaes.ForeColor = System.Drawing.Color.White
        Me.LBLaes.Location = New System.Drawing.Point(27, 103)
        Me.LBLaes.Name = "LBLaes"
        Me.LBLaes.Size = New System.Drawing.Size(130, 25)
        Me.LBLaes.TabIndex = 1
        Me.LBLaes.Text = "AES 256bits"
        '
        'LBLprotocol
        '
        Me.LBLprotocol.AutoSize = True
        Me.LBLprotocol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprotocol.ForeColor = System.Drawing.Color.White
        Me.LBLprotocol.Location = New System.Drawing.Point(27, 146)
        Me.LBLprotocol.Name = "LBLprotocol"
        Me.LBLprotocol.Size = New System.Drawing.Size(255, 25)
        Me.LBLprotocol.TabIndex = 2
        Me.LBLprotocol.Text = "FTP protocol Explicit TLS"
        '
        'RichTXTKeyinfo
        '
        Me.RichTXTKeyinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.RichTXTKeyinfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTXTKeyinfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.RichTXTKeyinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.RichTXTKeyinfo.ForeColor = System.Drawing.Color.White
        Me.RichTXTKeyinfo.Location = New System.Drawing.Point(568, 0)
        Me.RichTXTKeyinfo.Name = "RichTXTKeyinfo"
        Me.RichTXTKeyinfo.Size = New System.Drawing.Size(233, 473)
        Me.RichTXTKeyinfo.TabIndex = 3
        Me.RichTXTKeyinfo.Text = ""
        '
        'SettingsFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(801, 473)
        Me.Controls.Add(Me.RichTXTKeyinfo)
        Me.Controls.Add(Me.LBLprotocol)
        Me.Controls.Add(Me.LBLaes)
        Me.Controls.Add(Me.LBLencryptionlevel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsFTP"
        Me.Text = "SettingsFTP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LBLencryptionlevel As Label
    Friend WithEvents LBLaes As Label
    Friend WithEvents LBLprotocol As Label
    Friend WithEvents RichTXTKeyinfo As RichTextBox
End Class
