' Handles the measuring form's scale switching, adding new clients, carriers and goods from
' lookups, printing, and filling driver fields. The scale switch relies on state shared across the
' form: blnAktivnaVagajedan chooses which of the two scale rows on frmGlavna comes next, and
' dtrAktivnaVagaPodaci and blnKoristiLiSeOpseg follow that choice. The three add-new handlers work
' the same way: an entry-only dialog opens between Zadimi and Razdimi, and on OK the returned row
' is copied into the local lookup table and selected. Printing first commits and saves any pending
' edits.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frmMerenje
    Inherits Braroza.frmOsnovna

    ''' <summary>
    ''' With one scale on a single address there is nothing to switch, so a click does nothing. With
    ''' two addresses the caption, the active address and the active scale's row change. Otherwise
    ''' the other scale's data is loaded through PostaviAktivnuVagu.
    ''' </summary>
    Private Sub lcgKontroleVage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lcgKontroleVage.Click
        If frmGlavna.JednaVaga AndAlso Not frmGlavna.DveAdrese Then Exit Sub
        If frmGlavna.DveAdrese Then
            ' The branch picks the scale being switched to, so when the flag is False scale one is
            ' next. Column 1 is the caption and column 0 the fallback number; with column 1 empty
            ' and column 0 equal to 2, the caption becomes "Vaga broj 2".
            If Not blnAktivnaVagajedan Then
                If Len(frmGlavna.PodaciOVagiJedan(1)) = 0 Then
                    lcgKontroleVage.Text = "Vaga broj " & frmGlavna.PodaciOVagiJedan(0).ToString
                Else
                    lcgKontroleVage.Text = frmGlavna.PodaciOVagiJedan(1).ToString
                End If
                ' CType to Byte throws an OverflowException when the stored address is above 255.
                frmGlavna.AktivnaAdresa = CType(frmGlavna.PodaciOVagiJedan("AdresaVage"), Byte)
            Else
                If Len(frmGlavna.PodaciOVagiDva(1)) = 0 Then
                    lcgKontroleVage.Text = "Vaga broj " & frmGlavna.PodaciOVagiDva(0).ToString
                Else
                    lcgKontroleVage.Text = frmGlavna.PodaciOVagiDva(1).ToString
                End If
                frmGlavna.AktivnaAdresa = CType(frmGlavna.PodaciOVagiDva("AdresaVage"), Byte)
            End If
            ' The range flag is False only when both columns 11 and 12 of the scale switched to are
            ' zero. A non-zero value in either one sets it.
            dtrAktivnaVagaPodaci = If(blnAktivnaVagajedan, frmGlavna.PodaciOVagiDva, frmGlavna.PodaciOVagiJedan)
            If CInt(dtrAktivnaVagaPodaci(11)) = 0 AndAlso CInt(dtrAktivnaVagaPodaci(12)) = 0 Then
                blnKoristiLiSeOpseg = False
            Else
                blnKoristiLiSeOpseg = True
            End If
        Else
            ' With one address but two scales, PostaviAktivnuVagu is given the other scale's row.
            If blnAktivnaVagajedan Then
                PostaviAktivnuVagu(frmGlavna.PodaciOVagiDva)
            Else
                PostaviAktivnuVagu(frmGlavna.PodaciOVagiJedan)
            End If
        End If
        ' The flip must come last, because every branch above reads the old value to find the
        ' other scale.
        blnAktivnaVagajedan = Not blnAktivnaVagajedan
    End Sub
    ''' <summary>
    ''' Opens frmKomitenti in entry-only mode and, on OK, copies the first six columns of the
    ''' returned client row into dtKomitenti. Column 0 is used as the key.
    ''' </summary>
    Private Sub btnNoviKomitent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoviKomitent.Click
        Dim frmKomitenti As New frmKomitenti
        Dim dtrKomitenti As DataRow
        Dim dtrNoviKomitenti As DataRow
        frmKomitenti.WindowState = FormWindowState.Normal
        frmKomitenti.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        frmKomitenti.SamoUnos = True
        Zadimi()
        If frmKomitenti.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The new row is only added when the dialog returned a row whose column 1 is
            ' non-empty. Otherwise it stays detached and is discarded.
            dtrKomitenti = dtKomitenti.NewRow
            dtrNoviKomitenti = frmKomitenti.PodaciOKomitentu
            If Not dtrNoviKomitenti Is Nothing Then
                If Len(dtrNoviKomitenti(1)) <> 0 Then
                    dtrKomitenti(0) = dtrNoviKomitenti(0)
                    dtrKomitenti(1) = dtrNoviKomitenti(1)
                    dtrKomitenti(2) = dtrNoviKomitenti(2)
                    dtrKomitenti(3) = dtrNoviKomitenti(3)
                    dtrKomitenti(4) = dtrNoviKomitenti(4)
                    dtrKomitenti(5) = dtrNoviKomitenti(5)
                    dtKomitenti.Rows.Add(dtrKomitenti)
                    ' Assigning the new key selects the client just added in leKomitent.
                    leKomitent.EditValue = dtrKomitenti(0)
                End If
            End If
        End If
        ' The returned row has already been read, so the dialog can be disposed. Razdimi closes
        ' the pairing opened by Zadimi before the dialog.
        frmKomitenti.Dispose()
        Razdimi()
        leKomitent.Select()
    End Sub

    ''' <summary>
    ''' Same flow as adding a client, but five columns are copied into dtPrevoznici and OtvoriVezu
    ''' is called before the dialog opens.
    ''' </summary>
    Private Sub btnNoviPrevnoznik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoviPrevnoznik.Click
        Dim frmPrevoznici As New frmPrevoznici
        Dim dtrPrevoznici As DataRow
        Dim dtrNoviPrevoznici As DataRow
        frmPrevoznici.WindowState = FormWindowState.Normal
        frmPrevoznici.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        frmPrevoznici.SamoUnos = True
        Zadimi()
        OtvoriVezu()
        If frmPrevoznici.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtrPrevoznici = dtPrevoznici.NewRow
            dtrNoviPrevoznici = frmPrevoznici.PodaciOPrevozniku
            If Not dtrNoviPrevoznici Is Nothing Then
                If Len(dtrNoviPrevoznici(1)) <> 0 Then
                    dtrPrevoznici(0) = dtrNoviPrevoznici(0)
                    dtrPrevoznici(1) = dtrNoviPrevoznici(1)
                    dtrPrevoznici(2) = dtrNoviPrevoznici(2)
                    dtrPrevoznici(3) = dtrNoviPrevoznici(3)
                    dtrPrevoznici(4) = dtrNoviPrevoznici(4)
                    dtPrevoznici.Rows.Add(dtrPrevoznici)
                    lePrevoznik.EditValue = dtrPrevoznici(0)
                End If
            End If
        End If
        frmPrevoznici.Dispose()
        Razdimi()
        lePrevoznik.Select()
    End Sub

    ''' <summary>
    ''' Same flow as adding a client, but only four columns are copied into dtRobe.
    ''' </summary>
    Private Sub btnNovaRoba_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovaRoba.Click
        Dim frmRobe As New frmRobe
        Dim dtrRoba As DataRow
        Dim dtrNovaRoba As DataRow
        frmRobe.WindowState = FormWindowState.Normal
        frmRobe.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        frmRobe.SamoUnos = True
        Zadimi()
        If frmRobe.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtrRoba = dtRobe.NewRow
            dtrNovaRoba = frmRobe.PodaciORobi
            If Not dtrNovaRoba Is Nothing Then
                If Len(dtrNovaRoba(1)) <> 0 Then
                    dtrRoba(0) = dtrNovaRoba(0)
                    dtrRoba(1) = dtrNovaRoba(1)
                    dtrRoba(2) = dtrNovaRoba(2)
                    dtrRoba(3) = dtrNovaRoba(3)
                    dtRobe.Rows.Add(dtrRoba)
                    leRoba.EditValue = dtrRoba(0)
                End If
            End If
        End If
		frmRobe.Dispose()
		Razdimi()
        leRoba.Select()
    End Sub

    Private Sub leKomitent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles leKomitent.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+Insert or Ctrl+Alt+Insert does not
        ' trigger the add.
        If e.KeyCode = Keys.Insert AndAlso e.Modifiers = Keys.Control Then
            btnNoviKomitent.PerformClick()
        End If
    End Sub
	
	Private Sub lePrevoznik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lePrevoznik.KeyDown
		If e.KeyCode = Keys.Insert AndAlso e.Modifiers = Keys.Control Then
			btnNoviPrevnoznik.PerformClick()
		End If
	End Sub
	
	Private Sub leRoba_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles leRoba.KeyDown
		If e.KeyCode = Keys.Insert AndAlso e.Modifiers = Keys.Control Then
			btnNovaRoba.PerformClick()
		End If
	End Sub
    ''' <summary>
    ''' Prints the current measurement only when both the header table and the detail table have at
    ''' least one row.
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        If dsMerenje.Tables(0).Rows.Count = 0 Then Exit Sub
        If dsMerenje.Tables(1).Rows.Count = 0 Then Exit Sub
        ' EndCurrentEdit pushes values still being edited in bound controls into the rows, so
        ' HasChanges sees them.
        BindingContext(dsMerenje.Tables(0)).EndCurrentEdit()
        BindingContext(dsMerenje.Tables(1)).EndCurrentEdit()
        If dsMerenje.HasChanges Then
            ' PerformClick does nothing on a disabled button, so save is enabled just for the call
            ' and then disabled again.
            btnSnimi.Enabled = True
            btnSnimi.PerformClick()
            btnSnimi.Enabled = False
        End If
        ' Table 0, row 0 holds the measurement id in column 1 and the year in column 0. The
        ' ordinal comes from column 2 of the first detail row.
        Dim intIdMerenja As Integer = dsMerenje.Tables(0).Rows(0)(1)
        Dim intGodina As Integer = dsMerenje.Tables(0).Rows(0)(0)
        Dim intRbMerenja As Integer = dsMerenje.Tables(1).Rows(0)(2)
        ' intVrsta is never assigned, so OdstampajMerenje receives 0.
        Dim intVrsta As Integer
        objMerenje.OdstampajMerenje(intIdMerenja, intGodina, intRbMerenja, intVrsta, False)
    End Sub
	
	Private Sub leIzborVozila_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles leIzborVozila.KeyDown
		' Ctrl+Delete on the vehicle lookup calls SnimiVozilaPoznateTare with True.
		If e.KeyCode = Keys.Delete AndAlso e.Modifiers = Keys.Control Then
			SnimiVozilaPoznateTare(True)
		End If
	End Sub
	
    ''' <summary>
    ''' Fills the driver's name and ID card number from the selected lookup row. If that row has no
    ''' vehicle number, objSifarnici.fncPoslednjiKamion supplies one based on the name.
    ''' </summary>
    Private Sub leIzborVozaca_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles leIzborVozaca.EditValueChanged
        Dim drvIzabranoVozilo As DataRowView
        Try
            drvIzabranoVozilo = CType(leIzborVozaca.GetSelectedDataRow, DataRowView)
        Catch ex As Exception
            drvIzabranoVozilo = Nothing
        End Try
        If IsNothing(drvIzabranoVozilo) Then
            txtImeIPrezime.Select()
        Else
            txtImeIPrezime.Text = drvIzabranoVozilo("PrezimeIIme")
            txtLKBroj.Text = drvIzabranoVozilo("LKBroj")
            If Len(drvIzabranoVozilo("BrojVozila")) = 0 Then
                ' The name must already be written to txtImeIPrezime, because that text is passed
                ' to the lookup.
                txtBrojVozila.Text = objSifarnici.fncPoslednjiKamion(txtImeIPrezime.Text)
            Else
                txtBrojVozila.Text = drvIzabranoVozilo("BrojVozila")
            End If
            ' Focus returns to the name box whether or not a driver was selected.
            txtImeIPrezime.Select()
        End If
    End Sub
End Class
