Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Shell_IT_

''' <summary>
''' MsgBox and the file dialogs are modal: a timer started before the call finds the form that
''' the call opens, and answers it.
''' </summary>
Module Dijalozi

    Sub Dok(ByVal akcija As Action, ByVal odgovor As Action(Of Form))
        Dim pre = Application.OpenForms.Cast(Of Form)().ToList()
        Dim tajmer As New Timer With {.Interval = 100}
        AddHandler tajmer.Tick,
            Sub()
                Dim nova = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not pre.Contains(f) AndAlso f.Visible)
                If nova IsNot Nothing Then
                    tajmer.Stop()
                    odgovor(nova)
                End If
            End Sub
        tajmer.Start()
        akcija()
        tajmer.Dispose()
    End Sub

    Function Privatno(ByVal objekat As Object, ByVal ime As String) As Object
        Dim tip = objekat.GetType()
        While tip.GetField(ime, BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            tip = tip.BaseType
        End While
        Return tip.GetField(ime, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objekat)
    End Function

    ''' <summary>Runs akcija and returns the text of the message box that it shows, if any.</summary>
    Function Poruka(ByVal akcija As Action) As String
        Dim tekst As String = Nothing
        Dok(akcija, Sub(f)
                        tekst = CStr(Privatno(f, "msgbox_text"))
                        f.Close()
                    End Sub)
        Return tekst
    End Function

    ''' <summary>Runs akcija and confirms the folder dialog that it opens on putanja.</summary>
    Sub IzaberiFolder(ByVal dijalog As FolderBrowserDialog, ByVal putanja As String, ByVal akcija As Action)
        dijalog.SelectedPath = putanja
        Dok(akcija, Sub(f) CType(Privatno(dijalog, "okButton"), Button).PerformClick())
    End Sub

    ''' <summary>Runs akcija and types putanja into the file dialog that it opens.</summary>
    Sub IzaberiFajl(ByVal dijalog As OpenFileDialog, ByVal putanja As String, ByVal akcija As Action)
        Dok(akcija, Sub(f)
                        CType(Privatno(dijalog, "fileNameComboBox"), ComboBox).Text = putanja
                        CType(Privatno(dijalog, "openSaveButton"), Button).PerformClick()
                    End Sub)
    End Sub

    ''' <summary>A new folder that holds the folder to shell, Folder, and a small picture and icon.</summary>
    Function NoviFolder() As String
        Dim koren = Path.Combine(Path.GetTempPath(), "shellit-" + Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(koren, "Folder"))
        Using slika As New Bitmap(8, 8)
            slika.SetPixel(1, 1, Color.Red)
            slika.Save(Path.Combine(koren, "slika.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Using tok = File.Create(Path.Combine(koren, "ikonica.ico"))
            SystemIcons.Application.Save(tok)
        End Using
        Return koren
    End Function

    Function Otvori() As frmMain
        Dim glavni As New frmMain()
        glavni.Show()
        Return glavni
    End Function

    ''' <summary>Picks koren's Folder, and its picture and icon where asked, through the dialogs.</summary>
    Sub Izaberi(ByVal glavni As frmMain, ByVal koren As String, ByVal slika As Boolean, ByVal ikonica As Boolean)
        IzaberiFolder(glavni.select_folder, Path.Combine(koren, "Folder"), Sub() glavni.cmdFolder.PerformClick())
        If slika Then IzaberiFajl(glavni.open_file, Path.Combine(koren, "slika.jpg"), Sub() glavni.cmdSlika.PerformClick())
        If ikonica Then IzaberiFajl(glavni.open_file, Path.Combine(koren, "ikonica.ico"), Sub() glavni.cmdIkona.PerformClick())
    End Sub

End Module
