''' <summary>
''' Shows the image whose path another form stores in the shared Slika variable, and closes when
''' clicked.
''' </summary>
Public Class frmSlika

    Private Sub frmSlika_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Slika is read only here at load, so it must be set before the form opens.
        pctSlika.ImageLocation = Promenljive.Slika

    End Sub

    Private Sub pctSlika_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctSlika.Click

        Me.Close()

    End Sub
End Class
