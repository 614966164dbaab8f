''' <summary>
''' Maintains a list of records whose ID, PrezimeIIme, LKBroj and BrojVozila columns are bound both
''' to text boxes and to a grid through one shared DataTable built in PodesiKontrole. Pending edits
''' are pushed into that table with EndCurrentEdit and then written through
''' oSifarnik.fncSacuvajVozace when the save button is clicked, when the form closes, and after a
''' Delete-key removal. A failed save asks whether to give up the entry. The delete button instead
''' calls fncObrisiVozaca per record and then reloads the table.
''' </summary>
Public Class frmVozaci

    Private oSifarnik As clsSifarnici
    Private dtPodaci As DataTable

    ''' <summary>
    ''' Disposes the shared objects, then calls frmGlavna.IskljuciRibon with arguments chosen by
    ''' whether the form was shown modally.
    ''' </summary>
    Private Sub frmVozaci_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not IsNothing(oSifarnik) Then oSifarnik.Dispose()
        If Not IsNothing(dtPodaci) Then dtPodaci.Dispose()
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    Private Sub frmVozaci_Closing(sender As Object, e As ComponentModel.CancelEventArgs) _
        Handles Me.Closing
        Dim iRes As Integer

        ' With an empty name box the form closes without trying to save.
        If Len(txtImeIPrezime.Text) = 0 Then Exit Sub

        ' Commits the current row's pending edit so the save sees the latest values.
        BindingContext(dtPodaci).EndCurrentEdit()
        If Not SnimatiPromene(dtPodaci) Then Exit Sub
        If oSifarnik.fncSacuvajVozace(dtPodaci) Then
        Else
            ' Yes lets the form close with the changes unsaved; any other answer sets Cancel and
            ' keeps the form open.
            iRes = PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje)
            If iRes = vbYes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
        Dim iRes As Integer

        If Len(txtImeIPrezime.Text) = 0 Then Exit Sub

        BindingContext(dtPodaci).EndCurrentEdit()
        If oSifarnik.fncSacuvajVozace(dtPodaci) Then
            ' NoviUnos disables btnNovi, so it is re-enabled here only after the row was stored or
            ' dropped, and only for a non-modal form.
            If Not Me.Modal Then btnNovi.Enabled = True
        Else
            iRes = PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje)
            If iRes = vbYes Then
                ' Rolls back every uncommitted change in the table, including a blank row added by
                ' NoviUnos.
                dtPodaci.RejectChanges()
                If Not Me.Modal Then btnNovi.Enabled = True
            Else
            End If
        End If
    End Sub

    Private Sub frmVozaci_Load(sender As Object, e As EventArgs) Handles Me.Load
        PrimeniJezik(Me, lcOsnovniRaspored, GridView1)
        PodesiKontrole()
    End Sub

    Private Sub PodesiKontrole()
        oSifarnik = New clsSifarnici
        dtPodaci = oSifarnik.VozaciDatatable
        ' Bindings are set up before UcitajVozace fills the table, so the loaded rows appear in
        ' both the boxes and the grid.
        txtID.DataBindings.Add(New Binding("EditValue", dtPodaci, "ID"))
        txtImeIPrezime.DataBindings.Add(New Binding("EditValue", dtPodaci, "PrezimeIIme"))
        txtLKBroj.DataBindings.Add(New Binding("EditValue", dtPodaci, "LKBroj"))
        txtBrojVozila.DataBindings.Add(New Binding("EditValue", dtPodaci, "BrojVozila"))
        grdVozaci.DataSource = dtPodaci
        oSifarnik.UcitajVozace(dtPodaci)
        ' An empty table starts with one blank row ready for entry.
        If dtPodaci.Rows.Count = 0 Then NoviUnos()
        ' The delete button is shown only when the first PrijavaNaProgram entry converts to 1.
        If CInt(frmGlavna.PrijavaNaProgram(0)) = 1 Then btnObrisi.Visible = True
    End Sub

    Private Sub NoviUnos()
        Dim drNoviZapis As DataRow
        ' The new row is in the Added state and is written by the next fncSacuvajVozace call.
        drNoviZapis = dtPodaci.NewRow
        dtPodaci.Rows.Add(drNoviZapis)
        btnNovi.Enabled = False
        txtImeIPrezime.Select()
    End Sub

    Private Sub btnNovi_Click(sender As Object, e As EventArgs) Handles btnNovi.Click
        NoviUnos()
    End Sub

    Private Sub grdVozaci_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) _
        Handles grdVozaci.PreviewKeyDown
        Dim iRes As Integer
        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' Same condition as the delete button's visibility in PodesiKontrole.
        If CInt(frmGlavna.PrijavaNaProgram(0)) <> 1 Then Exit Sub
        iRes = PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", VrstaPoruke.Pitanje)
        If iRes <> vbYes Then Exit Sub
        ' Deleting marks the row in dtPodaci, and the save that follows submits that deletion.
        GridView1.DeleteRow(GridView1.FocusedRowHandle)
        If oSifarnik.fncSacuvajVozace(dtPodaci) Then
        Else
            iRes = PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje)
            If iRes = vbYes Then
                dtPodaci.RejectChanges()
            End If
        End If
    End Sub

    Private Sub btnZatvori_Click(sender As Object, e As EventArgs) Handles btnZatvori.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnObrisi_Click(sender As Object, e As EventArgs) _
        Handles btnObrisi.Click
        Dim iRes As Integer
        Dim iVozac As Integer
        Dim sPoruka As String
        Dim bBrisiSve As Boolean
        Dim lIDPoruke As Integer
        Dim iGres As Integer

        If GridView1.RowCount = 0 Then Exit Sub
        ' Holding Shift while clicking switches to deleting every row.
        If Control.ModifierKeys = Keys.Shift Then
            sPoruka = "Jeste li sigurni da želite da obrišete sve zapise?"
            lIDPoruke = 229
            bBrisiSve = True
        Else
            sPoruka = "Jeste li sigurni da želite da obrišete zapis?"
            lIDPoruke = 43
            bBrisiSve = False
        End If
        iRes = PrikaziPoruku(lIDPoruke, 44, sPoruka, "Brisanje", VrstaPoruke.Pitanje)
        If iRes = vbYes Then
            If bBrisiSve Then
                ' Failures are counted in iGres, so even one failed record gives a single failure
                ' message after the loop.
                For r As Integer = 0 To GridView1.DataRowCount - 1
                    iVozac = CInt(GridView1.GetRowCellValue(r, "ID"))
                    If Not oSifarnik.fncObrisiVozaca(iVozac) Then iGres += 1
                Next
                If iGres = 0 Then
                    iRes = PrikaziPoruku(230, 44, "Uspešno", "Brisanje", VrstaPoruke.Informacija)
                Else
                    iRes = PrikaziPoruku(231, 115, "Neuspešno", "Greška", VrstaPoruke.Informacija)
                End If
            Else
                iVozac = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
                If oSifarnik.fncObrisiVozaca(iVozac) Then
                    iRes = PrikaziPoruku(230, 44, "Uspešno", "Brisanje", VrstaPoruke.Informacija)
                Else
                    iRes = PrikaziPoruku(231, 115, "Neuspešno", "Greška", VrstaPoruke.Informacija)
                End If
            End If
            ' Reloads the table whatever the outcome, so the grid shows what is actually stored.
            oSifarnik.UcitajVozace(dtPodaci)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Leaving any of the three edit boxes commits the typed value into the current row.
    ''' </summary>
    Private Sub txtImeIPrezime_Validated(sender As Object, e As EventArgs) _
    Handles txtImeIPrezime.Validated, txtLKBroj.Validated, txtBrojVozila.Validated
        BindingContext(dtPodaci).EndCurrentEdit()
    End Sub

End Class
