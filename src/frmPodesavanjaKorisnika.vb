' Lets the user view and edit stored application settings through check boxes, a path editor and
' two lookups: print option and default scale. On load the controls are bound and filled from
' PristupBazi.Podesavanje, and a snapshot of their values is kept in dtVrednosti. The save button
' writes the controls back and retakes the snapshot. On closing, the snapshot is compared with the
' controls, and unsaved differences are saved only if PristupBazi.SnimatiPromene returns True.
' Option Compare Text makes every string = and <> here case-insensitive, so a path that differs
' only in letter case does not count as a change.
Option Compare Text

Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository

Public Class frmPodesavanjaKorisnika
    ''' <summary>
    ''' Lookup source for leOpcijeStampe, built in OpcijeStampe and disposed when the form closes.
    ''' </summary>
    Dim dtOpcijeStampe As DataTable
    ''' <summary>
    ''' Snapshot of the control values as one string column, one row per setting in a fixed order
    ''' that fncImaLiPromena reads by index.
    ''' </summary>
    Dim dtVrednosti As DataTable
    ''' <summary>
    ''' Active scales (Sifra, Naziv) used as the lookup source for leDefaultVaga.
    ''' </summary>
    Dim dtVage As DataTable

    Private Sub frmPodesavanjaKorisnika_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PristupBazi.PrimeniJezik(Me, LayoutPodaci)
        PodesiKontrole()
        ' Settings are read after PodesiKontrole so that dtVrednosti exists when TrenutnoStanje
        ' fills it at the end of ProcitajPodesavanja.
        ProcitajPodesavanja()
        OpcijeStampe()

    End Sub

    Private Sub PodesiKontrole()
        dtVrednosti = New DataTable
        dtVrednosti.Columns.Add("Zapis", Type.GetType("System.String"))

        dtVage = New DataTable
        ' Sifra is Int32 so that it matches the Integer that ProcitajPodesavanja assigns to
        ' EditValue.
        dtVage.Columns.Add("Sifra", Type.GetType("System.Int32"))
        dtVage.Columns.Add("Naziv", Type.GetType("System.String"))

        UcitajVage()
        leDefaultVaga.Properties.DataSource = dtVage  'bind source
        leDefaultVaga.Properties.ValueMember = "Sifra" 'make sure data in combobox is handled correctly
        leDefaultVaga.Properties.DisplayMember = "Naziv"
        leDefaultVaga.Properties.PopulateColumns()
        ' PopulateColumns creates Sifra as column 0, and hiding it leaves only Naziv visible.
        leDefaultVaga.Properties.Columns(0).Visible = False

    End Sub

    Private Sub UcitajVage()
        Dim komanda As New OleDbCommand("SELECT Sifra, Naziv FROM tblVage WHERE Aktivna = True", PristupBazi.cnDoBaze)
        Using komanda
            Try
                dtVage.Load(komanda.ExecuteReader)
            Catch exc1 As OleDbException
                ' A failed query is logged and not rethrown, so the form still opens with the
                ' scale list empty.
                PristupBazi.UpisiLog(exc1.GetType().ToString(), exc1.Message, exc1.StackTrace, "frmPodesavanja-UcitavanjeVaga")
            Catch ex As Exception
                PristupBazi.UpisiLog(ex.GetType().ToString(), ex.Message, ex.StackTrace, "frmPodesavanja-UcitavanjeVaga")
            End Try

        End Using
    End Sub
    Private Sub ProcitajPodesavanja()
        ' Each value must convert to Boolean, because SnimiPodesavanja stores these flags as "1"
        ' or "0".
        chkRadSaAmbalazom.Checked = PristupBazi.Podesavanje("RadSaAmbalazom")
        chkTezinaUTonama.Checked = PristupBazi.Podesavanje("TezinaUTonama")
        chkPraznoZaglavlje.Checked = PristupBazi.Podesavanje("PraznoZaglavlje")
        chkPonistavanjeBrojaZaNovuGodinu.Checked = PristupBazi.Podesavanje("PonistavanjeBrojaMerenjaZaNovuGodinu")
        chkAutomatskoPrikazivanje.Checked = PristupBazi.Podesavanje("AutoPanel")
        bePutanjaZaKopiju.Text = PristupBazi.Podesavanje("PutanjaZaKopiju", False)
        chkLogoLevo.Checked = PristupBazi.Podesavanje("LogoLevo")
        chkPrikazStampe.Checked = PristupBazi.Podesavanje("PrikazStampe")
        ' The stored text is cast to Integer so that it matches the Int32 ID column of
        ' dtOpcijeStampe.
        leOpcijeStampe.EditValue = CInt(PristupBazi.Podesavanje("OpcijaStampe"))
        bePutanjaZaKopiju.EditValue = PristupBazi.Podesavanje("PutanjaZaKopiju", False)
        Dim podesavanje = PristupBazi.Podesavanje("PodrazumevanaVaga", False)
        ' The text "Nije izabrana vaga" is what SnimiPodesavanja writes when no scale is chosen.
        ' That text and an empty value both clear the lookup, and any other value must be numeric
        ' or the cast fails.
        If podesavanje = "Nije izabrana vaga" OrElse podesavanje = "" Then
            leDefaultVaga.EditValue = Nothing
        Else
            leDefaultVaga.EditValue = CType(podesavanje, Integer)
        End If

        ' The snapshot is taken after all controls are set, so the loaded values become the
        ' baseline for change detection.
        TrenutnoStanje()

    End Sub
    Private Sub TrenutnoStanje()

        dtVrednosti.Clear()
        dtVrednosti.Rows.Add(chkRadSaAmbalazom.Checked)
        dtVrednosti.Rows.Add(chkTezinaUTonama.Checked)
        dtVrednosti.Rows.Add(chkPraznoZaglavlje.Checked)
        dtVrednosti.Rows.Add(chkPonistavanjeBrojaZaNovuGodinu.Checked)
        dtVrednosti.Rows.Add(chkAutomatskoPrikazivanje.Checked)
        dtVrednosti.Rows.Add(bePutanjaZaKopiju.Text)
        dtVrednosti.Rows.Add(chkLogoLevo.Checked)
        dtVrednosti.Rows.Add(chkPrikazStampe.Checked)
        dtVrednosti.Rows.Add(leOpcijeStampe.EditValue)
        ' The copy path is recorded twice, at rows 5 and 9. fncImaLiPromena checks both rows, so
        ' the row indexes must stay in this order.
        dtVrednosti.Rows.Add(bePutanjaZaKopiju.Text)
        dtVrednosti.Rows.Add(leDefaultVaga.EditValue)
    End Sub

    ''' <summary>
    ''' Returns True at the first snapshot row that differs from its control. Booleans are read back
    ''' from their stored text, so "True" casts back to True.
    ''' </summary>
    Private Function fncImaLiPromena() As Boolean
        If (CType(dtVrednosti.Rows(0)(0), Boolean) <> chkRadSaAmbalazom.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(1)(0), Boolean) <> chkTezinaUTonama.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(2)(0), Boolean) <> chkPraznoZaglavlje.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(3)(0), Boolean) <> chkPonistavanjeBrojaZaNovuGodinu.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(4)(0), Boolean) <> chkAutomatskoPrikazivanje.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(5)(0), String) <> bePutanjaZaKopiju.Text) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(6)(0), Boolean) <> chkLogoLevo.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(7)(0), Boolean) <> chkPrikazStampe.Checked) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(8)(0), Integer) <> CType(leOpcijeStampe.EditValue, Integer)) Then
            Return True
        ElseIf (CType(dtVrednosti.Rows(9)(0), String) <> bePutanjaZaKopiju.Text) Then
            Return True
        ElseIf (IsDBNull(dtVrednosti.Rows(10)(0))) Then
            If Not IsNothing(leDefaultVaga.EditValue) Then
                Return True
            End If
        ElseIf (CType(dtVrednosti.Rows(10)(0), String) <> CStr(leDefaultVaga.EditValue)) Then
            Return True
        End If
        Return False
    End Function
    Private Sub SnimiPodesavanja()
        ' In VB CInt(True) is -1, so Math.Abs gives "1" for checked and "0" for unchecked.
        PristupBazi.Podesavanje("RadSaAmbalazom") = Math.Abs(CInt(chkRadSaAmbalazom.Checked)).ToString
        PristupBazi.Podesavanje("TezinaUTonama") = Math.Abs(CInt(chkTezinaUTonama.Checked)).ToString
        PristupBazi.Podesavanje("PraznoZaglavlje") = Math.Abs(CInt(chkPraznoZaglavlje.Checked)).ToString
        PristupBazi.Podesavanje("PonistavanjeBrojaMerenjaZaNovuGodinu") = Math.Abs(CInt(chkPonistavanjeBrojaZaNovuGodinu.Checked)).ToString
        PristupBazi.Podesavanje("AutoPanel") = Math.Abs(CInt(chkAutomatskoPrikazivanje.Checked)).ToString
        PristupBazi.Podesavanje("LogoLevo") = Math.Abs(CInt(chkLogoLevo.Checked)).ToString
        PristupBazi.Podesavanje("PrikazStampe") = Math.Abs(CInt(chkPrikazStampe.Checked)).ToString
        PristupBazi.Podesavanje("OpcijaStampe") = leOpcijeStampe.EditValue.ToString
        PristupBazi.Podesavanje("PutanjaZaKopiju") = bePutanjaZaKopiju.Text

        ' With no scale selected, the text that ProcitajPodesavanja recognises is stored instead
        ' of an empty value.
        If IsNothing(leDefaultVaga.EditValue) Then
            PristupBazi.Podesavanje("PodrazumevanaVaga") = "Nije izabrana vaga"
        Else
            PristupBazi.Podesavanje("PodrazumevanaVaga") = CStr(leDefaultVaga.EditValue)
        End If
        ' The snapshot is retaken after saving, so closing right afterwards finds no changes and
        ' does not save again.
        TrenutnoStanje()

    End Sub

    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
        SnimiPodesavanja()
    End Sub

    Private Sub frmPodesavanjaKorisnika_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If fncImaLiPromena() Then
            ' If SnimatiPromene returns False, the changes are discarded. Closing is not cancelled
            ' in either case.
            If Not PristupBazi.SnimatiPromene Then
                Exit Sub
            End If
            SnimiPodesavanja()
        End If

    End Sub

    Private Sub frmPodesavanjaKorisnika_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        ' The ribbon of frmGlavna is restored with different arguments depending on whether the
        ' form was shown modally.
        If Me.Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
        ' Each table is checked for Nothing before Dispose, in case setup did not get far enough
        ' to create it.
        If Not IsNothing(dtOpcijeStampe) Then
            dtOpcijeStampe.Dispose()
        End If
        If Not IsNothing(dtVrednosti) Then
            dtVrednosti.Dispose()
        End If
        If Not IsNothing(dtVage) Then
            dtVage.Dispose()
        End If
    End Sub


    Private Sub OpcijeStampe()

        dtOpcijeStampe = New DataTable
        dtOpcijeStampe.Columns.Add("ID", Type.GetType("System.Int32"))
        dtOpcijeStampe.Columns.Add("Opis", Type.GetType("System.String"))

        Dim red As DataRow

        red = dtOpcijeStampe.NewRow
        ' The IDs 0 to 5 are the values stored under "OpcijaStampe" and are read back as integers.
        red(0) = 0
        red(1) = "Windows A4 print"
        dtOpcijeStampe.Rows.Add(red)
        red = dtOpcijeStampe.NewRow
        red(0) = 1
        red(1) = "Windows A5 print"
        dtOpcijeStampe.Rows.Add(red)
        red = dtOpcijeStampe.NewRow
        red(0) = 2
        red(1) = "Windows (95x150) print"
        dtOpcijeStampe.Rows.Add(red)
        red = dtOpcijeStampe.NewRow
        red(0) = 3
        red(1) = "Windows (170x127) print"
        dtOpcijeStampe.Rows.Add(red)
        red = dtOpcijeStampe.NewRow
        red(0) = 4
        red(1) = "Dot matrix (170x127)"
        dtOpcijeStampe.Rows.Add(red)
        red = dtOpcijeStampe.NewRow
        red(0) = 5
        red(1) = "Dot matrix (95x150)"
        dtOpcijeStampe.Rows.Add(red)

        leOpcijeStampe.Properties.DisplayMember = "Opis"
        leOpcijeStampe.Properties.ValueMember = "ID"
        leOpcijeStampe.Properties.DataSource = dtOpcijeStampe

        ' ForceInitialize applies the data source before PopulateColumns builds the columns from
        ' it. Column 0 (ID) is then hidden so that only the description shows.
        leOpcijeStampe.Properties.ForceInitialize()
        leOpcijeStampe.Properties.PopulateColumns()
        leOpcijeStampe.Properties.Columns(0).Visible = False
    End Sub
End Class
