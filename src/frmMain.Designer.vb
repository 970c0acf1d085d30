<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.meni = New System.Windows.Forms.MenuStrip
        Me.FajlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZavrsiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AkcijaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelektujFascikluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelektujSlikuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelektujIkonicuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.clPrimeni = New System.Windows.Forms.ToolStripMenuItem
        Me.PomocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InternetPomocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KratakSadrzajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ONamaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optUkloni = New System.Windows.Forms.RadioButton
        Me.optPostavi = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdIkonicaP = New System.Windows.Forms.Button
        Me.cmdSlikaP = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdResetuj = New System.Windows.Forms.Button
        Me.cmdPrimeni = New System.Windows.Forms.Button
        Me.lstLista = New System.Windows.Forms.ListBox
        Me.cmdIkona = New System.Windows.Forms.Button
        Me.txtIkona = New System.Windows.Forms.TextBox
        Me.txtSlika = New System.Windows.Forms.TextBox
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.cmdSlika = New System.Windows.Forms.Button
        Me.cmdFolder = New System.Windows.Forms.Button
        Me.status = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.select_folder = New System.Windows.Forms.FolderBrowserDialog
        Me.open_file = New System.Windows.Forms.OpenFileDialog
        Me.meni.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.status.SuspendLayout()
        Me.SuspendLayout()
        '
        'meni
        '
        Me.meni.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FajlToolStripMenuItem, Me.AkcijaToolStripMenuItem, Me.PomocToolStripMenuItem})
        Me.meni.Location = New System.Drawing.Point(0, 0)
        Me.meni.Name = "meni"
        Me.meni.Size = New System.Drawing.Size(439, 24)
        Me.meni.TabIndex = 0
        Me.meni.Text = "MenuStrip1"
        '
        'FajlToolStripMenuItem
        '
        Me.FajlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZavrsiToolStripMenuItem})
        Me.FajlToolStripMenuItem.Name = "FajlToolStripMenuItem"
        Me.FajlToolStripMenuItem.Size = New System.Drawing.Size(36, 20)
        Me.FajlToolStripMenuItem.Text = "Fajl"
        '
        'ZavrsiToolStripMenuItem
        '
        Me.ZavrsiToolStripMenuItem.Name = "ZavrsiToolStripMenuItem"
        Me.ZavrsiToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ZavrsiToolStripMenuItem.Text = "Zavrsi"
        '
        'AkcijaToolStripMenuItem
        '
        Me.AkcijaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelektujFascikluToolStripMenuItem, Me.SelektujSlikuToolStripMenuItem, Me.SelektujIkonicuToolStripMenuItem, Me.clPrimeni})
        Me.AkcijaToolStripMenuItem.Name = "AkcijaToolStripMenuItem"
        Me.AkcijaToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.AkcijaToolStripMenuItem.Text = "Akcija"
        '
        'SelektujFascikluToolStripMenuItem
        '
        Me.SelektujFascikluToolStripMenuItem.Name = "SelektujFascikluToolStripMenuItem"
        Me.SelektujFascikluToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SelektujFascikluToolStripMenuItem.Text = "Selektuj fasciklu"
        '
        'SelektujSlikuToolStripMenuItem
        '
        Me.SelektujSlikuToolStripMenuItem.Name = "SelektujSlikuToolStripMenuItem"
        Me.SelektujSlikuToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SelektujSlikuToolStripMenuItem.Text = "Selektuj sliku"
        '
        'SelektujIkonicuToolStripMenuItem
        '
        Me.SelektujIkonicuToolStripMenuItem.Name = "SelektujIkonicuToolStripMenuItem"
        Me.SelektujIkonicuToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SelektujIkonicuToolStripMenuItem.Text = "Selektuj ikonicu"
        '
        'clPrimeni
        '
        Me.clPrimeni.Name = "clPrimeni"
        Me.clPrimeni.Size = New System.Drawing.Size(155, 22)
        Me.clPrimeni.Text = "Primeni postavke"
        '
        'PomocToolStripMenuItem
        '
        Me.PomocToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetPomocToolStripMenuItem, Me.KratakSadrzajToolStripMenuItem, Me.ONamaToolStripMenuItem})
        Me.PomocToolStripMenuItem.Name = "PomocToolStripMenuItem"
        Me.PomocToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.PomocToolStripMenuItem.Text = "Pomoc"
        '
        'InternetPomocToolStripMenuItem
        '
        Me.InternetPomocToolStripMenuItem.Name = "InternetPomocToolStripMenuItem"
        Me.InternetPomocToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InternetPomocToolStripMenuItem.Text = "Internet pomoc"
        '
        'KratakSadrzajToolStripMenuItem
        '
        Me.KratakSadrzajToolStripMenuItem.Name = "KratakSadrzajToolStripMenuItem"
        Me.KratakSadrzajToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.KratakSadrzajToolStripMenuItem.Text = "Kratak sadrzaj"
        '
        'ONamaToolStripMenuItem
        '
        Me.ONamaToolStripMenuItem.Name = "ONamaToolStripMenuItem"
        Me.ONamaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ONamaToolStripMenuItem.Text = "O nama"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optUkloni)
        Me.GroupBox1.Controls.Add(Me.optPostavi)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmdIkonicaP)
        Me.GroupBox1.Controls.Add(Me.cmdSlikaP)
        Me.GroupBox1.Controls.Add(Me.cmdKraj)
        Me.GroupBox1.Controls.Add(Me.cmdResetuj)
        Me.GroupBox1.Controls.Add(Me.cmdPrimeni)
        Me.GroupBox1.Controls.Add(Me.lstLista)
        Me.GroupBox1.Controls.Add(Me.cmdIkona)
        Me.GroupBox1.Controls.Add(Me.txtIkona)
        Me.GroupBox1.Controls.Add(Me.txtSlika)
        Me.GroupBox1.Controls.Add(Me.txtFolder)
        Me.GroupBox1.Controls.Add(Me.cmdSlika)
        Me.GroupBox1.Controls.Add(Me.cmdFolder)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(415, 243)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Postavke:"
        '
        'optUkloni
        '
        Me.optUkloni.AutoSize = True
        Me.optUkloni.Location = New System.Drawing.Point(176, 182)
        Me.optUkloni.Name = "optUkloni"
        Me.optUkloni.Size = New System.Drawing.Size(55, 17)
        Me.optUkloni.TabIndex = 19
        Me.optUkloni.TabStop = True
        Me.optUkloni.Text = "Ukloni"
        Me.optUkloni.UseVisualStyleBackColor = True
        '
        'optPostavi
        '
        Me.optPostavi.AutoSize = True
        Me.optPostavi.Location = New System.Drawing.Point(176, 150)
        Me.optPostavi.Name = "optPostavi"
        Me.optPostavi.Size = New System.Drawing.Size(60, 17)
        Me.optPostavi.TabIndex = 18
        Me.optPostavi.TabStop = True
        Me.optPostavi.Text = "Postavi"
        Me.optPostavi.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Pronadjite ikonicu za izabrani folder:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(234, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Pronadjite sliku koju cete upotrebiti za pozadinu:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Pronadjite folder kojem menjate shell:"
        '
        'cmdIkonicaP
        '
        Me.cmdIkonicaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdIkonicaP.Location = New System.Drawing.Point(386, 120)
        Me.cmdIkonicaP.Name = "cmdIkonicaP"
        Me.cmdIkonicaP.Size = New System.Drawing.Size(24, 23)
        Me.cmdIkonicaP.TabIndex = 14
        Me.cmdIkonicaP.Text = "..."
        Me.cmdIkonicaP.UseVisualStyleBackColor = False
        '
        'cmdSlikaP
        '
        Me.cmdSlikaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSlikaP.Location = New System.Drawing.Point(386, 77)
        Me.cmdSlikaP.Name = "cmdSlikaP"
        Me.cmdSlikaP.Size = New System.Drawing.Size(24, 23)
        Me.cmdSlikaP.TabIndex = 13
        Me.cmdSlikaP.Text = "..."
        Me.cmdSlikaP.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdKraj.Location = New System.Drawing.Point(275, 205)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(105, 23)
        Me.cmdKraj.TabIndex = 12
        Me.cmdKraj.Text = "Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdResetuj
        '
        Me.cmdResetuj.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdResetuj.Location = New System.Drawing.Point(275, 176)
        Me.cmdResetuj.Name = "cmdResetuj"
        Me.cmdResetuj.Size = New System.Drawing.Size(105, 23)
        Me.cmdResetuj.TabIndex = 11
        Me.cmdResetuj.Text = "Resetuj"
        Me.cmdResetuj.UseVisualStyleBackColor = False
        '
        'cmdPrimeni
        '
        Me.cmdPrimeni.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrimeni.Location = New System.Drawing.Point(275, 147)
        Me.cmdPrimeni.Name = "cmdPrimeni"
        Me.cmdPrimeni.Size = New System.Drawing.Size(105, 23)
        Me.cmdPrimeni.TabIndex = 10
        Me.cmdPrimeni.Text = "Primeni"
        Me.cmdPrimeni.UseVisualStyleBackColor = False
        '
        'lstLista
        '
        Me.lstLista.FormattingEnabled = True
        Me.lstLista.Location = New System.Drawing.Point(17, 146)
        Me.lstLista.Name = "lstLista"
        Me.lstLista.Size = New System.Drawing.Size(153, 82)
        Me.lstLista.TabIndex = 9
        '
        'cmdIkona
        '
        Me.cmdIkona.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdIkona.Location = New System.Drawing.Point(275, 120)
        Me.cmdIkona.Name = "cmdIkona"
        Me.cmdIkona.Size = New System.Drawing.Size(105, 23)
        Me.cmdIkona.TabIndex = 8
        Me.cmdIkona.Text = "Izaberite ikonicu"
        Me.cmdIkona.UseVisualStyleBackColor = False
        '
        'txtIkona
        '
        Me.txtIkona.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIkona.Location = New System.Drawing.Point(17, 120)
        Me.txtIkona.Name = "txtIkona"
        Me.txtIkona.ReadOnly = True
        Me.txtIkona.Size = New System.Drawing.Size(241, 20)
        Me.txtIkona.TabIndex = 7
        '
        'txtSlika
        '
        Me.txtSlika.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSlika.Location = New System.Drawing.Point(17, 80)
        Me.txtSlika.Name = "txtSlika"
        Me.txtSlika.ReadOnly = True
        Me.txtSlika.Size = New System.Drawing.Size(241, 20)
        Me.txtSlika.TabIndex = 6
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFolder.Location = New System.Drawing.Point(17, 38)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.Size = New System.Drawing.Size(241, 20)
        Me.txtFolder.TabIndex = 5
        '
        'cmdSlika
        '
        Me.cmdSlika.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSlika.Location = New System.Drawing.Point(275, 77)
        Me.cmdSlika.Name = "cmdSlika"
        Me.cmdSlika.Size = New System.Drawing.Size(105, 23)
        Me.cmdSlika.TabIndex = 4
        Me.cmdSlika.Text = "Izaberite sliku"
        Me.cmdSlika.UseVisualStyleBackColor = False
        '
        'cmdFolder
        '
        Me.cmdFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdFolder.Location = New System.Drawing.Point(275, 35)
        Me.cmdFolder.Name = "cmdFolder"
        Me.cmdFolder.Size = New System.Drawing.Size(105, 23)
        Me.cmdFolder.TabIndex = 3
        Me.cmdFolder.Text = "Izaberite folder"
        Me.cmdFolder.UseVisualStyleBackColor = False
        '
        'status
        '
        Me.status.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.status.Location = New System.Drawing.Point(0, 284)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(439, 22)
        Me.status.TabIndex = 2
        Me.status.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 17)
        '
        'open_file
        '
        Me.open_file.InitialDirectory = "\"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 306)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.meni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.meni
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shell IT!"
        Me.meni.ResumeLayout(False)
        Me.meni.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.status.ResumeLayout(False)
        Me.status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents meni As System.Windows.Forms.MenuStrip
    Friend WithEvents FajlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZavrsiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AkcijaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelektujFascikluToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelektujSlikuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelektujIkonicuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PomocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetPomocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KratakSadrzajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ONamaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdIkona As System.Windows.Forms.Button
    Friend WithEvents txtIkona As System.Windows.Forms.TextBox
    Friend WithEvents txtSlika As System.Windows.Forms.TextBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdSlika As System.Windows.Forms.Button
    Friend WithEvents cmdFolder As System.Windows.Forms.Button
    Friend WithEvents status As System.Windows.Forms.StatusStrip
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents cmdResetuj As System.Windows.Forms.Button
    Friend WithEvents cmdPrimeni As System.Windows.Forms.Button
    Friend WithEvents lstLista As System.Windows.Forms.ListBox
    Friend WithEvents select_folder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents open_file As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents clPrimeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdIkonicaP As System.Windows.Forms.Button
    Friend WithEvents cmdSlikaP As System.Windows.Forms.Button
    Friend WithEvents optUkloni As System.Windows.Forms.RadioButton
    Friend WithEvents optPostavi As System.Windows.Forms.RadioButton

End Class
