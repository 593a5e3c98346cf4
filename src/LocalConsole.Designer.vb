<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocalConsole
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
        Me.RICHconsole = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'RICHconsole
        '
        Me.RICHconsole.BackColor = System.Drawing.Color.Black
        Me.RICHconsole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RICHconsole.ForeColor = System.Drawing.Color.White
        Me.RICHconsole.Location = New System.Drawing.Point(0, 0)
        Me.RICHconsole.Name = "RICHconsole"
        Me.RICHconsole.ReadOnly = True
        Me.RICHconsole.Size = New System.Drawing.Size(600, 400)
        Me.RICHconsole.TabIndex = 0
        Me.RICHconsole.Text = ""
        '
        'LocalConsole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.RICHconsole)
        Me.Name = "LocalConsole"
        Me.Text = "Console"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RICHconsole As RichTextBox
End Class
