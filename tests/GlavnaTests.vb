Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' The main window (frmGlavna, My/MyApplication.vb): access levels, scales and the licence on start, the improper-close
' flag, archiving, backup copy, help, and the side panel and ribbon while a window is open.
Public Class GlavnaTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own folder
    ''' from NovaBaza. That folder is used as DataDirectory for the database, and as the working
    ''' folder in the backup and help tests.
    ''' </summary>
    Private ReadOnly strFolder As String = NovaBaza()
    ''' <summary>
    ''' The backup and help tests change the working folder; Dispose puts this saved value back.
    ''' </summary>
    Private ReadOnly strRadniFolder As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Holds the settings named in the constructor as they were before the test, so that Dispose
    ''' can restore whatever the test wrote.
    ''' </summary>
    Private ReadOnly dicPodesavanja As Dictionary(Of String, Object)
    ''' <summary>
    ''' This is set only by tests that create a scale, which is why Dispose reaches it through ?.
    ''' and tests without a scale still tear down.
    ''' </summary>
    Private oIndikator As Indikator

    Public Sub New()
        ' The list holds every setting a test here writes: Lokacija in Vaga, AutoPanel,
        ' PutanjaZaKopiju, BootCheck (also written by the Startup and Shutdown handlers), and the
        ' five numeric settings of the side-panel test.
        dicPodesavanja = ZapamtiPodesavanja("Lokacija", "AutoPanel", "PutanjaZaKopiju", "BootCheck", "RadSaAmbalazom", "Parametar1", "Parametar2", "Parametar3", "Parametar4")
        ' Each test starts with no main-window reference left over from an earlier test.
        Glavna = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The main window is closed before the indicator is disposed and the database connection
        ' is closed; the working folder and settings are restored last.
        ZatvoriGlavnu()
        oIndikator?.Dispose()
        PristupBazi.ZatvoriVezu()
        Environment.CurrentDirectory = strRadniFolder
        VratiPodesavanja(dicPodesavanja)
    End Sub

    ' A model 1 scale at location 1 on a socat pseudo-terminal; the test plays the indicator and answers SN with a
    ' serial number (the seed stores none, so the licence check fails).
    Private Sub Vaga()
        ' Any command other than SN gets Nothing from this reply function.
        oIndikator = New Indikator(strFolder, Function(k) If(k = "SN", "SN20731544", Nothing))
        ' The scale is model 1 on the indicator's pseudo-terminal: 9600 baud, parity 0, 8 data
        ' bits, 1 stop bit, sampling 500, range 0 to 0, location 1, active.
        Upit("INSERT INTO tblVage (Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova, Uzorkovanje, MerniOpsegOd, MerniOpsegDo, Lokacija, Aktivna) VALUES (1, 'Vaga A', 1, '" & oIndikator.Port & "', 9600, 0, 8, 1, 500, 0, 0, 1, 1)")
        ' This matches the Lokacija of the row inserted above.
        PristupBazi.Podesavanje("Lokacija") = "1"
    End Sub

    Private Function BrojSN() As Integer
        ' The commands the indicator has received are recorded in Komande; the number of SN among
        ' them shows how many times the licence check asked the scale.
        Return oIndikator.Komande.Where(Function(k) k = "SN").Count
    End Function

    <Fact>
    Public Sub LevelsHidePagesAndNameTheOperatorWithAScale()
        Vaga()
        ' Each tuple holds a password, the operator caption, whether rpSef shows and whether
        ' rpServiser shows. Item4, true only for servis, also stands for an enabled ribbon and no
        ' serial-number query.
        For Each slucaj In {Tuple.Create("servis", "Serviser (1)", True, True), Tuple.Create("sef", "Šef vage (2)", True, False), Tuple.Create("vagar", "Vagar (3)", False, False)}
            ' With a scale configured, no level gets a message during login.
            Assert.Empty(Prijavi(slucaj.Item1))
            Assert.Equal("Prijavljen operater: " & slucaj.Item2, Glavna.bbiImeIPrezimeRadnika.Caption)
            Assert.StartsWith("Verzija: ", Glavna.bsiVerzija.Caption)
            Assert.True(Glavna.rpVagar.Visible)
            Assert.Equal(slucaj.Item3, Glavna.rpSef.Visible)
            Assert.Equal(slucaj.Item4, Glavna.rpServiser.Visible)
            ' Level 1 starts without the licence check; levels 2 and 3 ask the scale for its serial number.
            Assert.Equal(slucaj.Item4, Glavna.rcRibon.Enabled)
            ' The query can arrive after Prijavi returns, so levels 2 and 3 wait for it. Level 1
            ' waits for nothing, because its count must stay 0.
            If Not slucaj.Item4 Then Cekaj(Function() BrojSN() > 0)
            ' Exactly one query is expected per start.
            Assert.Equal(If(slucaj.Item4, 0, 1), BrojSN())
            ZatvoriGlavnu()
            ' The next level again expects exactly one SN. The window and the commands recorded so
            ' far must therefore not carry over, or vagar after sef would count 2.
            oIndikator.Obrisi()
        Next
    End Sub

    ' A model 3 scale at level 1: Nula of the weighing window clicked twice in a row queues the replies of both commands in the port together;
    ' the live weight then goes on following the scale, also when a reply begins with byte 6.
    <Fact>
    Public Sub Model3FollowsTheScaleAfterTwoCommandsInARow()
        Dim intTezina As Integer = 12340
        Dim strPrvi As String = " "
        ' The reply imitates the model 3 frame of the Vaga stub: a first byte (strPrvi), the
        ' command letter, a space, the weight right-aligned in 12 characters, two spaces and
        ' status 8, which means stable. The lambda captures intTezina and strPrvi as variables, so
        ' later assignments to them change the replies that follow.
        oIndikator = New Indikator(strFolder, Function(k) strPrvi & k & " " & intTezina.ToString.PadLeft(12) & "  8", True)
        ' The row sets model 3, address 1, sampling 200, no external display and Pretovar 0.
        Upit("INSERT INTO tblVage (Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova, AdresaVage, Uzorkovanje, MerniOpsegOd, MerniOpsegDo, Lokacija, UpotrebaDispleja, Aktivna, Pretovar) VALUES (1, 'Vaga A', 3, '" & oIndikator.Port & "', 9600, 0, 8, 1, 1, 200, 0, 0, 1, 0, 1, 0)")
        PristupBazi.Podesavanje("Lokacija") = "1"
        Prijavi("servis")
        Glavna.chkKomunikacija.Checked = True
        ' The test does not go on until the first reading, 12340, shows in the main window.
        Cekaj(Function() Glavna.TezinaVaga1 = intTezina)
        Glavna.btnOsnovnoMerenje.PerformClick()
        Dim frm As frmMerenje = Glavna.MdiChildren.OfType(Of frmMerenje).Single
        For i As Integer = 1 To 3
            ' Two clicks with no wait between them, so both commands are outstanding at once.
            frm.btnNula.PerformClick()
            frm.btnNula.PerformClick()
            ' After each round the scale reports 13501, 13502 and then 13503. The wait below
            ' succeeds only if the live reading moves to the new value after the double command.
            intTezina = 13500 + i
            Cekaj(Function() Glavna.TezinaVaga1 = intTezina)
            Assert.Equal(intTezina, Glavna.TezinaVaga1)
        Next
        ' From here every reply begins with byte 6 instead of a space.
        strPrvi = Chr(6)
        intTezina = 14000
        Cekaj(Function() Glavna.TezinaVaga1 = intTezina)
        Assert.Equal(intTezina, Glavna.TezinaVaga1)
        ' Three rounds of two Nula clicks send at least six O (zero) commands; the check is only a
        ' lower bound.
        Assert.True(oIndikator.Komande.Where(Function(k) k = "O").Count >= 6)
        ' Closing the weighing window raises a question, which is answered No.
        Odgovori(Sub() frm.Close(), DialogResult.No)
    End Sub

    <Fact>
    Public Sub WithoutTheStoredSerialTheLicenceFailsAndIsAskedAgain()
        Vaga()
        Prijavi("vagar")
        ' The vagar level triggers the licence check. Because the seed stores no serial, the check
        ' ends with this caption.
        Cekaj(Function() Glavna.bbiSerijskiBroj.Caption = "Neodgovarajuća licenca.")
        Assert.Equal("Neodgovarajuća licenca.", Glavna.bbiSerijskiBroj.Caption)
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, Glavna.bbiSerijskiBroj.Visibility)
        Assert.False(Glavna.chkKomunikacija.Checked)
        Assert.False(Glavna.chkKomunikacija.Enabled)
        Assert.False(Glavna.rcRibon.Enabled)
        ' The caption is cleared first, so the wait below can end only when the repeated check
        ' writes it again; otherwise it would succeed at once.
        Glavna.bbiSerijskiBroj.Caption = ""
        Glavna.bbiSerijskiBroj.PerformClick()
        Cekaj(Function() Glavna.bbiSerijskiBroj.Caption = "Neodgovarajuća licenca.")
        ' The count is two: one query from the start and one from the click.
        Assert.Equal(2, BrojSN())
        Assert.Equal("Neodgovarajuća licenca.", Glavna.bbiSerijskiBroj.Caption)
        Assert.False(Glavna.rcRibon.Enabled)
    End Sub

    <Fact>
    Public Sub WithoutAScaleLevelsTwoAndThreeGetTheMessageAndNoRibbon()
        ' With no scale row, level 1 logs in without a message and keeps its ribbon.
        Assert.Empty(Prijavi("servis"))
        Assert.True(Glavna.rcRibon.Enabled)
        Assert.False(Glavna.rpVagar.Visible)
        Assert.False(Glavna.rpSef.Visible)
        Assert.False(Glavna.chkKomunikacija.Enabled)
        For Each strLozinka As String In {"sef", "vagar"}
            ' The window from the previous login is closed before each new one.
            ZatvoriGlavnu()
            Assert.Contains(Prijavi(strLozinka), Function(s) s.Contains("Nema podešena ni jedna vaga. Merenje nije moguće."))
            Assert.False(Glavna.rcRibon.Enabled)
        Next
    End Sub

    ' The program's Startup handler (My/MyApplication.vb) with the login window answered; returns the texts of the
    ' messages shown meanwhile.
    Private Function Start(ByVal app As Global.Braroza.My.MyApplication, ByVal strLozinka As String, ByRef blnOtkazano As Boolean) As List(Of String)
        ' Startup gets an empty command line.
        Dim e As New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
        Dim lstPoruke As New List(Of String)
        Odgovori(Sub() Pozovi(app, "MyApplication_Startup", e),
            Function(frm)
                If TypeOf frm Is frmLogin Then
                    ' Startup points the database at the program's folder; the test's database is elsewhere.
                    AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
                    ' A null password stands for pressing Odustani, which gives Cancel.
                    If strLozinka Is Nothing Then CType(frm, frmLogin).btnOdustani.PerformClick() : Return DialogResult.Cancel
                    CType(frm, frmLogin).txtSifra.Text = strLozinka
                    CType(frm, frmLogin).btnPrijava.PerformClick()
                    ' The result is whatever DialogResult the login button left on the form.
                    Return frm.DialogResult
                End If
                ' Every other form counts as a message box, and its private msgbox_text field is
                ' read through reflection. A form without that field still adds an entry, so the
                ' list holds one entry per form shown.
                lstPoruke.Add(CStr(frm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(frm)))
                Return DialogResult.OK
            End Function)
        ' This is set again after Startup, so that the test's later database reads, such as
        ' BootCheck, go to the test's own folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        ' The Startup handler reports cancellation through e.Cancel, which is handed back ByRef.
        blnOtkazano = e.Cancel
        Return lstPoruke
    End Function

    Private Shared Sub Pozovi(ByVal app As Global.Braroza.My.MyApplication, ByVal strMetod As String, ByVal e As EventArgs)
        ' The handler is a non-public instance method, called with app as sender. A wrong name
        ' makes GetMethod return Nothing, and the call then fails with NullReferenceException.
        GetType(Global.Braroza.My.MyApplication).GetMethod(strMetod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, {app, e})
    End Sub

    <Fact>
    Public Sub AStartAfterAKilledRunReportsTheImproperClose()
        Dim app As New Global.Braroza.My.MyApplication, blnOtkazano As Boolean
        ' BootCheck steps through 0, then 1 after the first Start, 0 after Shutdown, 1 after the
        ' next Start with no message, and 1 again after the last Start, which reports the flag it
        ' found.
        PristupBazi.Podesavanje("BootCheck") = "0"
        Assert.Empty(Start(app, "vagar", blnOtkazano))
        Assert.False(blnOtkazano)
        ' The login has recorded the operator's name for the session.
        Assert.Equal("Vagar", Glavna.PrijavaNaProgram("ImeIPrezime"))
        Assert.Equal("1", PristupBazi.Podesavanje("BootCheck"))
        Pozovi(app, "MyApplication_Shutdown", EventArgs.Empty)
        Assert.Equal("0", PristupBazi.Podesavanje("BootCheck"))
        ' A run that never reaches Shutdown (killed) leaves 1 behind; the next start reports it.
        Assert.Empty(Start(app, "sef", blnOtkazano))
        Assert.Equal({"Program je nepravilno zatvoren. Greška je evidentirana."}, Start(app, "sef", blnOtkazano))
        Assert.Equal("1", PristupBazi.Podesavanje("BootCheck"))
        ' Cancel on the login window ends the program.
        Start(app, Nothing, blnOtkazano)
        Assert.True(blnOtkazano)
    End Sub

    <Fact>
    Public Sub ArchivingMovesEarlierYearsShowsThemInViewElevenAndEmptiesTheLog()
        ' One closed weighing is inserted for last year and one for this year, each with one
        ' detail (12000 and 8000 net), plus one log row.
        Dim g As Integer = Today.Year
        Upit("INSERT INTO tblMerenje (Godina, ID, Zakljuceno) VALUES (" & g - 1 & ", 1, 1), (" & g & ", 1, 1);" &
             "INSERT INTO tblDetaljiMerenja (GodinaFK, IDFk, RBrMerenja, DatumIVreme, VrstaMerenja, TipMerenja, Izmereno, Vaga, Operater, Neto) VALUES " &
             "(" & g - 1 & ", 1, 1, '" & g - 1 & "-03-01 10:00:00', 1, 1, 12000, 1, 1, 12000), (" & g & ", 1, 1, '" & g & "-03-01 10:00:00', 1, 1, 8000, 1, 1, 8000);" &
             "INSERT INTO tblLog (Tip, Poruka) VALUES ('x', 'y');")
        Prijavi("servis")
        ' Answered No: nothing moves.
        Assert.Contains(Odgovori(Sub() Glavna.bbiArhiviranje.PerformClick(), DialogResult.No), Function(s) s.Contains("Podaci o merenjima će biti arhivirani."))
        ' Both weighings are still in the live table.
        Assert.Equal(2, CInt(Upit("SELECT Count(*) FROM tblMerenje").Rows(0)(0)))
        Dim lst As List(Of String) = Odgovori(Sub() Glavna.bbiArhiviranje.PerformClick(), DialogResult.Yes)
        Assert.Contains(lst, Function(s) s.Contains("Arhiviranje uspešno."))
        ' Only the current year stays in the live tables, while last year's weighing and its
        ' detail, with net 12000, move to the archive tables.
        Assert.Equal({g}, Upit("SELECT Godina FROM tblMerenje").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal({g}, Upit("SELECT GodinaFK FROM tblDetaljiMerenja").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal({g - 1}, Upit("SELECT Godina FROM tblMerenjeArhiva").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal(12000.0, CDbl(Upit("SELECT Neto FROM tblDetaljiMerenjaArhiva WHERE GodinaFK = " & g - 1).Rows(0)(0)))
        ' Archiving also empties the log.
        Assert.Equal(0, CInt(Upit("SELECT Count(*) FROM tblLog").Rows(0)(0)))
        Glavna.bbiPregledArhive.PerformClick()
        Dim frm As frmMerenjePregled = Glavna.MdiChildren.OfType(Of frmMerenjePregled).Single
        ' The archive view lists the one archived detail with its net weight.
        Assert.Equal(1, frm.GridView1.RowCount)
        Assert.Equal(12000.0, CDbl(frm.GridView1.GetRowCellValue(0, "Neto")))
        frm.Close()
        ' A second run meets the same weighing already in the archive: the transaction is undone and the error shown.
        Upit("INSERT INTO tblMerenje (Godina, ID, Zakljuceno) VALUES (" & g - 1 & ", 1, 1); INSERT INTO tblLog (Tip, Poruka) VALUES ('x', 'y');")
        ' A weighing (last year, ID 1) is already in tblMerenjeArhiva, so this run fails.
        lst = Odgovori(Sub() Glavna.bbiArhiviranje.PerformClick(), DialogResult.Yes)
        Assert.Contains(lst, Function(s) s.Contains("Došlo je do greške prilikom arhiviranja."))
        ' Both live weighings are still there, and the log keeps its one row. The log emptying was
        ' undone along with the move.
        Assert.Equal(2, CInt(Upit("SELECT Count(*) FROM tblMerenje").Rows(0)(0)))
        Assert.Equal(1, CInt(Upit("SELECT Count(*) FROM tblLog").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseUnderTodaysDate()
        ' The copy is checked against Merenja.accdb in the test folder, which is made the working
        ' folder here; Dispose restores the original.
        Environment.CurrentDirectory = strFolder
        PristupBazi.Podesavanje("PutanjaZaKopiju") = ""
        Prijavi("servis")
        Assert.Contains(Odgovori(Sub() Glavna.bbiRezervnaKopija.PerformClick(), DialogResult.OK), Function(s) s.Contains("Putanja za kopiju nije definisana."))
        ' A folder that cannot be made (its parent is a file).
        PristupBazi.Podesavanje("PutanjaZaKopiju") = Path.Combine(strFolder, "Merenja.accdb", "kopija")
        Assert.Contains(Odgovori(Sub() Glavna.bbiRezervnaKopija.PerformClick(), DialogResult.OK), Function(s) s.Contains("Lokacija za kopiju je nedostupna."))
        Dim strKopija As String = Path.Combine(strFolder, "kopija")
        PristupBazi.Podesavanje("PutanjaZaKopiju") = strKopija
        Assert.Contains(Odgovori(Sub() Glavna.bbiRezervnaKopija.PerformClick(), DialogResult.OK), Function(s) s.Contains("Rezervna kopija uspešno napravljena."))
        ' The copy must be byte for byte the database, and its name carries today's day, month and
        ' four-digit year with no separators.
        Assert.Equal(File.ReadAllBytes(Path.Combine(strFolder, "Merenja.accdb")), File.ReadAllBytes(Path.Combine(strKopija, "Merenja " & Today.ToString("ddMMyyyy") & ".accdb")))
    End Sub

    <Fact>
    Public Sub HelpOpensHelpPdfFromTheWorkingFolderOrSaysWhy()
        Environment.CurrentDirectory = strFolder
        Prijavi("servis")
        ' Before Help.pdf exists in the working folder, the not-found message is shown.
        Assert.Contains(Odgovori(Sub() Glavna.bbiHelp.PerformClick(), DialogResult.OK), Function(s) s.Contains("Uputstvo nije pronađeno."))
        File.WriteAllText(Path.Combine(strFolder, "Help.pdf"), "%PDF-1.4")
        ' Mono hands the file to a desktop opener; without one (as here) the code says it cannot be opened.
        Assert.All(Odgovori(Sub() Glavna.bbiHelp.PerformClick(), DialogResult.OK), Sub(s) Assert.Contains("Uputstvo ne može biti otvoreno.", s))
    End Sub

    <Fact>
    Public Sub SidePanelAndRibbonStepAsideWhileAWindowIsOpen()
        ' The weighing window needs a scale and reads these settings as numbers.
        Vaga()
        For Each s As String In {"RadSaAmbalazom", "Parametar1", "Parametar2", "Parametar3", "Parametar4"}
            ' Vaga has already configured a scale; these settings get the value 0.
            PristupBazi.Podesavanje(s) = "0"
        Next
        PristupBazi.Podesavanje("AutoPanel") = "1"
        ' Level 1 leaves the panel as the designer sets it (auto-hidden: the code reads AutoPanel only for levels 2
        ' and 3); both levels disable the ribbon while a window is open.
        For Each strLozinka As String In {"servis", "sef"}
            Prijavi(strLozinka)
            ' The expected panel state is Visible for sef and AutoHide for servis.
            Dim enmPosle = If(strLozinka = "sef", DevExpress.XtraBars.Docking.DockVisibility.Visible, DevExpress.XtraBars.Docking.DockVisibility.AutoHide)
            Assert.Equal(enmPosle, Glavna.dpVage.Visibility)
            For Each dugme As DevExpress.XtraBars.BarItem In {Glavna.bbiVagarPregled, Glavna.btnOsnovnoMerenje}
                ' The ribbon state is read before each click. For sef it is already disabled,
                ' because the licence check fails, so the restore check below applies only to
                ' servis.
                Dim blnRibon As Boolean = Glavna.rcRibon.Enabled
                dugme.PerformClick()
                Assert.False(Glavna.rcRibon.Enabled)
                Assert.Equal(DevExpress.XtraBars.Docking.DockVisibility.AutoHide, Glavna.dpVage.Visibility)
                ' Exactly one child window is open at this point; its closing question is answered
                ' No.
                Odgovori(Sub() Glavna.MdiChildren.Single.Close(), DialogResult.No)
                If blnRibon Then Assert.True(Glavna.rcRibon.Enabled)
                ' After the window closes, the panel returns to the state that level had before.
                Assert.Equal(enmPosle, Glavna.dpVage.Visibility)
            Next
            ZatvoriGlavnu()
        Next
    End Sub
End Class
