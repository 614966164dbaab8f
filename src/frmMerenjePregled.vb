' Lists weighing records (merenja) in a DevExpress grid, filtered by the mode in intVrstaPregleda,
' which the caller sets through VrstaPregleda before the form loads. Load builds the clsMerenje
' object and the bound table, then fills the lookup or the date range for that mode and runs
' UcitajPretragu. Changes to the lookup or either date editor reload the grid through the same
' method. From the grid the user can reverse a record's storno state with Delete, open a record
' with Enter, print one record or the filtered list, export, show extra parameter columns and
' delete records. Closed disposes the shared objects and calls back into frmGlavna.
Option Compare Text

Public Class frmMerenjePregled
    ''' <summary>
    ''' Table bound to grdPodaci in PodesiKontrole and refilled in place by each UcitajPretragu
    ''' call, so the grid always shows its current contents.
    ''' </summary>
    Private dtPodaci As DataTable
    ''' <summary>
    ''' Shared clsMerenje used for loading, storno, printing and deleting; it lives from Load until
    ''' Closed.
    ''' </summary>
    Private oMerenja As clsMerenje

    ''' <summary>
    ''' Stays 0 unless VrstaPregleda is set before Load; with 0 no Select case matches and both
    ''' EditValueChanged handlers skip reloading.
    ''' </summary>
    Private intVrstaPregleda As Integer

    '1 - Sve
    '2 - Komitent
    '3 - Roba
    '4 - Vrsta merenja
    '5 - Prevoznik
    '6 - Vagar
    '7 - Stornirana
    '8 - Za danas
    '9 - Tekući mesec
    '10 - Tekuća godina
    '11 - Arhiva

    Private dtUslovi As DataTable

    ''' <summary>
    ''' Each object is disposed only if it exists. The frmGlavna calls get different flags depending
    ''' on whether the form was shown modally.
    ''' </summary>
    Private Sub frmMerenjePregled_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        If Not IsNothing(oMerenja) Then oMerenja.Dispose()
        If Not IsNothing(dtPodaci) Then dtPodaci.Dispose()
        If Not IsNothing(dtUslovi) Then dtUslovi.Dispose()
        frmGlavna.IskljuciOnogSaStrane(False)
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    ''' <summary>
    ''' Language is applied before PodesiKontrole, so captions are set before the grid is filled and
    ''' its columns are sized.
    ''' </summary>
    Private Sub frmMerenjePregled_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrimeniJezik(Me, LayoutPodaci, GridView1)
        PodesiKontrole()
    End Sub
    ''' <summary>
    ''' Write-only. It must be assigned before the form loads because Load reads it once to
    ''' configure the controls.
    ''' </summary>
    Public WriteOnly Property VrstaPregleda() As Integer
        Set(value As Integer)
            intVrstaPregleda = value
        End Set
    End Property

    ''' <summary>
    ''' Makes the VagaNaziv column visible only when more than one scale row is loaded. With zero or
    ''' one row the column keeps its designer setting.
    ''' </summary>
    Private Sub PrikazatiVage()
        Dim oSifarnici As New clsSifarnici
        Dim dtVage As DataTable
        dtVage = oSifarnici.SpisakVagaDatatable
        oSifarnici.fncUcitajVage(dtVage)
        If dtVage.Rows.Count > 1 Then GridView1.Columns("VagaNaziv").Visible = True
        dtVage.Dispose()
        oSifarnici.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the data objects, configures the condition controls for the current mode, loads the
    ''' grid and sizes its columns.
    ''' </summary>
    Private Sub PodesiKontrole()
        ' oMerenja and dtPodaci are created before the Select. Setting the dates in modes 8 to 10
        ' fires EditValueChanged, which already calls UcitajPretragu and needs both objects.
        oMerenja = New clsMerenje
        dtPodaci = oMerenja.PregledMerenjeDattable
        grdPodaci.DataSource = dtPodaci

        Select Case intVrstaPregleda
            ' Modes 1, 7 and 11 hide the lookup and keep both dates editable. Modes 8 to 10 hide
            ' it and fix the dates.
            Case 1
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 2
                ' Modes 2 to 6 share one pattern: load a code list into dtUslovi, bind it by ID,
                ' show only the display column and hide the rest. The column names hidden here
                ' must exist in the table or the Columns lookup fails.
                Dim oSifarnici As New clsSifarnici
                dtUslovi = oSifarnici.KomitentiDatatable
                oSifarnici.fncUcitajKomitente(dtUslovi, False)
                leUslov.Properties.DataSource = dtUslovi
                leUslov.Properties.DisplayMember = "Naziv"
                leUslov.Properties.ValueMember = "ID"
                leUslov.Properties.PopulateColumns()
                leUslov.Properties.Columns("ID").Visible = False
                leUslov.Properties.Columns("Grad").Visible = False
                leUslov.Properties.Columns("Adresa").Visible = False
                leUslov.Properties.Columns("Telefon").Visible = False
                leUslov.Properties.Columns("PIB").Visible = False
                leUslov.Properties.Columns("Aktivan").Visible = False
                oSifarnici.Dispose()
            Case 3
                Dim oSifarnici As New clsSifarnici
                dtUslovi = oSifarnici.RobeDatatable
                oSifarnici.fncUcitajRobe(dtUslovi, False)
                leUslov.Properties.DataSource = dtUslovi
                leUslov.Properties.DisplayMember = "Naziv"
                leUslov.Properties.ValueMember = "ID"
                leUslov.Properties.PopulateColumns()
                leUslov.Properties.Columns("ID").Visible = False
                leUslov.Properties.Columns("JedinicaMere").Visible = False
                leUslov.Properties.Columns("PoreskaStopa").Visible = False
                leUslov.Properties.Columns("Aktivna").Visible = False
                oSifarnici.Dispose()
            Case 4
                ' This local oMerenja hides the form's field, so disposing it here leaves the
                ' shared object untouched.
                Dim oMerenja As New clsMerenje
                dtUslovi = oMerenja.VrsteMerenjaDatatable
                oMerenja.UcitajVrsteMerenja(dtUslovi)
                leUslov.Properties.DataSource = dtUslovi
                leUslov.Properties.DisplayMember = "Opis"
                leUslov.Properties.ValueMember = "ID"
                leUslov.Properties.PopulateColumns()
                leUslov.Properties.Columns("ID").Visible = False
                oMerenja.Dispose()
            Case 5
                Dim oSifarnici As New clsSifarnici
                dtUslovi = oSifarnici.PrevozniciDatatable
                oSifarnici.fncUcitajPrevoznike(dtUslovi, False)
                leUslov.Properties.DataSource = dtUslovi
                leUslov.Properties.DisplayMember = "Naziv"
                leUslov.Properties.ValueMember = "ID"
                leUslov.Properties.PopulateColumns()
                leUslov.Properties.Columns("ID").Visible = False
                leUslov.Properties.Columns("Grad").Visible = False
                leUslov.Properties.Columns("Adresa").Visible = False
                leUslov.Properties.Columns("Telefon").Visible = False
                leUslov.Properties.Columns("Aktivan").Visible = False
                oSifarnici.Dispose()
            Case 6
                Dim oSifarnici As New clsSifarnici
                dtUslovi = oSifarnici.OperateriDatatable
                oSifarnici.fncUcitajOperatere(dtUslovi, False)
                leUslov.Properties.DataSource = dtUslovi
                leUslov.Properties.DisplayMember = "ImeIPrezime"
                leUslov.Properties.ValueMember = "ID"
                leUslov.Properties.PopulateColumns()
                leUslov.Properties.Columns("ID").Visible = False
                leUslov.Properties.Columns("NivoPristupa").Visible = False
                leUslov.Properties.Columns("BrojLK").Visible = False
                leUslov.Properties.Columns("Lozinka").Visible = False
                leUslov.Properties.Columns("Aktivan").Visible = False
                oSifarnici.Dispose()
            Case 7
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 8
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                deOd.DateTime = Today
                deDo.DateTime = Today
                deOd.Enabled = False
                deDo.Enabled = False
            Case 9
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                deOd.DateTime = PrviDanMeseca()
                deDo.DateTime = PoslednjiDanMeseca()
                deOd.Enabled = False
                deDo.Enabled = False
            Case 10
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' The year range runs from 1 January to 31 December of the current year. Both
                ' dates are at midnight because they are built from the date only.
                deOd.DateTime = New Date(DateAndTime.Today.Year, 1, 1)
                deDo.DateTime = New Date(DateAndTime.Today.Year, 12, 31)
                deOd.Enabled = False
                deDo.Enabled = False
            Case 11
                lcUslovPretrage.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End Select

        PrikazatiVage()
        UcitajPretragu()
        GridView1.BestFitColumns()
        ' The delete button is shown only when the first PrijavaNaProgram entry converts to 1.
        ' Otherwise it keeps its designer visibility.
        If CInt(frmGlavna.PrijavaNaProgram(0)) = 1 Then btnObrisi.Visible = True
    End Sub

    ''' <summary>
    ''' First day of the current month, at midnight.
    ''' </summary>
    Private Function PrviDanMeseca() As Date
        Dim dtPrviDan As New Date(DateAndTime.Today.Year, DateAndTime.Today.Month, 1)
        Return dtPrviDan
    End Function

    ''' <summary>
    ''' Moves from the first of this month to the first of next month, then back one day. This gives
    ''' 28, 29, 30 or 31 to match the month.
    ''' </summary>
    Private Function PoslednjiDanMeseca() As Date
        Dim dtPrviDan As New Date(DateAndTime.Today.Year, DateAndTime.Today.Month, 1)
        Return dtPrviDan.AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>
    ''' An empty lookup sends condition 0, as do modes whose lookup is hidden. Mode, condition and
    ''' both dates go to UcitajPregledaMerenja together with the bound table.
    ''' </summary>
    Private Sub UcitajPretragu()
        Dim intUslov As Integer
        If IsNothing(leUslov.EditValue) Then
            intUslov = 0
        Else
            intUslov = CInt(leUslov.EditValue)
        End If

        oMerenja.UcitajPregledaMerenja(dtPodaci, intVrstaPregleda, intUslov, deOd.DateTime, deDo.DateTime)
    End Sub

    ''' <summary>
    ''' Delete flips the storno state of the focused record. A record marked Stornirano is offered
    ''' un-storno (False), any other is offered storno (True). The grid reloads only if the user
    ''' confirms and the call reports success.
    ''' </summary>
    Private Sub grdPodaci_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            If CBool(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Stornirano")) Then
                If PrikaziPoruku(194, 195, "Jeste li sigurni da želite da poništite storniranje merenja?", "Storniranje", VrstaPoruke.Pitanje) = Windows.Forms.DialogResult.Yes Then
                    Dim intID As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID")
                    Dim intGodina As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Godina")
                    If oMerenja.fncStorniranjeMerenje(intID, intGodina, False) Then UcitajPretragu()
                End If
            Else
                If PrikaziPoruku(196, 195, "Jeste li sigurni da želite da stornirate merenje?", "Storniranje", VrstaPoruke.Pitanje) = Windows.Forms.DialogResult.Yes Then
                    Dim intID As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID")
                    Dim intGodina As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Godina")
                    If oMerenja.fncStorniranjeMerenje(intID, intGodina, True) Then UcitajPretragu()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both date editors. It is skipped while the mode is 0.
    ''' </summary>
    Private Sub deOd_EditValueChanged(sender As Object, e As EventArgs) Handles deOd.EditValueChanged, deDo.EditValueChanged
        If intVrstaPregleda = 0 Then Exit Sub
        UcitajPretragu()
    End Sub

    Private Sub leUslov_EditValueChanged(sender As Object, e As EventArgs) Handles leUslov.EditValueChanged
        If intVrstaPregleda = 0 Then Exit Sub
        UcitajPretragu()
    End Sub

    ''' <summary>
    ''' Handled suppresses the grid's own footer painting. The cell then gets a transparent
    ''' background and only its display text.
    ''' </summary>
    Private Sub GridView1_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawFooterCell
        e.Handled = True
        e.Appearance.BackColor = Color.Transparent
        e.Appearance.DrawBackground(e.Cache, e.Bounds)
        e.Appearance.DrawString(e.Cache, e.Info.DisplayText, e.Bounds)
    End Sub

    Private Sub btnXLSX_Click(sender As Object, e As EventArgs) Handles btnXLSX.Click
        ExportXLSX(grdPodaci, Text)
    End Sub

    ''' <summary>
    ''' Does nothing while the table is empty. When checked, each of the four parameter columns is
    ''' shown only if its Podesavanje flag is true, with the caption taken from the matching
    ''' NazivParametar setting. When unchecked, all four are hidden regardless of the flags.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If dtPodaci.Rows.Count = 0 Then Exit Sub
        If CheckEdit1.Checked Then
            If CBool(Podesavanje("Parametar1", True)) Then
                GridView1.Columns("Parametar1").Caption = Podesavanje("NazivParametar1", False)
                GridView1.Columns("Parametar1").Visible = True
            End If
            If CBool(Podesavanje("Parametar2", True)) Then
                GridView1.Columns("Parametar2").Caption = Podesavanje("NazivParametar2", False)
                GridView1.Columns("Parametar2").Visible = True
            End If
            If CBool(Podesavanje("Parametar3", True)) Then
                GridView1.Columns("Parametar3").Caption = Podesavanje("NazivParametar3", False)
                GridView1.Columns("Parametar3").Visible = True
            End If
            If CBool(Podesavanje("Parametar4", True)) Then
                GridView1.Columns("Parametar4").Caption = Podesavanje("NazivParametar4", False)
                GridView1.Columns("Parametar4").Visible = True
            End If
        Else
            GridView1.Columns("Parametar1").Visible = False
            GridView1.Columns("Parametar2").Visible = False
            GridView1.Columns("Parametar3").Visible = False
            GridView1.Columns("Parametar4").Visible = False
        End If

        GridView1.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Prints the focused record. The final argument is True only in mode 11, so archived records
    ''' are printed from the archive.
    ''' </summary>
    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        If GridView1.RowCount = 0 Then Exit Sub
        Dim intID As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Dim intGodina As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Godina"))
        Dim intBrojMerenja As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "RBrMerenja"))
        Dim intVrstaMerenja As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "VrstaMerenja"))
        If intVrstaPregleda = 11 Then
            oMerenja.OdstampajMerenje(intID, intGodina, intBrojMerenja, intVrstaMerenja, True)
        Else
            oMerenja.OdstampajMerenje(intID, intGodina, intBrojMerenja, intVrstaMerenja, False)
        End If
    End Sub

    ''' <summary>
    ''' Prints the list: a one-row header table tZaglavlje and a detail table built from the rows
    ''' that pass the grid's filter.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If GridView1.RowCount = 0 Then Exit Sub

        ' When the lookup is visible (modes 2 to 6, or mode 0), printing requires a chosen
        ' condition.
        If lcUslovPretrage.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
            If Len(leUslov.Text) = 0 Then
                PrikaziPoruku(197, 122, "Odaberite uslov za pretragu.", "Nedostaje podatak", VrstaPoruke.Informacija)
                Exit Sub
            End If
        End If

        Dim ds As New DataSet

        ds.Tables.Add("tZaglavlje")
        ' Column order matters because the row below is filled by index 0 to 5.
        With ds.Tables(0)
            .Columns.Add("DatumOd", System.Type.GetType("System.DateTime"))
            .Columns.Add("DatumDo", System.Type.GetType("System.DateTime"))
            .Columns.Add("VrstaUslova", System.Type.GetType("System.String"))
            .Columns.Add("NazivUslova", System.Type.GetType("System.String"))
            .Columns.Add("Uslov", System.Type.GetType("System.String"))
            .Columns.Add("VrstaPregleda", System.Type.GetType("System.Int32"))
        End With

        Dim dr As DataRow

        dr = ds.Tables(0).NewRow()
        ' A date editor with no value holds the default DateTime, so the cell stays DBNull
        ' instead.
        If deOd.DateTime <> Nothing Then dr(0) = deOd.DateTime
        If deDo.DateTime <> Nothing Then dr(1) = deDo.DateTime
        ' Each mode sets the report title in column 2, from the phrase table when localization is
        ' on and from the built-in text otherwise. Only modes 2 to 6 also set the condition label
        ' in column 3.
        Select Case intVrstaPregleda
            Case 1
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(182)
                Else
                    dr(2) = "Pregled merenja"
                End If
            Case 2
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(183)
                    dr(3) = fncFrazaPoIdju(150)
                Else
                    dr(2) = "Pregled merenja po komitentu"
                    dr(3) = "Komitent:"
                End If
            Case 3
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(184)
                    dr(3) = fncFrazaPoIdju(185)
                Else
                    dr(2) = "Pregled merenja po robi"
                    dr(3) = "Vrsta robe:"
                End If
            Case 4
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(186)
                    dr(3) = fncFrazaPoIdju(90)
                Else
                    dr(2) = "Pregled merenja po vrsti merenja"
                    dr(3) = "Vrsta merenja:"
                End If
            Case 5
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(187)
                    dr(3) = fncFrazaPoIdju(151)
                Else
                    dr(2) = "Pregled merenja po prevozniku"
                    dr(3) = "Prevoznik:"
                End If
            Case 6
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(188)
                    dr(3) = fncFrazaPoIdju(159)
                Else
                    dr(2) = "Pregled merenje po vagaru"
                    dr(3) = "Vagar:"
                End If
            Case 7
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(189)
                Else
                    dr(2) = "Pregled storniranih merenja"
                End If
            Case 8
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(190)
                Else
                    dr(2) = "Pregled merenja za tekući dan"
                End If
            Case 9
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(191)
                Else
                    dr(2) = "Pregled merenja za tekući mesec"
                End If
            Case 10
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(192)
                Else
                    dr(2) = "Pregled merenja za tekuću godinu"
                End If
            Case 11
                If fncPrimenitiLokalizaciju() Then
                    dr(2) = fncFrazaPoIdju(193)
                Else
                    dr(2) = "Pregled arhiviranih merenja"
                End If
        End Select
        ' Column 4 holds the chosen condition's text, or a fixed notice when nothing is chosen.
        If Len(leUslov.Text) = 0 Then
            dr(4) = "Nije zadat uslov za pregled."
        Else
            dr(4) = leUslov.Text
        End If
        dr(5) = intVrstaPregleda
        ds.Tables(0).Rows.Add(dr)

        ' The detail table is copied from the filtered view, so the report matches what the user
        ' filtered in the grid.
        ds.Tables.Add(GetFilteredData().ToTable("tDetalji"))
        Dim stp As New clsStampa
        stp.OdstampajIzvestaj(ds, clsStampa.KojiIzvestaj.PregledMerenja)
    End Sub

    ''' <summary>
    ''' With an enabled, non-empty grid filter, the DevExpress criteria are converted to a DataSet
    ''' row filter and applied to a new DataView over the same table. Otherwise the view's
    ''' DataSource is returned as it is. The new view sets no Sort, so grid sorting is not carried
    ''' over.
    ''' </summary>
    Private Function GetFilteredData() As DataView
        ' Option Compare Text makes this string comparison case-insensitive, though the
        ' empty-string test is not affected.
        If GridView1.ActiveFilter IsNot Nothing AndAlso GridView1.ActiveFilterEnabled AndAlso GridView1.ActiveFilter.Expression <> "" Then
            Dim sourceTable As DataTable = CType(GridView1.DataSource, DataView).Table
            Dim newView As New DataView(sourceTable)
            newView.RowFilter = DevExpress.Data.Filtering.CriteriaToWhereClauseHelper.GetDataSetWhere(GridView1.ActiveFilterCriteria)
            Return newView
        End If
        Return TryCast(GridView1.DataSource, DataView)
    End Function

    ''' <summary>
    ''' Enter opens the focused record in frmMerenje as a dialog. A row whose ID is 0 is ignored.
    ''' </summary>
    Private Sub grdPodaci_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPodaci.KeyDown
        If e.KeyCode = Keys.Enter Then
            If GridView1.RowCount = 0 Then Exit Sub
            Dim intID As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
            ' Year is read as Short here because that is the type passed to GodinaMerenja.
            Dim intGodinaMerenja As Short = CShort(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Godina"))
            Dim intVrstaMerenja As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "VrstaMerenja"))
            Dim intBrojMerenja As Integer = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "RBrMerenja"))
            If intID = 0 Then Exit Sub

            Dim bArhiva As Boolean
            ' Only mode 11 opens the record as archived.
            If intVrstaPregleda = 11 Then bArhiva = True
            Dim frmNovoMerenje As New frmMerenje
            With frmNovoMerenje
                .BrojMerenja = intID
                .BrojDetaljaMerenja = intBrojMerenja
                .GodinaMerenja = intGodinaMerenja
                .VrstaMerenja = intVrstaMerenja
                .RucnoMerenje = True
                .WindowState = FormWindowState.Normal
                .FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                .MerenjeIzArhive = bArhiva
            End With

            ' Zadimi runs before the modal dialog. Razdimi runs after the grid has reloaded, so
            ' any edits made in the dialog are already visible.
            Zadimi()
            frmNovoMerenje.ShowDialog()
            frmNovoMerenje.Dispose()

            UcitajPretragu()
            Razdimi()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the focused record. With exactly Shift held (no other modifier) it deletes every
    ''' data row in the view instead. The confirmation text and message ID change to match.
    ''' </summary>
    Private Sub btnObrisi_Click(sender As Object, e As EventArgs) Handles btnObrisi.Click
        If GridView1.RowCount = 0 Then Exit Sub
        Dim strPitanje As String
        Dim bSve As Boolean
        Dim MessageID As Integer
        If Control.ModifierKeys = Keys.Shift Then
            strPitanje = "Jeste li sigurni da želite da obrišete sve zapise?"
            MessageID = 229
            bSve = True
        Else
            strPitanje = "Jeste li sigurni da želite da obrišete zapis?"
            MessageID = 43
        End If

        If PrikaziPoruku(MessageID, 44, strPitanje, "Brisanje", VrstaPoruke.Pitanje) = Windows.Forms.DialogResult.Yes Then
            Dim intID As Integer
            Dim intGodina As Integer
            If bSve Then
                Dim intNeuspesnih As Integer
                ' Loops over data row handles 0 to DataRowCount - 1, the rows that pass the
                ' current filter. It keeps going after a failure, counts the failures and shows
                ' one summary message: 'Uspešno' only when the count is 0.
                For i = 0 To GridView1.DataRowCount - 1
                    intID = GridView1.GetRowCellValue(i, "ID")
                    intGodina = GridView1.GetRowCellValue(i, "Godina")
                    If Not oMerenja.fncObrisiMerenje(intID, intGodina) Then
                        intNeuspesnih += 1
                    End If
                Next
                If intNeuspesnih = 0 Then
                    PrikaziPoruku(230, 44, "Uspešno", "Brisanje", VrstaPoruke.Informacija)
                Else
                    PrikaziPoruku(231, 115, "Neuspešno", "Greška", VrstaPoruke.Informacija)
                End If
            Else
                intID = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID")
                intGodina = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Godina")
                If oMerenja.fncObrisiMerenje(intID, intGodina) Then
                    PrikaziPoruku(230, 44, "Uspešno", "Brisanje", VrstaPoruke.Informacija)
                Else
                    PrikaziPoruku(231, 115, "Neuspešno", "Greška", VrstaPoruke.Informacija)
                End If
            End If
        Else
            ' Cancelling skips the reload. Every confirmed delete, whether it succeeded or not,
            ' reloads the grid.
            Exit Sub
        End If

        UcitajPretragu()
    End Sub
End Class
