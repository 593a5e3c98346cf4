<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bunker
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
        Me.components = New System.ComponentModel.Container()
        Me.LISTfiles = New System.Windows.Forms.ListView()
        Me.IMGicons = New System.Windows.Forms.ImageList(Me.components)
        Me.BTNencrypt = New System.Windows.Forms.Button()
        Me.BTNdecrypt = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'LISTfiles
        '
        Me.LISTfiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LISTfiles.HideSelection = False
        Me.LISTfiles.Location = New System.Drawing.Point(12, 56)
        Me.LISTfiles.MultiSelect = False
        Me.LISTfiles.Name = "LISTfiles"
        Me.LISTfiles.Size = New System.Drawing.Size(777, 405)
        Me.LISTfiles.SmallImageList = Me.IMGicons
        Me.LISTfiles.TabIndex = 0
        Me.LISTfiles.UseCompatibleStateImageBehavior = False
        Me.LISTfiles.View = System.Windows.Forms.View.List
        '
        'IMGicons
        '
        Me.IMGicons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.IMGicons.ImageSize = New System.Drawing.Size(16, 16)
        Me.IMGicons.TransparentColor = System.Drawing.Color.Transparent
        '
        'BTNencrypt
        '
        Me.BTNencrypt.ForeColor = System.Drawing.Color.White
        Me.BTNencrypt.Image = Global.EllaVia.My.Resources.Resources.EncryptB32p
        Me.BTNencrypt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNencrypt.Location = New System.Drawing.Point(12, 12)
        Me.BTNencrypt.Name = "BTNencrypt"
        Me.BTNencrypt.Size = New System.Drawing.Size(110, 38)
        Me.BTNencrypt.TabIndex = 1
        Me.BTNencrypt.Text = "Encrypt"
        Me.BTNencrypt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTNencrypt.UseVisualStyleBackColor = True
        '
        'BTNdecrypt
        '
        Me.BTNdecrypt.ForeColor = System.Drawing.Color.White
        Me.BTNdecrypt.Location = New System.Drawing.Point(128, 12)
        Me.BTNdecrypt.Name = "BTNdecrypt"
        Me.BTNdecrypt.Size = New System.Drawing.Size(110, 38)
        Me.BTNdecrypt.TabIndex = 2
        Me.BTNdecrypt.Text = "Decrypt"
        Me.BTNdecrypt.UseVisualStyleBackColor = True
        '
        'Bunker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(801, 473)
        Me.Controls.Add(Me.BTNdecrypt)
        Me.Controls.Add(Me.BTNencrypt)
        Me.Controls.Add(Me.LISTfiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Bunker"
        Me.Text = "Secured Folder"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LISTfiles As ListView
    Friend WithEvents IMGicons As ImageList
    Friend WithEvents BTNencrypt As Button
    Friend WithEvents BTNdecrypt As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
