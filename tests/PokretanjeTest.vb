Imports System.Windows.Forms
Imports Xunit
Imports Shell_IT_

Public Class PokretanjeTest

    <Fact>
    Sub ProgramPocinjeGlavnimProzorom()
        Dim glavni As Form = Nothing
        ' Main runs the message loop and blocks until the main form closes, so this timer fires
        ' inside that loop, captures the first open form and closes it to let Main return.
        Dim tajmer As New Timer With {.Interval = 200}
        AddHandler tajmer.Tick,
            Sub()
                tajmer.Stop()
                glavni = Application.OpenForms(0)
                glavni.Close()
            End Sub
        tajmer.Start()

        Shell_IT_.My.MyApplication.Main(New String() {})

        Assert.IsType(Of frmMain)(glavni)
        Assert.Equal("Shell IT!", glavni.Text)
        Using obicna As New Form()
            ' The main form's icon must differ from the icon a plain new Form gets.
            Assert.NotSame(obicna.Icon, glavni.Icon)
        End Using
    End Sub

End Class
