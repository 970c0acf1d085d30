<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIkonica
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
        Me.pctIkonica = New System.Windows.Forms.PictureBox
        CType(Me.pctIkonica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctIkonica
        '
        Me.pctIkonica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctIkonica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctIkonica.Location = New System.Drawing.Point(0, 0)
        Me.pctIkonica.Name = "pctIkonica"
        Me.pctIkonica.Size = New System.Drawing.Size(68, 68)
        Me.pctIkonica.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctIkonica.TabIndex = 0
        Me.pctIkonica.TabStop = False
        '
        'frmIkonica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(68, 68)
        Me.Controls.Add(Me.pctIkonica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIkonica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ikonica"
        CType(Me.pctIkonica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctIkonica As System.Windows.Forms.PictureBox
End Class
