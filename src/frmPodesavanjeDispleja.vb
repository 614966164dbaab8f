' Edits a list of display devices and their serial-port settings, with one DataTable,
' dtDisplejovi, feeding both the grid and the single-record editors. On load, PodesiKontrole gets
' the tables from a clsSifarnici object, fills the lookup tables, binds the editors, and then
' loads the display rows. Each editor commits its value to the table as soon as it validates.
' Changes are saved through fncSacuvajDisplejove, either from the Save button or on closing when
' SnimatiPromene reports changes. Closed disposes the helper and tables, then calls
' frmGlavna.IskljuciRibon with different arguments for modal and non-modal display.
Imports System.ComponentModel
Imports System.IO.Ports

Public Class frmPodesavanjeDispleja
    Private dtDisplejovi As DataTable
    Private dtModeliDispleja As DataTable
    Private dtParnost As DataTable
    Private oDisplej As clsSifarnici
    Private dtStopBitova As DataTable

    Private Sub frmPodesavanjeDispleja_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Each object is checked for Nothing before disposal, because loading can fail before all
        ' of them are created.
        If Not IsNothing(oDisplej) Then oDisplej.Dispose()
        If Not IsNothing(dtDisplejovi) Then dtDisplejovi.Dispose()
        If Not IsNothing(dtModeliDispleja) Then dtModeliDispleja.Dispose()

        If Not IsNothing(dtParnost) Then dtParnost.Dispose()
        If Not IsNothing(dtStopBitova) Then dtStopBitova.Dispose()

        If Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)

        End If
    End Sub
    Private Sub frmPodesavanjeDispleja_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Committing the pending edit first means a value still sitting in a focused editor counts
        ' as a change and gets saved.
        BindingContext(dtDisplejovi).EndCurrentEdit()
        If SnimatiPromene(dtDisplejovi) Then
            If Not oDisplej.fncSacuvajDisplejove(dtDisplejovi) Then
                ' Answering Yes lets the form close with the failed changes unsaved, while No
                ' cancels the close so the user can keep editing.
                If PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
        ' Commits the pending edit so the value still in the focused editor is saved as well.
        BindingContext(dtDisplejovi).EndCurrentEdit()
        If oDisplej.fncSacuvajDisplejove(dtDisplejovi) Then
            ' NoviUnos disables btnNovi, so a successful save is what allows another new row.
            btnNovi.Enabled = True
        Else
            If PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                ' Yes discards every unsaved change in the table, including a blank row added by
                ' NoviUnos, while No leaves the edits in place and btnNovi unchanged.
                dtDisplejovi.RejectChanges()
                btnNovi.Enabled = True
            Else
            End If
        End If
    End Sub

    Private Sub frmPodesavanjeDispleja_Load(sender As Object, e As EventArgs) Handles Me.Load
        PrimeniJezik(Me, LayoutPodaci, GridView1)
        PodesiKontrole()
    End Sub
    Private Sub PodesiKontrole()
        ' Lookup tables are filled before the bindings are made, so the lookup editors can resolve
        ' the IDs stored in each display row.
        oDisplej = New clsSifarnici
        dtDisplejovi = oDisplej.SpisakDisplejovaDatatable
        dtModeliDispleja = oDisplej.ModeliDisplejovaDatatable

        dtParnost = oDisplej.ParnostDatatable
        dtStopBitova = oDisplej.StopBitoviDatatable

        oDisplej.UcitajModeleDispleja(dtModeliDispleja)
        oDisplej.UcitajParnosti(dtParnost)
        oDisplej.UcitajStopBitove(dtStopBitova)

        leModel.Properties.DisplayMember = "Opis"
        leModel.Properties.ValueMember = "IDModela"
        leModel.Properties.DataSource = dtModeliDispleja

        leParnost.Properties.DisplayMember = "Parnost"
        leParnost.Properties.ValueMember = "ID"
        leParnost.Properties.DataSource = dtParnost
        txtBrojStopBitova.Properties.DisplayMember = "BrojBitova"
        txtBrojStopBitova.Properties.ValueMember = "ID"
        txtBrojStopBitova.Properties.DataSource = dtStopBitova

        txtBrojBitova.Properties.DataSource = oDisplej.BrojBitova

        leModelGrid.DisplayMember = "Opis"
        leModelGrid.ValueMember = "IDModela"
        leModelGrid.DataSource = dtModeliDispleja

        leBrzina.Properties.DataSource = oDisplej.BrzinaPorta
        ' The port list is read once, here, so a port attached later appears only after the form
        ' is reopened.
        lePort.Properties.DataSource = SerialPort.GetPortNames()
        ' A binding failure is logged and not rethrown, so the form still opens.
        Try
            txtID.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Sifra"))
            txtNaziv.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Naziv"))
            leModel.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Model"))
            lePort.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Port"))
            leBrzina.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Brzina"))
            leParnost.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "Parnost"))
            txtBrojBitova.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "BrojBitova"))
            txtBrojStopBitova.DataBindings.Add(New Binding("EditValue", dtDisplejovi, "BrojStopBitova"))
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "frmPodesavanjeDispleja - PodesiKontrole")

        End Try


        grdDispleji.DataSource = dtDisplejovi
        ' Rows are loaded only after the grid and editors are bound, and an empty result starts a
        ' new record right away.
        oDisplej.fncUcitajDispleje(dtDisplejovi)
        If dtDisplejovi.Rows.Count = 0 Then
            NoviUnos()
        End If
    End Sub
    Private Sub NoviUnos()
        Dim row As DataRow
        ' The row is added with the table's default values, and btnNovi stays disabled until a
        ' save succeeds or the changes are rejected.
        row = dtDisplejovi.NewRow
        dtDisplejovi.Rows.Add(row)
        btnNovi.Enabled = False
        txtNaziv.Select()
    End Sub
    ''' <summary>
    ''' This single handler serves every editor, committing each field to the current row as soon as
    ''' that field validates.
    ''' </summary>
    Private Sub TxtNaziv_Validated(sender As Object, e As EventArgs) Handles txtNaziv.Validated, leParnost.Validated, txtBrojBitova.Validated, txtBrojStopBitova.Validated, lePort.Validated, leBrzina.Validated, leModel.Validated
        BindingContext(dtDisplejovi).EndCurrentEdit()

    End Sub
    Private Sub btnNovi_Click(sender As Object, e As EventArgs) Handles btnNovi.Click
        NoviUnos()
    End Sub
    Private Sub grdDispleji_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdDispleji.PreviewKeyDown
        ' The Delete key removes the focused row only after confirmation, and the removal reaches
        ' the database only on a later save.
        If e.KeyCode = Keys.Delete Then
            If PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                GridView1.DeleteRow(GridView1.FocusedRowHandle)
            End If
        End If
    End Sub
End Class
