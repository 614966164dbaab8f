' Runs the main window's scale side: it reads the scale rows for the configured location, builds
' one or two scale objects from them, and wires their reading events. Readings come in on another
' thread and are marshalled to the UI thread, where they update the weight labels and the weight
' and stability fields. On load, the operator's role and the licence check decide which ribbon
' parts are enabled; when a serial-number reply is awaited, the next scale reading is treated as
' that reply. With Option Compare Text, every string comparison here ignores case, including port
' names and the "SN" prefix.
Option Compare Text

Imports DevExpress.XtraBars.Ribbon
Imports System.Reflection
Imports Microsoft.Win32
Imports DevExpress.XtraBars

Partial Public Class frmGlavna
    Inherits RibbonForm

    ''' <summary>
    ''' Returns Nothing when no active scale row exists. The display settings row is looked up only
    ''' when column 15 is true and column 14 holds an id. A missing address (column 8) becomes 255.
    ''' If the serial port cannot be set up, the caller gets Nothing and the scale UI is shut down
    ''' through NeRadeVage.
    ''' </summary>
    Private Function fncInstancirajVagu1() As clsVaga
        If IsNothing(dtrAktivnaVagaPodaci) Then Return Nothing
        Dim dtrPodesavanjeDispleja As DataRow = Nothing

        ' Column 15 is evaluated directly as a Boolean, so it must never be DBNull here, or the
        ' test throws.
        If dtrAktivnaVagaPodaci(15) Then
            If dtrAktivnaVagaPodaci(14) IsNot DBNull.Value Then
                dtrPodesavanjeDispleja = objSifarnici.fncPodesavanjeDispleja(CByte(dtrAktivnaVagaPodaci(14)))
            End If
        End If
        Dim bytAktivnaAdresa As Byte

        If IsDBNull(dtrAktivnaVagaPodaci(8)) Then
            bytAktivnaAdresa = 255
        Else
            bytAktivnaAdresa = CByte(dtrAktivnaVagaPodaci(8))
        End If

        ' The constructor arguments come from fixed column positions in the scale row, so
        ' reordering the table's columns changes what each argument receives.
        Dim vag1 As New clsVaga(CByte(dtrAktivnaVagaPodaci(2)), CInt(dtrAktivnaVagaPodaci(9)), CInt(dtrAktivnaVagaPodaci(4)), bytAktivnaAdresa, CStr(dtrAktivnaVagaPodaci(3)), CInt(dtrAktivnaVagaPodaci(6)), CInt(dtrAktivnaVagaPodaci(7)), CInt(dtrAktivnaVagaPodaci(5)), dtrPodesavanjeDispleja, CInt(dtrAktivnaVagaPodaci(11)), CInt(dtrAktivnaVagaPodaci(12)), KontinualanPrenos)

        If Not vag1.InstanciranaVaga Then
            PristupBazi.PrikaziPoruku(114, 115, "Parametri za serijski port vage nisu dobro uneti.", "Greška", PristupBazi.VrstaPoruke.Informacija)
            vag1 = Nothing
            NeRadeVage()
        Else
            ' A display that fails to open only produces a warning; the scale object is still
            ' returned and used.
            If dtrAktivnaVagaPodaci(15) Then
                If Not vag1.InstanciranDisplej Then
                    PristupBazi.PrikaziPoruku(114, 115, "Parametri za serijski port displeja nisu dobro uneti.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If
            End If
        End If
        Return vag1
    End Function
    ''' <summary>
    ''' Mirrors fncInstancirajVagu1 for the second scale row, but a port failure only shows the
    ''' message and returns Nothing; unlike scale 1, it does not disable the ribbon.
    ''' </summary>
    Private Function fncInstancirajVagu2() As clsVaga
        If IsNothing(dtrAktivnaVaga2Podaci) Then Return Nothing
        Dim dtrPodesavanjeDispleja As DataRow = Nothing

        If dtrAktivnaVaga2Podaci(15) Then
            If dtrAktivnaVaga2Podaci(14) IsNot DBNull.Value Then
                dtrPodesavanjeDispleja = objSifarnici.fncPodesavanjeDispleja(CByte(dtrAktivnaVaga2Podaci(14)))
            End If
        End If
        Dim bytAktivnaAdresa As Byte

        If IsDBNull(dtrAktivnaVaga2Podaci(8)) Then
            bytAktivnaAdresa = 255
        Else
            bytAktivnaAdresa = CByte(dtrAktivnaVaga2Podaci(8))
        End If

        Dim vag2 As New clsVaga(CByte(dtrAktivnaVaga2Podaci(2)), CInt(dtrAktivnaVaga2Podaci(9)), CInt(dtrAktivnaVaga2Podaci(4)), bytAktivnaAdresa, CStr(dtrAktivnaVaga2Podaci(3)), CInt(dtrAktivnaVaga2Podaci(6)), CInt(dtrAktivnaVaga2Podaci(7)), CInt(dtrAktivnaVaga2Podaci(5)), dtrPodesavanjeDispleja, CInt(dtrAktivnaVaga2Podaci(11)), CInt(dtrAktivnaVaga2Podaci(12)), KontinualanPrenos)

        If Not vag2.InstanciranaVaga Then
            PristupBazi.PrikaziPoruku(114, 115, "Parametri za serijski port vage nisu dobro uneti.", "Greška", PristupBazi.VrstaPoruke.Informacija)
            vag2 = Nothing
        Else
            If dtrAktivnaVaga2Podaci(15) Then
                If Not vag2.InstanciranDisplej Then
                    PristupBazi.PrikaziPoruku(114, 115, "Parametri za serijski port displeja nisu dobro uneti.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                End If
            End If
        End If
        Return vag2
    End Function

    ''' <summary>
    ''' Role 1 (column 2 of the operator row) loses only the two tabs named rpVagar and rpSef, while
    ''' any other role gets the whole ribbon disabled. Either way the "no scale configured" message
    ''' follows.
    ''' </summary>
    Private Sub NeRadeVage()
        If CByte(dtrPrijavljenOperater(2)) = 1 Then
            rpVagar.Visible = False
            rpSef.Visible = False
        Else
            rcRibon.Enabled = False
        End If
        PristupBazi.PrikaziPoruku(124, 122, "Nema podešena ni jedna vaga. Merenje nije moguće.", "Nedostaje podatak")
    End Sub

    ''' <summary>
    ''' The zero, tare and reset buttons are disabled in continuous-transfer mode. Scale 2 is
    ''' touched only when DaLiJeJednaVaga found a second port.
    ''' </summary>
    Private Sub UkljuciVagu()
        If IsNothing(dtrAktivnaVagaPodaci) Then Exit Sub
        objVaga1.Value.UkljuciVagu(True)
        lcgVagaJedan.Enabled = True
        lblStatusVaga1.Text = String.Empty
        If KontinualanPrenos Then
            btnNula.Enabled = False
            btnTara.Enabled = False
            btnReset.Enabled = False
        End If

        ' Stops here so that objVaga2 is never dereferenced on a single-scale setup.
        If blnJednaVaga = True Then Exit Sub

        objVaga2.Value.UkljuciVagu(True)
        lcgVaga2.Enabled = True
        lblStatusVaga2.Text = String.Empty

        If KontinualanPrenos Then
            btnNulaDva.Enabled = False
            btnTaraDva.Enabled = False
            btnResetDva.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The weight and stability fields are reset to 0 and "Da", so later code reads an idle scale
    ''' as a stable zero.
    ''' </summary>
    Private Sub IskljuciVagu(ByVal blnZatvoritiPort As Boolean)
        If IsNothing(dtrAktivnaVagaPodaci) Then Exit Sub
        If objVaga1.Value Is Nothing Then Exit Sub
        objVaga1.Value.IskljuciVagu(blnZatvoritiPort)

        lblTezina1.Text = "0"
        intTezina1 = 0
        strStabilnost1 = "Da"

        If blnJednaVaga = True Then Exit Sub

        objVaga2.Value.IskljuciVagu(blnZatvoritiPort)
        lblTezinaVaga2.Text = "0"
        intTezina2 = 0
        strStabilnost2 = "Da"
    End Sub

    ''' <summary>
    ''' Chooses the scale by comparing the active row's id (column 0) with the first scale row's id.
    ''' A match means scale 1, and any other id goes to scale 2. Nula and Reset use the same rule.
    ''' </summary>
    Public Sub Tara()
        If blnJednaVaga Then
            objVaga1.Value.Tara()
        Else
            If CInt(dtrAktivnaVagaPodaci(0)) = CInt(dtVage.Rows(0)(0)) Then
                objVaga1.Value.Tara()
            Else
                objVaga2.Value.Tara()
            End If
        End If
    End Sub

    Public Sub Nula()
        If blnJednaVaga Then
            objVaga1.Value.Nula()
        Else
            If CInt(dtrAktivnaVagaPodaci(0)) = CInt(dtVage.Rows(0)(0)) Then
                objVaga1.Value.Nula()
            Else
                objVaga2.Value.Nula()
            End If
        End If
    End Sub

    Public Sub Reset()
        If blnJednaVaga Then
            objVaga1.Value.ResetMedjuspoja()
        Else
            If CInt(dtrAktivnaVagaPodaci(0)) = CInt(dtVage.Rows(0)(0)) Then
                objVaga1.Value.ResetMedjuspoja()
            Else
                objVaga2.Value.ResetMedjuspoja()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the raw stability code from the chosen scale. The handlers below treat "Da" as
    ''' stable, "&gt;" as overload, "&lt;" as too little load, and "UL" as a case that changes
    ''' nothing.
    ''' </summary>
    Private Function fncStabilnostVage(ByVal blnVagaJedan As Boolean) As String
        If blnVagaJedan Then
            Return objVaga1.Value.StabilnostVage
        Else
            Return objVaga2.Value.StabilnostVage
        End If
    End Function


    ''' <summary>
    ''' Two scales exist only when some row uses a different port (column 3) than the first row.
    ''' Scale 2 takes the first row whose port differs.
    ''' </summary>
    Private Sub DaLiJeJednaVaga()
        ' A single row is one scale; the second-scale row and the shared-address fields are left
        ' untouched.
        If dtVage.Rows.Count = 1 Then
            blnJednaVaga = True
            Exit Sub
        End If
        Dim strPrviPort As String = dtVage.Rows(0)(3).ToString
        For Each drwRed As DataRow In dtVage.Rows
            ' Example: with ports COM1, COM1, COM2, the third row becomes scale 2. "com2" would
            ' also count as differing from "COM1", while "com1" would not.
            If strPrviPort <> CStr(drwRed(3)) Then
                dtrAktivnaVaga2Podaci = drwRed

                blnJednaVaga = False
                Exit Sub
            End If
        Next
        ' When every row shares one port, the second row is still kept together with scale 1's
        ' address, and DveAdrese marks two addresses on one port. Any failure here, such as a
        ' DBNull address, is swallowed, and the setup stays single-scale.
        Try
            dtrAktivnaVaga2Podaci = dtVage.Rows(1)
            AktivnaAdresa = CByte(dtrAktivnaVagaPodaci("AdresaVage"))
            DveAdrese = True
        Catch ex As Exception

        End Try

        blnJednaVaga = True
    End Sub

    ''' <summary>
    ''' The reading event is raised off the UI thread. Invoke blocks until the label update runs on
    ''' the UI thread. ObjectDisposedException is ignored because the form may already be disposed
    ''' while the scale is still sending.
    ''' </summary>
    Private Sub objVaga1_ProcitanaKolicina(sender As Object, e As clsVagaDogadjajiPodatak)
        Try
            Invoke(New DonosIzDrugeNitiVaga1(AddressOf PrikaziProcitanoVaga1), New Object() {e.PodatakSaVageString})
        Catch ex As ObjectDisposedException

        End Try
    End Sub

    Private Sub objVaga2_ProcitanaKolicina(sender As Object, e As clsVagaDogadjajiPodatak)
        Try
            Invoke(New DonosIzDrugeNitiVaga2(AddressOf PrikaziProcitanoVaga2), New Object() {e.PodatakSaVageString})
        Catch ex As ObjectDisposedException

        End Try
    End Sub

    ''' <summary>
    ''' Handles scale 1 readings in two modes. While blnSerijskiBroj is set, the text is the scale's
    ''' serial-number reply and decides the licence. Otherwise it is a weight reading or a status
    ''' message.
    ''' </summary>
    Private Sub PrikaziProcitanoVaga1(ByVal strStaJeProcitano As String)
        If blnZatvaranje Then Exit Sub

        If blnSerijskiBroj Then
            bbiSerijskiBroj.Caption = strStaJeProcitano
            ' The scale is switched off before the reply is checked; it is switched back on only
            ' through UkljuciVagu when the serial is valid.
            objVaga1.Value.IskljuciVagu(True)

            ' Only a reply that starts with "SN" counts as a serial number. Any other reply is
            ' taken to mean the scale is not switched on.
            If Mid(strStaJeProcitano, 1, 2) = "SN" Then
                Dim strSeijskiBroj As String = strStaJeProcitano
                If PristupBazi.fncIspravanSerijskiBroj(strSeijskiBroj) Then
                    rcRibon.Enabled = True
                    bbiSerijskiBroj.Visibility = BarItemVisibility.Never
                    blnSerijskiBroj = False
                    UkljuciVagu()
                    chkKomunikacija.Checked = True
                Else
                    If PristupBazi.fncPrimenitiLokalizaciju Then
                        bbiSerijskiBroj.Caption = PristupBazi.fncFrazaPoIdju(135)
                    Else
                        bbiSerijskiBroj.Caption = "Neodgovarajuća licenca."
                    End If

                    bbiSerijskiBroj.Visibility = BarItemVisibility.Always
                    chkKomunikacija.Checked = False
                End If
            Else
                bbiSerijskiBroj.Visibility = BarItemVisibility.Always
                If PristupBazi.fncPrimenitiLokalizaciju Then
                    bbiSerijskiBroj.Caption = PristupBazi.fncFrazaPoIdju(136)
                Else
                    bbiSerijskiBroj.Caption = "Vaga nije uključena."
                End If

                chkKomunikacija.Checked = False
            End If
        Else
            If IsNothing(strStaJeProcitano) Then
                lblTezina1.Text = "0"
                intTezina1 = 0
            Else
                ' Non-numeric text, such as a status message from the scale, goes to the status
                ' label and leaves the last weight in place.
                If IsNumeric(strStaJeProcitano) Then
                    lblTezina1.Text = strStaJeProcitano
                    ' intTezina1 keeps the numeric reading even when the label text is later
                    ' replaced by an overload or underload message.
                    intTezina1 = CInt(strStaJeProcitano)

                    If fncStabilnostVage(True) = "Da" Then
                        lblTezina1.ForeColor = Color.Lime
                        strStabilnost1 = "Da"
                    Else
                        ' When blnPretovar is set from the first scale row, an overload ">" is
                        ' shown and stored as stable. Without it, ">" becomes "NeP" so that
                        ' callers can tell overload apart from a plain unstable reading.
                        If blnPretovar Then
                            If fncStabilnostVage(True) = ">" Then
                                lblTezina1.ForeColor = Color.Lime
                                strStabilnost1 = "Da"
                            Else
                                lblTezina1.ForeColor = Color.Red
                                strStabilnost1 = "Ne"
                                Select Case fncStabilnostVage(True)
                                    Case "<"
                                        lblTezina1.Text = "Nedovoljno tereta."
                                    Case "UL"

                                End Select
                            End If
                        Else
                            lblTezina1.ForeColor = Color.Red
                            strStabilnost1 = "Ne"
                            Select Case fncStabilnostVage(True)
                                Case ">"
                                    strStabilnost1 = "NeP"
                                    lblTezina1.Text = "Pretovar."
                                Case "<"

                                    lblTezina1.Text = "Nedovoljno tereta."
                                Case "UL"

                            End Select
                        End If

                    End If
                Else
                    lblStatusVaga1.Text = strStaJeProcitano
                End If
            End If

            ' When the scale object reports it should not continue, the port is closed and the
            ' panel disabled. The weight and stability are then reset, so a stale value is not
            ' used.
            If Not objVaga1.Value.NastavitiDalje Then
                objVaga1.Value.IskljuciVagu(True)
                lcgVagaJedan.Enabled = False
                intTezina1 = 0
                strStabilnost1 = "Da"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same weight and stability rules as scale 1, but in yellow, with no serial-number mode and no
    ''' separate Nothing check. A Nothing reading is not numeric, so it lands in the status label.
    ''' </summary>
    Private Sub PrikaziProcitanoVaga2(ByVal strStaJeProcitano As String)
        If blnZatvaranje Then Exit Sub
        If IsNumeric(strStaJeProcitano) Then
            lblTezinaVaga2.Text = strStaJeProcitano
            intTezina2 = CInt(strStaJeProcitano)

            If fncStabilnostVage(False) = "Da" Then
                lblTezinaVaga2.ForeColor = Color.Yellow
                strStabilnost2 = "Da"
            Else
                If blnPretovar Then
                    If fncStabilnostVage(False) = ">" Then
                        lblTezinaVaga2.ForeColor = Color.Yellow
                        strStabilnost2 = "Da"
                    Else
                        lblTezinaVaga2.ForeColor = Color.Red
                        strStabilnost2 = "Ne"
                        Select Case fncStabilnostVage(False)
                            Case "<"
                                lblTezinaVaga2.Text = "Nedovoljno tereta."
                            Case "UL"

                        End Select
                    End If
                Else
                    lblTezinaVaga2.ForeColor = Color.Red
                    strStabilnost2 = "Ne"
                    Select Case fncStabilnostVage(False)
                        Case ">"
                            strStabilnost2 = "NeP"
                            lblTezinaVaga2.Text = "Pretovar."
                        Case "<"
                            lblTezinaVaga2.Text = "Nedovoljno tereta."
                        Case "UL"

                    End Select
                End If

            End If
        Else
            lblStatusVaga2.Text = strStaJeProcitano
        End If

        If Not objVaga2.Value.NastavitiDalje Then
            objVaga2.Value.IskljuciVagu(True)
            lcgVaga2.Enabled = False
            intTezina2 = 0
            strStabilnost2 = "Da"
        End If
    End Sub

    ''' <summary>
    ''' Role 2 loses the service tab, and role 3 also loses the rpSef tab. Other roles keep both.
    ''' The localized phrase replaces only the fixed "Prijavljen operater:" prefix; name (column 1)
    ''' and id (column 0) stay the same.
    ''' </summary>
    Private Sub IspisiNaziv()
        If CInt(dtrPrijavljenOperater(2)) = 2 Then
            rpServiser.Visible = False
        ElseIf CInt(dtrPrijavljenOperater(2)) = 3 Then ' Skidam mu taster za unos vresta i ambalaže i komitenata.
            rpSef.Visible = False
            rpServiser.Visible = False
        End If
        bbiImeIPrezimeRadnika.Caption = "Prijavljen operater: " & dtrPrijavljenOperater(1).ToString & " (" & dtrPrijavljenOperater(0).ToString & ")"

        If PristupBazi.fncPrimenitiLokalizaciju Then
            bbiImeIPrezimeRadnika.Caption = PristupBazi.fncFrazaPoIdju(222) & " " & dtrPrijavljenOperater(1).ToString & " (" & dtrPrijavljenOperater(0).ToString & ")"
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the connection must be open before PodesiKontrole reads settings and
    ''' scales, and before open measurements are counted into Otvorenih. Each role branch then
    ''' closes the connection again.
    ''' </summary>
    Private Sub frmGlavna_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ObojiPozadinu()
        bsiVerzija.Caption = String.Format("Verzija: {0}", GetFileVersionInfo.ToString)

        PristupBazi.PrimeniJezik(rcRibon)
        PristupBazi.PrimeniJezik(Me)

        If PristupBazi.fncPrimenitiLokalizaciju Then
            hideContainerRight.Text = PristupBazi.fncFrazaPoIdju(220)
            dpVage.Text = PristupBazi.fncFrazaPoIdju(220)
            lcgVagaJedan.Text = PristupBazi.fncFrazaPoIdju(218)
            lcgVaga2.Text = PristupBazi.fncFrazaPoIdju(219)
            chkKomunikacija.Text = PristupBazi.fncFrazaPoIdju(221)
        End If

        PristupBazi.OtvoriVezu()

        PodesiKontrole()
        Using objMerenje As New clsMerenje
            Dim dtOtvorena As DataTable = objMerenje.PocetaMerenja
            objMerenje.UcitajPocetaMerenja(dtOtvorena)
            Otvorenih = dtOtvorena.Rows.Count
        End Using

        Dim operater As Byte = CByte(dtrPrijavljenOperater(2))

        Select Case operater
            Case 1
                rcRibon.Enabled = True

                ' For role 1 no licence check runs; the communication checkbox depends only on
                ' whether any scale rows exist.
                If dtVage.Rows.Count = 0 Then
                    chkKomunikacija.Enabled = False
                Else
                    chkKomunikacija.Enabled = True
                End If
                PristupBazi.ZatvoriVezu()

                ' In this branch blnAutoPanel is not loaded from settings, so the side panel is
                ' shown only if the flag was already set.
                IskljuciOnogSaStrane(False)
            Case Else

                ''Ovaj backdoor omogućava instalaciju na večem broju računara i ne zavisi od serijskog broja harda/bios-a ili hardverskog ključa.

                Dim strProizvedeniBroj As String = PristupBazi.fncSerijskiBrojIzBaze()

                ' A stored serial equal to "UnknownID" enables the ribbon and switches the scales
                ' on directly, without asking the scale or the registry for a serial.
                If strProizvedeniBroj = "UnknownID" Then
                    rcRibon.Enabled = True
                    bbiSerijskiBroj.Visibility = BarItemVisibility.Never
                    blnSerijskiBroj = False
                    UkljuciVagu()
                    chkKomunikacija.Checked = True
                Else
                    ' KontinualanPrenos is True only when PodesiKontrole found this same registry
                    ' value, so the Nothing branch covers the value disappearing between the two
                    ' reads.
                    If KontinualanPrenos Then
                        Dim strLicenca As Object = Registry.GetValue("HKEY_CURRENT_USER\FM2", "DevOptL", Nothing)
                        If strLicenca Is Nothing Then
                            bbiSerijskiBroj.Caption = "Neodgovarajuća licenca."
                            bbiSerijskiBroj.Visibility = BarItemVisibility.Always

                            PristupBazi.ZatvoriVezu()
                            chkKomunikacija.Enabled = False
                            rcRibon.Enabled = False
                            ' Leaving early skips the role 3 checkbox rule, the AutoPanel setting
                            ' and the panel display.
                            Exit Sub
                        Else
                            If PristupBazi.fncIspravanSerijskiBroj(strLicenca.ToString) Then
                                rcRibon.Enabled = True
                                chkKomunikacija.Checked = True
                            Else
                                bbiSerijskiBroj.Caption = "Neodgovarajuća licenca."
                                bbiSerijskiBroj.Visibility = BarItemVisibility.Always

                                PristupBazi.ZatvoriVezu()
                                chkKomunikacija.Enabled = False
                                rcRibon.Enabled = False
                                Exit Sub
                            End If
                        End If
                    Else
                        ' Outside continuous mode the serial check is asynchronous: the ribbon is
                        ' enabled later, in PrikaziProcitanoVaga1, when the scale's reply is
                        ' valid.
                        ProveriSerijskiBroj()
                    End If


                End If

                If operater = 3 Then
                    chkKomunikacija.Enabled = False
                Else
                    chkKomunikacija.Enabled = True
                End If
                PristupBazi.ZatvoriVezu()

                blnAutoPanel = CBool(PristupBazi.Podesavanje("AutoPanel", True))

                IskljuciOnogSaStrane(False)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the executing assembly's name version, that is, its assembly version, not a version
    ''' read from the file's version resource.
    ''' </summary>
    Private Function GetFileVersionInfo() As Version
        Dim version = Assembly.GetExecutingAssembly().GetName().Version
        Return version
    End Function


    ''' <summary>
    ''' Continuous-transfer mode depends only on whether the registry value exists, not on its
    ''' content.
    ''' </summary>
    Private Sub PodesiKontrole()
        If IsNothing(Registry.GetValue("HKEY_CURRENT_USER\FM2", "DevOptL", Nothing)) Then
            KontinualanPrenos = False
        Else
            KontinualanPrenos = True
        End If

        bytLokacijaVage = CByte(PristupBazi.Podesavanje("Lokacija", True))
        objSifarnici = New clsSifarnici

        dtVage = objSifarnici.SpisakVagaDatatable
        objSifarnici.fncUcitajVage(dtVage, bytLokacijaVage)
        ' With no scale rows, role 1 loses the two tabs without a message, while other roles go
        ' through NeRadeVage. In both cases the scale 1 panel is disabled.
        If dtVage Is Nothing OrElse dtVage.Rows.Count = 0 Then ' Ako je računar potpuno nov, očigledno vaga nije bila uključena i verovatno je sve prazno.
            If CByte(dtrPrijavljenOperater(2)) = 1 Then
                rpVagar.Visible = False
                rpSef.Visible = False
            Else
                NeRadeVage()
            End If
            lcgVagaJedan.Enabled = False
        Else
            dtrAktivnaVagaPodaci = dtVage.Rows(0)
            ' The overload rule (Pretovar) is taken from the first row only and applies to both
            ' scales.
            blnPretovar = CBool(dtVage.Rows(0)("Pretovar"))
            ' Types 2 and 3 (column 2) need an address. Leaving here means no reading handler is
            ' wired, so the scale never updates the window.
            If CByte(dtrAktivnaVagaPodaci(2)) = 3 Or CByte(dtrAktivnaVagaPodaci(2)) = 2 Then
                If dtrAktivnaVagaPodaci(8) Is DBNull.Value Then
                    PristupBazi.PrikaziPoruku(121, 122, "Vagi nije dodeljena adresa. Bez adrese vaga ne funkcioniše.", "Nedostaje podatak", PristupBazi.VrstaPoruke.Informacija)
                    Exit Sub
                End If
            End If

            ' Reading Value here is where a scale 1 instantiation failure surfaces as Nothing; in
            ' that case nothing further is set up.
            If IsNothing(objVaga1.Value) Then Exit Sub

            ' Must run before the handlers are wired, because it sets blnJednaVaga and the row for
            ' scale 2.
            DaLiJeJednaVaga()

            AddHandler objVaga1.Value.ProcitanaKolicina, AddressOf objVaga1_ProcitanaKolicina
            If blnJednaVaga = False Then
                AddHandler objVaga2.Value.ProcitanaKolicina, AddressOf objVaga2_ProcitanaKolicina
                lcgVaga2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If


        End If

    End Sub

    ''' <summary>
    ''' Does nothing when the location setting is 0. Otherwise it either reports that no scales
    ''' exist or asks scale 1 for its serial number.
    ''' </summary>
    Private Sub ProveriSerijskiBroj()
        If bytLokacijaVage = 0 Then Exit Sub

        If dtVage Is Nothing OrElse dtVage.Rows.Count = 0 Then
            If PristupBazi.fncPrimenitiLokalizaciju Then
                bbiSerijskiBroj.Caption = PristupBazi.fncFrazaPoIdju(103)
            Else
                bbiSerijskiBroj.Caption = "Nema podešenih vaga."
            End If
            bbiSerijskiBroj.Visibility = BarItemVisibility.Always
        Else
            If objVaga1.Value Is Nothing Then Exit Sub
            ' In continuous-transfer mode no serial request is sent, because the licence was
            ' already checked against the registry in frmGlavna_Load.
            If KontinualanPrenos Then

            Else
                objVaga1.Value.UkljuciVagu(False)
                objVaga1.Value.SerijskiBroj()
                ' Set after the request, so the next reading from scale 1 is interpreted as the
                ' serial reply.
                blnSerijskiBroj = True
            End If

        End If

    End Sub

    Private Sub ObojiPozadinu()
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = My.Resources.Pozadina
    End Sub

    Private Sub bbiUnosPodataka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiUnosPodataka.ItemClick
        PristupBazi.OtvoriFormu(frmMaticniPodaci.Name)
    End Sub
    Private Sub bbiOpcijePrograma_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiOpcijePrograma.ItemClick
        PristupBazi.OtvoriFormu(frmPodesavanja.Name)
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and maps the button name to measurement type 1 to 4. The
    ''' ribbon is disabled and the side panel hidden before the measurement form opens as an MDI
    ''' child.
    ''' </summary>
    Private Sub btnOsnovnoMerenje_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOsnovnoMerenje.ItemClick, btnPrvoMerenje.ItemClick, btnDrugoMerenje.ItemClick, btnMerenjeSaTarom.ItemClick
        Dim intVrsta As Integer

        Select Case e.Item.Name
            Case "btnOsnovnoMerenje"
                intVrsta = 1
            Case "btnPrvoMerenje"
                intVrsta = 2
            Case "btnDrugoMerenje"
                intVrsta = 3
            Case "btnMerenjeSaTarom"
                intVrsta = 4
        End Select

        IskljuciRibon(True, True)

        Dim frm As New frmMerenje
        frm.VrstaMerenja = intVrsta
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Has no effect unless blnAutoPanel is set. BeginUpdate and EndUpdate wrap the visibility
    ''' change so the dock manager applies it as one layout update.
    ''' </summary>
    Public Sub IskljuciOnogSaStrane(ByVal blnSakriti As Boolean)
        If Not blnAutoPanel Then Exit Sub
        dmKontroleVage.BeginUpdate()
        If blnSakriti Then
            dpVage.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Else
            dpVage.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        End If

        dmKontroleVage.EndUpdate()
    End Sub

    ''' <summary>
    ''' Hiding disables the whole ribbon. The panel changes only when blnDiratiPanel is set, and
    ''' then it follows the same hide or show flag.
    ''' </summary>
    Public Sub IskljuciRibon(ByVal blnSakriti As Boolean, blnDiratiPanel As Boolean)
        If blnDiratiPanel Then
            IskljuciOnogSaStrane(blnSakriti)
        End If

        rcRibon.Enabled = Not blnSakriti
    End Sub

    ''' <summary>
    ''' Each of these ribbon items opens one form by name through PristupBazi.OtvoriFormu.
    ''' </summary>
    Private Sub bbiPodesavanjeVaga_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiPodesavanjeVaga.ItemClick
        PristupBazi.OtvoriFormu(frmPodesavanjeVaga.Name)
    End Sub

    Private Sub bbiKomitentiUnos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiKomitenti.ItemClick
        PristupBazi.OtvoriFormu(frmKomitenti.Name)
    End Sub

    Private Sub bbiPrevoznici_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiPrevoznici.ItemClick
        PristupBazi.OtvoriFormu(frmPrevoznici.Name)
    End Sub

    Private Sub bbiSifarnikRoba_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiRoba.ItemClick
        PristupBazi.OtvoriFormu(frmRobe.Name)
    End Sub

End Class
