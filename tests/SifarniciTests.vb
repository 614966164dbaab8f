Imports System.IO
Imports System.Reflection

' The master-data and settings windows, opened from the main window's ribbon after logging in as 'servis':
' clients, carriers, goods, drivers, operators and service staff, company data, scales, displays, user and
' program settings, the language editor. Each is driven through its own controls; the database is read back.
Public Class SifarniciTests
    Implements IDisposable

    ''' <summary>
    ''' Initialized before the constructor body runs, so the fresh database exists before the
    ''' settings are saved and the login happens; the folder is reused for the local database path
    ''' in the language test.
    ''' </summary>
    Private ReadOnly strFolder As String = NovaBaza()
    Private ReadOnly dicPodesavanja As Dictionary(Of String, Object)

    Public Sub New()
        ' Every setting the tests here change, restored in Dispose.
        dicPodesavanja = ZapamtiPodesavanja("Jezik", "Lokacija", "Parametar1", "Parametar2", "Parametar3", "Parametar4", "NazivParametar1",
            "NazivParametar2", "NazivParametar3", "NazivParametar4", "PitanjeKodZatvaranja", "LokalnaBaza", "PutanjaDoBaze", "RadSaAmbalazom", "TezinaUTonama",
            "PraznoZaglavlje", "PonistavanjeBrojaMerenjaZaNovuGodinu", "AutoPanel", "PutanjaZaKopiju", "LogoLevo", "PrikazStampe", "OpcijaStampe",
            "PodrazumevanaVaga")
        ' Cleared so that after Prijavi it refers to this login's main window, which Otvori and
        ' Dispose work through.
        Glavna = Nothing
        Prijavi("servis")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every other open window is closed, with No as the answer so unsaved edits are dropped;
        ' ToList copies OpenForms because closing changes it.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Glavna).ToList
            Odgovori(Sub() frm.Close(), DialogResult.No)
        Next
        ZatvoriGlavnu()
        PristupBazi.ZatvoriVezu()
        ' dtJezik is cleared so a language loaded in one test is not carried into the next.
        PristupBazi.dtJezik.Clear()
        VratiPodesavanja(dicPodesavanja)
    End Sub

    ' Clicks a ribbon button and returns the window it opened.
    Private Shared Function Otvori(ByVal bbi As DevExpress.XtraBars.BarItem) As Form
        ' The MDI children before the click; afterwards Single throws unless the button opened
        ' exactly one new window, and DoEvents lets that window load first.
        Dim lstPre As Form() = Glavna.MdiChildren
        bbi.PerformClick()
        Application.DoEvents()
        Return Glavna.MdiChildren.Except(lstPre).Single
    End Function

    Private Shared Function Zatvori(ByVal frm As Form, ByVal odgovor As DialogResult) As List(Of String)
        Return Odgovori(Sub() frm.Close(), odgovor)
    End Function

    ' Types into an editor and leaves it, as the user does (validating it writes its binding, its Validated handler commits the row).
    Private Shared Sub Upisi(ByVal ctl As Control, ByVal vrednost As Object)
        ' Typed as Object so that EditValue is bound late and any editor with that property can be
        ' passed; a control without it fails only at run time.
        Dim o As Object = ctl
        o.EditValue = vrednost
        ' Validating and then Validated, in the order a focus change raises them.
        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {New ComponentModel.CancelEventArgs})
        GetType(Control).GetMethod("OnValidated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ' The Snimi, Novi and Zatvori buttons come from the common base window (frmOsnovna).
    Private Shared Sub Klik(ByVal frm As Form, ByVal strDugme As String)
        CType(frm.Controls.Find(strDugme, True)(0), Button).PerformClick()
    End Sub

    Private Shared Function PritisniDelete(ByVal grd As Control) As List(Of String)
        ' Only OnPreviewKeyDown is raised, and every question is answered Yes; the list is empty
        ' when no message appears, and holds just the question for a plain delete on a list.
        Return Odgovori(Sub() GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grd, {New PreviewKeyDownEventArgs(Keys.Delete)}), DialogResult.Yes)
    End Function

    ' Types into a grid cell as the user does (the new item row is clicked first when the row handle is -1).
    Private Shared Sub UpisiCeliju(ByVal grd As Control, ByVal intRed As Integer, ByVal strPolje As String, ByVal strVrednost As String)
        Dim dgv As DataGridView = grd.Controls.OfType(Of DataGridView).Single
        If intRed < 0 Then
            ' For row -1 the grid's only Label, which starts a new item row, is clicked, and the
            ' current cell then gives the new row's index.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grd.Controls.OfType(Of Label).Single, {EventArgs.Empty})
            intRed = dgv.CurrentCell.RowIndex
        End If
        ' The cell is found by its column's DataPropertyName; Single throws if no column, or more
        ' than one, is bound to strPolje.
        dgv.CurrentCell = dgv.Rows(intRed).Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.DataPropertyName = strPolje)
        ' BeginEdit(True) selects the cell's text, which is then replaced whole, and EndEdit
        ' commits it to the row.
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = strVrednost
        dgv.EndEdit()
    End Sub

    ' The first row that the query returns, its fields joined by "|".
    Private Shared Function Red(ByVal strSQL As String) As String
        Dim dt As DataTable = Upit(strSQL)
        ' Nothing when the query returns no rows; the values are joined by their ToString, so a
        ' DBNull shows as an empty field, e.g. "250||20" in the scale test.
        Return If(dt.Rows.Count = 0, Nothing, String.Join("|", dt.Rows(0).ItemArray))
    End Function

    <Fact>
    Public Sub ClientsNewSaveCloseAndReopen()
        Dim frm As frmKomitenti = CType(Otvori(Glavna.bbiKomitenti), frmKomitenti)
        Upisi(frm.txtNaziv, "Agro d.o.o.")
        Upisi(frm.txtGrad, "Novi Sad")
        ' Tab goes down the column of fields (the layout's DownThenAcross order), not into the list beside them.
        frm.SelectNextControl(frm.txtGrad, True, True, True, True)
        Assert.Same(frm.txtAdresa, frm.ActiveControl)
        Upisi(frm.txtAdresa, "Put 1")
        Upisi(frm.txtTelefon, "021")
        Upisi(frm.txtPIB, "100200300")
        Klik(frm, "btnSnimi")
        ' The new client gets ID 1 and is active without chkAktivan being touched; the row lists
        ' all columns in table order.
        Assert.Equal("1|Agro d.o.o.|Novi Sad|Put 1|021|100200300|True", Red("SELECT * FROM tblKomitenti"))
        Assert.Equal("1", frm.txtID.Text)
        ' Novi starts a second client that is left unsaved, so closing asks whether to save; Yes
        ' writes it as ID 2, inactive.
        Klik(frm, "btnNovi")
        Upisi(frm.txtNaziv, "Mlin a.d.")
        Upisi(frm.chkAktivan, False)
        Assert.Contains(Zatvori(frm, DialogResult.Yes), Function(s) s.Contains("Želite li da snimite promene?"))
        Assert.Equal("2|Mlin a.d.|False", Red("SELECT ID, Naziv, Aktivan FROM tblKomitenti WHERE ID = 2"))
        ' The main ribbon is enabled again once the child window has closed.
        Assert.True(Glavna.rcRibon.Enabled)
        frm = CType(Otvori(Glavna.bbiKomitenti), frmKomitenti)
        Assert.Equal(2, frm.GridView1.DataRowCount)
        ' A window without changes closes without any question.
        Assert.Empty(Zatvori(frm, DialogResult.No))
    End Sub

    <Fact>
    Public Sub ObrisiRefusesWhileWeighingsExistAndDeletesAfterTheQuestion()
        ' Client 2 is the only one with a weighing, so deleting it is refused while that weighing
        ' exists.
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'A', 1), (2, 'B', 1), (3, 'C', 1)")
        Upit("INSERT INTO tblMerenje (Godina, ID, Komitent) VALUES (2026, 1, 2)")
        Dim frm As frmKomitenti = CType(Otvori(Glavna.bbiKomitenti), frmKomitenti)
        Assert.True(frm.btnObrisi.Visible)
        ' Row handle 1 is client 2, the one with the weighing.
        frm.GridView1.FocusedRowHandle = 1
        Assert.Contains(Odgovori(Sub() frm.btnObrisi.PerformClick(), DialogResult.Yes), Function(s) s.Contains("prvo obrišite povezana merenja"))
        Assert.Equal("3", Red("SELECT Count(*) FROM tblKomitenti"))
        ' So does the Delete key on the list.
        Assert.Contains(PritisniDelete(frm.grdPodaci), Function(s) s.Contains("prvo obrišite povezana merenja"))
        Assert.Equal("3", Red("SELECT Count(*) FROM tblKomitenti"))
        Upit("DELETE FROM tblMerenje")
        Dim lstPoruke As List(Of String) = Odgovori(Sub() frm.btnObrisi.PerformClick(), DialogResult.Yes)
        ' Without weighings the button asks first and then reports success: two messages, in that
        ' order.
        Assert.Equal(2, lstPoruke.Count)
        Assert.Contains("Jeste li sigurni da želite da obrišete zapis?", lstPoruke(0))
        Assert.Contains("Uspešno", lstPoruke(1))
        Assert.Equal("1|3", String.Join("|", Upit("SELECT ID FROM tblKomitenti ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        Assert.Equal(2, frm.GridView1.DataRowCount)
        ' The Delete key on the list removes the focused row after the question.
        frm.GridView1.FocusedRowHandle = 1
        Assert.Single(PritisniDelete(frm.grdPodaci))
        Assert.Equal("1", Red("SELECT ID FROM tblKomitenti"))
        Zatvori(frm, DialogResult.No)
    End Sub

    <Fact>
    Public Sub CarriersGoodsAndDriversAreSavedAndDeleted()
        ' Saved with btnSnimi, the carrier gets ID 1 and is active; the Delete key then removes it
        ' after a single question.
        Dim frmP As frmPrevoznici = CType(Otvori(Glavna.bbiPrevoznici), frmPrevoznici)
        Upisi(frmP.txtNaziv, "Prevoz Kum")
        Upisi(frmP.txtGrad, "Sombor")
        Upisi(frmP.txtAdresa, "Ulica 2")
        Upisi(frmP.txtTelefon, "025")
        Klik(frmP, "btnSnimi")
        Assert.Equal("1|Prevoz Kum|Sombor|Ulica 2|025|True", Red("SELECT * FROM tblPrevoznici"))
        Assert.Single(PritisniDelete(frmP.grdPodaci))
        Assert.Null(Red("SELECT * FROM tblPrevoznici"))
        Zatvori(frmP, DialogResult.No)

        Dim frmR As frmRobe = CType(Otvori(Glavna.bbiRoba), frmRobe)
        Upisi(frmR.txtNaziv, "Pšenica")
        Upisi(frmR.cboJm, "t")
        ' The tax-rate lookup shows its text for key 2, while the table keeps the key.
        Upisi(frmR.lePoreskaStopa, 2)
        Assert.Equal("10", frmR.lePoreskaStopa.Text)
        ' Closing with Yes to the save question writes the goods row.
        Zatvori(frmR, DialogResult.Yes)
        Assert.Equal("1|Pšenica|t|2|True", Red("SELECT * FROM tblRobe"))
        frmR = CType(Otvori(Glavna.bbiRoba), frmRobe)
        Assert.Equal("Pšenica", frmR.txtNaziv.Text)
        Assert.Equal("t", frmR.cboJm.Text)
        Assert.Empty(Zatvori(frmR, DialogResult.No))

        Dim frmV As frmVozaci = CType(Otvori(Glavna.bbiVozaci), frmVozaci)
        Upisi(frmV.txtImeIPrezime, "Petrović Pera")
        Upisi(frmV.txtLKBroj, "123")
        Upisi(frmV.txtBrojVozila, "SO-001-AA")
        ' The first driver is saved with btnSnimi; the second, started with Novi, is saved only
        ' through the close question.
        Klik(frmV, "btnSnimi")
        Klik(frmV, "btnNovi")
        Upisi(frmV.txtImeIPrezime, "Jovanović Jova")
        Zatvori(frmV, DialogResult.Yes)
        Assert.Equal("1|Petrović Pera|123|SO-001-AA", Red("SELECT * FROM tblVozaci WHERE ID = 1"))
        Assert.Equal("2|Jovanović Jova", Red("SELECT ID, PrezimeIIme FROM tblVozaci WHERE ID = 2"))
        frmV = CType(Otvori(Glavna.bbiVozaci), frmVozaci)
        Assert.Equal(2, frmV.GridView1.DataRowCount)
        ' The row focused on opening is deleted, leaving one of the two drivers.
        Assert.Contains(Odgovori(Sub() frmV.btnObrisi.PerformClick(), DialogResult.Yes), Function(s) s.Contains("Uspešno"))
        Assert.Equal("1", Red("SELECT Count(*) FROM tblVozaci"))
        Zatvori(frmV, DialogResult.No)
    End Sub

    ' Entry-only mode, as the weighing window opens it: a modal window that returns the saved row.
    <Fact>
    Public Sub EntryOnlyModeReturnsTheNewRow()
        ' An existing client with ID 7, so the new one is expected to get ID 8.
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (7, 'Postojeći', 1)")
        Using frm As New frmKomitenti With {.SamoUnos = True}
            PristupBazi.OtvoriVezu()
            ' The window is typed into once; its Zatvori button then closes it, and the question that follows is answered Yes.
            Dim blnUpisano As Boolean
            ' The answer function runs for every window: message boxes get Yes, and frm itself
            ' gets its own DialogResult, which keeps it open until it sets one on closing; the
            ' first call types two fields and queues the Zatvori click through BeginInvoke, so the
            ' click runs inside the modal loop after this callback.
            Dim lstPoruke = Odgovori(Sub() frm.ShowDialog(), Function(f)
                                                                  If f IsNot frm Then Return DialogResult.Yes
                                                                  If Not blnUpisano Then
                                                                      blnUpisano = True
                                                                      Upisi(frm.txtNaziv, "Novi kupac")
                                                                      Upisi(frm.txtGrad, "Subotica")
                                                                      frm.BeginInvoke(New Action(Sub() Klik(frm, "btnZatvori")))
                                                                  End If
                                                                  Return frm.DialogResult
                                                              End Function)
            Assert.Contains(lstPoruke, Function(s) s.Contains("Želite li da snimite promene?"))
            ' Entry-only mode lists only the new row, not client 7.
            Assert.Equal(1, frm.GridView1.DataRowCount)
            ' PodaciOKomitentu hands back the saved row, with ID, name and city as its first three
            ' fields.
            Dim dr As DataRow = frm.PodaciOKomitentu
            Assert.Equal("8|Novi kupac|Subotica", String.Join("|", dr(0), dr(1), dr(2)))
            Assert.Equal("8|Novi kupac|Subotica", Red("SELECT ID, Naziv, Grad FROM tblKomitenti WHERE ID = 8"))
        End Using
    End Sub

    <Fact>
    Public Sub NewOperatorLogsInWithItsPasswordAndLevel()
        Dim frm As frmOperateri = CType(Otvori(Glavna.bbiOperateri), frmOperateri)
        ' Two operators are listed here and one service staff member in the other list; with three
        ' seeded rows, the new operator is expected as ID 4 and the new service staff member as ID
        ' 5.
        Assert.Equal(2, frm.GridView1.DataRowCount)
        Klik(frm, "btnNovi")
        Upisi(frm.txtImeIPrezime, "Nova Vagarka")
        Upisi(frm.leNivoPrisupa, 3)
        Upisi(frm.txtBrojLK, "998")
        Upisi(frm.txtLozinka, "nova")
        Klik(frm, "btnSnimi")
        ' Row columns: ID, name, level, LK number, password, active.
        Assert.Equal("4|Nova Vagarka|3|998|nova|True", Red("SELECT * FROM tblOperateri WHERE ID = 4"))
        ' Unchecked after saving; Yes to the close question stores the change.
        Upisi(frm.chkAktivan, False)
        Zatvori(frm, DialogResult.Yes)
        Assert.Equal("False", Red("SELECT Aktivan FROM tblOperateri WHERE ID = 4"))
        ' An inactive operator's password does not log in; switched on again, it does (below).
        Using frmL As New frmLogin
            frmL.Show()
            frmL.txtSifra.Text = "nova"
            Assert.Contains(Odgovori(Sub() frmL.btnPrijava.PerformClick(), DialogResult.OK), Function(s) s.Contains("Pogrešna lozinka."))
        End Using
        frm = CType(Otvori(Glavna.bbiOperateri), frmOperateri)
        ' Row handle 2, the third row, is the new operator.
        frm.GridView1.FocusedRowHandle = 2
        Upisi(frm.chkAktivan, True)
        Klik(frm, "btnSnimi")
        Zatvori(frm, DialogResult.No)
        Assert.Equal("True", Red("SELECT Aktivan FROM tblOperateri WHERE ID = 4"))
        ' Service staff: the list shows level 1 only, and a new row takes level 1.
        frm = CType(Otvori(Glavna.bbiServiseri), frmOperateri)
        Assert.Equal(1, frm.GridView1.DataRowCount)
        Klik(frm, "btnNovi")
        Upisi(frm.txtImeIPrezime, "Drugi serviser")
        Upisi(frm.txtLozinka, "servis2")
        Zatvori(frm, DialogResult.Yes)
        Assert.Equal("5|Drugi serviser|1|servis2", Red("SELECT ID, ImeIPrezime, NivoPristupa, Lozinka FROM tblOperateri WHERE ID = 5"))

        ' The main window is closed and the new operator logs in.
        ZatvoriGlavnu()
        Prijavi("nova")
        Assert.Equal("Prijavljen operater: Nova Vagarka (4)", Glavna.bbiImeIPrezimeRadnika.Caption)
        ' The level 3 login sees neither rpSef nor rpServiser.
        Assert.False(Glavna.rpSef.Visible)
        Assert.False(Glavna.rpServiser.Visible)
        ' Without a scale at the location, NeRadeVage switches the ribbon off for this level.
        Assert.False(Glavna.rcRibon.Enabled)
    End Sub

    <Fact>
    Public Sub CompanyDataAndLocationsAreSaved()
        Dim frm As frmMaticniPodaci = CType(Otvori(Glavna.bbiUnosPodataka), frmMaticniPodaci)
        ' The window opens with the seeded company name.
        Assert.Equal("Korisnik vage", frm.txtNaziv.Text)
        Upisi(frm.txtNaziv, "Silos Bačka")
        Upisi(frm.txtGrad, "Bač")
        Upisi(frm.txtAdresa, "Silosi bb")
        Upisi(frm.txtTelefon, "021/111")
        Upisi(frm.txtLogo, "logo.png")
        ' Row -1 adds a location next to the seeded "Vaga 1", and it gets ID 2.
        UpisiCeliju(frm.grdPodaci, -1, "Opis", "Vaga 2")
        Klik(frm, "btnSnimi")
        Assert.Equal("1|Silos Bačka|Bač|Silosi bb|021/111|logo.png", Red("SELECT * FROM tblMaticniPodaci"))
        Assert.Equal("1|Vaga 1|2|Vaga 2", String.Join("|", Upit("SELECT ID, Opis FROM tblLokacije ORDER BY ID").Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray)))
        ' Row 0, the seeded location, is renamed and saved through the close question.
        UpisiCeliju(frm.grdPodaci, 0, "Opis", "Kolska vaga")
        Zatvori(frm, DialogResult.Yes)
        Assert.Equal("Kolska vaga", Red("SELECT Opis FROM tblLokacije WHERE ID = 1"))
        ' MaticniPodaci returns the saved name without a new login.
        Assert.Equal("Silos Bačka", PristupBazi.MaticniPodaci(1))
    End Sub

    <Fact>
    Public Sub ScaleAndDisplaySettingsAreSaved()
        ' The display is saved first, since the scale below links to it as external display 1.
        Dim frmD As frmPodesavanjeDispleja = CType(Otvori(Glavna.bbiPodesavanjeDispleja), frmPodesavanjeDispleja)
        Upisi(frmD.txtNaziv, "Displej ulaz")
        Upisi(frmD.leModel, CByte(1))
        Upisi(frmD.lePort, "/dev/ttyS1")
        Upisi(frmD.leBrzina, 2400)
        Upisi(frmD.leParnost, CByte(2))
        Upisi(frmD.txtBrojBitova, 7)
        Upisi(frmD.txtBrojStopBitova, 2)
        ' After saving, txtID shows the new row's ID.
        Klik(frmD, "btnSnimi")
        Assert.Equal("1", frmD.txtID.Text)
        ' No to any question on closing, yet the row saved with btnSnimi stays.
        Zatvori(frmD, DialogResult.No)
        Assert.Equal("1|Displej ulaz|1|/dev/ttyS1|2400|2|7|2", Red("SELECT * FROM tblDispleji"))

        Dim frm As frmPodesavanjeVaga = CType(Otvori(Glavna.bbiPodesavanjeVaga), frmPodesavanjeVaga)
        Upisi(frm.txtNaziv, "Kolska")
        Upisi(frm.leModel, CByte(2))
        Upisi(frm.lePort, "/dev/ttyS0")
        Upisi(frm.leBrzina, 19200)
        Upisi(frm.leParnost, CByte(1))
        Upisi(frm.txtBrojBitova, 7)
        Upisi(frm.txtBrojStopBitova, 1)
        Upisi(frm.txtAdresaVage, 3)
        Upisi(frm.txtUzorkovanje, 250)
        Upisi(frm.txtMerniOpseg, 20)
        Upisi(frm.txtOpsegDo, 60000)
        Upisi(frm.leLokacija, 1)
        Upisi(frm.leEksterniDisplej, 1)
        Upisi(frm.chkDisplejSeKoristi, True)
        Upisi(frm.chkPretovar, True)
        Klik(frm, "btnSnimi")
        Assert.Equal("1", frm.txtID.Text)
        Assert.Empty(Zatvori(frm, DialogResult.Yes))
        ' The empty field between 250 and 20 is a column the window leaves as DBNull.
        Assert.Equal("1|Kolska|2|/dev/ttyS0|19200|1|7|1|3|250||20|60000|1|1|True|True|True", Red("SELECT * FROM tblVage"))
        frm = CType(Otvori(Glavna.bbiPodesavanjeVaga), frmPodesavanjeVaga)
        Assert.Equal("Kolska", frm.txtNaziv.Text)
        ' The model lookup shows its name for key 2, and the external display lookup the display's
        ' saved name.
        Assert.Equal("EV909", frm.leModel.Text)
        Assert.Equal("Displej ulaz", frm.leEksterniDisplej.Text)
        Zatvori(frm, DialogResult.No)
    End Sub

    <Fact>
    Public Sub UserSettingsAreSavedAndReadBack()
        ' One active scale gives the default-scale lookup an entry to find; emptying
        ' PodrazumevanaVaga makes the lookup start with no scale chosen.
        Upit("INSERT INTO tblVage (Sifra, Naziv, Aktivna) VALUES (1, 'Vaga A', 1)")
        PristupBazi.Podesavanje("PodrazumevanaVaga") = ""
        Dim frm As frmPodesavanjaKorisnika = CType(Otvori(Glavna.bbiKorisnickoPodesavanje), frmPodesavanjaKorisnika)
        Upisi(frm.chkTezinaUTonama, True)
        Upisi(frm.chkRadSaAmbalazom, False)
        Upisi(frm.chkAutomatskoPrikazivanje, True)
        Upisi(frm.chkPrikazStampe, True)
        Upisi(frm.leOpcijeStampe, 3)
        Upisi(frm.bePutanjaZaKopiju, "/tmp/kopija")
        ' Clicked after the text of the scale lookup, which shows no scale chosen, and typed into.
        frm.leDefaultVaga.SelectionStart = frm.leDefaultVaga.Text.Length
        For Each c As Char In "vag"
            ' Each character goes through OnKeyPress, and "vag" completes to the only scale, "Vaga
            ' A".
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.leDefaultVaga, {New KeyPressEventArgs(c)})
        Next
        Assert.Equal("Vaga A", frm.leDefaultVaga.Text)
        Assert.Contains(Zatvori(frm, DialogResult.Yes), Function(s) s.Contains("Želite li da snimite promene?"))
        ' Podesavanje(n, False) reads each saved setting: check boxes as 1 or 0, print option 3,
        ' the copy path and the chosen scale's code 1.
        Assert.Equal("1|1|1|3|/tmp/kopija|1|0", String.Join("|", {"TezinaUTonama", "AutoPanel", "PrikazStampe", "OpcijaStampe", "PutanjaZaKopiju", "PodrazumevanaVaga", "RadSaAmbalazom"}.Select(Function(n) PristupBazi.Podesavanje(n, False))))
        frm = CType(Otvori(Glavna.bbiKorisnickoPodesavanje), frmPodesavanjaKorisnika)
        Assert.True(frm.chkTezinaUTonama.Checked)
        ' Reopened, the print option shows its lookup text for key 3.
        Assert.Equal("Windows (170x127) print", frm.leOpcijeStampe.Text)
        Assert.Equal("Vaga A", frm.leDefaultVaga.Text)
        Assert.Empty(Zatvori(frm, DialogResult.Yes))
    End Sub

    ' Program settings, then a second language edited in the language editor and chosen: the captions follow it.
    <Fact>
    Public Sub ProgramSettingsAndAnEditedLanguageChangeTheCaptions()
        ' A second language with ID 2, and four phrases of the base language (JezikFK 1) for the
        ' controls the final checks read.
        Upit("INSERT INTO tblJezik (ID, Naziv) VALUES (2, 'English')")
        Upit("INSERT INTO tblJezikDetalji (IDKontrole, JezikFK, NazivKontrole, Fraza) VALUES (125, 1, 'frmKomitenti', 'Komitenti'), (58, 1, 'bbiKomitenti', 'Komitenti'), (46, 1, 'colNaziv', 'Naziv'), (26, 1, 'rpServiser', 'Serviser')")
        Dim frm As frmPodesavanja = CType(Otvori(Glavna.bbiOpcijePrograma), frmPodesavanja)
        ' Language 2 is chosen, parameter 2 switched on and named, and parameter 1 switched off.
        Upisi(frm.leJezik, 2)
        Upisi(frm.leLokacija, 1)
        Upisi(frm.chkParam1, False)
        Upisi(frm.chkParam2, True)
        Upisi(frm.txtParametar2, "Vlaga")
        Upisi(frm.chkSnimanje, True)
        frm.tsBazaULokalu.IsOn = True
        ' The path names the test folder's Merenja.accdb, so the next login opens the same
        ' database through it.
        Dim strPutanja As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(strFolder, "Merenja.accdb")
        Upisi(frm.txtPutanjaDoBaze, strPutanja)
        frm.btnJezikEdit.PerformClick()
        Dim frmJ As frmJezik = Glavna.MdiChildren.OfType(Of frmJezik).Single
        Assert.Equal("English", frmJ.txtIzabraniJezik.Text)
        ' The editor lists one row per base-language phrase for the chosen language.
        Assert.Equal(4, frmJ.GridView1.DataRowCount)
        ' Only the base language's phrases may be deleted.
        Assert.Empty(PritisniDelete(frmJ.grdJezik))
        Assert.Equal(4, frmJ.GridView1.DataRowCount)
        ' Per the assertion below, rows 0 to 3 hold the phrases with IDKontrole 125, 58, 46 and
        ' 26; two edits are saved with btnSnimi and two through the close question.
        UpisiCeliju(frmJ.grdJezik, 0, "Fraza", "Clients")
        UpisiCeliju(frmJ.grdJezik, 1, "Fraza", "Clients list")
        Klik(frmJ, "btnSnimi")
        UpisiCeliju(frmJ.grdJezik, 2, "Fraza", "Name")
        UpisiCeliju(frmJ.grdJezik, 3, "Fraza", "Service")
        Zatvori(frmJ, DialogResult.Yes)
        ' Each edit is stored as a language 2 row of tblJezikDetalji carrying the base phrase's
        ' IDKontrole.
        Assert.Equal("125|2|Clients|58|2|Clients list|46|2|Name|26|2|Service", String.Join("|", Upit("SELECT IDKontrole, JezikFK, Fraza FROM tblJezikDetalji WHERE JezikFK = 2 ORDER BY IDKontrole DESC").Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray)))
        Zatvori(frm, DialogResult.Yes)
        ' The program settings are saved when the close question of frmPodesavanja is answered
        ' Yes.
        Assert.Equal("2|1|0|1|Vlaga|1|1|" & strPutanja, String.Join("|", {"Jezik", "Parametar2", "Parametar1", "Lokacija", "NazivParametar2", "PitanjeKodZatvaranja", "LokalnaBaza", "PutanjaDoBaze"}.Select(Function(n) PristupBazi.Podesavanje(n, False))))
        frm = CType(Otvori(Glavna.bbiOpcijePrograma), frmPodesavanja)
        Assert.Equal("English", frm.leJezik.Text)
        Assert.True(frm.chkParam2.Checked)
        Assert.Equal("Vlaga", frm.txtParametar2.Text)
        Assert.True(frm.tsBazaULokalu.IsOn)
        Assert.Equal(strPutanja, frm.txtPutanjaDoBaze.Text)
        Assert.Empty(Zatvori(frm, DialogResult.Yes))

        ' The next login loads the chosen language (the database now opens through the saved path).
        ZatvoriGlavnu()
        Prijavi("servis")
        ' The new login reads its captions from the edited phrases: rpServiser and bbiKomitenti
        ' here, the client window's title and colNaziv below.
        Assert.Equal("Service", Glavna.rpServiser.Text)
        Assert.Equal("Clients list", Glavna.bbiKomitenti.Caption)
        Dim frmK As frmKomitenti = CType(Otvori(Glavna.bbiKomitenti), frmKomitenti)
        Assert.Equal("Clients", frmK.Text)
        Assert.Equal("Name", frmK.colNaziv.Caption)
        Zatvori(frmK, DialogResult.No)
    End Sub

End Class
