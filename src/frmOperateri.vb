''' <summary>
''' Edits the operator list (name, access level, ID card number, password, active flag) through
''' bound editors and a grid that share one DataTable. On load, PodesiKontrole creates the data
''' object, binds both access-level lookups and the editors, then loads rows filtered by the
''' serviser flag. That flag must be set through JelServiser before the form loads. Saving happens
''' on the save button, after a Delete key in the grid, and on closing; each path commits the
''' pending edit first and, when the save fails, asks whether to drop the changes. On close the
''' tables are disposed and the main form's ribbon is switched back.
''' </summary>
Public Class frmOperateri
    Dim dtPodaci As DataTable
    Dim dtNivoiPristupa As DataTable
    Dim oSifarnik As clsSifarnici
    Dim blnServiser As Boolean

    Private Sub frmOperateri_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If Not IsNothing(oSifarnik) Then oSifarnik.Dispose()
        If Not IsNothing(dtPodaci) Then dtPodaci.Dispose()
        If Not IsNothing(dtNivoiPristupa) Then dtNivoiPristupa.Dispose()
        ' The two ribbon calls differ only by whether the form was shown modally.
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    Private Sub frmOperateri_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Commits the value still held in the focused editor into the row, so the save below sees
        ' it.
        Me.BindingContext(dtPodaci).EndCurrentEdit()
        ' When SnimatiPromene returns False, the form closes without saving.
        If Not PristupBazi.SnimatiPromene(dtPodaci) Then
            Exit Sub
        End If

        If oSifarnik.SacuvajOperatere(dtPodaci) = False Then
            ' Yes lets closing go on with the changes unsaved; any other answer cancels the close
            ' so the user can keep editing.
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Read only once, in PodesiKontrole, so it takes effect only if set before Load.
    ''' </summary>
    Public WriteOnly Property JelServiser() As Boolean
        Set(ByVal value As Boolean)
            blnServiser = value
        End Set
    End Property

    Private Sub btnSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnimi.Click
        Me.BindingContext(dtPodaci).EndCurrentEdit()
        If oSifarnik.SacuvajOperatere(dtPodaci) = False Then
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then
                ' Yes discards every unsaved change in the table; otherwise the edits stay and
                ' btnNovi stays disabled.
                dtPodaci.RejectChanges()
                btnNovi.Enabled = True
            Else
                Exit Sub
            End If
        Else
            btnNovi.Enabled = True
        End If
    End Sub

    Private Sub frmOperateri_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PristupBazi.PrimeniJezik(Me, LayoutPodaci, GridView1)
        PodesiKontrole()
    End Sub

    Private Sub PodesiKontrole()
        oSifarnik = New clsSifarnici
        dtPodaci = oSifarnik.OperateriDatatable
        dtNivoiPristupa = oSifarnik.NivoiPristupaDatatable

        leNivoPrisupa.Properties.DisplayMember = "Opis"
        leNivoPrisupa.Properties.ValueMember = "ID"
        leNivoPrisupa.Properties.DataSource = dtNivoiPristupa

        leNivoPristupaGrid.DisplayMember = "Opis"
        leNivoPristupaGrid.ValueMember = "ID"
        leNivoPristupaGrid.DataSource = dtNivoiPristupa

        ' A failed binding is logged and setup continues, leaving that editor unbound.
        Try
            txtID.DataBindings.Add(New Binding("EditValue", dtPodaci, "ID"))
            txtImeIPrezime.DataBindings.Add(New Binding("EditValue", dtPodaci, "ImeIPrezime"))
            leNivoPrisupa.DataBindings.Add(New Binding("EditValue", dtPodaci, "NivoPristupa"))
            txtBrojLK.DataBindings.Add(New Binding("EditValue", dtPodaci, "BrojLK"))
            txtLozinka.DataBindings.Add(New Binding("EditValue", dtPodaci, "Lozinka"))
            chkAktivan.DataBindings.Add(New Binding("Checked", dtPodaci, "Aktivan"))
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "frmOperateri - PodesiKontrole")
        End Try

        grdPodaci.DataSource = dtPodaci
        ' Rows are loaded after the bindings and grid source exist, so controls fill as soon as
        ' data arrives.
        oSifarnik.UcitajPravaPristupa(dtNivoiPristupa, blnServiser)
        oSifarnik.fncUcitajOperatere(dtPodaci, blnServiser)
        ' Serviser mode hides the access level, and new rows take level 1 by default.
        If blnServiser Then
            lblNivoPristupa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            GridView1.Columns("NivoPristupa").Visible = False
            dtPodaci.Columns("NivoPristupa").DefaultValue = 1
        End If
        ' An empty table opens straight into a blank new row.
        If dtPodaci.Rows.Count = 0 Then NoviUnos()
    End Sub

    Private Sub NoviUnos()
        Dim row = dtPodaci.NewRow
        dtPodaci.Rows.Add(row)
        ' Only a save or a discard in btnSnimi_Click enables this button again.
        btnNovi.Enabled = False
        txtImeIPrezime.Select()
    End Sub
    ''' <summary>
    ''' Shared handler: each editor pushes its value into the current row as soon as it loses focus.
    ''' </summary>
    Private Sub txtImeIPrezime_Validated(sender As Object, e As System.EventArgs) Handles txtImeIPrezime.Validated, txtLozinka.Validated, chkAktivan.Validated, leNivoPrisupa.Validated, txtBrojLK.Validated
        Me.BindingContext(dtPodaci).EndCurrentEdit()
    End Sub

    Private Sub btnNovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovi.Click
        NoviUnos()
    End Sub

    Private Sub grdPodaci_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = Windows.Forms.DialogResult.Yes Then
                ' The row is deleted and saved at once; if the save fails and the user answers
                ' Yes, RejectChanges restores it along with any other unsaved edits.
                GridView1.DeleteRow(GridView1.FocusedRowHandle)
                If oSifarnik.SacuvajOperatere(dtPodaci) = False Then
                    If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then
                        dtPodaci.RejectChanges()
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub btnXLSX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnXLSX.Click
        ' The form caption is passed to the export as its name.
        PristupBazi.ExportXLSX(grdPodaci, Me.Text)
    End Sub

End Class
