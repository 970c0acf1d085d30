''' <summary>
''' Shows the product name and version from the application's assembly info on load, and closes
''' itself when OK is clicked.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblNaziv.Text = My.Application.Info.ProductName
        lblVerzija.Text = "Verzija " + My.Application.Info.Version.ToString()
    End Sub

    Private Sub cmdUredu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUredu.Click
        Me.Close()
    End Sub
End Class
