''' <summary>
''' Opens the link label's text through Process.Start when it is clicked; if the launch fails, On
''' Error jumps to a critical message box instead.
''' </summary>
Public Class frmInternet

    Private Sub lnkAdresa_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdresa.LinkClicked
        On Error GoTo greska

        System.Diagnostics.Process.Start(lnkAdresa.Text)
        Exit Sub

greska:

        MsgBox("Ne mogu pokrenuti internet pretrazivac!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Upozorenje")
        Exit Sub
    End Sub
End Class
