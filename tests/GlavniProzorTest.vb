Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports Shell_IT_

''' <summary>
''' Drives frmMain only through its buttons, menu items and option buttons, uses the Dijalozi
''' helpers to answer its modal dialogs and message boxes, and checks the form's state and the files
''' it writes.
''' </summary>
Public Class GlavniProzorTest

    <Fact>
    Sub BiranjeFolderaDugmetomIMenijem()
        ' Each test gets its own temp root from NoviFolder, so files written by one test never
        ' affect another.
        Dim koren = NoviFolder()
        Using f = Otvori()
            Dim folder = Path.Combine(koren, "Folder")
            IzaberiFolder(f.select_folder, folder, Sub() f.cmdFolder.PerformClick())
            ' The folder text box holds the path of Desktop.ini inside the chosen folder, not the
            ' folder path itself.
            Assert.Equal(folder + "\Desktop.ini", f.txtFolder.Text)
            Assert.Equal("Folder: " + folder, f.status.Items(0).Text)
            ' The chosen folder is also kept in the shared Promenljive.Dir, which other forms can
            ' read.
            Assert.Equal(folder, Promenljive.Dir)

            ' A second pick through the menu item replaces the first, so every value must switch
            ' from Folder to its parent koren.
            IzaberiFolder(f.select_folder, koren, Sub() f.SelektujFascikluToolStripMenuItem.PerformClick())
            Assert.Equal(koren + "\Desktop.ini", f.txtFolder.Text)
            Assert.Equal("Folder: " + koren, f.status.Items(0).Text)
            Assert.Equal(koren, Promenljive.Dir)
        End Using
    End Sub

    <Fact>
    Sub SlikaIIkonicaTrazePrvoFolder()
        Using f = Otvori()
            ' All four ways of picking a picture or icon are tried before any folder is chosen.
            For Each klik As Action In {Sub() f.cmdSlika.PerformClick(), Sub() f.SelektujSlikuToolStripMenuItem.PerformClick(),
                                        Sub() f.cmdIkona.PerformClick(), Sub() f.SelektujIkonicuToolStripMenuItem.PerformClick()}
                Assert.Equal("Morate prvo selektovati folder!", Poruka(klik))
            Next
            ' Joining both texts and comparing with "" checks in one assert that neither field was
            ' filled.
            Assert.Equal("", f.txtSlika.Text & f.txtIkona.Text)
        End Using
    End Sub

    <Fact>
    Sub BiranjeSlikeIIkonice()
        Dim koren = NoviFolder()
        Dim slika = Path.Combine(koren, "slika.jpg")
        Dim ikonica = Path.Combine(koren, "ikonica.ico")
        Using f = Otvori()
            ' Only the folder is picked here, because choosing a picture or icon is refused until
            ' a folder is set.
            Izaberi(f, koren, False, False)
            IzaberiFajl(f.open_file, slika, Sub() f.cmdSlika.PerformClick())
            Assert.Equal(slika, f.txtSlika.Text)
            ' Status items are indexed 0 for folder, 1 for picture and 2 for icon.
            Assert.Equal("Image: " + slika, f.status.Items(1).Text)
            IzaberiFajl(f.open_file, ikonica, Sub() f.cmdIkona.PerformClick())
            Assert.Equal(ikonica, f.txtIkona.Text)
            Assert.Equal("Ikonica: " + ikonica, f.status.Items(2).Text)

            ' After the reset the folder must be picked again before the menu-item path is tested
            ' from a clean form.
            f.cmdResetuj.PerformClick()
            Izaberi(f, koren, False, False)
            IzaberiFajl(f.open_file, slika, Sub() f.SelektujSlikuToolStripMenuItem.PerformClick())
            Assert.Equal(slika, f.txtSlika.Text)
            IzaberiFajl(f.open_file, ikonica, Sub() f.SelektujIkonicuToolStripMenuItem.PerformClick())
            Assert.Equal(ikonica, f.txtIkona.Text)
        End Using
    End Sub

    <Fact>
    Sub PrimeniPostavljaDesktopIniISliku()
        Dim koren = NoviFolder()
        Dim folder = Path.Combine(koren, "Folder")
        Using f = Otvori()
            ' A picture but no icon is chosen, which is why the expected IconFile line is empty.
            Izaberi(f, koren, True, False)
            Assert.Equal("Operacija uspesno izvrsena!", Poruka(Sub() f.cmdPrimeni.PerformClick()))

            ' The whole Desktop.ini is compared line by line, so any change to the line order or
            ' content fails this test.
            Assert.Equal({"[.ShellClassInfo]", "ConfirmFileOp=0", "IconFile=", "IconIndex=0", "[ExtShellFolderViews]",
                          "{BE098140-A513-11D0-A3A4-00C04FD706EC}={BE098140-A513-11D0-A3A4-00C04FD706EC}",
                          "{5984FFE0-28D4-11CF-AE66-08002B2E1262}={5984FFE0-28D4-11CF-AE66-08002B2E1262}",
                          "[{BE098140-A513-11D0-A3A4-00C04FD706EC}]", "Attributes=1", "IconArea_Image=Data\Data.jpg",
                          "[{5984FFE0-28D4-11CF-AE66-08002B2E1262}]", "WebViewTemplate.NT5=%WebDir%\ImgView.htt",
                          "PersistMonikerPreview=%WebDir%\Preview.bmp"},
                         File.ReadAllLines(Path.Combine(folder, "Desktop.ini")))
            ' The chosen picture must be copied byte for byte to Data\Data.jpg under the folder,
            ' the path named in IconArea_Image.
            Assert.Equal(File.ReadAllBytes(Path.Combine(koren, "slika.jpg")), File.ReadAllBytes(Path.Combine(folder, "Data", "Data.jpg")))
            ' The progress log has exactly these items; one step message is split across two list
            ' entries.
            Assert.Equal({"Startujem...", "Brisem stare fajlove...", "Kreiram novu sistemsku", "datoteku...", "Upisujem podatke...",
                          "Kreiram folder...", "Pravim data fajl...", "Integrisem shell...", "Zavrseno..."},
                         f.lstLista.Items.Cast(Of String)())

            ' Applying again over an existing Desktop.ini and Data folder must succeed as well.
            Assert.Equal("Operacija uspesno izvrsena!", Poruka(Sub() f.cmdPrimeni.PerformClick()))
        End Using
    End Sub

    <Fact>
    Sub PrimeniOdbijaBezSlikeIJavljaGresku()
        Dim koren = NoviFolder()
        Dim slika = Path.Combine(koren, "slika.jpg")
        Using f = Otvori()
            Izaberi(f, koren, False, False)
            ' A folder alone is not enough for cmdPrimeni; a picture is also required.
            Assert.Equal("Niste uneli neophodne parametre za rad", Poruka(Sub() f.cmdPrimeni.PerformClick()))

            IzaberiFajl(f.open_file, slika, Sub() f.cmdSlika.PerformClick())
            ' Moving the picture away after it is chosen leaves a stale path, so the apply fails
            ' with the general error.
            File.Move(slika, slika + ".bak")
            Assert.Equal("Nesto nije uredu, ne mogu uraditi ovu operaciju", Poruka(Sub() f.cmdPrimeni.PerformClick()))

            File.Move(slika + ".bak", slika)
            ' Putting the file back makes the same selection succeed, so the earlier failure came
            ' only from the missing file.
            Assert.Equal("Operacija uspesno izvrsena!", Poruka(Sub() f.cmdPrimeni.PerformClick()))
        End Using
    End Sub

    <Fact>
    Sub PrimeniPostavkeIzMenijaTraziIkonicu()
        Dim koren = NoviFolder()
        Using f = Otvori()
            Izaberi(f, koren, True, False)
            ' Unlike cmdPrimeni, the menu's apply also needs an icon, and when it refuses it
            ' writes no Desktop.ini.
            Assert.Equal("Niste uneli neophodne parametre za rad", Poruka(Sub() f.clPrimeni.PerformClick()))
            Assert.False(File.Exists(Path.Combine(koren, "Folder", "Desktop.ini")))

            IzaberiFajl(f.open_file, Path.Combine(koren, "ikonica.ico"), Sub() f.cmdIkona.PerformClick())
            Dim slika = Path.Combine(koren, "slika.jpg")
            File.Move(slika, slika + ".bak")
            ' Even with an icon chosen, a missing picture still gives the general error.
            Assert.Equal("Nesto nije uredu, ne mogu uraditi ovu operaciju", Poruka(Sub() f.clPrimeni.PerformClick()))
            File.Move(slika + ".bak", slika)
            Assert.Equal("Operacija uspesno izvrsena!", Poruka(Sub() f.clPrimeni.PerformClick()))
            ' The menu's apply writes the full icon path into IconFile.
            Assert.Contains("IconFile=" + Path.Combine(koren, "ikonica.ico"), File.ReadAllLines(Path.Combine(koren, "Folder", "Desktop.ini")))
        End Using
    End Sub

    <Fact>
    Sub UkloniBriseDesktopIniISliku()
        Dim koren = NoviFolder()
        Dim folder = Path.Combine(koren, "Folder")
        Using f = Otvori()
            f.optUkloni.Checked = True
            ' In remove mode, having no folder gives its own message rather than the
            ' missing-parameters one.
            Assert.Equal("Izaberite folder!", Poruka(Sub() f.cmdPrimeni.PerformClick()))
            Izaberi(f, koren, False, False)
            ' Removing from a folder that was never set up reports the general error.
            Assert.Equal("Nesto nije uredu, ne mogu uraditi ovu operaciju", Poruka(Sub() f.cmdPrimeni.PerformClick()))

            ' Removal is checked once through the button and once through the menu; each pass
            ' first sets the folder up again, so there is something to remove.
            For Each klik As Action In {Sub() f.cmdPrimeni.PerformClick(), Sub() f.clPrimeni.PerformClick()}
                f.optPostavi.Checked = True
                Izaberi(f, koren, True, True)
                ' The setup message is not checked; Poruka is used here only to close its message
                ' box.
                Poruka(Sub() f.cmdPrimeni.PerformClick())
                f.optUkloni.Checked = True
                ' Only the start of the removal message is fixed.
                Assert.StartsWith("Uklanjanje", Poruka(klik))
                Assert.False(File.Exists(Path.Combine(folder, "Desktop.ini")))
                Assert.False(Directory.Exists(Path.Combine(folder, "Data")))
            Next
        End Using
    End Sub

    <Fact>
    Sub UkloniIPostaviMenjajuUlaze()
        Using f = Otvori()
            ' These are the picture and icon inputs plus their preview buttons, which the remove
            ' option turns off.
            Dim ulazi As Control() = {f.txtSlika, f.cmdSlika, f.txtIkona, f.cmdIkona, f.cmdSlikaP, f.cmdIkonicaP}
            f.optUkloni.Checked = True
            Assert.All(ulazi, Sub(c) Assert.False(c.Enabled))
            ' The folder button stays enabled in remove mode, since removal still needs a folder.
            Assert.True(f.cmdFolder.Enabled)
            f.optPostavi.Checked = True
            Assert.All(ulazi, Sub(c) Assert.True(c.Enabled))
        End Using
    End Sub

    ''' <summary>
    ''' Reset clears the text boxes, the status items and the log, but leaves the files on disk
    ''' alone.
    ''' </summary>
    <Fact>
    Sub ResetujPrazniFormu()
        Dim koren = NoviFolder()
        Using f = Otvori()
            Izaberi(f, koren, True, True)
            Poruka(Sub() f.cmdPrimeni.PerformClick())
            f.cmdResetuj.PerformClick()
            Assert.Equal("", f.txtFolder.Text & f.txtSlika.Text & f.txtIkona.Text)
            Assert.Equal({"Folder: Nije izabran", "Slika: Nije izabrana", "Ikonica: Nije izabrana"},
                         f.status.Items.Cast(Of ToolStripItem)().Select(Function(s) s.Text))
            Assert.Empty(f.lstLista.Items)
            ' The Desktop.ini written before the reset must still exist afterwards.
            Assert.True(File.Exists(Path.Combine(koren, "Folder", "Desktop.ini")))
        End Using
    End Sub

    <Fact>
    Sub PregledSlikeIIkonice()
        Dim koren = NoviFolder()
        Using f = Otvori()
            ' Each preview button reports its own message when nothing has been chosen.
            Assert.Equal("Niste izabrali sliku!", Poruka(Sub() f.cmdSlikaP.PerformClick()))
            Assert.Equal("Niste izabrali ikonu!", Poruka(Sub() f.cmdIkonicaP.PerformClick()))
            Izaberi(f, koren, True, True)

            f.cmdSlikaP.PerformClick()
            ' The click returns before this line runs, so the preview must be shown without
            ' blocking; Single also checks that exactly one preview is open.
            Dim prikaz = Application.OpenForms.OfType(Of frmSlika)().Single()
            Assert.Equal(Path.Combine(koren, "slika.jpg"), prikaz.pctSlika.ImageLocation)
            ' A non-null Image shows that the file at ImageLocation really loaded.
            Assert.NotNull(prikaz.pctSlika.Image)
            prikaz.Close()

            f.cmdIkonicaP.PerformClick()
            Dim ikonica = Application.OpenForms.OfType(Of frmIkonica)().Single()
            Assert.Equal(Path.Combine(koren, "ikonica.ico"), ikonica.pctIkonica.ImageLocation)
            Assert.NotNull(ikonica.pctIkonica.Image)
            ikonica.Close()
        End Using
    End Sub

    <Fact>
    Sub KrajIZavrsiZatvarajuProzor()
        ' Both the button and the menu item must leave the main form hidden; each case opens a new
        ' form.
        For Each klik As Action(Of frmMain) In {Sub(f As frmMain) f.cmdKraj.PerformClick(), Sub(f As frmMain) f.ZavrsiToolStripMenuItem.PerformClick()}
            Using f = Otvori()
                klik(f)
                Assert.False(f.Visible)
            End Using
        Next
    End Sub

End Class
