<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DxtConverter1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ConvertButton = New System.Windows.Forms.Button()
        Me.OpenTextureDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SavePngDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'ConvertButton
        '
        Me.ConvertButton.Location = New System.Drawing.Point(12, 12)
        Me.ConvertButton.Name = "ConvertButton"
        Me.ConvertButton.Size = New System.Drawing.Size(260, 31)
        Me.ConvertButton.TabIndex = 0
        Me.ConvertButton.Text = "Convert DDS/TGA to PNG..."
        Me.ConvertButton.UseVisualStyleBackColor = True
        '
        'OpenTextureDialog
        '
        Me.OpenTextureDialog.Filter = "DXT texture|*.dds;*.tga"
        '
        'SavePngDialog
        '
        Me.SavePngDialog.Filter = "PNG image|*.png"
        '
        'DxtConverter1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 55)
        Me.Controls.Add(Me.ConvertButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DxtConverter1"
        Me.Text = "DXT converter"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ConvertButton As System.Windows.Forms.Button
    Friend WithEvents OpenTextureDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SavePngDialog As System.Windows.Forms.SaveFileDialog
End Class
