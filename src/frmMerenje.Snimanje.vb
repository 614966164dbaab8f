' Runs the weighing form's saving flow. The timer copies the active scale's reading and stability
' from frmGlavna into lblVaga, and btnSnimi_Click checks that reading, fills the rows of dsMerenje
' and stores them through objMerenje. The vehicle lookup either lists started weighings, whose
' first-weighing data PopuniPodatkeSaPrvogMerenja loads, or lists vehicles with a known tare,
' which SnimiVozilaPoznateTare keeps in tblVozila. Closing the form ends pending edits and saves
' through the same button handler. Option Compare Text makes every string comparison here
' case-insensitive, so "da" also counts as stable.
Option Compare Text

Imports System
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils

Partial Public Class frmMerenje
    Inherits frmOsnovna

#Region "Procedure"
    ''' <summary>
    ''' Binds leIzborVozila either to started weighings (value RedniBroj) or to known vehicles
    ''' (value ID). Captions are set by column position, so they depend on the column order of the
    ''' table objMerenje fills. A localized phrase replaces a default caption only when it is not
    ''' empty.
    ''' </summary>
    Private Sub PodesiSpisakVozila(ByVal blnZapocetaMerenja As Boolean)
        If blnZapocetaMerenja Then
            dtRegistracije = objMerenje.PocetaMerenja
            objMerenje.UcitajPocetaMerenja(dtRegistracije)
            leIzborVozila.Properties.DataSource = dtRegistracije
            leIzborVozila.Properties.DisplayMember = "RegistarskaOznaka"
            leIzborVozila.Properties.ValueMember = "RedniBroj"
            leIzborVozila.Properties.PopupFormMinSize = New System.Drawing.Size(500, 0)
            'dodavanje kolona u listu radi lakse orijentacije
            leIzborVozila.Properties.ForceInitialize()
            leIzborVozila.Properties.PopulateColumns()
            leIzborVozila.Properties.Columns(0).Caption = "Broj merenja"
            leIzborVozila.Properties.Columns(1).Caption = "Broj vozila"
            leIzborVozila.Properties.Columns(2).Caption = "Datum i vreme"
            leIzborVozila.Properties.Columns(3).Caption = "Vaga"
            leIzborVozila.Properties.Columns(4).Caption = "Godina"
            leIzborVozila.Properties.Columns(5).Visible = False 'broj druge vage se ne prikazuje
            If fncPrimenitiLokalizaciju() Then
                Dim strBrojMerenja As String = fncFrazaPoIdju(45)
                Dim strBrojVozila As String = fncFrazaPoIdju(89)
                Dim strDatumIVreme As String = fncFrazaPoIdju(104)
                Dim strVaga As String = fncFrazaPoIdju(169)
                Dim strGodina As String = fncFrazaPoIdju(170)
                If Len(strBrojMerenja) <> 0 Then leIzborVozila.Properties.Columns(0).Caption = strBrojMerenja
                If Len(strBrojVozila) <> 0 Then leIzborVozila.Properties.Columns(1).Caption = strBrojVozila
                If Len(strDatumIVreme) <> 0 Then leIzborVozila.Properties.Columns(2).Caption = strDatumIVreme
                If Len(strVaga) <> 0 Then leIzborVozila.Properties.Columns(3).Caption = strVaga
                If Len(strGodina) <> 0 Then leIzborVozila.Properties.Columns(4).Caption = strGodina
            End If
        Else
            dtRegistracije = objMerenje.Vozila
            objMerenje.UcitajVozila(dtRegistracije)
            leIzborVozila.Properties.DataSource = dtRegistracije
            leIzborVozila.Properties.DisplayMember = "RegistarskaOznaka"
            leIzborVozila.Properties.ValueMember = "ID"
            'dodavanje kolona u listu radi lakse orijentacije
            leIzborVozila.Properties.ForceInitialize()
            leIzborVozila.Properties.PopulateColumns()
            leIzborVozila.Properties.Columns(0).Caption = "ID"
            leIzborVozila.Properties.Columns(1).Caption = "Broj vozila"
            leIzborVozila.Properties.Columns(2).Caption = "Poznata tara"
            If fncPrimenitiLokalizaciju() Then
                Dim strID As String = fncFrazaPoIdju(45)
                Dim strBrojVozila As String = fncFrazaPoIdju(89)
                Dim strPoznataTara As String = fncFrazaPoIdju(93)
                If Len(strID) <> 0 Then leIzborVozila.Properties.Columns(0).Caption = strID
                If Len(strBrojVozila) <> 0 Then leIzborVozila.Properties.Columns(1).Caption = strBrojVozila
                If Len(strPoznataTara) <> 0 Then leIzborVozila.Properties.Columns(2).Caption = strPoznataTara
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the vehicle picker and puts the cursor back in txtImeIPrezime.
    ''' </summary>
    Private Sub DrugoMerenje()
        lcIzborVozila.Visibility = LayoutVisibility.Always
        txtImeIPrezime.Select()
    End Sub

    ''' <summary>
    ''' Clears dsMerenje only when table 0 has rows. For kind 3 the rows come later from the picked
    ''' vehicle. Otherwise one blank row per table is added, with number columns zeroed and column 4
    ''' set to the current kind.
    ''' </summary>
    Private Sub NovoMerenje()
        If dsMerenje.Tables(0).Rows.Count <> 0 Then dsMerenje.Clear()
        If intVrstaMerenje = 3 Then
            ' Detaches the handler while the value is cleared, so the reset does not load
            ' first-weighing data for an empty selection.
            RemoveHandler leIzborVozila.EditValueChanged, New System.EventHandler(AddressOf leIzborVozila_EditValueChanged)
            leIzborVozila.EditValue = vbNullString
            AddHandler leIzborVozila.EditValueChanged, New System.EventHandler(AddressOf leIzborVozila_EditValueChanged)
        Else
            Dim drNovoMerenje As DataRow = dsMerenje.Tables(0).NewRow()
            Dim drNovoMerenjeRobe As DataRow = dsMerenje.Tables(1).NewRow()
            drNovoMerenje(1) = 0
            drNovoMerenjeRobe(1) = 0
            drNovoMerenjeRobe(2) = 0
            drNovoMerenjeRobe(4) = intVrstaMerenje
            dsMerenje.Tables(0).Rows.Add(drNovoMerenje)
            dsMerenje.Tables(1).Rows.Add(drNovoMerenjeRobe)
        End If
    End Sub

#End Region

#Region "Metode forme"


    ''' <summary>
    ''' dtRegistracije and dtVozaci can still be Nothing here, so only those two are checked before
    ''' Dispose. The ribbon call's arguments depend on whether the form was shown modally.
    ''' </summary>
    Private Sub frmMerenje_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        dtTipoviMerenja.Dispose()
        dtKomitenti.Dispose()
        dtPrevoznici.Dispose()
        dtRobe.Dispose()
        If Not (dtRegistracije Is Nothing) Then dtRegistracije.Dispose()
        dsMerenje.Dispose()
        objMerenje.Dispose()
        objSifarnici.Dispose()
        If Not IsNothing(dtVozaci) Then dtVozaci.Dispose()
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer so lblVaga holds still while the closing save reads it. blnZatvaraLiSeForma
    ''' tells btnSnimi_Click to skip the post-save vehicle and button updates. If SnimatiPromene
    ''' returns False, the form closes without saving.
    ''' </summary>
    Private Sub frmMerenje_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        tmrOsvezavanje.Enabled = False
        BindingContext.Item(dsMerenje.Tables(0)).EndCurrentEdit()
        BindingContext.Item(dsMerenje.Tables(1)).EndCurrentEdit()
        blnZatvaraLiSeForma = True
        If Not SnimatiPromene(dsMerenje) Then Exit Sub
        btnSnimi.Enabled = True
        btnSnimi.PerformClick()
        ' Changes are still pending after a rejected or failed save. Closing is then cancelled and
        ' the scale is switched back on through UkljuciVagu. Answering Yes to the failure question
        ' calls RejectChanges, which clears HasChanges and lets the close go ahead.
        If dsMerenje.HasChanges Then
            e.Cancel = True
            blnZatvaraLiSeForma = False
            UkljuciVagu()
            Exit Sub
        End If
        ' Detaches this handler first so the second Close does not run the save again.
        RemoveHandler Me.Closing, AddressOf Me.frmMerenje_Closing
        Me.Close()
    End Sub

#End Region

#Region "Dugmici"
    ''' <summary>
    ''' Saves the current weighing. It reads the weight from txtIzmereno (manual) or from lblVaga,
    ''' rejects zero, an unstable (red) reading or a reading outside the scale's range, then fills
    ''' the rows and calls SacuvajMerenje. Any failed check exits with dsMerenje still holding
    ''' changes, which the closing handler relies on.
    ''' </summary>
    Private Sub btnSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSnimi.Click

        Dim intNovaVrednost As Integer
        Dim intBrojPostojecegMerenjaRobe As Integer
        Dim singVrednostPoznateTare As Single
        Dim singVrednostTezineAmbalaze As Single
        Dim intPrvaMasaRegistrovanogVozila As Integer

        BindingContext.Item(dsMerenje.Tables(0)).EndCurrentEdit()
        BindingContext.Item(dsMerenje.Tables(1)).EndCurrentEdit()
        If dsMerenje.HasChanges Then
            If blnRucnoMerenje Then
                If IsNumeric(txtIzmereno.Text) Then
                    ' The text has passed IsNumeric, so the implicit conversion works; a decimal
                    ' such as "12.6" is rounded to an integer, here 13.
                    intNovaVrednost = txtIzmereno.Text
                Else
                    txtImeIPrezime.Select()
                    Exit Sub
                End If
            Else
                ' lblVaga reads "Pretovar" on overload, which is not numeric, so an overloaded
                ' reading is refused here.
                If IsNumeric(lblVaga.Text) Then
                    intNovaVrednost = lblVaga.Text
                Else
                    PrikaziPoruku(225, 38, "Merenje ne može biti snimljeno.", "Snimanje", PristupBazi.VrstaPoruke.Informacija)
                    txtImeIPrezime.Select()
                    Exit Sub
                End If
            End If
            If intNovaVrednost = 0 Then
                PrikaziPoruku(202, 38, "Merenje ne može biti snimljeno. Težina je nula (0).", "Snimanje", PristupBazi.VrstaPoruke.Informacija)
                Exit Sub
            ElseIf lblVaga.ForeColor = Color.Red Then
                PrikaziPoruku(225, 38, "Merenje ne može biti snimljeno. Vaga nije stabilna.", "Snimanje", PristupBazi.VrstaPoruke.Informacija)
                Exit Sub
            Else
                If intVrstaMerenje = 2 Then
                    If Len(txtBrojVozila.Text) = 0 Then
                        PrikaziPoruku(203, 38, "Za prvo merenje morate uneti registraciju vozila.", "Snimanje", PristupBazi.VrstaPoruke.Informacija)
                        Exit Sub
                    End If
                End If
                If IsNumeric(txtPoznataTara.Text) Then singVrednostPoznateTare = txtPoznataTara.EditValue
                If IsNumeric(txtTezinaAmbalaze.Text) Then singVrednostTezineAmbalaze = txtTezinaAmbalaze.EditValue
                ' Columns 11 and 12 of the active scale row are the inclusive lower and upper
                ' limits. With limits 500 and 60000, a reading of 480 is refused. A manual entry
                ' outside the range exits without any message.
                If blnKoristiLiSeOpseg Then
                    If intNovaVrednost >= CInt(dtrAktivnaVagaPodaci(11)) AndAlso intNovaVrednost <= CInt(dtrAktivnaVagaPodaci(12)) Then
                        'OK
                    Else
                        If Not blnRucnoMerenje Then
                            PrikaziPoruku(123, 38, "Izmerena težina nije u dozvoljenom opsegu.", "Snimanje", PristupBazi.VrstaPoruke.Informacija)
                        End If
                        Exit Sub
                    End If
                End If
            End If

            'Provera da li je ovo drugo ili neko kasnije merenje robe
            If intBrojMerenjaProsledjen <> 0 Then
                'nothing to do
            ElseIf intVrstaMerenje = 3 Then
                'kod povezivanja ne validiraj ovo polje
            Else
                ' txtBrojMerenja is 0 for a weighing that has no number yet.
                ' objMerenje.fncNarednoMerenje then supplies the next number. Both branches write
                ' the number into column 1 of both tables and the active scale's column 0 into
                ' column 11 of table 1.
                If Len(txtBrojMerenja.Text) = 0 Then
                    PrikaziPoruku(204, 115, "Nema podataka o prvom merenju. Snimanje se prekida.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                    Exit Sub
                End If
                intBrojPostojecegMerenjaRobe = txtBrojMerenja.Text
                If intBrojPostojecegMerenjaRobe = 0 Then
                    intBrojPostojecegMerenjaRobe = objMerenje.fncNarednoMerenje
                    dsMerenje.Tables(0).Rows(0).Item(1) = intBrojPostojecegMerenjaRobe
                    dsMerenje.Tables(1).Rows(0).Item(1) = intBrojPostojecegMerenjaRobe
                    dsMerenje.Tables(1).Rows(0).Item(11) = dtrAktivnaVagaPodaci(0)
                Else
                    dsMerenje.Tables(0).Rows(0).Item(1) = intBrojPostojecegMerenjaRobe
                    dsMerenje.Tables(1).Rows(0).Item(1) = intBrojPostojecegMerenjaRobe
                    dsMerenje.Tables(1).Rows(0).Item(11) = dtrAktivnaVagaPodaci(0)
                End If
            End If
            ' Column 13 of table 1 gets the first value of frmGlavna.PrijavaNaProgram.
            dsMerenje.Tables(1).Rows(0).Item(13) = frmGlavna.PrijavaNaProgram(0)

            If intVrstaMerenje <> 2 Then
                'dok je prvo merenje dodaj podatke u tabelu tblMerenja
                dsMerenje.Tables(0).Rows(0).Item(10) = True
                'upisivanje neto mase
                If singVrednostPoznateTare + singVrednostTezineAmbalaze <> 0 Then dsMerenje.Tables(1).Rows(0).Item(14) = intNovaVrednost - (singVrednostPoznateTare + singVrednostTezineAmbalaze)
            End If
            ' Column 11 of table 0 records whether the weight was entered manually.
            dsMerenje.Tables(0).Rows(0).Item(11) = blnRucnoMerenje
            If intVrstaMerenje = 3 Then
                ' For kind 3 the first mass comes from the loaded first weighing. When it is 0
                ' there is nothing to subtract from, so saving stops.
                intPrvaMasaRegistrovanogVozila = txtPrvoMerenjeMasa.EditValue
                If intPrvaMasaRegistrovanogVozila = 0 Then
                    PrikaziPoruku(204, 115, "Nema podataka o prvom merenju. Snimanje se prekida.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                    Exit Sub
                Else
                    dsMerenje.Tables(1).Rows(0).Item(3) = TrenutniDatumIVreme(Now)
                    If blnSaPregleda Then
                        'u slucaju merenja sa pregleda vraticemo izvornu vrstu merenja na pregledu
                    Else
                        dsMerenje.Tables(1).Rows(0).Item(4) = intVrstaMerenje
                        dsMerenje.Tables(1).Rows(0).Item(11) = dtrAktivnaVagaPodaci(0)
                    End If
                    ' Math.Abs covers a second weighing that is heavier or lighter than the first.
                    ' For example, reading 12000 and first mass 30000 with 200 packaging give
                    ' 18000 - 200 = 17800.
                    dsMerenje.Tables(1).Rows(0).Item(14) = Math.Abs(intNovaVrednost - intPrvaMasaRegistrovanogVozila) - (singVrednostPoznateTare + singVrednostTezineAmbalaze)
                End If
            Else
                ' Kinds other than 3 mark column 2 as 1; rows built for kind 3 carry 2 there.
                dsMerenje.Tables(1).Rows(0).Item(2) = 1
                dsMerenje.Tables(1).Rows(0).Item(3) = TrenutniDatumIVreme(Now)
            End If
            dsMerenje.Tables(1).Rows(0).Item(9) = intNovaVrednost
            ' If the save fails, Yes discards every pending edit. No keeps the changes so the user
            ' can press the button again.
            If Not objMerenje.SacuvajMerenje(dsMerenje) Then
                If PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = vbYes Then
                    dsMerenje.RejectChanges()
                Else
                    'nastavi unos
                End If
            Else
                ' The main window shows how many weighings are left open.
                Dim dtOtvorena As DataTable = objMerenje.PocetaMerenja
                objMerenje.UcitajPocetaMerenja(dtOtvorena)
                frmGlavna.Otvorenih = dtOtvorena.Rows.Count
                ' Skipped during closing. Otherwise a known tare is stored, the started-weighings
                ' list is reloaded for kind 3, and the buttons switch to the saved state that
                ' btnNovi_Click reverses.
                If Not blnZatvaraLiSeForma Then
                    SnimiVozilaPoznateTare(False)
                    If intVrstaMerenje = 3 Then objMerenje.UcitajPocetaMerenja(dtRegistracije)
                    If blnSaPregleda Then
                        'u slucaju merenja sa pregleda vraticemo izvornu vrstu merenja na pregledu
                    Else
                        btnSnimi.Enabled = False
                        btnStampa.Enabled = True
                        btnNovi.Enabled = True
                    End If
                End If
            End If
        Else
            PrikaziPoruku(205, 115, "Nema podataka za snimanje.", "Greška", PristupBazi.VrstaPoruke.Informacija)
        End If
        txtImeIPrezime.Select()

    End Sub

    ''' <summary>
    ''' Keeps tblVozila in step with the tare typed for kind 4. It needs a registration and a
    ''' numeric tare. Rows.Find requires dtRegistracije to have a primary key, and the registration
    ''' text is used as the key value. After each successful command dtRegistracije is reloaded, so
    ''' the next lookup sees the change. Errors are only logged.
    ''' </summary>
    Private Sub SnimiVozilaPoznateTare(ByVal blnBrisanje As Boolean)
        If intVrstaMerenje <> 4 Then Exit Sub
        Dim strRegistarskaOznaka As String = txtBrojVozila.Text
        If Len(strRegistarskaOznaka) = 0 Then Exit Sub
        Dim singTara As Single
        If IsNumeric(txtPoznataTara.Text) Then
            singTara = txtPoznataTara.Text
        Else
            Exit Sub
        End If
        Dim drVozilo As DataRow = dtRegistracije.Rows.Find(strRegistarskaOznaka)
        ' When deleting, a registration that is not in the list means there is nothing to remove.
        If blnBrisanje Then
            If IsNothing(drVozilo) Then Exit Sub
            Dim intID As Integer
            intID = drVozilo.Item(0)
            Dim query As New OleDbCommand
            query.Connection = cnDoBaze
            query.CommandText = "DELETE FROM tblVozila WHERE ID = ?;"
            query.Parameters.AddWithValue("?", intID)
            Using query
                Try
                    query.ExecuteNonQuery()
                    objMerenje.UcitajVozila(dtRegistracije)
                Catch ex As OleDbException
                    UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                Catch ex As Exception
                    UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                End Try
            End Using
        Else
            If IsNothing(drVozilo) Then
                ' A new vehicle is added only with a nonzero tare; its ID comes from
                ' fncNaredniBroj on tblVozila.
                If singTara = 0 Then Exit Sub
                Dim intNoviIDVozila As Integer = fncNaredniBroj("tblVozila", "ID")
                Dim query As New OleDbCommand
                query.Connection = cnDoBaze
                query.CommandText = "INSERT INTO tblVozila (ID, RegistarskaOznaka, Tezina) VALUES (?, ?, ?);"
                query.Parameters.AddWithValue("?", intNoviIDVozila)
                query.Parameters.AddWithValue("?", strRegistarskaOznaka)
                query.Parameters.AddWithValue("?", CStr(singTara))
                Using query
                    Try
                        query.ExecuteNonQuery()
                        objMerenje.UcitajVozila(dtRegistracije)
                    Catch ex As OleDbException
                        UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                    Catch ex As Exception
                        UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                    End Try
                End Using
            ElseIf singTara = CType(drVozilo.Item(2), Single) Then
                'ovo vozilo nije menjalo tezinu - ostavi je kakva jeste
            Else
                ' The stored tare (column 2) differs from the typed one, so the row with that ID
                ' is updated.
                Dim intIDVozila As Integer = drVozilo.Item(0)
                Dim query As New OleDbCommand
                query.Connection = cnDoBaze
                query.CommandText = "UPDATE tblVozila SET " _
                                    & "RegistarskaOznaka = ?, " _
                                    & "Tezina = ?" _
                                    & " WHERE ID = ?;"
                query.Parameters.AddWithValue("?", strRegistarskaOznaka)
                query.Parameters.AddWithValue("?", CStr(singTara))
                query.Parameters.AddWithValue("?", intIDVozila)
                Using query
                    Try
                        query.ExecuteNonQuery()
                        objMerenje.UcitajVozila(dtRegistracije)
                    Catch ex As OleDbException
                        UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                    Catch ex As Exception
                        UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "frmMerenje - DodajVoziloUBazu")
                    End Try
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a fresh weighing and flips the buttons back to the editing state: only save is
    ''' enabled.
    ''' </summary>
    Private Sub btnNovi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNovi.Click
        NovoMerenje()
        btnNovi.Enabled = False
        btnStampa.Enabled = False
        btnSnimi.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the zero command through frmGlavna and returns focus to the name field.
    ''' </summary>
    Private Sub btnNula_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNula.Click

        frmGlavna.Nula()
        txtImeIPrezime.Select()

    End Sub

    ''' <summary>
    ''' Sends the tare command through frmGlavna and returns focus to the name field.
    ''' </summary>
    Private Sub btnTara_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTara.Click

        frmGlavna.Tara()
        txtImeIPrezime.Select()

    End Sub

    ''' <summary>
    ''' Sends the reset command through frmGlavna and returns focus to the name field.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click

        frmGlavna.Reset()
        txtImeIPrezime.Select()

    End Sub

    ''' <summary>
    ''' For kind 3, the selected row's columns 0 and 4 (captioned Broj merenja and Godina) identify
    ''' the first weighing to load. The temporary dataset is disposed once its values are copied
    ''' into dsMerenje. For kind 4, the registration and the Tezina column are copied into the text
    ''' boxes.
    ''' </summary>
    Private Sub leIzborVozila_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles leIzborVozila.EditValueChanged
        Dim dsPrvoMerenje As DataSet
        Dim drVozilo As DataRowView

        If intVrstaMerenje = 3 Then
            drVozilo = leIzborVozila.GetSelectedDataRow
            dsPrvoMerenje = objMerenje.MerenjeDataset
            objMerenje.UcitajPodatkeOPrvomMerenju(drVozilo.Item(0), drVozilo.Item(4), dsPrvoMerenje)
            If dsPrvoMerenje.Tables(1).Rows.Count = 0 Then
                PrikaziPoruku(204, 115, "Nema podataka o prvom merenju. Snimanje se prekida.", "Greška", PristupBazi.VrstaPoruke.Informacija)
            Else
                PopuniPodatkeSaPrvogMerenja(dsPrvoMerenje)
            End If
            dsPrvoMerenje.Dispose()
        ElseIf intVrstaMerenje = 4 Then
            If Len(leIzborVozila.Text) <> 0 Then
                txtBrojVozila.Text = leIzborVozila.Text
                txtPoznataTara.Text = leIzborVozila.GetColumnValue("Tezina").ToString
            End If
        Else
            'greska
        End If

    End Sub

#End Region

#Region "Funkcije"

    ''' <summary>
    ''' Rebuilds dsMerenje from the loaded first weighing. Header columns 0 to 9 and 11 are copied,
    ''' and column 10 is left for btnSnimi_Click to set.
    ''' </summary>
    Private Sub PopuniPodatkeSaPrvogMerenja(ByVal dsPrvoMerenje As DataSet)
        dsMerenje.Clear()
        Dim dtrMerenje As DataRow = dsMerenje.Tables(0).NewRow()
        Dim dtrMerenjeDruga As DataRow = dsMerenje.Tables(1).NewRow()
        Dim dtrMerenjeTreca As DataRow = dsMerenje.Tables(2).NewRow()
        dtrMerenje(0) = dsPrvoMerenje.Tables(0).Rows(0).Item(0)
        dtrMerenje(1) = dsPrvoMerenje.Tables(0).Rows(0).Item(1)
        dtrMerenje(2) = dsPrvoMerenje.Tables(0).Rows(0).Item(2)
        dtrMerenje(3) = dsPrvoMerenje.Tables(0).Rows(0).Item(3)
        dtrMerenje(4) = dsPrvoMerenje.Tables(0).Rows(0).Item(4)
        dtrMerenje(5) = dsPrvoMerenje.Tables(0).Rows(0).Item(5)
        dtrMerenje(6) = dsPrvoMerenje.Tables(0).Rows(0).Item(6)
        dtrMerenje(7) = dsPrvoMerenje.Tables(0).Rows(0).Item(7)
        dtrMerenje(8) = dsPrvoMerenje.Tables(0).Rows(0).Item(8)
        dtrMerenje(9) = dsPrvoMerenje.Tables(0).Rows(0).Item(9)
        dtrMerenje(11) = dsPrvoMerenje.Tables(0).Rows(0).Item(11)
        ' Table 2 gets columns 3, 6, 9 and 12 of the first weighing's row in table 1.
        dtrMerenjeTreca(0) = dsPrvoMerenje.Tables(1).Rows(0).Item(3)
        dtrMerenjeTreca(1) = dsPrvoMerenje.Tables(1).Rows(0).Item(6)
        dtrMerenjeTreca(2) = dsPrvoMerenje.Tables(1).Rows(0).Item(9)
        dtrMerenjeTreca(3) = dsPrvoMerenje.Tables(1).Rows(0).Item(12)
        dsMerenje.Tables(0).Rows.Add(dtrMerenje)
        dsMerenje.Tables(2).Rows.Add(dtrMerenjeTreca)
        ' Accepting here marks the header and table 2 rows as unchanged. The table 1 row added
        ' afterwards stays Added, so HasChanges is true and btnSnimi_Click will save it; later
        ' edits to the header row then count as modifications.
        dsMerenje.AcceptChanges()
        dtrMerenjeDruga(0) = dsPrvoMerenje.Tables(1).Rows(0).Item(0)
        dtrMerenjeDruga(1) = dsPrvoMerenje.Tables(1).Rows(0).Item(1)
        ' Column 2 is set to 2 for this row, where the other path in btnSnimi_Click writes 1.
        dtrMerenjeDruga(2) = 2
        dtrMerenjeDruga(4) = dsPrvoMerenje.Tables(1).Rows(0).Item(4)
        dtrMerenjeDruga(5) = dsPrvoMerenje.Tables(1).Rows(0).Item(5)
        dtrMerenjeDruga(6) = dsPrvoMerenje.Tables(1).Rows(0).Item(6)
        dtrMerenjeDruga(7) = dsPrvoMerenje.Tables(1).Rows(0).Item(7)
        dtrMerenjeDruga(8) = dsPrvoMerenje.Tables(1).Rows(0).Item(8)
        dsMerenje.Tables(1).Rows.Add(dtrMerenjeDruga)
    End Sub

#End Region

    ''' <summary>
    ''' Copies the active scale's weight and stability into lblVaga each tick. Only "Da" counts as
    ''' stable, shown lime for scale 1 and yellow for scale 2; anything else is red, which
    ''' btnSnimi_Click refuses.
    ''' </summary>
    Private Sub tmrOsvezavanje_Tick(sender As System.Object, e As System.EventArgs) Handles tmrOsvezavanje.Tick

        If blnAktivnaVagajedan Then
            intTezina = frmGlavna.TezinaVaga1
            strStabilnost = frmGlavna.StabilnostVaga1
            ' Only scale 1 checks for "NeP"; the non-numeric text "Pretovar" also blocks saving.
            If strStabilnost = "NeP" Then
                lblVaga.Text = "Pretovar"
            Else
                lblVaga.Text = intTezina.ToString
            End If
            If strStabilnost = "Da" Then
                lblVaga.ForeColor = Color.Lime
            Else
                lblVaga.ForeColor = Color.Red
            End If
        Else
            intTezina = frmGlavna.TezinaVaga2
            strStabilnost = frmGlavna.StabilnostVaga2
            lblVaga.Text = intTezina.ToString
            If strStabilnost = "Da" Then
                lblVaga.ForeColor = Color.Yellow
            Else
                lblVaga.ForeColor = Color.Red
            End If
        End If
        Select Case intVrstaMerenje
            Case 3
                ' Shows a preview of the net value while weighing. For kind 3 the packaging is
                ' inside the absolute value: reading 12000, first mass 30000 and packaging 200
                ' show |12000 - 30000 - 200| = 18200.
                If IsNumeric(lblVaga.Text) AndAlso IsNumeric(txtPrvoMerenjeMasa.Text) AndAlso IsNumeric(txtTezinaAmbalaze.Text) Then
                    txtNazivIOpseg.Text = "Neto: " & _
                        Math.Abs(CInt(lblVaga.Text) - CInt(txtPrvoMerenjeMasa.Text) - CInt(txtTezinaAmbalaze.Text))
                End If
            Case 4
                If IsNumeric(lblVaga.Text) AndAlso IsNumeric(txtPoznataTara.Text) AndAlso IsNumeric(txtTezinaAmbalaze.Text) Then
                    ' For kind 4 there is no absolute value: reading 25000, tare 9000 and
                    ' packaging 150 show 15850, and a reading below the tare shows a negative
                    ' number.
                    txtNazivIOpseg.Text = "Neto: " & CInt(lblVaga.Text) - CInt(txtPoznataTara.Text) - CInt(txtTezinaAmbalaze.Text)
                End If
            Case Else
                txtNazivIOpseg.Text = ""
        End Select

    End Sub
End Class
