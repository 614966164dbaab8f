Imports System.IO

' The weighing jobs (frmMerenje opened by the main window's weighing buttons): basic, first, second, with tare and by
' hand, saved with the live weight of the scale; new master data from inside, print, closing with unsaved changes,
' and the scale buttons. The main window is logged in at level 1 with the scale on.
Public Class MerenjeTests
    Implements IDisposable

    Private ReadOnly strFolder As String = NovaBaza()
    Private ReadOnly strRadniFolder As String = Environment.CurrentDirectory
    Private ReadOnly dicPodesavanja As Dictionary(Of String, Object)
    Private oIndikator As Indikator
    ''' <summary>
    ''' The indicator's answer function reads intTezina on every READ, so assigning it changes the
    ''' weight the scale reports next. Postavi assigns it and then waits for the window to show it.
    ''' </summary>
    Private intTezina As Integer = 12340
    ''' <summary>
    ''' This is the first field of the full READ reply. AZeroOrUnstableWeightIsNotSaved switches it
    ''' to "US" to get the unstable-scale refusal.
    ''' </summary>
    Private strStanje As String = "ST"
    Private blnKratko As Boolean

    Public Sub New()
        ' The snapshot is taken before Vaga and the tests change these settings (Lokacija among
        ' them), and Dispose writes it back.
        dicPodesavanja = ZapamtiPodesavanja("Lokacija", "AutoPanel", "OpcijaStampe", "PrikazStampe", "RadSaAmbalazom", "Parametar1", "NazivParametar1", "TezinaUTonama")
        ' Relative paths such as the print tests' Stampa.txt and C:/temp now land in this test's
        ' own temp folder.
        Environment.CurrentDirectory = strFolder
        ' Clearing the default instance makes the next use of Glavna create a new main window for
        ' this test.
        Glavna = Nothing
        Vaga()
        ' The lookups start with ID 1 taken, so entries made from a weighing window get ID 2, as
        ' NewClientCarrierAndGoodsAreEnteredFromTheWeighingAndSelected expects.
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'Agro', 1);" &
             "INSERT INTO tblPrevoznici (ID, Naziv, Aktivan) VALUES (1, 'Trans', 1);" &
             "INSERT INTO tblRobe (ID, Naziv, Aktivna) VALUES (1, 'Kukuruz', 1);")
        Prijavi("servis", False)
        Glavna.Show()
        ' Communication is switched on only once the window is shown. The wait then lasts until
        ' the first READ reply (12340) reaches the main window. Cekaj gives up silently after 5 s,
        ' so a dead line surfaces only in later asserts.
        Glavna.chkKomunikacija.Checked = True
        Cekaj(Function() Glavna.TezinaVaga1 = intTezina)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each child is closed answering No to the save question, so an entry a test left unsaved
        ' is never written.
        For Each frm In Glavna.MdiChildren
            Odgovori(Sub() frm.Close(), DialogResult.No)
        Next
        ' The main window is closed first, and its closing switches the scale off while socat
        ' still runs. Only then is the indicator killed.
        ZatvoriGlavnu()
        oIndikator.Dispose()
        ' The shared connection is closed so the next test's NovaBaza opens its own database.
        PristupBazi.ZatvoriVezu()
        Environment.CurrentDirectory = strRadniFolder
        VratiPodesavanja(dicPodesavanja)
    End Sub

    ' A model 1 scale at location 1 on a socat pseudo-terminal, with the row the scale settings window writes; the test
    ' plays the indicator: READ gets the current weight in the model's format (with blnKratko its four-character short
    ' reply), every command is noted.
    Private Sub Vaga()
        ' Any command other than READ gets "OK". For READ at 12340 the full reply is "ST,GS,
        ' 12340 kg", because {1,8} right-aligns the weight in 8 characters. The short reply for 50
        ' is "  50". PadLeft never shortens, so 12340 stays "12340".
        oIndikator = New Indikator(strFolder, Function(k) If(k <> "READ", "OK", If(blnKratko, intTezina.ToString.PadLeft(4), String.Format("{0},GS,{1,8} kg", strStanje, intTezina))))
        Upit("INSERT INTO tblVage (Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova, Uzorkovanje, MerniOpsegOd, MerniOpsegDo, Lokacija, UpotrebaDispleja, Aktivna, Pretovar) VALUES (1, 'Vaga A', 1, '" & oIndikator.Port & "', 9600, 0, 8, 1, 200, 0, 0, 1, 0, 1, 0)")
        ' With this setting the weighing window shows this scale as "Vaga A"
        ' (TareZeroAndResetReachTheScale checks it).
        PristupBazi.Podesavanje("Lokacija") = "1"
    End Sub

    ' What a weighing button of the ribbon does; the window then shows the live weight.
    Private Function Otvori(ByVal dugme As DevExpress.XtraBars.BarItem) As frmMerenje
        dugme.PerformClick()
        ' Single throws if an earlier weighing window is still open, so every test closes its
        ' window before opening the next.
        Dim frm As frmMerenje = Glavna.MdiChildren.OfType(Of frmMerenje).Single
        Postavi(frm, intTezina)
        Return frm
    End Function

    Private Sub Postavi(ByVal frm As frmMerenje, ByVal intKg As Integer)
        intTezina = intKg
        Cekaj(Function() frm.lblVaga.Text = intKg.ToString)
        Assert.Equal(intKg.ToString, frm.lblVaga.Text)
    End Sub

    ' The buttons of the base window (frmOsnovna) are Protected: they are found by name.
    Private Shared Function Dugme(ByVal frm As Form, ByVal strIme As String) As DevExpress.XtraEditors.SimpleButton
        ' Find searches all nested containers. Single throws when the name is missing or appears
        ' twice.
        Return CType(frm.Controls.Find(strIme, True).Single, DevExpress.XtraEditors.SimpleButton)
    End Function

    Private Shared Function Snimi(ByVal frm As frmMerenje) As List(Of String)
        ' Every modal window is answered OK. An empty list means no message appeared, which the
        ' tests read as a successful save.
        Return Odgovori(Sub() Dugme(frm, "btnSnimi").PerformClick(), DialogResult.OK)
    End Function

    Private Shared Sub Zatvori(ByVal frm As frmMerenje)
        ' An empty list proves the close asked nothing, i.e. nothing was left unsaved.
        Assert.Empty(Odgovori(Sub() frm.Close(), DialogResult.No))
    End Sub

    ' The fields of the one row the query returns, joined with "|".
    Private Shared Function Red(ByVal strSQL As String) As String
        ' Single throws unless exactly one row comes back. Booleans come out as True/False, so a
        ' closed weighing reads "...|True|...".
        Return String.Join("|", Upit(strSQL).Rows.Cast(Of DataRow).Single.ItemArray)
    End Function

    <Fact>
    Public Sub BasicWeighingSavesTheLiveWeightUnderTheNextNumber()
        PristupBazi.Podesavanje("Parametar1") = "1"
        PristupBazi.Podesavanje("NazivParametar1") = "Vlaga"
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        Assert.Equal("Osnovno merenje", frm.lblNaslovForme.Text)
        Assert.Equal("Vlaga", frm.lcParametar1.Text)
        frm.txtImeIPrezime.Text = "Petrović Marko"
        frm.txtLKBroj.Text = "LK123"
        frm.txtBrojVozila.Text = "NS-111-AA"
        frm.leTipMerenja.EditValue = CByte(1)
        frm.leKomitent.EditValue = 1
        frm.lePrevoznik.EditValue = 1
        frm.leRoba.EditValue = 1
        frm.txtParametar1.Text = "14%"
        frm.txtNapomena.Text = "prva"
        Assert.Empty(Snimi(frm))
        ' After a successful save the save button is off until btnNovi starts a new weighing.
        Assert.False(Dugme(frm, "btnSnimi").Enabled)
        Dugme(frm, "btnNovi").PerformClick()
        Postavi(frm, 8000)
        frm.txtBrojVozila.Text = "NS-222-BB"
        Assert.Empty(Snimi(frm))
        Zatvori(frm)
        ' A basic weighing is closed (Zakljuceno True) at once, unlike a first weighing.
        Assert.Equal(Today.Year & "|1|1|1|1|14%|True|False|False",
                     Red("SELECT Godina, ID, Komitent, Prevoznik, Roba, Parametar1, Zakljuceno, UpisanoRucno, Stornirano FROM tblMerenje WHERE ID = 1"))
        ' VrstaMerenja 1 marks a basic weighing, which stores no net (0).
        Assert.Equal("1|1|1|Petrović Marko|LK123|NS-111-AA|12340|0|1|prva|1",
                     Red("SELECT RBrMerenja, VrstaMerenja, TipMerenja, Vozac, LkBroj, RegistarskaOznaka, Izmereno, Neto, Vaga, Napomena, Operater FROM tblDetaljiMerenja WHERE IDFk = 1"))
        Assert.Equal("8000|NS-222-BB", Red("SELECT Izmereno, RegistarskaOznaka FROM tblDetaljiMerenja WHERE IDFk = 2"))
        ' It is listed in the overview.
        Dim dt As New DataTable
        Using o As New clsMerenje
            dt = o.PregledMerenjeDattable
            PristupBazi.OtvoriVezu()
            ' The connection is opened before the load, because the earlier closes through the
            ' test helpers leave none open.
            o.UcitajPregledaMerenja(dt, 1, 0, Today.AddDays(-1), Today)
        End Using
        ' The overview lists the weighings newest first, so record 2 comes before record 1.
        Assert.Equal({2, 1}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r!ID)))
    End Sub

    <Fact>
    Public Sub FirstWeighingStaysOpenAndTheSecondClosesItWithTheNet()
        PristupBazi.Podesavanje("RadSaAmbalazom") = "1"
        Dim frm As frmMerenje = Otvori(Glavna.btnPrvoMerenje)
        Assert.Contains(Snimi(frm), Function(s) s.Contains("Za prvo merenje morate uneti registraciju vozila."))
        frm.txtBrojVozila.Text = "NS-111-AA"
        frm.txtImeIPrezime.Text = "Marko"
        frm.leKomitent.EditValue = 1
        Assert.Empty(Snimi(frm))
        Assert.Equal("1", Glavna.bsiBrojOtvorenih.Caption)
        Zatvori(frm)
        ' A first weighing stays open (Zakljuceno False) and its single row has VrstaMerenja 2.
        Assert.Equal("False", Red("SELECT Zakljuceno FROM tblMerenje WHERE ID = 1"))
        Assert.Equal("1|2|12340", Red("SELECT RBrMerenja, VrstaMerenja, Izmereno FROM tblDetaljiMerenja WHERE IDFk = 1"))

        ' The weight is set before the window opens, so Otvori's wait is for 4000.
        intTezina = 4000
        frm = Otvori(Glavna.btnDrugoMerenje)
        ' With no first weighing picked there is nothing to save.
        Assert.Contains(Snimi(frm), Function(s) s.Contains("Nema podataka za snimanje."))
        ' The vehicle list of a second weighing offers the open first weighing's plate.
        Assert.Equal("NS-111-AA", CType(frm.leIzborVozila.Properties.DataSource, DataTable).Rows(0)!RegistarskaOznaka)
        frm.leIzborVozila.EditValue = 1
        Assert.Equal("12340", frm.txtPrvoMerenjeMasa.Text)
        Assert.Equal("Marko", frm.txtImeIPrezime.Text)
        frm.txtTezinaAmbalaze.Text = "150"
        Assert.Empty(Snimi(frm))
        Assert.Equal("0", Glavna.bsiBrojOtvorenih.Caption)
        Zatvori(frm)
        Assert.Equal("True|1", Red("SELECT Zakljuceno, Komitent FROM tblMerenje WHERE ID = 1"))
        ' |4000 - 12340| - 150 of packaging
        Assert.Equal("3|4000|150|8190|NS-111-AA|1", Red("SELECT VrstaMerenja, Izmereno, Ambalaza, Neto, RegistarskaOznaka, Vaga FROM tblDetaljiMerenja WHERE IDFk = 1 AND RBrMerenja = 2"))
    End Sub

    <Fact>
    Public Sub WeighingWithTareUsesTheVehiclesTareAndKeepsANewOne()
        Upit("INSERT INTO tblVozila (ID, RegistarskaOznaka, Tezina) VALUES (1, 'NS-555-TT', 7000)")
        Dim frm As frmMerenje = Otvori(Glavna.btnMerenjeSaTarom)
        ' Picking vehicle 1 fills in its plate and its stored tare.
        frm.leIzborVozila.EditValue = 1
        Assert.Equal("NS-555-TT", frm.txtBrojVozila.Text)
        Assert.Equal("7000", frm.txtPoznataTara.Text)
        Assert.Empty(Snimi(frm))
        Dugme(frm, "btnNovi").PerformClick()
        Postavi(frm, 9000)
        frm.txtBrojVozila.Text = "NS-666-NN"
        frm.txtPoznataTara.Text = "2500"
        Assert.Empty(Snimi(frm))
        Zatvori(frm)
        Assert.Equal("7000|True", Red("SELECT PoznataTara, Zakljuceno FROM tblMerenje WHERE ID = 1"))
        ' VrstaMerenja 4 marks a weighing with tare: 12340 - 7000 = 5340.
        Assert.Equal("4|12340|5340", Red("SELECT VrstaMerenja, Izmereno, Neto FROM tblDetaljiMerenja WHERE IDFk = 1"))
        ' A typed tare is used for the net: 9000 - 2500 = 6500.
        Assert.Equal("2500|9000|6500", Red("SELECT PoznataTara, Izmereno, Neto FROM tblMerenje JOIN tblDetaljiMerenja ON IDFk = ID WHERE ID = 2"))
        ' A plate not yet known is added to tblVozila with the typed tare.
        Assert.Equal("2500", Red("SELECT Tezina FROM tblVozila WHERE RegistarskaOznaka = 'NS-666-NN'"))
    End Sub

    ' Second weighing and weighing with known tare: the packaging field is emptied to be retyped while the net preview
    ' ticks; the preview then follows the typed value and the save stores the net the code computes.
    <Fact>
    Public Sub PackagingCanBeEmptiedAndRetypedWhileThePreviewRuns()
        ' The seed is vehicle 1 plus an open first weighing (ID 1, 4000 kg) for the
        ' second-weighing button to pick.
        Upit("INSERT INTO tblVozila (ID, RegistarskaOznaka, Tezina) VALUES (1, 'NS-555-TT', 7000);" &
             "INSERT INTO tblMerenje (Godina, ID, Komitent) VALUES (" & Today.Year & ", 1, 1);" &
             "INSERT INTO tblDetaljiMerenja (GodinaFK, IDFk, RBrMerenja, DatumIVreme, VrstaMerenja, TipMerenja, RegistarskaOznaka, Izmereno, Vaga, Operater) VALUES (" &
             Today.Year & ", 1, 1, '" & Today.ToString("yyyy-MM-dd") & " 08:00:00', 2, 1, 'NS-111-AA', 4000, 1, 1)")
        ' 12340 - 4000 - 200 and 12340 - 7000 - 200
        For Each k In {Tuple.Create(Glavna.btnDrugoMerenje, "Neto: 8140"), Tuple.Create(Glavna.btnMerenjeSaTarom, "Neto: 5140")}
            Dim frm As frmMerenje = Otvori(k.Item1)
            frm.leIzborVozila.EditValue = 1
            frm.txtTezinaAmbalaze.Text = ""
            Dim sw As Stopwatch = Stopwatch.StartNew
            ' The message loop keeps running for over a second, so the net preview runs while the
            ' field is empty.
            Cekaj(Function() sw.ElapsedMilliseconds > 1200)
            frm.txtTezinaAmbalaze.Text = "200"
            Cekaj(Function() frm.txtNazivIOpseg.Text = k.Item2)
            Assert.Equal(k.Item2, frm.txtNazivIOpseg.Text)
            Assert.Empty(Snimi(frm))
            Zatvori(frm)
        Next
        ' The seeded row has no Neto, so Neto > 0 drops it. The second weighing is row 2 of record
        ' 1, and the tare weighing is a new record 2.
        Assert.Equal({"1|2|200|8140", "2|1|200|5140"}, Upit("SELECT IDFk, RBrMerenja, Ambalaza, Neto FROM tblDetaljiMerenja WHERE Neto > 0 ORDER BY IDFk").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub ManualWeighingsOfEachKindStoreTheTypedWeight()
        Upit("INSERT INTO tblVozila (ID, RegistarskaOznaka, Tezina) VALUES (1, 'NS-555-TT', 7000)")
        For Each k In {Tuple.Create(Glavna.bbiRucnoOsnovno, 3000), Tuple.Create(Glavna.bbiRucnoPrvo, 15000), Tuple.Create(Glavna.bbiRucnoDrugo, 5000), Tuple.Create(Glavna.bbiRucnoSaTarom, 9000)}
            k.Item1.PerformClick()
            Dim frm As frmMerenje = Glavna.MdiChildren.OfType(Of frmMerenje).Single
            ' In manual mode the weight is typed and the tare button is off.
            Assert.False(frm.txtIzmereno.ReadOnly)
            Assert.False(frm.btnTara.Enabled)
            If k.Item1 Is Glavna.bbiRucnoDrugo OrElse k.Item1 Is Glavna.bbiRucnoSaTarom Then frm.leIzborVozila.EditValue = 1 Else frm.txtBrojVozila.Text = "NS-555-TT"
            frm.txtIzmereno.Text = k.Item2.ToString
            Assert.Empty(Snimi(frm))
            Zatvori(frm)
        Next
        ' There are only three records because the second weighing adds a row to the first
        ' weighing's record 2. Every record is closed and marked as typed by hand.
        Assert.Equal({"1|True|True", "2|True|True", "3|True|True"}, Upit("SELECT ID, Zakljuceno, UpisanoRucno FROM tblMerenje ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        ' The second weighing's net is 15000 - 5000 = 10000. The tare weighing's net is 9000 -
        ' 7000 = 2000.
        Assert.Equal({"1|1|1|3000|0", "2|1|2|15000|0", "2|2|3|5000|10000", "3|1|4|9000|2000"},
                     Upit("SELECT IDFk, RBrMerenja, VrstaMerenja, Izmereno, Neto FROM tblDetaljiMerenja ORDER BY IDFk, RBrMerenja").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub NewClientCarrierAndGoodsAreEnteredFromTheWeighingAndSelected()
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        ' The CType gives the tuple array the LookUpEdit type that all three entries share.
        For Each k In {Tuple.Create(frm.btnNoviKomitent, CType(frm.leKomitent, DevExpress.XtraEditors.LookUpEdit), "Zito"),
                       Tuple.Create(frm.btnNoviPrevnoznik, frm.lePrevoznik, "Kamion"), Tuple.Create(frm.btnNovaRoba, frm.leRoba, "Psenica")}
            Dim blnSamoUnos As Boolean
            Odgovori(Sub() k.Item1.PerformClick(),
                     Function(f)
                         ' Message boxes get No. Any other modal window is the entry window, which
                         ' is filled in and saved through its own button.
                         If TypeOf f Is Poruka Then Return DialogResult.No
                         blnSamoUnos = Not Dugme(f, "btnNovi").Enabled
                         CType(f.Controls.Find("txtNaziv", True).Single, DevExpress.XtraEditors.TextEdit).Text = k.Item3
                         Dugme(f, "btnSnimi").PerformClick()
                         Return DialogResult.OK
                     End Function)
            ' The entry window is opened for a new entry only: its btnNovi is off.
            Assert.True(blnSamoUnos)
            ' The new entry (ID 2, after the seeded 1) is selected in the lookup.
            Assert.Equal(2, CInt(k.Item2.EditValue))
            Assert.Equal(k.Item3, k.Item2.Text)
        Next
        Assert.Empty(Snimi(frm))
        Zatvori(frm)
        Assert.Equal("2|2|2", Red("SELECT Komitent, Prevoznik, Roba FROM tblMerenje"))
        Assert.Equal("Zito|Kamion|Psenica", Red("SELECT k.Naziv, p.Naziv, r.Naziv FROM tblKomitenti k, tblPrevoznici p, tblRobe r WHERE k.ID = 2 AND p.ID = 2 AND r.ID = 2"))
    End Sub

    <Fact>
    Public Sub PrintGoesThroughTheLayoutOpcijaStampeChooses()
        PristupBazi.Podesavanje("PrikazStampe") = "0"
        PristupBazi.Podesavanje("TezinaUTonama") = "0"
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        frm.txtBrojVozila.Text = "NS-111-AA"
        frm.leKomitent.EditValue = 1
        ' Printing is possible only after a save.
        Assert.False(Dugme(frm, "btnStampa").Enabled)
        Assert.Empty(Snimi(frm))
        ' Under MONO_IOMAP the code's C:\temp\MerenjeStampa.txt is written below the working folder
        ' when C:/temp exists there (see the README).
        Directory.CreateDirectory("C:/temp")
        For i As Integer = 0 To 5
            PristupBazi.Podesavanje("OpcijaStampe") = i.ToString
            ' Options 0–3 write Stampa.txt in the working folder, and options 4 and 5 write the
            ' C:/temp file.
            Dim strFajl As String = If(i < 4, "Stampa.txt", "C:/temp/MerenjeStampa.txt")
            ' Deleting first means the read below proves this option wrote the file.
            File.Delete(strFajl)
            Assert.Empty(Odgovori(Sub() Dugme(frm, "btnStampa").PerformClick(), DialogResult.OK))
            Dim strTekst As String = File.ReadAllText(strFajl)
            Assert.Contains("Agro", strTekst)
            Assert.Contains("NS-111-AA", strTekst)
            Assert.Contains("12340", strTekst)
            If i >= 4 Then Assert.Contains("PROTOKOL O MERENJU BROJ:1/" & Today.Year, strTekst)
        Next
        Zatvori(frm)
        ' Printing six times leaves the single saved record.
        Assert.Equal("1", Red("SELECT COUNT(*) FROM tblMerenje"))
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksAndADeclinedSaveStoresNothing()
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        frm.txtImeIPrezime.Text = "Neko"
        ' Answering No to the save question closes the window and writes nothing.
        Assert.Contains(Odgovori(Sub() frm.Close(), DialogResult.No), Function(s) s.Contains("Želite li da snimite promene?"))
        Assert.Empty(Glavna.MdiChildren)
        Assert.Equal("0", Red("SELECT COUNT(*) FROM tblMerenje"))
        frm = Otvori(Glavna.btnOsnovnoMerenje)
        frm.txtImeIPrezime.Text = "Drugi"
        ' A save refused on closing keeps the window and its entry, and the live weight goes on.
        Postavi(frm, 0)
        Assert.Contains(Odgovori(Sub() frm.Close(), DialogResult.Yes), Function(s) s.Contains("Težina je nula (0)."))
        Assert.Single(Glavna.MdiChildren)
        Postavi(frm, 12340)
        ' Once the weight is restored, the same question answered Yes saves before closing.
        Assert.Contains(Odgovori(Sub() frm.Close(), DialogResult.Yes), Function(s) s.Contains("Želite li da snimite promene?"))
        Assert.Empty(Glavna.MdiChildren)
        Assert.Equal("1|Drugi|12340", Red("SELECT IDFk, Vozac, Izmereno FROM tblDetaljiMerenja"))
    End Sub

    <Fact>
    Public Sub TareZeroAndResetReachTheScale()
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        Assert.Equal("Vaga A", frm.lcgKontroleVage.Text)
        ' READ polls are left out, so only the button commands count. The list accumulates, so
        ' each step expects the earlier commands too.
        Dim fncKomande = Function() String.Join(",", oIndikator.Komande.Where(Function(s) s <> "READ"))
        For Each k In {Tuple.Create(frm.btnTara, "TARE"), Tuple.Create(frm.btnNula, "TARE,ZERO"), Tuple.Create(frm.btnReset, "TARE,ZERO,CLEAR")}
            k.Item1.PerformClick()
            Cekaj(Function() fncKomande() = k.Item2)
        Next
        Assert.Equal("TARE,ZERO,CLEAR", fncKomande())
    End Sub

    <Fact>
    Public Sub AZeroOrUnstableWeightIsNotSaved()
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        frm.txtImeIPrezime.Text = "Neko"
        Postavi(frm, 0)
        Assert.Contains(Snimi(frm), Function(s) s.Contains("Merenje ne može biti snimljeno. Težina je nula (0)."))
        strStanje = "US"
        Postavi(frm, 5000)
        ' The label turns red while the indicator reports "US".
        Cekaj(Function() frm.lblVaga.ForeColor = Color.Red)
        Assert.Contains(Snimi(frm), Function(s) s.Contains("Merenje ne može biti snimljeno. Vaga nije stabilna."))
        ' A weight under 100 in the short reply is shown too.
        blnKratko = True
        Postavi(frm, 50)
        ' The window is closed answering No, so the typed name is not saved.
        Odgovori(Sub() frm.Close(), DialogResult.No)
        Assert.Equal("0", Red("SELECT COUNT(*) FROM tblMerenje"))
    End Sub
End Class
