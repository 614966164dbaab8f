' A form for editing a table of records. Text, combo and lookup editors are bound to the columns
' of dtPodaci, and the same table feeds the grid. Rows are loaded and saved through one
' clsSifarnici instance. Saving happens on the save button and again while the form closes, and
' the closing step sets the flag that decides whether PodaciORobi hands back a row. Deleting, by
' key or by button, first requires fncPrebrojMerenja to return zero. SamoUnos has to be set before
' Load, because the setup code reads it there.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmRobe
  Dim dtPodaci As DataTable
  Dim dtPoreskeStope As DataTable
  Dim oSifarnik As clsSifarnici
  ''' <summary>
  ''' When True, Load does not fetch existing rows, so setup starts from an empty table and adds one
  ''' blank row for entry.
  ''' </summary>
  Dim blnSamoUnos As Boolean
  ''' <summary>
  ''' Written only by the Closing handler. While it is True, PodaciORobi returns Nothing.
  ''' </summary>
  Dim blnOtkazanoSnimanjeUnosa As Boolean

  Public WriteOnly Property SamoUnos As Boolean
    Set(value As Boolean)
      blnSamoUnos = value
    End Set
  End Property
  ''' <summary>
  ''' Builds a new detached row from the editors' current values, not from the bound row, and never
  ''' adds it to dtPodaci. Values are assigned by column position, so columns 0 to 3 of
  ''' RobeDatatable must line up with ID, name, unit and tax rate.
  ''' </summary>
  Public ReadOnly Property PodaciORobi As DataRow
    Get
      If blnOtkazanoSnimanjeUnosa Then Return Nothing

      Dim r As DataRow
      r = dtPodaci.NewRow
      r(0) = txtID.Text
      r(1) = txtNaziv.Text
      r(2) = cboJm.EditValue
      r(3) = lePoreskaStopa.EditValue
      Return r
    End Get
  End Property

  ''' <summary>
  ''' Releases the objects this form created, then calls IskljuciRibon with one flag pair for modal
  ''' use and the opposite pair for modeless use.
  ''' </summary>
  Private Sub frmRobe_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
    If Not IsNothing(oSifarnik) Then
      oSifarnik.Dispose()
    End If
    If Not IsNothing(dtPodaci) Then
      dtPodaci.Dispose()
    End If
    If Not IsNothing(dtPoreskeStope) Then
      dtPoreskeStope.Dispose()
    End If
    If Me.Modal Then
      frmGlavna.IskljuciRibon(True, False)
    Else
      frmGlavna.IskljuciRibon(False, True)
    End If
  End Sub

  ''' <summary>
  ''' If saving fails and the user answers No, e.Cancel keeps the form open to retry. If
  ''' SnimatiPromene returns False, the entry counts as abandoned when the table is empty or its
  ''' first row has ID 0. For example, a blank row added by NoviUnos that was never saved.
  ''' </summary>
  Private Sub frmRobe_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
    ' With an empty name, the form closes without saving and blnOtkazanoSnimanjeUnosa is set to
    ' True.
    If Len(txtNaziv.Text) = 0 Then
      blnOtkazanoSnimanjeUnosa = True
      Return
    End If
    ' Pushes values still pending in the editors into the current row, so that what is saved
    ' matches the screen.
    Me.BindingContext(dtPodaci).EndCurrentEdit()
    If PristupBazi.SnimatiPromene(dtPodaci) Then
      If Not oSifarnik.SacuvajRobe(dtPodaci) Then
        If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
          blnOtkazanoSnimanjeUnosa = True
        Else
          e.Cancel = True
        End If
      End If
    Else
      If dtPodaci.Rows.Count = 0 Then
        blnOtkazanoSnimanjeUnosa = True
      Else
        If CInt(dtPodaci.Rows(0)("ID")) = 0 Then
          blnOtkazanoSnimanjeUnosa = True
        Else
          blnOtkazanoSnimanjeUnosa = False
        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' Saves the whole table. On failure, Yes calls RejectChanges to revert every unsaved edit, while
  ''' No keeps the edits so the user can try again. btnNovi is re-enabled only when the form is
  ''' modeless.
  ''' </summary>
  Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
    If Len(txtNaziv.Text) = 0 Then Return
    Me.BindingContext(dtPodaci).EndCurrentEdit()
    If Not oSifarnik.SacuvajRobe(dtPodaci) Then
      If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
        dtPodaci.RejectChanges()
        If Not Me.Modal Then btnNovi.Enabled = True
      Else

      End If
    Else
      If Not Me.Modal Then
        btnNovi.Enabled = True
      End If
    End If
  End Sub
  ''' <summary>
  ''' Language is applied before the controls are set up, and entry-only adjustments come last,
  ''' after the table exists.
  ''' </summary>
  Private Sub frmRobe_Load(sender As Object, e As EventArgs) Handles Me.Load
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
  ''' Bindings and the grid source are attached before data is loaded, so loaded rows show up
  ''' without rebinding. The tax-rate lookup displays Procenat but stores Sifra in the PoreskaStopa
  ''' column.
  ''' </summary>
  Private Sub PodesiKontrole()
    oSifarnik = New clsSifarnici
    dtPodaci = oSifarnik.RobeDatatable
    dtPoreskeStope = oSifarnik.PoreskeStopeDatatable

    lePoreskaStopa.Properties.DisplayMember = "Procenat"
    lePoreskaStopa.Properties.ValueMember = "Sifra"
    lePoreskaStopa.Properties.DataSource = dtPoreskeStope

    txtID.DataBindings.Add(New Binding("EditValue", dtPodaci, "ID"))
    txtNaziv.DataBindings.Add(New Binding("EditValue", dtPodaci, "Naziv"))
    cboJm.DataBindings.Add(New Binding("EditValue", dtPodaci, "JedinicaMere"))
    lePoreskaStopa.DataBindings.Add(New Binding("EditValue", dtPodaci, "PoreskaStopa"))
    chkAktivna.DataBindings.Add(New Binding("EditValue", dtPodaci, "Aktivna"))

    grdPodaci.DataSource = dtPodaci
    oSifarnik.UcitajPoreskeStope(dtPoreskeStope)
    If Not blnSamoUnos Then oSifarnik.fncUcitajRobe(dtPodaci, False)

    If dtPodaci.Rows.Count = 0 Then
      NoviUnos()
    End If

    ' The delete button is shown only when the first element of PrijavaNaProgram converts to 1.
    ' The Delete key in the grid checks the same condition.
    If CInt(frmGlavna.PrijavaNaProgram(0)) = 1 Then
      btnObrisi.Visible = True
    End If
  End Sub
  ''' <summary>
  ''' btnNovi stays disabled until a successful save re-enables it, so only one unsaved blank row
  ''' exists at a time.
  ''' </summary>
  Private Sub NoviUnos()
    Dim dr As DataRow
    dr = dtPodaci.NewRow
    dtPodaci.Rows.Add(dr)
    btnNovi.Enabled = False
    txtNaziv.Select()
  End Sub

  ''' <summary>
  ''' Commits the current edit whenever name, unit or tax rate loses validation focus, so the grid
  ''' and later saves see the value.
  ''' </summary>
  Private Sub txtNaziv_Validated(sender As Object, e As EventArgs) Handles txtNaziv.Validated, lePoreskaStopa.Validated, cboJm.Validated
    Me.BindingContext(dtPodaci).EndCurrentEdit()
  End Sub

  Private Sub btnNovi_Click(sender As Object, e As EventArgs) Handles btnNovi.Click
    NoviUnos()
  End Sub

  Private Sub grdPodaci_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdPodaci.PreviewKeyDown
    If e.KeyCode = Keys.Delete Then
      If CInt(frmGlavna.PrijavaNaProgram(0)) <> 1 Then Return
      If oSifarnik.fncPrebrojMerenja() <> 0 Then
        PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
        Return
      End If
      If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
        ' The row is removed from the table first and then the whole table is saved. If the save
        ' fails and the user answers Yes, RejectChanges restores the deleted row.
        Me.GridView1.DeleteRow(Me.GridView1.FocusedRowHandle)
        If Not oSifarnik.SacuvajRobe(dtPodaci) Then
          If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
            dtPodaci.RejectChanges()
          End If
        End If
      End If
    End If
  End Sub

  Private Sub btnZatvori_Click(sender As Object, e As EventArgs) Handles btnZatvori.Click
    Me.DialogResult = DialogResult.OK
  End Sub

  Private Sub btnXLSX_Click(sender As Object, e As EventArgs) Handles btnXLSX.Click
    PristupBazi.ExportXLSX(grdPodaci, Me.Text)
    Me.txtNaziv.Select()
  End Sub

  Private Sub btnObrisi_Click(sender As Object, e As EventArgs) Handles btnObrisi.Click
    If (GridView1.RowCount = 0) Then Return
    Dim i As Integer
    Dim poruka As String
    Dim idporuke As Integer
    Dim svi As Boolean

    Dim notobrisano As Integer
    If oSifarnik.fncPrebrojMerenja() <> 0 Then
      PristupBazi.PrikaziPoruku(232, 44, "Pre brisanja zapisa, prvo obrišite povezana merenja.", "Brisanje")
      Return
    End If

    ' Holding Shift while clicking switches from deleting the focused row to deleting every grid
    ' row.
    If Control.ModifierKeys = Keys.Shift Then
      poruka = "Jeste li sigurni da želite da obrišete sve zapise?"
      idporuke = 229
      svi = True
    Else
      poruka = "Jeste li sigurni da želite da obrišete zapis?"
      idporuke = 43
      svi = False
    End If
    If PristupBazi.PrikaziPoruku(idporuke, 44, poruka, "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = MsgBoxResult.Yes Then
      If svi Then
        ' Each row is deleted by its ID through a separate call, and failures are counted rather
        ' than stopping the loop. For example, five rows with two failures gives notobrisano = 2
        ' and shows the failure message.
        For n = 0 To Me.GridView1.DataRowCount - 1
          i = CInt(GridView1.GetRowCellValue(n, "ID"))
          If Not oSifarnik.fncObrisiRobu(i) Then
            notobrisano += 1
          End If
        Next
        If notobrisano = 0 Then
          PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
        Else
          PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
        End If
      Else
        i = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        If oSifarnik.fncObrisiRobu(i) Then
          PristupBazi.PrikaziPoruku(230, 44, "Uspešno", "Brisanje", PristupBazi.VrstaPoruke.Informacija)
        Else
          PristupBazi.PrikaziPoruku(231, 115, "Neuspešno", "Greška", PristupBazi.VrstaPoruke.Informacija)
        End If
      End If
    Else
      Return
    End If
    ' Reloads from storage after any confirmed delete, so the grid shows what actually remains.
    ' Answering No returns before this reload.
    oSifarnik.fncUcitajRobe(dtPodaci, False)
  End Sub
End Class
