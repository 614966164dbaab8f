''' <summary>
''' Loads a single record table and a locations table through one clsKorisnik instance, binds the
''' record to five text editors and the locations to the grid, and saves both from the button or
''' when the form closes. Saving is ordered: SacuvajLokacije runs only after SacuvajMaticnePodatke
''' succeeds. On a failed save the user is asked whether to give up. The button then discards the
''' failed table's changes on Yes, while closing goes ahead on Yes and is cancelled otherwise.
''' Closed disposes the shared objects and calls frmGlavna.IskljuciRibon with arguments that depend
''' on whether the form was shown modally.
''' </summary>
Public Class frmMaticniPodaci

    Dim dtMaticniPodaci As DataTable
    Dim dtVageLokacja As DataTable
    Dim oMaticniPodaci As clsKorisnik


#Region " Desk event handlers "


    Private Sub frmMaticniPodaci_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not IsNothing(oMaticniPodaci) Then oMaticniPodaci.Dispose()
        If Not IsNothing(dtMaticniPodaci) Then dtMaticniPodaci.Dispose()
        If Not IsNothing(dtVageLokacja) Then dtVageLokacja.Dispose()
        If Me.Modal Then frmGlavna.IskljuciRibon(True, False) Else frmGlavna.IskljuciRibon(False, True)
    End Sub


    Private Sub frmMaticniPodaci_Load(sender As Object, e As EventArgs) Handles Me.Load

        PristupBazi.PrimeniJezik(Me, LayoutMaticniPodaci, GridView1)
        oMaticniPodaci = New clsKorisnik

        ' Both tables come from the same object that later fills and saves them, so they must
        ' exist before the bindings and the grid source are set.
        dtMaticniPodaci = oMaticniPodaci.MaticniPodaciDatatable
        dtVageLokacja = oMaticniPodaci.LokacijeVagaiPodacDatatable

        'DataBinding koji ne radi kako treba u Designer-u!!!
        Try
            ' If any binding throws, the exception is logged, the remaining bindings in the block
            ' are skipped, and loading continues.
            txtNaziv.DataBindings.Add("EditValue", dtMaticniPodaci, "Naziv")
            txtGrad.DataBindings.Add("EditValue", dtMaticniPodaci, "Grad")
            txtAdresa.DataBindings.Add("EditValue", dtMaticniPodaci, "Adresa")
            txtTelefon.DataBindings.Add("EditValue", dtMaticniPodaci, "Telefon")
            txtLogo.DataBindings.Add("EditValue", dtMaticniPodaci, "Logo")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "frmMaticnipodaci - frmMaticniPodaci_Load")
        End Try

        grdPodaci.DataSource = dtVageLokacja

        'punjenje tabele podacima
        oMaticniPodaci.fncUcitajMaticnePodatke(dtMaticniPodaci)
        ' The tables are filled after binding, so the editors and grid show the loaded rows
        ' through their existing bindings. If no record row comes back, an empty row is added so
        ' the bound editors have a current row to edit.
        oMaticniPodaci.fncUcitajLokacije(dtVageLokacja)

        'u slučaju da je prva primena moraju se dodati prazni redovi prilikom prikazivanja forme
        If dtMaticniPodaci.Rows.Count = 0 Then dtMaticniPodaci.Rows.Add(dtMaticniPodaci.NewRow)

    End Sub

    Private Sub frmMaticniPodaci_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' EndCurrentEdit pushes pending editor values into the tables, so the change check and the
        ' saves see them.
        Me.BindingContext(dtMaticniPodaci).EndCurrentEdit()
        Me.BindingContext(dtVageLokacja).EndCurrentEdit()

        ' Saving is attempted only when SnimatiPromene returns True for the two tables. Otherwise
        ' the form closes without saving.
        If PristupBazi.SnimatiPromene(dtMaticniPodaci, dtVageLokacja) Then
            'snimi promene 
            If Not oMaticniPodaci.SacuvajMaticnePodatke(dtMaticniPodaci) Then
                ' Yes lets the close proceed without the unsaved edits. Any other answer cancels
                ' closing so the user can keep editing.
                If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then Exit Sub
                e.Cancel = True
            Else
                If Not oMaticniPodaci.SacuvajLokacije(dtVageLokacja) Then
                    If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then Exit Sub
                    e.Cancel = True
                End If
            End If
        End If
    End Sub


#End Region

#Region " Form event handlers "


    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
        ' Only the record table's edit is ended here, whereas FormClosing ends both.
        Me.BindingContext(dtMaticniPodaci).EndCurrentEdit()

        'snimi promene 
        If Not oMaticniPodaci.SacuvajMaticnePodatke(dtMaticniPodaci) Then
            'vraćanje vrednosti u slučaju da snimanje nije uspelo
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                ' RejectChanges returns the table to its last accepted values, so the editors show
                ' them again. The locations are not saved in this branch.
                dtMaticniPodaci.RejectChanges()
            End If
        Else
            If Not oMaticniPodaci.SacuvajLokacije(dtVageLokacja) Then
                If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
                    dtVageLokacja.RejectChanges()
                End If
            End If
        End If
    End Sub

    Private Sub grdPodaci_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            ' Deleted rows stay in the table in the Deleted state until a save, which is why
            ' InitNewRow still counts their IDs.
            If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then GridView1.DeleteRow(GridView1.FocusedRowHandle)
        End If
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' The new row's ID comes from the highest existing ID, including deleted rows not yet saved.
        Dim noviID As Integer = 0
        For Each red As DataRow In dtVageLokacja.Rows
            ' A Deleted row throws when its Current version is read, so its Original value is
            ' used. For example, IDs 1 and 3 plus a deleted 5 give the new row ID 6.
            Dim verzija As DataRowVersion = If(red.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
            If Not IsDBNull(red("ID", verzija)) Then noviID = Math.Max(noviID, CInt(red("ID", verzija)))
        Next
        GridView1.SetRowCellValue(e.RowHandle, "ID", noviID + 1)
    End Sub

#End Region

End Class
