' Windows Forms main window that changes how Explorer shows a chosen folder. It writes a
' Desktop.ini into that folder, copies a picked image into a Data subfolder as Data.jpg, and
' points the ini at that image and at an optional .ico file. The folder, image and icon pickers
' fill txtFolder, txtSlika, txtIkona and the status strip; the folder picker also stores the bare
' folder path in the shared Dir value, which the apply handlers later extend with \Data. Two apply
' handlers, cmdPrimeni and clPrimeni, either write these files when optPostavi is checked or
' delete them otherwise, logging progress to lstLista. The image and icon pickers refuse to open
' until a folder has been picked, so the folder must come first.
Imports System.IO

Public Class frmMain

    ''' <summary>
    ''' Puts the form into its empty starting state. If optPostavi was not already checked, checking
    ''' it here raises optPostavi_CheckedChanged, which enables the image and icon controls.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFolder.Text = ""
        txtSlika.Text = ""
        txtIkona.Text = ""
        status.Items.Item(0).Text = "Folder: Nije izabran"
        status.Items.Item(1).Text = "Slika: Nije izabrana"
        status.Items.Item(2).Text = "Ikonica: Nije izabrana"
        lstLista.Items.Clear()
        optPostavi.Checked = True
    End Sub

    Private Sub cmdFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFolder.Click
        ' Cancelling keeps SelectedPath at its previous value, so the empty check below only stops
        ' the case where no folder was ever chosen. A later cancel keeps the old folder.
        select_folder.ShowDialog()

        If Len(select_folder.SelectedPath) = 0 Then Exit Sub

        ' txtFolder holds the full ini path while Dir keeps the bare folder. For example, choosing
        ' C:\Photos gives txtFolder = C:\Photos\Desktop.ini and Dir = C:\Photos, from which the
        ' Data subfolder path is built.
        txtFolder.Text = select_folder.SelectedPath + "\Desktop.ini"
        status.Items.Item(0).Text = "Folder: " + select_folder.SelectedPath
        Dir = select_folder.SelectedPath
    End Sub

    Private Sub cmdSlika_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlika.Click
        If txtFolder.Text = "" Then
            MsgBox("Morate prvo selektovati folder!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If

        open_file.Title = "Pronadjite sliku za pozadinu..."
        open_file.Filter = "JPEG fajlovi (*.jpg)|*.jpg|Bitmap fajlovi (*.bmp)|*.bmp"
        ' FileName is cleared before showing, so a cancelled dialog leaves it empty and the length
        ' check below exits without touching txtSlika.
        open_file.FileName = ""
        open_file.InitialDirectory = "Pozadine\"

        open_file.ShowDialog()

        If Len(open_file.FileName) = 0 Then Exit Sub

        txtSlika.Text = open_file.FileName
        status.Items.Item(1).Text = "Image: " + open_file.FileName
    End Sub

    Private Sub cmdIkona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIkona.Click
        If txtFolder.Text = "" Then
            MsgBox("Morate prvo selektovati folder!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If

        open_file.Title = "Selektujte ikonicu za folder..."
        open_file.FileName = ""
        open_file.Filter = "ICO fajlovi (*.ico)|*.ico"
        open_file.InitialDirectory = "Ikonice\"

        open_file.ShowDialog()

        If Len(open_file.FileName) = 0 Then Exit Sub

        txtIkona.Text = open_file.FileName
        status.Items.Item(2).Text = "Ikonica: " + open_file.FileName
    End Sub

    ''' <summary>
    ''' Menu twin of cmdFolder_Click, with the same steps and the same effect on txtFolder, the
    ''' status strip and Dir.
    ''' </summary>
    Private Sub SelektujFascikluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelektujFascikluToolStripMenuItem.Click
        select_folder.ShowDialog()

        If Len(select_folder.SelectedPath) = 0 Then Exit Sub

        txtFolder.Text = select_folder.SelectedPath + "\Desktop.ini"
        status.Items.Item(0).Text = "Folder: " + select_folder.SelectedPath
        Dir = select_folder.SelectedPath
    End Sub

    Private Sub SelektujSlikuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelektujSlikuToolStripMenuItem.Click
        If txtFolder.Text = "" Then
            MsgBox("Morate prvo selektovati folder!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If

        ' Unlike cmdSlika_Click, this does not set InitialDirectory. The shared open_file dialog
        ' therefore starts wherever it was last pointed, for example Ikonice\ after an icon pick.
        open_file.Title = "Pronadjite sliku za pozadinu..."
        open_file.Filter = "JPEG fajlovi (*.jpg)|*.jpg|Bitmap fajlovi (*.bmp)|*.bmp"
        open_file.FileName = ""

        open_file.ShowDialog()

        If Len(open_file.FileName) = 0 Then Exit Sub

        txtSlika.Text = open_file.FileName
        status.Items.Item(1).Text = "Image: " + open_file.FileName
    End Sub

    Private Sub SelektujIkonicuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelektujIkonicuToolStripMenuItem.Click
        If txtFolder.Text = "" Then
            MsgBox("Morate prvo selektovati folder!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If

        ' Like the menu image picker, this keeps whatever InitialDirectory open_file last had.
        open_file.Title = "Selektujte ikonicu za folder..."
        open_file.Filter = "ICO fajlovi (*.ico)|*.ico"
        open_file.FileName = ""

        open_file.ShowDialog()

        If Len(open_file.FileName) = 0 Then Exit Sub

        txtIkona.Text = open_file.FileName
        status.Items.Item(2).Text = "Ikonica:" + open_file.FileName
    End Sub

    ''' <summary>
    ''' Same reset as cmdResetuj_Click; it leaves the optPostavi/optUkloni choice as it is.
    ''' </summary>
    Private Sub NoviIzgledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtFolder.Text = ""
        txtSlika.Text = ""
        txtIkona.Text = ""
        status.Items.Item(0).Text = "Folder: Nije izabran"
        status.Items.Item(1).Text = "Slika: Nije izabrana"
        status.Items.Item(2).Text = "Ikonica: Nije izabrana"
        lstLista.Items.Clear()
    End Sub

    Private Sub cmdSlikaP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlikaP.Click
        If Len(txtSlika.Text) = 0 Then
            MsgBox("Niste izabrali sliku!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje...")
            Exit Sub
        End If

        ' Slika is assigned before frmSlika.Show, so the shared value already holds the text box
        ' path when the preview form opens.
        Slika = txtSlika.Text
        frmSlika.Show()
    End Sub

    Private Sub cmdIkonicaP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIkonicaP.Click
        If Len(txtIkona.Text) = 0 Then
            MsgBox("Niste izabrali ikonu!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje...")
            Exit Sub
        End If

        ' Ikonica is set first for the same reason, before frmIkonica is shown.
        Ikonica = txtIkona.Text
        frmIkonica.Show()
    End Sub

    ''' <summary>
    ''' Set mode requires a folder and an image but not an icon, so an empty txtIkona writes a bare
    ''' IconFile= line. Any runtime error jumps to greska. Steps already done, such as deleting the
    ''' old ini, creating Data or copying the image, are not undone.
    ''' </summary>
    Private Sub cmdPrimeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeni.Click
        On Error GoTo greska

        If optPostavi.Checked = True Then

            lstLista.Items.Clear()

            If txtFolder.Text = "" Or txtSlika.Text = "" Then
                MsgBox("Niste uneli neophodne parametre za rad", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
                Exit Sub
            End If

            lstLista.Items.Add("Startujem...")
            lstLista.Items.Add("Brisem stare fajlove...")
            ' A previous run leaves Desktop.ini hidden, and opening a hidden file for output
            ' fails. An existing ini is therefore deleted before FileOpen creates a fresh one.
            If My.Computer.FileSystem.FileExists(txtFolder.Text) = True Then My.Computer.FileSystem.DeleteFile(txtFolder.Text)
            lstLista.Items.Add("Kreiram novu sistemsku")
            lstLista.Items.Add("datoteku...")
            ' File number 1 stays open until FileClose below or in greska, and every PrintLine in
            ' this branch writes to it.
            FileOpen(1, txtFolder.Text, OpenMode.Output)
            lstLista.Items.Add("Upisujem podatke...")
            lstLista.Items.Add("Kreiram folder...")
            ' CreateDirectory does not fail when Data already exists, so repeating the operation
            ' on the same folder works.
            My.Computer.FileSystem.CreateDirectory(Dir + "\Data")
            DataDir = Dir + "\Data"
            lstLista.Items.Add("Pravim data fajl...")
            ' CopyFile without an overwrite argument throws when the target exists, so an old
            ' Data.jpg is removed first. The copy is always named Data.jpg, even from a .bmp
            ' source, to match the IconArea_Image line below.
            If My.Computer.FileSystem.FileExists(DataDir + "\" + "Data.jpg") = True Then My.Computer.FileSystem.DeleteFile(DataDir + "\" + "Data.jpg")
            My.Computer.FileSystem.CopyFile(txtSlika.Text, DataDir + "\" + "Data.jpg")

            PrintLine(1, "[.ShellClassInfo]")
            PrintLine(1, "ConfirmFileOp=0")
            ' The icon is written as the full path taken from txtIkona, not copied into the
            ' folder.
            PrintLine(1, "IconFile=" + txtIkona.Text)
            PrintLine(1, "IconIndex=0")
            PrintLine(1, "[ExtShellFolderViews]")
            PrintLine(1, "{BE098140-A513-11D0-A3A4-00C04FD706EC}={BE098140-A513-11D0-A3A4-00C04FD706EC}")
            PrintLine(1, "{5984FFE0-28D4-11CF-AE66-08002B2E1262}={5984FFE0-28D4-11CF-AE66-08002B2E1262}")
            PrintLine(1, "[{BE098140-A513-11D0-A3A4-00C04FD706EC}]")
            PrintLine(1, "Attributes=1")
            ' This path is relative to the folder holding Desktop.ini, so it resolves to
            ' Dir\Data\Data.jpg.
            PrintLine(1, "IconArea_Image=Data\Data.jpg")
            lstLista.Items.Add("Integrisem shell...")
            PrintLine(1, "[{5984FFE0-28D4-11CF-AE66-08002B2E1262}]")
            PrintLine(1, "WebViewTemplate.NT5=%WebDir%\ImgView.htt")
            PrintLine(1, "PersistMonikerPreview=%WebDir%\Preview.bmp")

            lstLista.Items.Add("Zavrseno...")

            ' Closing writes out the ini contents; only after this are the files marked hidden.
            FileClose(1)

            ' SetAttributes and the Attributes assignment replace the whole attribute set with
            ' Hidden alone. Any other attributes on the image, the ini or the Data folder are
            ' cleared.
            File.SetAttributes(DataDir + "\" + "Data.jpg", FileAttributes.Hidden)
            File.SetAttributes(txtFolder.Text, FileAttributes.Hidden)
            My.Computer.FileSystem.GetDirectoryInfo(DataDir).Attributes = FileAttributes.Hidden

            MsgBox("Operacija uspesno izvrsena!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Posao obavljen")
        Else

            ' Remove mode needs only the folder, since the image and icon inputs are disabled in
            ' this mode.
            If txtFolder.Text = "" Then
                MsgBox("Izaberite folder!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
                Exit Sub
            End If

            File.Delete(txtFolder.Text)
            ' The Data paths come from Dir while the ini path comes from txtFolder. Both folder
            ' pickers set the two together, but the reset handlers clear only txtFolder.
            File.Delete(Dir + "\Data\Data.jpg")
            ' File.Delete ignores missing files. Directory.Delete without recursion throws if Data
            ' is missing or still holds other files, and then control reaches greska after the ini
            ' and image are already gone.
            Directory.Delete(Dir + "\Data")
            MsgBox("Uklanjanje izvrseno uspesno!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")


        End If

        Exit Sub

greska:

        ' Releases file number 1 if the error struck while the ini was open, so a later run can
        ' open that number again.
        FileClose(1)
        MsgBox("Nesto nije uredu, ne mogu uraditi ovu operaciju", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
        Exit Sub
    End Sub

    Private Sub InternetPomocToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetPomocToolStripMenuItem.Click
        frmInternet.Show()
    End Sub

    Private Sub ONamaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ONamaToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub KratakSadrzajToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KratakSadrzajToolStripMenuItem.Click
        frmPomoc.Show()
    End Sub

    ''' <summary>
    ''' Resetuj only clears the form and leaves files in the folder untouched.
    ''' </summary>
    Private Sub cmdResetuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetuj.Click
        txtFolder.Text = ""
        txtSlika.Text = ""
        txtIkona.Text = ""
        status.Items.Item(0).Text = "Folder: Nije izabran"
        status.Items.Item(1).Text = "Slika: Nije izabrana"
        status.Items.Item(2).Text = "Ikonica: Nije izabrana"
        lstLista.Items.Clear()
    End Sub

    ''' <summary>
    ''' Remove mode uses only the folder, so the image and icon inputs and previews are disabled.
    ''' Choosing optPostavi again re-enables them through optPostavi_CheckedChanged.
    ''' </summary>
    Private Sub optUkloni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUkloni.CheckedChanged
        txtSlika.Enabled = False
        cmdSlika.Enabled = False
        txtIkona.Enabled = False
        cmdIkona.Enabled = False
        cmdSlikaP.Enabled = False
        cmdIkonicaP.Enabled = False
    End Sub

    Private Sub optPostavi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPostavi.CheckedChanged
        txtSlika.Enabled = True
        cmdSlika.Enabled = True
        txtIkona.Enabled = True
        cmdIkona.Enabled = True
        cmdSlikaP.Enabled = True
        cmdIkonicaP.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs the same steps as cmdPrimeni_Click, with two differences. Set mode also demands an
    ''' icon. Remove mode does not check txtFolder: when it is empty, File.Delete throws on the
    ''' empty path, and greska shows the failure message.
    ''' </summary>
    Private Sub clPrimeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clPrimeni.Click
        On Error GoTo greska

        If optPostavi.Checked = True Then

            lstLista.Items.Clear()

            If txtFolder.Text = "" Or txtSlika.Text = "" Or txtIkona.Text = "" Then
                MsgBox("Niste uneli neophodne parametre za rad", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
                Exit Sub
            End If

            lstLista.Items.Add("Startujem...")
            lstLista.Items.Add("Brisem stare fajlove...")
            If My.Computer.FileSystem.FileExists(txtFolder.Text) = True Then My.Computer.FileSystem.DeleteFile(txtFolder.Text)
            lstLista.Items.Add("Kreiram novu sistemsku")
            lstLista.Items.Add("datoteku...")
            FileOpen(1, txtFolder.Text, OpenMode.Output)
            lstLista.Items.Add("Upisujem podatke...")
            lstLista.Items.Add("Kreiram folder...")
            My.Computer.FileSystem.CreateDirectory(Dir + "\Data")
            DataDir = Dir + "\Data"
            lstLista.Items.Add("Pravim data fajl...")
            If My.Computer.FileSystem.FileExists(DataDir + "\" + "Data.jpg") = True Then My.Computer.FileSystem.DeleteFile(DataDir + "\" + "Data.jpg")
            My.Computer.FileSystem.CopyFile(txtSlika.Text, DataDir + "\" + "Data.jpg")

            PrintLine(1, "[.ShellClassInfo]")
            PrintLine(1, "ConfirmFileOp=0")
            PrintLine(1, "IconFile=" + txtIkona.Text)
            PrintLine(1, "IconIndex=0")
            PrintLine(1, "[ExtShellFolderViews]")
            PrintLine(1, "{BE098140-A513-11D0-A3A4-00C04FD706EC}={BE098140-A513-11D0-A3A4-00C04FD706EC}")
            PrintLine(1, "{5984FFE0-28D4-11CF-AE66-08002B2E1262}={5984FFE0-28D4-11CF-AE66-08002B2E1262}")
            PrintLine(1, "[{BE098140-A513-11D0-A3A4-00C04FD706EC}]")
            PrintLine(1, "Attributes=1")
            PrintLine(1, "IconArea_Image=Data\Data.jpg")
            lstLista.Items.Add("Integrisem shell...")
            PrintLine(1, "[{5984FFE0-28D4-11CF-AE66-08002B2E1262}]")
            PrintLine(1, "WebViewTemplate.NT5=%WebDir%\ImgView.htt")
            PrintLine(1, "PersistMonikerPreview=%WebDir%\Preview.bmp")

            lstLista.Items.Add("Zavrseno...")

            FileClose(1)

            File.SetAttributes(DataDir + "\" + "Data.jpg", FileAttributes.Hidden)
            File.SetAttributes(txtFolder.Text, FileAttributes.Hidden)
            My.Computer.FileSystem.GetDirectoryInfo(DataDir).Attributes = FileAttributes.Hidden

            MsgBox("Operacija uspesno izvrsena!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Posao obavljen")
        Else
            ' As in cmdPrimeni_Click, Data.jpg is deleted before the non-recursive
            ' Directory.Delete, which only succeeds on an empty Data folder.
            File.Delete(txtFolder.Text)
            File.Delete(Dir + "\Data\Data.jpg")
            Directory.Delete(Dir + "\Data")
            MsgBox("Uklanjanje uspesno izvrseno!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
        End If


        Exit Sub

greska:

        FileClose(1)
        MsgBox("Nesto nije uredu, ne mogu uraditi ovu operaciju", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
        Exit Sub
    End Sub

    Private Sub ZavrsiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZavrsiToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
