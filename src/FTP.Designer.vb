<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTP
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
        Me.BTNback = New System.Windows.Forms.Button()
        Me.BTNupload = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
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
        'BTNback
        '
        Me.BTNback.ForeColor = System.Drawing.Color.White
        Me.BTNback.Image = Global.EllaVia.My.Resources.Resources.BackB24p
        Me.BTNback.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNback.Location = New System.Drawing.Point(12, 12)
        Me.BTNback.Name = "BTNback"
        Me.BTNback.Size = New System.Drawing.Size(100, 38)
        Me.BTNback.TabIndex = 1
        Me.BTNback.Text = "Back"
        Me.BTNback.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTNback.UseVisualStyleBackColor = True
        '
        'BTNupload
        '
        Me.BTNupload.ForeColor = System.Drawing.Color.White
        Me.BTNupload.Image = Global.EllaVia.My.Resources.Resources.UploadB28p
        Me.BTNupload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNupload.Location = New System.Drawing.Point(118, 12)
        Me.BTNupload.Name = "BTNupload"
        Me.BTNupload.Size = New System.Drawing.Size(100, 38)
        Me.BTNupload.TabIndex = 2
        Me.BTNupload.Text = "Upload"
        Me.BTNupload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTNupload.UseVisualStyleBackColor = True
        '
        'FTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(801, 473)
        Me.Controls.Add(Me.BTNupload)
        Me.Controls.Add(Me.BTNback)
        Me.Controls.Add(Me.LISTfiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FTP"
        Me.Text = "FTP"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LISTfiles As ListView
    Friend WithEvents IMGicons As ImageList
    Friend WithEvents BTNback As Button
    Friend WithEvents BTNupload As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
