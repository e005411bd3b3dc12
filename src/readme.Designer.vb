<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class readme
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
        Me.TextBoxReadme = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxReadme
        '
        Me.TextBoxReadme.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxReadme.Multiline = True
        Me.TextBoxReadme.Name = "TextBoxReadme"
        Me.TextBoxReadme.ReadOnly = True
        Me.TextBoxReadme.Size = New System.Drawing.Size(360, 150)
        Me.TextBoxReadme.TabIndex = 0
        Me.TextBoxReadme.Text = "1. Menu > open ... > unnamed_184.bin opens the file." & vbCrLf & _
            "2. Backup > unnamed_184.bin makes a backup in the backup folder." & vbCrLf & _
            "3. Click a stadium in the Exibition list." & vbCrLf & _
            "4. Choose the stadium to relink with and click accept ..." & vbCrLf & _
            "5. Menu > save ... > unnamed_184.bin writes the file back."
        '
        'readme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 174)
        Me.Controls.Add(Me.TextBoxReadme)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "readme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Readme"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxReadme As System.Windows.Forms.TextBox
End Class
