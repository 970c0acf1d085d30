<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlika
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pctSlika = New System.Windows.Forms.PictureBox
        CType(Me.pctSlika, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctSlika
        '
        Me.pctSlika.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctSlika.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctSlika.Location = New System.Drawing.Point(0, -1)
        Me.pctSlika.Name = "pctSlika"
        Me.pctSlika.Size = New System.Drawing.Size(384, 291)
        Me.pctSlika.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctSlika.TabIndex = 0
        Me.pctSlika.TabStop = False
        '
        'frmSlika
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(383, 290)
        Me.Controls.Add(Me.pctSlika)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSlika"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slika"
        CType(Me.pctSlika, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctSlika As System.Windows.Forms.PictureBox
End Class
