<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.lblNaziv = New System.Windows.Forms.Label
        Me.lblVerzija = New System.Windows.Forms.Label
        Me.lblOpis = New System.Windows.Forms.Label
        Me.cmdUredu = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        Me.lblNaziv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNaziv.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblNaziv.Location = New System.Drawing.Point(12, 12)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(80, 20)
        Me.lblNaziv.TabIndex = 0
        '
        'lblVerzija
        '
        Me.lblVerzija.AutoSize = True
        Me.lblVerzija.Location = New System.Drawing.Point(14, 40)
        Me.lblVerzija.Name = "lblVerzija"
        Me.lblVerzija.Size = New System.Drawing.Size(80, 13)
        Me.lblVerzija.TabIndex = 1
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(14, 64)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(300, 13)
        Me.lblOpis.TabIndex = 2
        Me.lblOpis.Text = "Program folderu postavlja sliku za pozadinu i ikonicu."
        '
        'cmdUredu
        '
        Me.cmdUredu.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdUredu.Location = New System.Drawing.Point(217, 92)
        Me.cmdUredu.Name = "cmdUredu"
        Me.cmdUredu.Size = New System.Drawing.Size(105, 23)
        Me.cmdUredu.TabIndex = 3
        Me.cmdUredu.Text = "U redu"
        Me.cmdUredu.UseVisualStyleBackColor = False
        '
        'About
        '
        Me.AcceptButton = Me.cmdUredu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 127)
        Me.Controls.Add(Me.cmdUredu)
        Me.Controls.Add(Me.lblOpis)
        Me.Controls.Add(Me.lblVerzija)
        Me.Controls.Add(Me.lblNaziv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O nama"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents lblVerzija As System.Windows.Forms.Label
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents cmdUredu As System.Windows.Forms.Button
End Class
