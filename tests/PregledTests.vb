Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraReports.UI

' The weighings overview (frmMerenjePregled, opened by the ribbon's overview buttons with views 1-11): the lists,
' cancel and restore, open, reprint, the overview report, XLSX export, the parameter columns and delete.
Public Class PregledTests
    Implements IDisposable

    ''' <summary>
    ''' Test-side mirror of each weighing Sacuvaj writes, from which Ocekivani works out the IDs a
    ''' view should list; Storno and Arhiva are set by hand after the constructor cancels or
    ''' archives rows, and the delete tests change the database without updating it.
    ''' </summary>
    Private Class Merenje
        Public ID As Integer, Neto As Single, Datum As Date, Komitent, Roba, Prevoznik, Vrsta, Operater As Integer, Storno, Arhiva As Boolean
    End Class

    ''' <summary>
    ''' Every saved weighing in save order; as an instance field it starts empty for each test,
    ''' together with the fresh database the constructor builds.
    ''' </summary>
    Private ReadOnly lstMerenja As New List(Of Merenje)
    ''' <summary>
    ''' Read once, so that every date built in the constructor and in the tests uses the same year.
    ''' </summary>
    Private ReadOnly intGodina As Integer = Today.Year
    ''' <summary>
    ''' The six weighings the tests refer to: E and F last June, archived later; A five minutes past
    ''' today's midnight; B the first of this month at 07:00; C and D on 1 January, with C
    ''' cancelled.
    ''' </summary>
    Private A, B, C, D, E, F As Merenje
    ' Settings a test changes go back to their earlier values afterwards (they live in the registry).
    Private ReadOnly dicPodesavanja As Dictionary(Of String, Object) = ZapamtiPodesavanja("PrikazStampe", "OpcijaStampe", "Parametar1", "Parametar2", "Parametar3", "Parametar4", "NazivParametar2",
        "PonistavanjeBrojaMerenjaZaNovuGodinu")

    Public Sub New()
        NovaBaza()
        ' Two clients, two goods and two carriers with IDs 1 and 2, so each Sacuvaj call can vary
        ' every key between them, plus one scale.
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'Agro', 1), (2, 'Zito', 1);" &
             "INSERT INTO tblRobe (ID, Naziv, Aktivna) VALUES (1, 'Kukuruz', 1), (2, 'Psenica', 1);" &
             "INSERT INTO tblPrevoznici (ID, Naziv, Aktivan) VALUES (1, 'Trans', 1), (2, 'Kamion', 1);" &
             "INSERT INTO tblVage (Sifra, Naziv, Model, Aktivna) VALUES (1, 'Vaga A', 1, 1);")
        ' Logged in as 'servis', the account that sees the delete button, while the last test
        ' checks that 'vagar' does not.
        Prijavi("servis", False)
        PristupBazi.OtvoriVezu()
        ' One count of weighing numbers across the years, as the rows below are numbered.
        PristupBazi.Podesavanje("PonistavanjeBrojaMerenjaZaNovuGodinu") = "0"
        ' The save order fixes the IDs that fncNarednoMerenje hands out: the delete test expects
        ' B's ID below C's, and the XLSX test expects B second among this year's rows, which the
        ' grid lists by descending ID.
        E = Sacuvaj(New Date(intGodina - 1, 6, 1, 9, 0, 0), 1, 1, 2, 1, 1, 1100)
        F = Sacuvaj(New Date(intGodina - 1, 6, 2, 9, 0, 0), 2, 2, 1, 1, 3, 1300)
        ' A, at 00:05 today, is the only row dated today, so view 8 and the date-editor check list
        ' it alone; the five minutes keep it inside a period that starts at today's midnight.
        A = Sacuvaj(Today.AddMinutes(5), 1, 1, 1, 1, 1, 500)
        B = Sacuvaj(New Date(intGodina, Today.Month, 1, 7, 0, 0), 2, 2, 2, 2, 3, 700)
        ' Arguments run date, client, goods, carrier, type, operator, net: C is client 1, goods 2,
        ' carrier 2, type 4, operator 2.
        C = Sacuvaj(New Date(intGodina, 1, 1, 9, 0, 0), 1, 2, 2, 4, 2, 300)
        D = Sacuvaj(New Date(intGodina, 1, 1, 10, 0, 0), 2, 1, 1, 1, 3, 900)
        ' The cancel call's result must be True; without it, C would still count as listed in
        ' every view that leaves out cancelled rows.
        Using oMerenje As New clsMerenje
            Assert.True(oMerenje.fncStorniranjeMerenje(C.ID, intGodina, True))
        End Using
        ' The mirror follows the cancellation, so views that leave out cancelled rows drop C and
        ' view 7 lists it.
        C.Storno = True
        Using oSifarnici As New clsSifarnici
            ' Archiving runs after all six are saved; the mirror then marks last year's E and F as
            ' archived, so view 11 expects them and the other views do not.
            Assert.True(oSifarnici.fncArhivirajPodatke())
        End Using
        E.Arhiva = True : F.Arhiva = True
        ' Otvori asserts that OtvoriVezu returns False; the connection is opened once more here,
        ' after archiving, before any test opens a window.
        PristupBazi.OtvoriVezu()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Registry-held settings go back first; any overview a failing test left open is then
        ' closed, with the list copied by ToList because closing a form changes
        ' Application.OpenForms.
        VratiPodesavanja(dicPodesavanja)
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is frmMerenjePregled).ToList
            frm.Close()
        Next
        PristupBazi.ZatvoriVezu()
    End Sub

    ' Holding Shift down: Mono's X11 driver reads Control.ModifierKeys from its key state table, which a key press fills.
    Private Shared Sub Shift(ByVal blnDole As Boolean)
        ' Every binding flag is included so the lookups find the private driver, Keyboard and
        ' key_state_table members whether they are static or instance members.
        Dim f = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim drv = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetField("driver", f).GetValue(Nothing)
        Dim fk = drv.GetType.GetField("Keyboard", f)
        ' Keyboard may be a static or an instance field of the driver, so the driver object is
        ' passed only for an instance field.
        Dim kb = fk.GetValue(If(fk.IsStatic, Nothing, drv))
        ' The table is indexed by key code: the Keys.ShiftKey slot gets &H80 to mark the key as
        ' held and 0 to release it, and Control.ModifierKeys then reports that state.
        CType(kb.GetType.GetField("key_state_table", f).GetValue(kb), Byte())(Keys.ShiftKey) = If(blnDole, CByte(&H80), CByte(0))
    End Sub

    ' Keys typed into the window that has the keyboard focus, which a window manager gives it: Mono's SendKeys types
    ' into the window the X server has focused, and its X11 driver hands the keys to the control it holds focused.
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal display As IntPtr, ByVal w As IntPtr, ByVal revert_to As Integer, ByVal time As IntPtr) As Integer
    Private Shared Sub Tipkaj(ByVal frm As Form, ByVal strTasteri As String)
        Dim x11 = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        ' DisplayHandle is a private static field of Mono's X11 class; a zero time is X11's
        ' CurrentTime, so the form's window takes the X server's focus at once, before SendKeys
        ' types.
        XSetInputFocus(x11.GetField("DisplayHandle", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), frm.Handle, 1, IntPtr.Zero)
        SendKeys.SendWait(strTasteri)
    End Sub

    ' A one-step weighing saved as the weighing window saves it.
    Private Function Sacuvaj(ByVal datVreme As Date, ByVal intKomitent As Integer, ByVal intRoba As Integer, ByVal intPrevoznik As Integer,
                             ByVal intVrsta As Integer, ByVal intOperater As Integer, ByVal sngNeto As Single) As Merenje
        Dim intID As Integer
        Using oMerenje As New clsMerenje
            ' MerenjeDataset supplies the tables that the positional Rows.Add calls below fill,
            ' one header row in table 0 and one detail row in table 1.
            Dim ds As DataSet = oMerenje.MerenjeDataset
            ' The ID is taken before saving, so the mirror and the database agree on it.
            intID = oMerenje.fncNarednoMerenje
            ' The header row takes client, carrier, goods in that order, which differs from this
            ' function's parameter order.
            ds.Tables(0).Rows.Add(datVreme.Year, intID, intKomitent, intPrevoznik, intRoba, 0, "P" & intID, Nothing, Nothing, Nothing, True, False)
            ' The texts "Vozac " & ID and "NS-" & ID are what the open, print and export tests
            ' look for; the row holds sngNeto + 1000 (1500 for A's 500) and, last, sngNeto itself.
            ds.Tables(1).Rows.Add(datVreme.Year, intID, 1, datVreme, intVrsta, 1, "Vozac " & intID, "", "NS-" & intID, sngNeto + 1000, 0, 1, "", intOperater, sngNeto)
            Assert.True(oMerenje.SacuvajMerenje(ds))
        End Using
        ' Storno and Arhiva start False; the constructor sets them after cancelling and archiving.
        Dim m As New Merenje With {.ID = intID, .Neto = sngNeto, .Datum = datVreme, .Komitent = intKomitent, .Roba = intRoba, .Prevoznik = intPrevoznik, .Vrsta = intVrsta, .Operater = intOperater}
        lstMerenja.Add(m)
        Return m
    End Function

    ' What the ribbon's overview buttons do (frmGlavna.bbiVagarPregled_ItemClick), but shown on its own: an MDI child
    ' of the hidden main window does not load under Mono.
    Private Shared Function Otvori(ByVal intVrsta As Integer) As frmMerenjePregled
        Assert.False(PristupBazi.OtvoriVezu())
        Dim frm As New frmMerenjePregled
        ' VrstaPregleda is set before Show; the tests read the rows right after Show returns, so
        ' the list for that view is already loaded by then.
        frm.VrstaPregleda = intVrsta
        frm.Show()
        Return frm
    End Function

    Private Shared Function Redovi(ByVal frm As frmMerenjePregled) As List(Of Integer)
        ' Row indexes 0 to RowCount - 1 in display order, so the list reflects the grid's
        ' filtering and sorting, which is compared with Ocekivani's order.
        Return Enumerable.Range(0, frm.GridView1.RowCount).Select(Function(i) CInt(frm.GridView1.GetRowCellValue(i, "ID"))).ToList
    End Function

    ' The column headers as the grid shows them, left to right.
    Private Shared Function Kolone(ByVal frm As frmMerenjePregled) As String
        ' Single throws unless grdPodaci holds exactly one DataGridView; hidden columns are
        ' skipped and the rest ordered by DisplayIndex, so a newly shown column appears where the
        ' user sees it.
        Dim dgv As DataGridView = frm.grdPodaci.Controls.OfType(Of DataGridView).Single
        Return String.Join("|", dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText))
    End Function

    Private Function Ocekivani(ByVal uslov As Func(Of Merenje, Boolean), Optional ByVal blnArhiva As Boolean = False) As List(Of Integer)
        ' Keeps the rows whose archived flag equals blnArhiva and that pass the condition, sorted
        ' by year descending and then ID descending; e.g. a row of this year comes before a row of
        ' last year even if its ID were lower.
        Return lstMerenja.Where(Function(m) m.Arhiva = blnArhiva AndAlso uslov(m)).OrderByDescending(Function(m) m.Datum.Year).ThenByDescending(Function(m) m.ID).Select(Function(m) m.ID).ToList
    End Function

    Private Shared Sub Fokusiraj(ByVal frm As frmMerenjePregled, ByVal intID As Integer)
        ' IndexOf gives -1 for an ID that isn't listed; the assertion confirms that the wanted
        ' row, and no other, is the focused one.
        frm.GridView1.FocusedRowHandle = Redovi(frm).IndexOf(intID)
        Assert.Equal(intID, CInt(frm.GridView1.GetRowCellValue(frm.GridView1.FocusedRowHandle, "ID")))
    End Sub

    ' The base window's buttons (frmOsnovna) are Protected: they are clicked by name.
    Private Shared Sub Klik(ByVal frm As Form, ByVal strDugme As String)
        ' Find searches nested controls too and takes the first match, which must be a WinForms
        ' Button or the cast throws.
        CType(frm.Controls.Find(strDugme, True)(0), Button).PerformClick()
    End Sub

    ' A key pressed on the grid reaches the form's PreviewKeyDown and KeyDown handlers as the grid raises them.
    Private Shared Sub Taster(ByVal frm As frmMerenjePregled, ByVal key As Keys)
        Dim t As Type = GetType(Control)
        ' Calls the protected OnPreviewKeyDown and then OnKeyDown on the grid control, in the
        ' order a real key raises them.
        t.GetMethod("OnPreviewKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.grdPodaci, {New PreviewKeyDownEventArgs(key)})
        t.GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.grdPodaci, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub EachViewListsWhatItsFilterSelects()
        ' First day of this month, the lower bound view 9 is expected to use.
        Dim mesec As New Date(intGodina, Today.Month, 1)
        ' Each tuple holds the view number, the value to pick in leUslov (0 for views without a
        ' condition) and the mirror filter for the expected rows.
        Dim slucajevi As New List(Of Tuple(Of Integer, Integer, Func(Of Merenje, Boolean))) From {
            Tuple.Create(1, 0, CType(Function(m As Merenje) Not m.Storno, Func(Of Merenje, Boolean))),
            Tuple.Create(2, 2, CType(Function(m As Merenje) Not m.Storno AndAlso m.Komitent = 2, Func(Of Merenje, Boolean))),
            Tuple.Create(3, 1, CType(Function(m As Merenje) Not m.Storno AndAlso m.Roba = 1, Func(Of Merenje, Boolean))),
            Tuple.Create(4, 2, CType(Function(m As Merenje) Not m.Storno AndAlso m.Vrsta = 2, Func(Of Merenje, Boolean))),
            Tuple.Create(5, 2, CType(Function(m As Merenje) Not m.Storno AndAlso m.Prevoznik = 2, Func(Of Merenje, Boolean))),
            Tuple.Create(6, 3, CType(Function(m As Merenje) Not m.Storno AndAlso m.Operater = 3, Func(Of Merenje, Boolean))),
            Tuple.Create(7, 0, CType(Function(m As Merenje) m.Storno, Func(Of Merenje, Boolean))),
            Tuple.Create(8, 0, CType(Function(m As Merenje) Not m.Storno AndAlso m.Datum.Date = Today, Func(Of Merenje, Boolean))),
            Tuple.Create(9, 0, CType(Function(m As Merenje) Not m.Storno AndAlso m.Datum >= mesec, Func(Of Merenje, Boolean))),
            Tuple.Create(10, 0, CType(Function(m As Merenje) Not m.Storno AndAlso m.Datum.Year = intGodina, Func(Of Merenje, Boolean)))}
        For Each s In slucajevi
            Dim frm = Otvori(s.Item1)
            If s.Item2 <> 0 Then
                ' A view with a condition lists every weighing until one is picked.
                Assert.Equal(Ocekivani(Function(m) Not m.Storno), Redovi(frm))
                ' Picking the condition reloads the list for it; e.g. client 2 in view 2 leaves B
                ' and D.
                frm.leUslov.EditValue = s.Item2
            End If
            Assert.Equal(Ocekivani(s.Item3), Redovi(frm))
            frm.Close()
        Next
        ' View 11 lists only archived rows, so Ocekivani is asked for those with no other
        ' condition.
        Dim frmArhiva = Otvori(11)
        Assert.Equal(Ocekivani(Function(m) True, True), Redovi(frmArhiva))
        frmArhiva.Close()

        ' The date editors reload the list, and the footer counts the rows and sums the net. "Period od" is chosen
        ' with the mouse: F4 opens its calendar, a click on today sets the empty field (which already holds today) and
        ' closes the calendar, and A of 00:05 is kept.
        Dim frmSve = Otvori(1)
        Dim bf = BindingFlags.Instance Or BindingFlags.NonPublic
        ' F4 reaches deOd through its protected OnKeyDown, which opens the calendar.
        GetType(Control).GetMethod("OnKeyDown", bf).Invoke(frmSve.deOd, {New KeyEventArgs(Keys.F4)})
        ' month_calendar is a private field of Mono's DateTimePicker.
        Dim kalendar As MonthCalendar = GetType(DateTimePicker).GetField("month_calendar", bf).GetValue(frmSve.deOd)
        ' Every pixel of the calendar is hit-tested for a point on today's date cell; First throws
        ' if none is found.
        Dim danas = (From x In Enumerable.Range(0, kalendar.Width) From y In Enumerable.Range(0, kalendar.Height)
                     Let h = kalendar.HitTest(x, y) Where h.HitArea = MonthCalendar.HitArea.Date AndAlso h.Time.Date = Today).First
        ' Mouse down and then up on that point, in the order a click delivers them.
        For Each strDogadjaj In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(strDogadjaj, bf).Invoke(kalendar, {New MouseEventArgs(MouseButtons.Left, 1, danas.x, danas.y, 0)})
        Next
        Assert.False(kalendar.Visible)
        Assert.Equal({A.ID}.ToList, Redovi(frmSve))
        ' The keyboard still reaches the window: Enter goes on to "do".
        Tipkaj(frmSve, "{ENTER}")
        ' After Enter, deDo must hold the focus.
        Assert.Same(frmSve.deDo, frmSve.ActiveControl)
        frmSve.deOd.DateTime = New Date(intGodina, 1, 1)
        ' The period now runs from 1 January to yesterday, which drops A and keeps this year's
        ' earlier rows except the cancelled C.
        frmSve.deDo.DateTime = Today.AddDays(-1)
        Assert.Equal(Ocekivani(Function(m) Not m.Storno AndAlso m.Datum < Today), Redovi(frmSve))
        Dim dicPodnozje As New Dictionary(Of String, String)
        ' Records the text drawn in each footer cell by field name, so the values can be compared
        ' after painting.
        AddHandler frmSve.GridView1.CustomDrawFooterCell, Sub(o, e) dicPodnozje(e.Column.FieldName) = e.Info.DisplayText
        ' The footer is grdPodaci's bottom-docked Panel; Refresh and DoEvents let it paint, which
        ' raises CustomDrawFooterCell.
        frmSve.grdPodaci.Controls.OfType(Of Panel).First(Function(p) p.Dock = DockStyle.Bottom).Refresh()
        Application.DoEvents()
        Assert.Equal(Redovi(frmSve).Count.ToString, dicPodnozje("ID"))
        ' The net is compared as the ToString of the mirror's Single sum; e.g. with B and D
        ' listed, 700 + 900 gives "1600".
        Assert.Equal(lstMerenja.Where(Function(m) Redovi(frmSve).Contains(m.ID)).Sum(Function(m) m.Neto).ToString, dicPodnozje("Neto"))
        frmSve.Close()
    End Sub

    <Fact>
    Public Sub DeleteKeyCancelsAfterTheQuestionAndRestoresInViewSeven()
        Dim frm = Otvori(1)
        Fokusiraj(frm, A.ID)
        ' Odgovori answers every message box with No and returns the texts shown; No leaves A
        ' listed.
        Dim lstPoruke = Odgovori(Sub() Taster(frm, Keys.Delete), DialogResult.No)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Jeste li sigurni da želite da stornirate merenje?"))
        Assert.Contains(A.ID, Redovi(frm))
        Odgovori(Sub() Taster(frm, Keys.Delete), DialogResult.Yes)
        Assert.DoesNotContain(A.ID, Redovi(frm))
        ' Cancelling sets the Stornirano flag rather than deleting the row.
        Assert.True(CBool(Upit("SELECT Stornirano FROM tblMerenje WHERE ID = " & A.ID).Rows(0)(0)))
        frm.Close()

        frm = Otvori(7)
        ' View 7 lists both cancelled rows, A from just now and C from the constructor, higher ID
        ' first.
        Assert.Equal({A.ID, C.ID}.OrderByDescending(Function(i) i).ToList, Redovi(frm))
        Fokusiraj(frm, C.ID)
        ' On a cancelled row the Delete key asks the restore question instead; Yes takes C out of
        ' view 7 and clears its flag.
        lstPoruke = Odgovori(Sub() Taster(frm, Keys.Delete), DialogResult.Yes)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Jeste li sigurni da želite da poništite storniranje merenja?"))
        Assert.Equal({A.ID}.ToList, Redovi(frm))
        Assert.False(CBool(Upit("SELECT Stornirano FROM tblMerenje WHERE ID = " & C.ID).Rows(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub EnterOpensTheWeighingAndItsSavedChangesShowAfterwards()
        Dim frm = Otvori(1)
        Fokusiraj(frm, B.ID)
        Dim strVozac As String = Nothing
        ' The answer function sees every window Odgovori meets: message boxes get Yes, so the save
        ' question is accepted.
        Dim lstPoruke = Odgovori(Sub() Taster(frm, Keys.Enter),
                                 Function(f)
                                     Dim frmM = TryCast(f, frmMerenje)
                                     If frmM Is Nothing Then Return DialogResult.Yes
                                     ' Only on the first call for the weighing window is the
                                     ' driver read and replaced; btnZatvori is clicked through
                                     ' BeginInvoke, so the click runs after this callback returns
                                     ' and the window is up.
                                     If strVozac Is Nothing Then
                                         strVozac = frmM.txtImeIPrezime.Text : frmM.txtImeIPrezime.Text = "Petar Petrovic"
                                         frmM.BeginInvoke(Sub() Klik(frmM, "btnZatvori"))
                                     End If
                                     ' None leaves the weighing window open until its own close
                                     ' button ends it.
                                     Return DialogResult.None
                                 End Function)
        Assert.Equal("Vozac " & B.ID, strVozac)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Želite li da snimite promene?"))
        Fokusiraj(frm, B.ID)
        Assert.Equal("Petar Petrovic", frm.GridView1.GetRowCellValue(frm.GridView1.FocusedRowHandle, "Vozac"))
        frm.Close()

        ' From the archive the weighing opens read-only.
        frm = Otvori(11)
        Fokusiraj(frm, E.ID)
        Dim blnMenja As Boolean = True
        Odgovori(Sub() Taster(frm, Keys.Enter),
                 Function(f)
                     ' CType throws if any window other than frmMerenje shows up here; Cancel
                     ' closes it without changes.
                     Dim frmM = CType(f, frmMerenje)
                     strVozac = frmM.txtImeIPrezime.Text
                     ' A disabled LayoutControl1 is what marks the window as read-only.
                     blnMenja = frmM.LayoutControl1.Enabled
                     Return DialogResult.Cancel
                 End Function)
        Assert.Equal("Vozac " & E.ID, strVozac)
        Assert.False(blnMenja)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StampaReprintsTheFocusedWeighing()
        ' With both settings at "0" the reprint is read back from ReportPrintTool.PrintFile, which
        ' is deleted first so an older print can't satisfy the checks.
        PristupBazi.Podesavanje("PrikazStampe") = "0" : PristupBazi.Podesavanje("OpcijaStampe") = "0"
        File.Delete(ReportPrintTool.PrintFile)
        Dim frm = Otvori(1)
        Fokusiraj(frm, D.ID)
        Klik(frm, "btnStampa")
        Dim strIspis = File.ReadAllText(ReportPrintTool.PrintFile)
        ' Zito is client 2, D's client; B's text must be absent, so only the focused weighing is
        ' printed.
        Assert.Contains("Zito", strIspis)
        Assert.Contains("NS-" & D.ID, strIspis)
        Assert.DoesNotContain("NS-" & B.ID, strIspis)
        frm.Close()

        ' In the archive view the archived weighing is printed.
        File.Delete(ReportPrintTool.PrintFile)
        frm = Otvori(11)
        Fokusiraj(frm, F.ID)
        Klik(frm, "btnStampa")
        Assert.Contains("NS-" & F.ID, File.ReadAllText(ReportPrintTool.PrintFile))
        frm.Close()
    End Sub

    <Fact>
    Public Sub OverviewReportPrintsTheFilteredRowsWithTitlePeriodAndCondition()
        PristupBazi.Podesavanje("PrikazStampe") = "0"
        File.Delete(ReportPrintTool.PrintFile)
        Dim frm = Otvori(2)
        ' In view 2 with no client picked, the button only shows a message and prints nothing.
        Dim lstPoruke = Odgovori(Sub() frm.SimpleButton1.PerformClick(), DialogResult.OK)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Odaberite uslov za pretragu."))
        Assert.False(File.Exists(ReportPrintTool.PrintFile))

        frm.leUslov.EditValue = 2
        frm.deOd.DateTime = New Date(intGodina, 1, 1)
        frm.deDo.DateTime = Today
        ' The user types into the grid's auto-filter row above the goods column.
        frm.grdPodaci.Controls.Find("filter_RobaNaziv", True)(0).Text = "Psen"
        Assert.Equal({B.ID}.ToList, Redovi(frm))
        frm.SimpleButton1.PerformClick()
        Dim strIspis = File.ReadAllText(ReportPrintTool.PrintFile)
        Assert.Contains("Pregled merenja po komitentu", strIspis)
        Assert.Contains("Komitent:", strIspis)
        Assert.Contains("Zito", strIspis)
        ' The period start appears in the print in day.month.year form.
        Assert.Contains("01.01." & intGodina, strIspis)
        Assert.Contains("NS-" & B.ID, strIspis)
        Assert.DoesNotContain("NS-" & D.ID, strIspis)
        frm.Close()
    End Sub

    <Fact>
    Public Sub XlsxWritesTheListedRows()
        ' A unique file name in the temp folder, deleted at the end.
        Dim strFajl = Path.Combine(Path.GetTempPath(), "pregled-" & Guid.NewGuid.ToString("N") & ".xlsx")
        Dim frm = Otvori(10)
        ' Mono's save dialog: the file name typed into its name box, then Save.
        Dim blnUneto As Boolean
        Odgovori(Sub() frm.btnXLSX.PerformClick(),
                 Function(f)
                     If Not blnUneto Then
                         blnUneto = True
                         ' Of the dialog's combo boxes, the one whose text ends with ".xlsx" and
                         ' doesn't start with "Excel" is taken as the name box.
                         f.Controls.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".xlsx") AndAlso Not c.Text.StartsWith("Excel")).Text = strFajl
                         ' Save is clicked through BeginInvoke so it runs after the callback
                         ' returns; blnUneto keeps the name from being typed twice.
                         f.BeginInvoke(Sub() f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick())
                     End If
                     Return DialogResult.None
                 End Function)
        frm.Close()
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(strFajl, False)
            Dim redovi = doc.WorkbookPart.WorksheetParts.First.Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row).ToList
            ' One header row plus one row per weighing that view 10 lists.
            Assert.Equal(1 + Ocekivani(Function(m) Not m.Storno AndAlso m.Datum.Year = intGodina).Count, redovi.Count)
            ' Index 2 is the second weighing after the header row; with this year's rows in
            ' descending ID order that is B.
            Assert.Contains("NS-" & B.ID, redovi(2).InnerText)
        End Using
        File.Delete(strFajl)
    End Sub

    <Fact>
    Public Sub ParameterCheckShowsTheSwitchedOnParameterColumnsWithTheirNames()
        ' Only Parametar2 is switched on, and it is named "Vlaga"; the other three stay off.
        PristupBazi.Podesavanje("Parametar1") = "0" : PristupBazi.Podesavanje("Parametar2") = "1" : PristupBazi.Podesavanje("NazivParametar2") = "Vlaga"
        PristupBazi.Podesavanje("Parametar3") = "0" : PristupBazi.Podesavanje("Parametar4") = "0"
        Dim frm = Otvori(1)
        ' The columns in the designer's order; a column switched on comes after them, each time.
        Const strKolone As String = "Br.|Vrsta|Tip|Datum i vreme|Komitent|Prevoznik|Vozac|Broj vozila|Roba|Izmereno|Neto|Ručno|Zaklj."
        Assert.Equal(strKolone, Kolone(frm))
        ' Checking CheckEdit1 shows the switched-on parameter columns, with their names as
        ' captions.
        frm.CheckEdit1.Checked = True
        Assert.False(frm.GridView1.Columns("Parametar1").Visible)
        Assert.True(frm.GridView1.Columns("Parametar2").Visible)
        Assert.Equal("Vlaga", frm.GridView1.Columns("Parametar2").Caption)
        Assert.Equal(strKolone & "|Vlaga", Kolone(frm))
        frm.CheckEdit1.Checked = False
        Assert.False(frm.GridView1.Columns("Parametar2").Visible)
        Assert.Equal(strKolone, Kolone(frm))
        ' Switched on a second time, the column is added once, again at the end.
        frm.CheckEdit1.Checked = True
        Assert.Equal(strKolone & "|Vlaga", Kolone(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ObrisiDeletesTheFocusedOrWithShiftEveryListedWeighing()
        Dim frm = Otvori(2)
        ' The 'servis' login sees the delete button.
        Assert.True(frm.btnObrisi.Visible)
        frm.leUslov.EditValue = 2
        Fokusiraj(frm, D.ID)
        ' No leaves D in the database.
        Dim lstPoruke = Odgovori(Sub() frm.btnObrisi.PerformClick(), DialogResult.No)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Jeste li sigurni da želite da obrišete zapis?"))
        Assert.Equal(1, Upit("SELECT * FROM tblMerenje WHERE ID = " & D.ID).Rows.Count)
        lstPoruke = Odgovori(Sub() frm.btnObrisi.PerformClick(), DialogResult.Yes)
        Assert.Contains(lstPoruke, Function(p) p.Contains("Uspešno"))
        Assert.Equal({B.ID}.ToList, Redovi(frm))
        ' Deleting a weighing also removes its rows from tblDetaljiMerenja.
        Assert.Equal(0, Upit("SELECT * FROM tblDetaljiMerenja WHERE IDFk = " & D.ID).Rows.Count)

        ' For client 1 only A is listed, since C is cancelled.
        frm.leUslov.EditValue = 1
        ' Shift is held through the click and released in Finally even if an assertion fails, so
        ' the key state does not carry over into later tests.
        Shift(True)
        Try
            lstPoruke = Odgovori(Sub() frm.btnObrisi.PerformClick(), DialogResult.Yes)
        Finally
            Shift(False)
        End Try
        Assert.Contains(lstPoruke, Function(p) p.Contains("Jeste li sigurni da želite da obrišete sve zapise?"))
        ' With Shift the question covers every listed row, and the list ends empty.
        Assert.Empty(Redovi(frm))
        ' Only the listed weighings go: client 2's B and the cancelled C stay.
        Assert.Equal({B.ID, C.ID}.ToList, Upit("SELECT ID FROM tblMerenje ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList)
        frm.Close()

        ' Only operator 1 gets the button.
        Prijavi("vagar", False)
        frm = Otvori(1)
        Assert.False(frm.btnObrisi.Visible)
        frm.Close()
    End Sub
End Class
