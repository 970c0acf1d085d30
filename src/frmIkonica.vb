''' <summary>
''' Shows the picture whose path is stored in Promenljive.Ikonica when it loads, and closes when
''' that picture is clicked.
''' </summary>
Public Class frmIkonica

    Private Sub frmIkonica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        pctIkonica.ImageLocation = Promenljive.Ikonica

    End Sub

    Private Sub pctIkonica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctIkonica.Click

        Me.Close()

    End Sub
End Class
