''' <summary>
''' Checks the login window's answer to a typed password on a fresh database per test: the seeded
''' 'vagar' password logs in at access level 3, while a wrong password, an empty one and an
''' unreachable database each show their own message and leave OperaterPodaci empty. Prijavi opens
''' the window, types the password and clicks the login button, answering every message with OK and
''' handing the texts back through its ByRef list; the window stays open for the test to check and
''' close.
''' </summary>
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
        ' NivoPristupa is read from the row the window keeps for the logged-in operator.
        Assert.Equal(3, CInt(frm.OperaterPodaci("NivoPristupa")))
    End Sub

    <Fact>
    Public Sub WrongAndEmptyPasswordsShowTheirMessages()
        Dim lstPoruke As List(Of String) = Nothing
        Dim frm As frmLogin = Prijavi("pogresna", lstPoruke)
        Assert.Contains(lstPoruke, Function(s) s.Contains("Pogrešna lozinka."))
        Assert.Null(frm.OperaterPodaci)
        frm.Close()
        ' The same variable gets a new window; the empty password field alone triggers the
        ' message.
        frm = Prijavi("", lstPoruke)
        Assert.Contains(lstPoruke, Function(s) s.Contains("Morate uneti lozinku."))
        ' The key combination Ctrl+Shift+Alt+L asks for the password as the button does.
        lstPoruke = Odgovori(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                 Invoke(frm, {New KeyEventArgs(Keys.L Or Keys.Control Or Keys.Shift Or Keys.Alt)}), DialogResult.OK)
        Assert.Contains(lstPoruke, Function(s) s.Contains("Morate uneti lozinku."))
        Assert.Null(frm.OperaterPodaci)
        frm.Close()
        ' A database that can't be reached is told apart from a wrong password.
        frm = New frmLogin
        frm.Show()
        frm.txtSifra.Text = "vagar"
        Dim strFolder As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
        ' DataDirectory is pointed at a folder that does not exist, so the database can't be
        ' opened; Finally puts the old folder back for the tests that follow.
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Path.Combine(IO.Path.GetTempPath(), "nema-" & Guid.NewGuid.ToString("N")))
        Try
            lstPoruke = Odgovori(Sub() frm.btnPrijava.PerformClick(), DialogResult.OK)
        Finally
            AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        End Try
        Assert.Contains(lstPoruke, Function(s) s.Contains("Veza sa bazom ne može biti uspostavljena."))
        Assert.Null(frm.OperaterPodaci)
        frm.Close()
    End Sub
End Class
