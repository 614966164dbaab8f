Imports DevExpress.Utils

Public Class frmLogin

    ''' <summary>
    ''' Stays Nothing until the password lookup returns a row, so OperaterPodaci reads Nothing after
    ''' a cancelled or failed login.
    ''' </summary>
    Dim dtrPodaciOOperateru As DataRow

    ''' <summary>
    ''' Created in frmLogin_Load and called as a default member with the typed password in
    ''' btnPrijava_Click, so Load must run before any login attempt.
    ''' </summary>
    Dim objLogin As clsLogin

    ReadOnly Property OperaterPodaci() As DataRow
        Get
            OperaterPodaci = dtrPodaciOOperateru
        End Get
    End Property

    Private Sub btnPrijava_Click(sender As Object, e As EventArgs) Handles btnPrijava.Click
        Dim strLozinka As String

        If Len(txtSifra.Text) = 0 Then
            PristupBazi.PrikaziPoruku(141, 122, "Morate uneti lozinku.", "Nedostaje podatak", PristupBazi.VrstaPoruke.Informacija)
            txtSifra.Select()
            Exit Sub
        End If

        strLozinka = txtSifra.Text
        Try
            ' Any exception from the lookup is reported as a lost database connection, and the
            ' form stays open.
            dtrPodaciOOperateru = objLogin(strLozinka)
        Catch ex As Exception
            PristupBazi.PrikaziPoruku(137, 138, "Veza sa bazom ne može biti uspostavljena." & vbCrLf & "Program nije funkcionalan.", "Fatalna greška", PristupBazi.VrstaPoruke.Informacija)
            Exit Sub
        End Try

        ' A Nothing result means no operator matched the password, so the field gets focus again
        ' for another try.
        If dtrPodaciOOperateru Is Nothing Then
            PristupBazi.PrikaziPoruku(139, 140, "Pogrešna lozinka.", "Netačan podatak", PristupBazi.VrstaPoruke.Informacija)
            txtSifra.Select()
            Exit Sub
        End If

        ' The operator row is handed to the main form before DialogResult is set to OK.
        frmGlavna.PrijavaNaProgram = dtrPodaciOOperateru
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnOdustani_Click(sender As Object, e As EventArgs) Handles btnOdustani.Click
        Close()
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Shift+Alt+L submits the login exactly as a click on btnPrijava does.
        If e.KeyCode = Keys.L Then
            If e.Shift AndAlso e.Control AndAlso e.Alt Then
                btnPrijava.PerformClick()
            End If
        End If
    End Sub

    Private Sub chkPrikaziLozinku_CheckStateChanged(sender As Object, e As EventArgs) Handles chkPrikaziLozinku.CheckStateChanged
        If chkPrikaziLozinku.Checked = True Then
            ' An empty PasswordChar shows the typed text. Either way, focus goes back to the
            ' password field.
            txtSifra.Properties.PasswordChar = ""
        Else
            txtSifra.Properties.PasswordChar = "*"
        End If
        txtSifra.Select()

    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim localizerLokalizacija As clsLokalizacija

        ' The connection is opened only for the language setup and closed before the language is
        ' applied to this form.
        PristupBazi.OtvoriVezu()

        localizerLokalizacija = New clsLokalizacija
        localizerLokalizacija.PostaviJezik()
        localizerLokalizacija.Dispose()

        PristupBazi.ZatvoriVezu()

        PristupBazi.PrimeniJezik(Me)

        objLogin = New clsLogin
    End Sub

    Private Sub btnPrijava_Enter(sender As Object, e As EventArgs) Handles btnPrijava.Enter
        ' Moving focus onto the button submits automatically, but only when a password has been
        ' typed, so the empty-password message does not appear.
        If Len(txtSifra.Text) = 0 Then Exit Sub

        btnPrijava.PerformClick()
    End Sub

End Class
