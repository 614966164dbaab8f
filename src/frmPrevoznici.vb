' Edits a list of carriers: a DataTable from clsSifarnici is bound both to the detail editors and
' to a grid, and is saved back through clsSifarnici when the user saves, closes or deletes. Load
' sets the language, binds the controls, then loads rows unless the form was opened for entry
' only. In entry-only mode the caller sets SamoUnos before showing the form and reads
' PodaciOPrevozniku after it closes. Closing decides, through blnOtkazanoSnimanjeUnosa, whether
' that property returns a row or Nothing.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPrevoznici
    ''' <summary>
    ''' Table shared by the grid and every bound editor; filled by PodesiKontrole and disposed in
    ''' the Closed handler.
    ''' </summary>
    Dim dtPodaci As DataTable
    Dim oSifarnik As clsSifarnici
    Dim blnSamoUnos As Boolean 'ako je unos sa forme pregleda prevoznika
    ''' <summary>
    ''' Set by the Closing handler when the entry is abandoned, and makes PodaciOPrevozniku return
    ''' Nothing.
    ''' </summary>
    Dim blnOtkazanoSnimanjeUnosa As Boolean
    Public WriteOnly Property SamoUnos() As Boolean
        Set(ByVal value As Boolean)
            blnSamoUnos = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a new row that is never added to dtPodaci, copying the editors' text by column
    ''' position, so the first five columns of dtPodaci must follow the order ID, Naziv, Grad,
    ''' Adresa, Telefon.
    ''' </summary>
    Public ReadOnly Property PodaciOPrevozniku() As DataRow
        Get
            If blnOtkazanoSnimanjeUnosa Then Return Nothing
            Dim drP As DataRow
            drP = dtPodaci.NewRow
            drP.Item(0) = txtID.Text
            drP.Item(1) = txtNaziv.Text
            drP.Item(2) = txtGrad.Text
            drP.Item(3) = txtAdresa.Text
            drP.Item(4) = txtTelefon.Text
            Return drP
        End Get
    End Property
    ''' <summary>
    ''' Runs after Closing, so the table is disposed only once the save logic has finished with it.
    ''' </summary>
    Private Sub frmPrevoznici_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If Not IsNothing(oSifarnik) Then
            oSifarnik.Dispose()
        End If

        If Not IsNothing(dtPodaci) Then
            dtPodaci.Dispose()
        End If

        ' The two IskljuciRibon arguments are swapped depending on whether the form was shown
        ' modally.
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    Private Sub frmPrevoznici_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        With txtNaziv
            ' An empty name skips saving entirely; in entry-only mode it also marks the entry as
            ' cancelled, so the caller gets Nothing.
            If Len(.Text) = 0 Then
                If blnSamoUnos Then blnOtkazanoSnimanjeUnosa = True
                Exit Sub
            End If
            ' Pushes any value still held in an editor into the current row before the changes are
            ' checked.
            Me.BindingContext(dtPodaci).EndCurrentEdit()
            Dim iSelektovanPrevoznik As Integer
            If Not PristupBazi.SnimatiPromene(dtPodaci) Then
                If dtPodaci.Rows.Count <> 0 Then
                    ' Only the first row's ID is checked; an ID of 0 is taken to mean a new entry
                    ' that is still unsaved.
                    iSelektovanPrevoznik = CInt(dtPodaci.Rows(0).Item("ID"))

                    If iSelektovanPrevoznik = 0 Then ' znaci da je u toku unos i zahtevan izlasak 
                        blnOtkazanoSnimanjeUnosa = True
                    Else
                        blnOtkazanoSnimanjeUnosa = False
                    End If
                Else
                    blnOtkazanoSnimanjeUnosa = True
                End If
            Else

                If Not oSifarnik.SacuvajPrevoznike(dtPodaci) Then
                    ' Yes lets the form close with the entry cancelled; No sets e.Cancel so the
                    ' form stays open with its edits intact.
                    If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                        blnOtkazanoSnimanjeUnosa = True
                        Exit Sub
                    Else
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub btnSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnimi.Click
        With txtNaziv
            ' With an empty name, the click does nothing and no message is shown.
            If Len(.Text) = 0 Then Exit Sub

            'okončanje eventualne izmene ili unosa i snimanje prevoznika u bazu
            Me.BindingContext(dtPodaci).EndCurrentEdit()
            If Not oSifarnik.SacuvajPrevoznike(dtPodaci) Then
                If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                    ' RejectChanges reverts every unsaved row in the table, not only the current
                    ' one.
                    dtPodaci.RejectChanges()
                    ' Adding a new entry is re-enabled only on the non-modal form; the modal entry
                    ' form keeps it off.
                    If Not Me.Modal Then btnNovi.Enabled = True
                End If
            Else
                If Not Me.Modal Then
                    btnNovi.Enabled = True
                End If
            End If
        End With
    End Sub

    Private Sub frmPrevoznici_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The language is applied before the controls are bound; UnosSaPregleda runs last because
        ' it selects an editor that is already bound.
        PristupBazi.PrimeniJezik(Me, LayoutPodaci, GridView1)

        PodesiKontrole()
        If blnSamoUnos Then
            UnosSaPregleda()
        End If
    End Sub

    Private Sub UnosSaPregleda()
        btnNovi.Enabled = False
        btnStampa.Enabled = False
        LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        txtNaziv.Select()
    End Sub
    
    ''' <summary>
    ''' All bindings point at the same dtPodaci, so they share the form's currency manager for that
    ''' table, which is the one that EndCurrentEdit commits.
    ''' </summary>
    Private Sub PodesiKontrole()
        oSifarnik = New clsSifarnici
        dtPodaci = oSifarnik.PrevozniciDatatable

        'binding
        txtID.DataBindings.Add(New Binding("EditValue", dtPodaci, "ID"))
        txtNaziv.DataBindings.Add(New Binding("EditValue", dtPodaci, "Naziv"))
        txtGrad.DataBindings.Add(New Binding("EditValue", dtPodaci, "Grad"))
        txtAdresa.DataBindings.Add(New Binding("EditValue", dtPodaci, "Adresa"))
        txtTelefon.DataBindings.Add(New Binding("EditValue", dtPodaci, "Telefon"))
        chkAktivan.DataBindings.Add(New Binding("EditValue", dtPodaci, "Aktivan"))
        grdPodaci.DataSource = dtPodaci

        ' In entry-only mode nothing is loaded, so the table is empty and the Count check below
        ' adds one blank row for the new carrier.
        If Not blnSamoUnos Then
            oSifarnik.fncUcitajPrevoznike(dtPodaci, False)
        End If

        If dtPodaci.Rows.Count = 0 Then
            NoviUnos()
        End If
        ' The delete button is shown only when the first element of frmGlavna.PrijavaNaProgram
        ' converts to 1.
        If CInt(frmGlavna.PrijavaNaProgram(0)) = 1 Then
            Me.btnObrisi.Visible = True
        End If

    End Sub

    Private Sub NoviUnos()
        Dim drnP As DataRow
        drnP = dtPodaci.NewRow

        ' The blank row takes its column defaults, and adding a second new row stays blocked until
        ' a save re-enables btnNovi.
        dtPodaci.Rows.Add(drnP)
        btnNovi.Enabled = False
        txtNaziv.Select()
    End Sub

    Private Sub txtNaziv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.Validated, txtGrad.Validated, txtTelefon.Validated, txtAdresa.Validated
        ' Commits each field to the row as soon as focus leaves it, so the grid shows the change
        ' right away.
        Me.BindingContext(dtPodaci).EndCurrentEdit()
    End Sub

    Private Sub btnNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovi.Click
        NoviUnos()
    End Sub

    Private Sub grdPodaci_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
        ' Delete in the grid uses the same permission and measurement checks as btnObrisi, but it
        ' removes the row from the table and then saves the table.
        If e.KeyCode = Keys.Delete Then
            If CInt(frmGlavna.PrijavaNaProgram(0)) <> 1 Then Exit Sub
            ' Any nonzero count from fncPrebrojMerenja blocks the deletion.
            If oSifarnik.fncPrebrojMerenja() <> 0 Then
                PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
                Exit Sub
            End If
            If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then

                GridView1.DeleteRow(GridView1.FocusedRowHandle)

                If Not oSifarnik.SacuvajPrevoznike(dtPodaci) Then
                    If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                        dtPodaci.RejectChanges()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        ' On a modally shown form, setting DialogResult closes it, which goes through the Closing
        ' save logic.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnXLSX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLSX.Click
        PristupBazi.ExportXLSX(grdPodaci, Me.Text)
        txtNaziv.Select()
    End Sub

    Private Sub btnObrisi_Click(sender As System.Object, e As System.EventArgs) Handles btnObrisi.Click
        Dim strPoruka As String
        Dim iIDPrevoznika As Integer
        Dim brBrojGresaka As Integer
        Dim iBrPor As Integer
        Dim iBrojRedova As Integer
        Dim iKodPoruke As Integer
        Dim blnBrisatiSve As Boolean

        If GridView1.RowCount = 0 Then Exit Sub
        If (oSifarnik.fncPrebrojMerenja() <> 0) Then
            PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
            Exit Sub
        End If

        'brisanje
        If ModifierKeys = Keys.Shift Then
            strPoruka = "Jeste li sigurni da želite da obrišete sve zapise?"
            iKodPoruke = 229
            blnBrisatiSve = True
        Else
            strPoruka = "Jeste li sigurni da želite da obrišete zapis?"
            iKodPoruke = 43
            blnBrisatiSve = False
        End If

        If PristupBazi.PrikaziPoruku(iKodPoruke, 44, strPoruka, "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
            If blnBrisatiSve Then

                iBrojRedova = GridView1.DataRowCount
                ' Visits row handles 0 to DataRowCount-1 and deletes each carrier by ID straight
                ' through clsSifarnici; for example, 5 rows with 2 failed deletions give a count
                ' of 2 and the failure message.
                For iBrPor = 0 To iBrojRedova - 1
                    iIDPrevoznika = CInt(GridView1.GetRowCellValue(iBrPor, "ID"))
                    If (Not oSifarnik.fncObrisiPrevoznika(iIDPrevoznika)) Then
                        brBrojGresaka += 1
                    End If
                Next
                If brBrojGresaka = 0 Then
                    PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
                Else
                    PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If
            Else
                iIDPrevoznika = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
                If (oSifarnik.fncObrisiPrevoznika(iIDPrevoznika)) Then
                    PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
                Else
                    PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If

            End If
        Else
            Exit Sub
        End If


        ' The deletions bypass dtPodaci, so the table is reloaded here to show the result;
        ' answering No returns earlier and skips the reload.
        oSifarnik.fncUcitajPrevoznike(dtPodaci, False)
    End Sub
End Class
