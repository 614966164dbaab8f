' A Windows Forms editor for customer records held in a DataTable obtained from clsSifarnici, with
' text editors and a grid bound to that same table. Load applies language settings, binds the
' controls, optionally fills the table, and adds a blank row when it is empty. Before each save
' through SacuvajKomitente, pending edits are committed with EndCurrentEdit; saving happens on the
' save button, on closing and after a grid deletion. Closing sets the cancellation flag that
' PodaciOKomitentu reads, so a caller gets a meaningful row only after the form has closed.
Imports System.ComponentModel

Public Class frmKomitenti

    Private dtPodaci As DataTable
    Private oSifarnik As clsSifarnici
    ''' <summary>
    ''' Must be set through SamoUnos before Load. When True, existing rows are not loaded and the
    ''' new and print buttons are disabled, so the form takes just one entry.
    ''' </summary>
    Private blnSamoUnos As Boolean

    ''' <summary>
    ''' When True, PodaciOKomitentu returns Nothing.
    ''' </summary>
    Private blnOtkazanoSnimanjeUnosa As Boolean

    Public WriteOnly Property SamoUnos() As Boolean
        Set(ByVal Value As Boolean)
            blnSamoUnos = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds a detached row with NewRow, never added to dtPodaci, from the editor texts by column
    ''' position 0 to 5. The Aktivan check box is not copied.
    ''' </summary>
    Public ReadOnly Property PodaciOKomitentu As DataRow
        Get
            Dim rowNovi As DataRow

            ' Exit Property in a Get returns Nothing for this reference type.
            If blnOtkazanoSnimanjeUnosa Then Exit Property

            rowNovi = dtPodaci.NewRow
            rowNovi.Item(0) = txtID.Text
            rowNovi.Item(1) = txtNaziv.Text
            rowNovi.Item(2) = txtGrad.Text
            rowNovi.Item(3) = txtAdresa.Text
            rowNovi.Item(4) = txtTelefon.Text
            rowNovi.Item(5) = txtPIB.Text

            Return rowNovi
        End Get
    End Property

    Private Sub frmKomitenti_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not IsNothing(oSifarnik) Then oSifarnik.Dispose()
        If Not IsNothing(dtPodaci) Then dtPodaci.Dispose()

        ' A modal and a modeless instance restore the main form's ribbon with opposite arguments.
        If Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    ''' <summary>
    ''' With an empty name, nothing is saved. Otherwise a save is attempted only when SnimatiPromene
    ''' approves; when it does not, the flag comes from the first row. For example, no rows, or a
    ''' new row whose ID is still 0, counts as cancelled. After a successful save the flag is left
    ''' unchanged.
    ''' </summary>
    Private Sub frmKomitenti_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' An empty name skips saving entirely and counts as cancelled.
        If Len(txtNaziv.Text) = 0 Then
            blnOtkazanoSnimanjeUnosa = True
            Exit Sub
        End If

        ' Commits the edit of the bound controls into the current row so the saved table includes
        ' it.
        BindingContext.Item(dtPodaci).EndCurrentEdit()

        If PristupBazi.SnimatiPromene(dtPodaci) Then
            If Not oSifarnik.SacuvajKomitente(dtPodaci) Then
                ' Yes lets the form close with nothing returned. No sets e.Cancel, so the form
                ' stays open for another try.
                If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                    blnOtkazanoSnimanjeUnosa = True
                    Exit Sub
                Else
                    e.Cancel = True
                End If
            End If
        Else
            If dtPodaci.Rows.Count = 0 Then
                blnOtkazanoSnimanjeUnosa = True
            Else
                If CInt(dtPodaci.Rows(0).Item("ID")) = 0 Then
                    blnOtkazanoSnimanjeUnosa = True
                Else
                    blnOtkazanoSnimanjeUnosa = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty name is ignored without a message. On failure, Yes discards all uncommitted table
    ''' changes and No keeps them for a retry. The new button comes back only on a modeless form.
    ''' </summary>
    Private Sub btnSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnimi.Click
        If Len(txtNaziv.Text) = 0 Then Exit Sub

        Me.BindingContext.Item(dtPodaci).EndCurrentEdit()
        If Not oSifarnik.SacuvajKomitente(dtPodaci) Then
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                dtPodaci.RejectChanges()
                If Not Modal Then btnNovi.Enabled = True
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            If Not Modal Then btnNovi.Enabled = True
        End If
    End Sub

    Private Sub frmKomitenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PristupBazi.PrimeniJezik(Me, LayoutPodaci, GridView1)

        PodesiKontrole()

        If blnSamoUnos Then UnosSaPregleda()
    End Sub

    Private Sub UnosSaPregleda()
        btnNovi.Enabled = False
        btnStampa.Enabled = False

        LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        txtNaziv.Select()
    End Sub

    ''' <summary>
    ''' Bindings are made before the table is filled. If the table is still empty afterwards, which
    ''' always happens unless rows are loaded, it gets a blank row. The delete button appears only
    ''' when PrijavaNaProgram(0) converts to 1.
    ''' </summary>
    Private Sub PodesiKontrole()
        oSifarnik = New clsSifarnici

        dtPodaci = oSifarnik.KomitentiDatatable
        txtID.DataBindings.Add(New Binding("EditValue", dtPodaci, "ID"))
        txtNaziv.DataBindings.Add(New Binding("EditValue", dtPodaci, "Naziv"))
        txtGrad.DataBindings.Add(New Binding("EditValue", dtPodaci, "Grad"))
        txtAdresa.DataBindings.Add(New Binding("EditValue", dtPodaci, "Adresa"))
        txtTelefon.DataBindings.Add(New Binding("EditValue", dtPodaci, "Telefon"))
        txtPIB.DataBindings.Add(New Binding("EditValue", dtPodaci, "PIB"))
        chkAktivan.DataBindings.Add(New Binding("EditValue", dtPodaci, "Aktivan"))

        grdPodaci.DataSource = dtPodaci

        If Not blnSamoUnos Then oSifarnik.fncUcitajKomitente(dtPodaci, False)
        If dtPodaci.Rows.Count = 0 Then NoviUnos()

        If CInt(frmGlavna.PrijavaNaProgram(0)) = 1 Then
            btnObrisi.Visible = True
        End If

    End Sub

    Private Sub NoviUnos()
        Dim rowNovi As DataRow

        ' Disabling New afterwards keeps a second blank row from being added before this one is
        ' saved.
        rowNovi = dtPodaci.NewRow
        dtPodaci.Rows.Add(rowNovi)

        btnNovi.Enabled = False
        txtNaziv.Select()
    End Sub

    ''' <summary>
    ''' One handler serves five editors and commits after each is validated. chkAktivan is not
    ''' included.
    ''' </summary>
    Private Sub txtNaziv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.Validated, txtGrad.Validated, txtAdresa.Validated, txtTelefon.Validated, txtPIB.Validated
        Me.BindingContext.Item(dtPodaci).EndCurrentEdit()
    End Sub

    Private Sub btnNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovi.Click
        NoviUnos()
    End Sub

    ''' <summary>
    ''' Delete removes the focused row from the table through the grid and saves at once. It needs
    ''' PrijavaNaProgram(0) equal to 1 and a zero count from fncPrebrojMerenja. If the save fails,
    ''' Yes rejects the changes, which brings the deleted row back.
    ''' </summary>
    Private Sub grdPodaci_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            If CInt(frmGlavna.PrijavaNaProgram(0)) <> 1 Then Exit Sub
            If oSifarnik.fncPrebrojMerenja() <> 0 Then
                PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
                Exit Sub
            End If
            If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = vbYes Then
                GridView1.DeleteRow(GridView1.FocusedRowHandle)

                If Not oSifarnik.SacuvajKomitente(dtPodaci) Then
                    If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = vbYes Then
                        dtPodaci.RejectChanges()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        ' On a modal form this closes the dialog and runs the Closing checks.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnXLSX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLSX.Click
        PristupBazi.ExportXLSX(grdPodaci, Me.Text)
        txtNaziv.Select()
    End Sub

    ''' <summary>
    ''' Deletes through fncObrisiKomitenta by ID rather than through the table, then reloads the
    ''' table. Shift selects every grid row; otherwise only the focused row is deleted.
    ''' </summary>
    Private Sub btnObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObrisi.Click
        Dim intID As Integer
        Dim intCount As Integer
        Dim intNeuspesno As Integer
        Dim poruka As String
        Dim intIdPoruke As Integer
        Dim blnBrisatiSve As Boolean

        If GridView1.RowCount = 0 Then Exit Sub

        If oSifarnik.fncPrebrojMerenja() <> 0 Then
            PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
            Exit Sub
        End If

        ' This is an exact comparison, so Shift combined with another modifier falls back to a
        ' single delete.
        If Control.ModifierKeys = Keys.Shift Then
            poruka = "Jeste li sigurni da želite da obrišete sve zapise?"
            intIdPoruke = 229
            blnBrisatiSve = True
        Else
            poruka = "Jeste li sigurni da želite da obrišete zapis?"
            intIdPoruke = 43
            blnBrisatiSve = False
        End If

        If PristupBazi.PrikaziPoruku(intIdPoruke, 44, poruka, "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = vbYes Then
            If blnBrisatiSve Then
                ' Failures are counted rather than stopping the loop. For example, with 5 rows of
                ' which 2 fail, intNeuspesno is 2 and the failure message is shown.
                For intCount = 0 To GridView1.DataRowCount - 1
                    intID = CInt(GridView1.GetRowCellValue(intCount, "ID"))
                    If Not oSifarnik.fncObrisiKomitenta(intID) Then intNeuspesno = intNeuspesno + 1
                Next intCount
                If intNeuspesno = 0 Then
                    PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
                Else
                    PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If
            Else
                intID = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
                If oSifarnik.fncObrisiKomitenta(intID) Then
                    PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
                Else
                    PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If
            End If
        Else
            Exit Sub
        End If
        ' Runs after either branch so the grid shows what remains in storage.
        oSifarnik.fncUcitajKomitente(dtPodaci, False)
    End Sub

End Class
