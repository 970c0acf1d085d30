Imports System.Windows.Forms
Imports Xunit
Imports Shell_IT_

Public Class PomocTest

    ''' <summary>
    ''' Opens frmMain, clicks the given menu item and disposes frmMain, then returns the single open
    ''' form of type T, which the caller must close.
    ''' </summary>
    Private Shared Function Otvoreni(Of T As Form)(ByVal meni As Func(Of frmMain, ToolStripMenuItem)) As T
        Using f = Otvori()
            meni(f).PerformClick()
        End Using
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Sub KratakSadrzajPrikazujeUputstvo()
        Dim pomoc = Otvoreni(Of frmPomoc)(Function(f) f.KratakSadrzajToolStripMenuItem)
        Assert.Equal("Pomoc", pomoc.Text)
        ' The help text must name the same Data\Data.jpg path that the apply step writes.
        Assert.Contains("Data\Data.jpg", pomoc.rtfInfo.Text)
        pomoc.Close()
    End Sub

    <Fact>
    Sub InternetPomocPrikazujeAdresu()
        Dim internet = Otvoreni(Of frmInternet)(Function(f) f.InternetPomocToolStripMenuItem)
        Assert.Equal("https://learn.microsoft.com/en-us/windows/win32/shell/how-to-customize-folders-with-desktop-ini", internet.lnkAdresa.Text)
        internet.Close()
    End Sub

    <Fact>
    Sub ONamaPrikazujeNazivIVerziju()
        Dim oNama = Otvoreni(Of About)(Function(f) f.ONamaToolStripMenuItem)
        Assert.Equal("Shell IT!", oNama.lblNaziv.Text)
        ' Contains is used because the label puts a prefix in front of the version number.
        Assert.Contains(GetType(frmMain).Assembly.GetName().Version.ToString(), oNama.lblVerzija.Text)
        oNama.cmdUredu.PerformClick()
        ' The OK button must close the form, leaving it hidden.
        Assert.False(oNama.Visible)
    End Sub

End Class
