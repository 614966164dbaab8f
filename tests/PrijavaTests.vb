Public Class PrijavaTests
    Public Sub New()
        NovaBaza()
    End Sub

    Private Function Prijavi(ByVal strLozinka As String, ByRef lstPoruke As List(Of String)) As frmLogin
        Dim frm As New frmLogin
        frm.Show()
        frm.txtSifra.Text = strLozinka
        lstPoruke = Odgovori(Sub() frm.btnPrijava.PerformClick(), DialogResult.OK)
        Return frm
    End Function

    <Fact>
    Public Sub SeededPasswordLogsInAsItsOperator()
        Dim lstPoruke As List(Of String) = Nothing
        Dim frm As frmLogin = Prijavi("vagar", lstPoruke)
        Assert.Empty(lstPoruke)
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal(3, CInt(frm.OperaterPodaci("NivoPristupa")))
    End Sub

    <Fact>
    Public Sub WrongAndEmptyPasswordsShowTheirMessages()
        Dim lstPoruke As List(Of String) = Nothing
        Dim frm As frmLogin = Prijavi("pogresna", lstPoruke)
        Assert.Contains(lstPoruke, Function(s) s.Contains("Pogrešna lozinka."))
        Assert.Null(frm.OperaterPodaci)
        frm.Close()
        frm = Prijavi("", lstPoruke)
        Assert.Contains(lstPoruke, Function(s) s.Contains("Morate uneti lozinku."))
        frm.Close()
    End Sub
End Class
