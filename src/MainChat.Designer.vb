<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainChat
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
        Me.BTNsend = New System.Windows.Forms.Button()
        Me.RICHrequest = New System.Windows.Forms.RichTextBox()
        Me.RICHchatai = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'BTNsend
        '
        Me.BTNsend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNsend.Location = New System.Drawing.Point(724, 381)
        Me.BTNsend.Name = "BTNsend"
        Me.BTNsend.Size = New System.Drawing.Size(64, 57)
        Me.BTNsend.TabIndex = 5
        Me.BTNsend.Text = "Send"
        Me.BTNsend.UseVisualStyleBackColor = True
        '
        'RICHrequest
        '
        Me.RICHrequest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RICHrequest.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RICHrequest.Location = New System.Drawing.Point(12, 383)
        Me.RICHrequest.Name = "RICHrequest"
        Me.RICHrequest.Size = New System.Drawing.Size(706, 55)
        Me.RICHrequest.TabIndex = 4
        Me.RICHrequest.Text = ""
        '
        'RICHchatai
        '
        Me.RICHchatai.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RICHchatai.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RICHchatai.Location = New System.Drawing.Point(12, 12)
        Me.RICHchatai.Name = "RICHchatai"
        Me.RICHchatai.ReadOnly = True
        Me.RICHchatai.Size = New System.Drawing.Size(776, 365)
        Me.RICHchatai.TabIndex = 6
        Me.RICHchatai.Text = ""
        '
        'MainChat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.BTNsend)
        Me.Controls.Add(Me.RICHrequest)
        Me.Controls.Add(Me.RICHchatai)
        Me.Name = "MainChat"
        Me.Text = "Veltera Chat bot"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BTNsend As Button
    Friend WithEvents RICHrequest As RichTextBox
    Friend WithEvents RICHchatai As RichTextBox
End Class
