' Edits the list of scales: serial port settings, address, measuring range, location, external
' display and flags. On load, clsSifarnici and clsKorisnik fill the lookup tables that feed the
' drop-downs. Each editor is then bound to a column of dtVage, and the grid shows that same table.
' Edits are saved by the save button or when the form closes, and both first commit the pending
' edit. The serial-number button either asks the scale over its serial port or keeps a typed
' number in the registry value DevOptL under HKEY_CURRENT_USER\FM2.
Imports System.IO.Ports
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public Class frmPodesavanjeVaga
    Private dtVage As System.Data.DataTable
    Private dtModeliVaga As System.Data.DataTable
    Private dtParnost As System.Data.DataTable
    ''' <summary>
    ''' Created in PodesiKontrole, it supplies the table schemas, loads every table and saves
    ''' dtVage. It is disposed when the form closes.
    ''' </summary>
    Private oVage As clsSifarnici
    Private dtLokacije As System.Data.DataTable
    Private dtStopBitova As System.Data.DataTable
    Private dtEksterniDispleji As System.Data.DataTable

    ''' <summary>
    ''' The two flags passed to frmGlavna.IskljuciRibon are swapped depending on whether the form
    ''' was shown modally.
    ''' </summary>
    Private Sub frmPodesavanjeVaga_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        If Not IsNothing(oVage) Then oVage.Dispose()
        If Not IsNothing(dtVage) Then dtVage.Dispose()
        If Not IsNothing(dtModeliVaga) Then dtModeliVaga.Dispose()
        If Not IsNothing(dtParnost) Then dtParnost.Dispose()
        If Not IsNothing(dtLokacije) Then dtLokacije.Dispose()
        If Not IsNothing(dtStopBitova) Then dtStopBitova.Dispose()
        If Not IsNothing(dtEksterniDispleji) Then dtEksterniDispleji.Dispose()

        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If

    End Sub
    ''' <summary>
    ''' EndCurrentEdit pushes values still in the editors into the current row before saving. When
    ''' PristupBazi.SnimatiPromene returns False the form closes without saving. When the save
    ''' fails, Yes lets the form close and No cancels the close so the user can retry.
    ''' </summary>
    Private Sub frmPodesavanjeVaga_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Me.BindingContext.Item(dtVage).EndCurrentEdit()

        If PristupBazi.SnimatiPromene(dtVage) = False Then Exit Sub

        If oVage.fncSacuvajVage(dtVage) = False Then
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then
                Exit Sub
            Else
                e.Cancel = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' When the save fails, Yes discards every unsaved change in dtVage and No leaves the changes
    ''' pending with New unchanged. Re-enabling New after a save or a discard lets another blank row
    ''' be added, since NoviUnos disables it.
    ''' </summary>
    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click

        Me.BindingContext.Item(dtVage).EndCurrentEdit()

        If oVage.fncSacuvajVage(dtVage) = False Then
            If PristupBazi.PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then
                dtVage.RejectChanges()
                Me.btnNovi.Enabled = True
                Exit Sub
            Else
                Exit Sub
            End If

        Else

            Me.btnNovi.Enabled = True
        End If
    End Sub
    Private Sub frmPodesavanjeVaga_Load(sender As Object, e As EventArgs) Handles Me.Load

        PristupBazi.PrimeniJezik(Me, Me.LayoutPodaci, GridView1)
        PodesiKontrole()

    End Sub
    ''' <summary>
    ''' Lookup tables are loaded before they become data sources. All bindings are added before
    ''' fncUcitajVage loads the rows. The temporary clsKorisnik is disposed once the locations are
    ''' read, and dtLokacije stays with the form.
    ''' </summary>
    Private Sub PodesiKontrole()

        Dim k As clsKorisnik

        oVage = New clsSifarnici
        dtVage = oVage.SpisakVagaDatatable
        dtModeliVaga = oVage.ModeliVagaDatatable
        dtParnost = oVage.ParnostDatatable
        dtStopBitova = oVage.StopBitoviDatatable
        dtEksterniDispleji = oVage.EksterniDisplejiDatatable

        oVage.UcitajModeleVaga(dtModeliVaga)
        oVage.UcitajParnosti(dtParnost)
        oVage.UcitajStopBitove(dtStopBitova)
        oVage.UcitajEksterneDispleje(dtEksterniDispleji)

        k = New clsKorisnik
        dtLokacije = k.LokacijeVagaiPodacDatatable
        k.fncUcitajLokacije(dtLokacije)
        k.Dispose()

        With leLokacija.Properties
            .DisplayMember = "Opis"
            .ValueMember = "ID"
            .DataSource = dtLokacije
        End With

        With leModel.Properties
            .DisplayMember = "Opis"
            .ValueMember = "IDModela"
            .DataSource = dtModeliVaga
        End With

        With leParnost.Properties
            .DisplayMember = "Parnost"
            .ValueMember = "ID"
            .DataSource = dtParnost
        End With

        With txtBrojStopBitova.Properties
            .DisplayMember = "BrojBitova"
            .ValueMember = "ID"
            .DataSource = dtStopBitova
        End With

        ' These two editors take their lists straight from oVage with no display or value member.
        With txtBrojBitova.Properties

            .DataSource = oVage.BrojBitova
        End With

        With leModelGrid
            .DisplayMember = "Opis"
            .ValueMember = "IDModela"
            .DataSource = dtModeliVaga
        End With

        With leEksterniDisplej.Properties
            .DisplayMember = "Naziv"
            .ValueMember = "Sifra"
            .DataSource = dtEksterniDispleji
        End With

        With leBrzina.Properties
            .DataSource = oVage.BrzinaPorta
        End With

        ' The port list is read once, at load, so a port that appears later is not offered until
        ' the form is reopened.
        With lePort.Properties
            .DataSource = IO.Ports.SerialPort.GetPortNames
        End With

        ' Every binding uses dtVage as its source, so they share the one binding manager that
        ' BindingContext.Item(dtVage) returns in the other handlers.
        txtID.DataBindings.Add(New Binding("EditValue", dtVage, "Sifra"))
        txtNaziv.DataBindings.Add(New Binding("EditValue", dtVage, "Naziv"))
        leModel.DataBindings.Add(New Binding("EditValue", dtVage, "Model"))
        lePort.DataBindings.Add(New Binding("EditValue", dtVage, "Port"))
        leBrzina.DataBindings.Add(New Binding("EditValue", dtVage, "Brzina"))
        leParnost.DataBindings.Add(New Binding("EditValue", dtVage, "Parnost"))
        txtBrojBitova.DataBindings.Add(New Binding("EditValue", dtVage, "BrojBitova"))
        txtBrojStopBitova.DataBindings.Add(New Binding("EditValue", dtVage, "BrojStopBitova"))
        txtAdresaVage.DataBindings.Add(New Binding("EditValue", dtVage, "AdresaVage"))
        txtUzorkovanje.DataBindings.Add(New Binding("EditValue", dtVage, "Uzorkovanje"))
        txtMerniOpseg.DataBindings.Add(New Binding("EditValue", dtVage, "MerniOpsegOd"))
        txtOpsegDo.DataBindings.Add(New Binding("EditValue", dtVage, "MerniOpsegDo"))
        txtSN.DataBindings.Add(New Binding("EditValue", dtVage, "SerijskiBroj"))
        leLokacija.DataBindings.Add(New Binding("EditValue", dtVage, "Lokacija"))
        leEksterniDisplej.DataBindings.Add(New Binding("EditValue", dtVage, "EksterniDisplej"))
        chkDisplejSeKoristi.DataBindings.Add(New Binding("EditValue", dtVage, "UpotrebaDispleja"))
        chkAktivna.DataBindings.Add(New Binding("EditValue", dtVage, "Aktivna"))
        chkPretovar.DataBindings.Add(New Binding("EditValue", dtVage, "Pretovar"))

        grdVage.DataSource = dtVage
        oVage.fncUcitajVage(dtVage)

        ' Continuous mode is on whenever DevOptL exists, whatever its value.
        If IsNothing(Registry.GetValue("HKEY_CURRENT_USER\FM2", "DevOptL", Nothing)) Then
            chkKontinualan.Checked = False
        Else
            chkKontinualan.Checked = True
        End If

        ' An empty table gets a blank row so the form opens ready for input.
        If dtVage.Rows.Count = 0 Then NoviUnos()

    End Sub
    ''' <summary>
    ''' Appends an empty row to dtVage and disables New until the button save succeeds or its
    ''' changes are discarded.
    ''' </summary>
    Private Sub NoviUnos()

        Dim dr As DataRow

        dr = dtVage.NewRow
        dtVage.Rows.Add(dr)

        Me.btnNovi.Enabled = False

        txtNaziv.Select()

    End Sub
    ''' <summary>
    ''' Commits the edited value to the row as soon as one of these editors loses focus, so the
    ''' table holds it before any save.
    ''' </summary>
    Private Sub TxtNaziv_Validated(sender As Object, e As EventArgs) Handles txtNaziv.Validated, leModel.Validated, txtUzorkovanje.Validated, txtSN.Validated _
        , leParnost.Validated, leParnost.Validated, txtMerniOpseg.Validated, leBrzina.Validated, lePort.Validated, txtBrojBitova.Validated, txtBrojStopBitova.Validated, txtAdresaVage.Validated

        Me.BindingContext.Item(dtVage).EndCurrentEdit()

    End Sub
    Private Sub btnNovi_Click(sender As Object, e As EventArgs) Handles btnNovi.Click

        NoviUnos()

    End Sub
    ''' <summary>
    ''' Only after confirmation is the focused row deleted from the table. Nothing is written to the
    ''' database here.
    ''' </summary>
    Private Sub grdVage_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdVage.PreviewKeyDown

        If e.KeyCode = Keys.Delete Then

            If PristupBazi.PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", PristupBazi.VrstaPoruke.Pitanje) = DialogResult.Yes Then

                GridView1.DeleteRow(GridView1.FocusedRowHandle)
            End If

        End If

    End Sub
    ''' <summary>
    ''' In continuous mode the serial number is typed by hand and stored in the registry, and the
    ''' port is not used. Otherwise the stored value is removed, with any error ignored (for example
    ''' when the key or value does not exist). Holding Ctrl and Shift fills in "UnknownID" without
    ''' querying, and the normal path asks the scale over its serial port.
    ''' </summary>
    Private Sub btnSerijskiBroj_Click(sender As Object, e As EventArgs) Handles btnSerijskiBroj.Click

        Dim strPom As String
        Dim sp As System.IO.Ports.SerialPort
        Dim strAdresaVage As String
        Dim k As DialogResult

        If chkKontinualan.Checked Then
            If Len(txtSN.Text) = 0 Then
                MessageBox.Show("Niste uneli serijski broj.", "Nedostaje podatak", MessageBoxButtons.OK)
                txtSN.Select()
                Exit Sub
            Else
                Registry.SetValue("HKEY_CURRENT_USER\FM2", "DevOptL", CStr(txtSN.Text))
            End If
        Else

            Try
                With My.Computer.Registry.CurrentUser.OpenSubKey("FM2", True)
                    .DeleteValue("DevOptL")
                    .Close()
                End With
            Catch ex As System.Exception

            End Try

            If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then

                txtSN.Text = "UnknownID"
                Exit Sub

            End If

            strPom = String.Empty

            sp = New SerialPort

            ' A one-character address is padded to two, so "5" becomes "05" and the command sent
            ' is "05SN". An empty address sends just "SN".
            If Len(txtAdresaVage.Text) = 0 Then
                strAdresaVage = String.Empty
            Else
                If Len(txtAdresaVage.Text) = 1 Then
                    strAdresaVage = String.Format("0{0}", txtAdresaVage.Text)
                Else
                    strAdresaVage = txtAdresaVage.Text
                End If
            End If

            ' A bad setting ends here with a message. Examples are an empty port name, a
            ' non-numeric speed, or a stop-bit or parity value that matches no enum name or number
            ' (names are compared case-insensitively). Data bits are always 8, whatever
            ' txtBrojBitova holds.
            Try

                With sp
                    .PortName = lePort.Text
                    .BaudRate = leBrzina.Text
                    .StopBits = System.Enum.Parse(GetType(System.IO.Ports.StopBits), CStr(txtBrojStopBitova.EditValue), True)
                    .DataBits = 8
                    .Parity = System.Enum.Parse(GetType(System.IO.Ports.Parity), CStr(leParnost.EditValue), True)
                    .WriteTimeout = 1000
                    .ReadTimeout = 1000

                End With

            Catch ex As Exception

                k = PristupBazi.PrikaziPoruku(114, 115, "Parametri za serijski port nisu dobro uneti.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                lePort.Select()
                Exit Sub

            End Try

            Try

                sp.Open()


                ' WriteLine adds the port's NewLine after the explicit CrLf. The 300 ms pause
                ' gives the scale time to answer. ReadLine then waits up to 1000 ms for a line,
                ' and carriage returns are stripped from it.
                sp.WriteLine(strAdresaVage & "SN" & vbCrLf)
                Threading.Thread.Sleep(300)

                strPom = sp.ReadLine().Replace(vbCr, "")

                sp.Close()



            Catch ex As Exception
                ' A failure is only logged. strPom keeps what was read before the error, usually
                ' empty, so the field may be cleared.
                PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "frmPodesavanjeVage - btnSerijskiBroj_Click")

            Finally
                sp.Dispose()

            End Try

            ' With an address, the first two characters of the reply are dropped to match the
            ' two-character prefix: "05ABC123" becomes "ABC123".
            If Len(strAdresaVage) <> 0 Then
                If Len(strPom) <> 0 Then strPom = Mid(strPom, 3)
            End If

            ' Because txtSN is bound to SerijskiBroj, the value reaches the row on the next
            ' EndCurrentEdit.
            txtSN.Text = strPom

        End If

    End Sub

    ''' <summary>
    ''' A right-click clears the external display, leaving the bound column without a value.
    ''' </summary>
    Private Sub leEksterniDisplej_MouseClick(sender As Object, e As MouseEventArgs) Handles leEksterniDisplej.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then 'if it is right mouse button click
            leEksterniDisplej.ClosePopup()  'close dropdown
            leEksterniDisplej.EditValue = Nothing 'Deselect a value
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the label clears the serial number, even while the field is read-only.
    ''' </summary>
    Private Sub lblSN_DoubleClick(sender As Object, e As EventArgs) Handles lblSN.DoubleClick
        txtSN.Text = ""
    End Sub

    ''' <summary>
    ''' The serial number can be typed only in continuous mode. Otherwise it is filled by the port
    ''' query.
    ''' </summary>
    Private Sub chkKontinualan_CheckedChanged(sender As Object, e As EventArgs) Handles chkKontinualan.CheckedChanged
        If chkKontinualan.Checked Then
            txtSN.ReadOnly = False
        Else
            txtSN.ReadOnly = True
        End If
    End Sub
End Class
