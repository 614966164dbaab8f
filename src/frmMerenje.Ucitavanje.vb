' Loading code for the weighing-entry form: the caller sets the write-only properties, and the
' Load handler reads them to decide how the form opens. Load opens the database connection,
' applies the language and calls PodesiKontrole, which creates objMerenje, dsMerenje and the
' lookup tables and binds the editors to them. IspisiVrstuMerenja then sets the title and layout
' for the measurement type. A zero measurement number starts a new measurement and picks an active
' scale; any other number loads an existing measurement through UcitajMerenjeSaPregleda. The
' chosen scale row, the manual flag and the type stay in fields that the other steps share.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class frmMerenje
    Inherits frmOsnovna

#Region "PROPERTIES"

    ''' <summary>
    ''' These setters only store values, and nothing reacts to them later, so they must be set
    ''' before the form loads. The measurement type drives titles and layout for values 1 to 4; any
    ''' other value leaves the title unchanged.
    ''' </summary>
    Public WriteOnly Property VrstaMerenja As Integer
        Set(value As Integer)
            intVrstaMerenje = value
        End Set
    End Property

    Public WriteOnly Property MerenjeIzArhive As Boolean
        Set(value As Boolean)
            blnIzArhive = value
        End Set
    End Property

    Public WriteOnly Property RucnoMerenje As Boolean
        Set(value As Boolean)
            blnRucnoMerenje = value
        End Set
    End Property

    ''' <summary>
    ''' Zero, the default when never set, makes Load start a new measurement; any other value makes
    ''' it load that measurement from review.
    ''' </summary>
    Public WriteOnly Property BrojMerenja As Integer
        Set(value As Integer)
            intBrojMerenjaProsledjen = value
        End Set
    End Property

    Public WriteOnly Property BrojDetaljaMerenja As Integer
        Set(value As Integer)
            intBrojDetaljaMerenjaProsledjen = value
        End Set
    End Property

    ''' <summary>
    ''' The Short year is widened into intGodinaProsledjena and later passed to objMerenje together
    ''' with the measurement and detail numbers.
    ''' </summary>
    Public WriteOnly Property GodinaMerenja As Short
        Set(value As Short)
            intGodinaProsledjena = value
        End Set
    End Property

#End Region

#Region "LOAD OPCIJE"

    ''' <summary>
    ''' PodesiKontrole must run before IspisiVrstuMerenja and UcitajMerenjeSaPregleda, because it
    ''' creates objMerenje and dsMerenje, which those later steps use.
    ''' </summary>
    Private Sub frmMerenje_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PristupBazi.OtvoriVezu()
        PrimeniJezik(Me)
        PrimeniJezik(LayoutControl1)

        PodesiKontrole()
        IspisiVrstuMerenja()

        ' A new measurement also starts the refresh timer, unless the form is in manual mode, and
        ' then chooses which scale's data row becomes active.
        If intBrojMerenjaProsledjen = 0 Then
            NovoMerenje()
            UkljuciVagu()
            ' The default scale setting is compared with scale one's ID in column 0. For example,
            ' with the setting "2" and scale one's ID 1, scale two is chosen if it exists,
            ' otherwise scale one. A non-numeric or empty setting always selects scale one.
            Dim strPodrazumevanaVaga As String = PristupBazi.Podesavanje("PodrazumevanaVaga", False)
            If IsNumeric(strPodrazumevanaVaga) Then
                Dim intPodrazumevanaVaga As Integer = CInt(strPodrazumevanaVaga)
                If CInt(frmGlavna.PodaciOVagiJedan.Item(0)) = intPodrazumevanaVaga Then
                    PostaviAktivnuVagu(frmGlavna.PodaciOVagiJedan)
                    ' blnAktivnaVagajedan records which of the two scale rows is active,
                    ' separately from dtrAktivnaVagaPodaci.
                    blnAktivnaVagajedan = True
                Else
                    If IsNothing(frmGlavna.PodaciOVagiDva) Then
                        PostaviAktivnuVagu(frmGlavna.PodaciOVagiJedan)
                        blnAktivnaVagajedan = True
                    Else
                        PostaviAktivnuVagu(frmGlavna.PodaciOVagiDva)
                        blnAktivnaVagajedan = False
                    End If
                End If
            Else
                PostaviAktivnuVagu(frmGlavna.PodaciOVagiJedan)
                blnAktivnaVagajedan = True
            End If
        Else
            ' An existing measurement can be printed. The buttons for adding new clients, carriers
            ' and goods are disabled, and blnSaPregleda marks that the form came from review.
            btnStampa.Enabled = True
            blnSaPregleda = True
            btnNoviKomitent.Enabled = False
            btnNoviPrevnoznik.Enabled = False
            btnNovaRoba.Enabled = False
            UcitajMerenjeSaPregleda()
        End If
        ' A fixed tooltip is set first and replaced by the localized phrase only when localization
        ' is on.
        lcgKontroleVage.OptionsToolTip.ToolTip = "Klik na tekst za promenu vage."
        If PristupBazi.fncPrimenitiLokalizaciju Then
            lcgKontroleVage.OptionsToolTip.ToolTip = PristupBazi.fncFrazaPoIdju(223)
        End If


        ' With continuous transfer, the zero, tare and reset buttons are disabled in both paths,
        ' even if a new measurement enabled the scale.
        If frmGlavna.KontinualanPrenos = True Then
            btnNula.Enabled = False
            btnTara.Enabled = False
            btnReset.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' objMerenje fills dsMerenje using the measurement and detail numbers, year, archive flag and
    ''' type. The whole layout and Save are then disabled when the login row's first column is 2 or
    ''' the record comes from the archive, so such records are view-only.
    ''' </summary>
    Private Sub UcitajMerenjeSaPregleda()

        objMerenje.UcitajMerenjeSaPregleda(intBrojMerenjaProsledjen, intBrojDetaljaMerenjaProsledjen,
                                           intGodinaProsledjena, dsMerenje, blnIzArhive, intVrstaMerenje)
        If CInt(frmGlavna.PrijavaNaProgram.Item(0)) = 2 OrElse blnIzArhive = True Then
            LayoutControl1.Enabled = False
            btnSnimi.Enabled = False
        End If

        ' For a second measurement the vehicle picker is locked, so the loaded vehicle cannot be
        ' swapped.
        If intVrstaMerenje = 3 Then
            leIzborVozila.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' In manual mode the timer never starts, so the scale is not polled and txtIzmereno is typed
    ''' in instead (see UkljuciDodatneOpcije).
    ''' </summary>
    Private Sub UkljuciVagu()
        If blnRucnoMerenje = True Then
            Exit Sub
        End If
        Me.tmrOsvezavanje.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates the data objects and their tables, fills the lookup sources, configures the lookup
    ''' editors and binds every editor to dsMerenje. The boolean passed to the client, carrier and
    ''' goods loaders is True for a new measurement and False for an existing one.
    ''' </summary>
    Private Sub PodesiKontrole()

        objMerenje = New clsMerenje
        objSifarnici = New clsSifarnici

        dtTipoviMerenja = objMerenje.TipoviMerenjaDatatable
        dtKomitenti = objSifarnici.KomitentiDatatable
        dtPrevoznici = objSifarnici.PrevozniciDatatable
        dtRobe = objSifarnici.RobeDatatable
        dtVozaci = objSifarnici.VozaciDatatable
        dsMerenje = objMerenje.MerenjeDataset

        objMerenje.UcitajTipoveMerenja(dtTipoviMerenja)
        If intBrojMerenjaProsledjen = 0 Then
            objSifarnici.fncUcitajKomitente(dtKomitenti, True)
            objSifarnici.fncUcitajPrevoznike(dtPrevoznici, True)
            objSifarnici.fncUcitajRobe(dtRobe, True)
        Else
            objSifarnici.fncUcitajKomitente(dtKomitenti, False)
            objSifarnici.fncUcitajPrevoznike(dtPrevoznici, False)
            objSifarnici.fncUcitajRobe(dtRobe, False)
        End If

        objSifarnici.UcitajVozace(dtVozaci)

        With leTipMerenja.Properties
            .DataSource = dtTipoviMerenja
            .DisplayMember = "Opis"
            .ValueMember = "ID"
        End With
        ' PopulateColumns builds columns from the bound table, so the columns can be hidden by
        ' name only after this call. Only the display column and any unhidden extras stay visible.
        leTipMerenja.Properties.PopulateColumns()
        leTipMerenja.Properties.Columns("ID").Visible = False

        With leKomitent.Properties
            .DataSource = dtKomitenti
            .DisplayMember = "Naziv"
            .ValueMember = "ID"
        End With
        leKomitent.Properties.PopulateColumns()
        leKomitent.Properties.Columns("ID").Visible = False
        leKomitent.Properties.Columns("Grad").Visible = False
        leKomitent.Properties.Columns("Adresa").Visible = False
        leKomitent.Properties.Columns("Telefon").Visible = False
        leKomitent.Properties.Columns("PIB").Visible = False
        leKomitent.Properties.Columns("Aktivan").Visible = False

        With lePrevoznik.Properties
            .DataSource = dtPrevoznici
            .DisplayMember = "Naziv"
            .ValueMember = "ID"
        End With
        lePrevoznik.Properties.PopulateColumns()
        lePrevoznik.Properties.Columns("ID").Visible = False
        lePrevoznik.Properties.Columns("Grad").Visible = False
        lePrevoznik.Properties.Columns("Adresa").Visible = False
        lePrevoznik.Properties.Columns("Telefon").Visible = False
        lePrevoznik.Properties.Columns("Aktivan").Visible = False

        With leRoba.Properties
            .DataSource = dtRobe
            .DisplayMember = "Naziv"
            .ValueMember = "ID"
        End With
        leRoba.Properties.PopulateColumns()
        leRoba.Properties.Columns("ID").Visible = False
        leRoba.Properties.Columns("JedinicaMere").Visible = False
        leRoba.Properties.Columns("PoreskaStopa").Visible = False
        leRoba.Properties.Columns("Aktivna").Visible = False

        'VOZACI

        With leIzborVozaca.Properties
            .DataSource = dtVozaci
            .DisplayMember = "PrezimeIIme"
            .ValueMember = "ID"
        End With

        ' ForceInitialize creates the grid view's columns so that captions can be set. They are
        ' set by position 1 to 3, so they depend on the column order of the driver table.
        leIzborVozaca.ForceInitialize()
        If PristupBazi.fncPrimenitiLokalizaciju = True Then
            GridLookUpEdit1View.Columns(1).Caption = PristupBazi.fncFrazaPoIdju(71)
            GridLookUpEdit1View.Columns(2).Caption = PristupBazi.fncFrazaPoIdju(73)
            GridLookUpEdit1View.Columns(3).Caption = PristupBazi.fncFrazaPoIdju(89)
        Else
            GridLookUpEdit1View.Columns(1).Caption = "Ime i prezime"
            GridLookUpEdit1View.Columns(2).Caption = "Broj lične karte"
            GridLookUpEdit1View.Columns(3).Caption = "Broj vozila"
        End If


        'kontrole

        'vozac i napomena
        txtImeIPrezime.DataBindings.Add("EditValue", dsMerenje.Tables(1), "Vozac")
        ' Driver, ID card, plate, measurement type, measured weight, packaging and note bind to
        ' table 1. Client, carrier, goods, known tare, the four parameters and the measurement ID
        ' bind to table 0.
        txtLKBroj.DataBindings.Add("EditValue", dsMerenje.Tables(1), "LkBroj")
        txtBrojVozila.DataBindings.Add("EditValue", dsMerenje.Tables(1), "RegistarskaOznaka")
        'merenje
        leTipMerenja.DataBindings.Add("EditValue", dsMerenje.Tables(1), "TipMerenja")
        leKomitent.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Komitent")
        lePrevoznik.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Prevoznik")
        leRoba.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Roba")
        txtPoznataTara.DataBindings.Add("EditValue", dsMerenje.Tables(0), "PoznataTara")
        txtTezinaAmbalaze.DataBindings.Add("EditValue", dsMerenje.Tables(1), "Ambalaza")
        txtParametar1.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Parametar1")
        txtParametar2.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Parametar2")
        txtParametar3.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Parametar3")
        txtParametar4.DataBindings.Add("EditValue", dsMerenje.Tables(0), "Parametar4")
        txtIzmereno.DataBindings.Add("EditValue", dsMerenje.Tables(1), "Izmereno")
        txtBrojMerenja.DataBindings.Add("EditValue", dsMerenje.Tables(0), "ID")
        txtNapomena.DataBindings.Add("EditValue", dsMerenje.Tables(1), "Napomena")
        'vozac,vreme,napomena 1. merenje,ukupno izmereno za 1.merenje
        txtVozac.DataBindings.Add("EditValue", dsMerenje.Tables(2), "Vozac")
        ' Table 2 feeds the first-measurement section, which IspisiVrstuMerenja makes visible only
        ' for type 3.
        txtDatumIVreme.DataBindings.Add("EditValue", dsMerenje.Tables(2), "DatumIVreme")
        txtPrvoMerenjeMasa.DataBindings.Add("EditValue", dsMerenje.Tables(2), "Izmereno")
        txtNapomenaPrvoMerenje.DataBindings.Add("EditValue", dsMerenje.Tables(2), "Napomena")

        ' Runs after all bindings exist, and only changes visibility and editability, not data.
        UkljuciDodatneOpcije()

    End Sub

    Private Sub UkljuciDodatneOpcije()

        'ukljucivanje dodatnih kontrola

        'pooznata tara dodatna opcija
        If intVrstaMerenje = 4 Then
            ' The known-tare field is made visible only for type 4. For other types this code
            ' leaves its visibility as it is.
            lcPoznataTara.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        'parametri
        If CBool(PristupBazi.Podesavanje("Parametar1", True)) = True Then
            ' Each parameter field is shown or hidden by its own boolean setting, and its label is
            ' taken from the matching NazivParametarN setting. CBool needs each setting to convert
            ' to a Boolean, otherwise an exception is thrown.
            lcParametar1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcParametar1.Text = PristupBazi.Podesavanje("NazivParametar1", False)
        Else
            lcParametar1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If CBool(PristupBazi.Podesavanje("Parametar2", True)) = True Then
            lcParametar2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcParametar2.Text = PristupBazi.Podesavanje("NazivParametar2", False)
        Else
            lcParametar2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If CBool(PristupBazi.Podesavanje("Parametar3", True)) = True Then
            lcParametar3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcParametar3.Text = PristupBazi.Podesavanje("NazivParametar3", False)
        Else
            lcParametar3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If CBool(PristupBazi.Podesavanje("Parametar4", True)) = True Then
            lcParametar4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcParametar4.Text = PristupBazi.Podesavanje("NazivParametar4", False)
        Else
            lcParametar4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        'ako se radi sa ambalazom i ako proracun tezine ne radi
        If CBool(PristupBazi.Podesavanje("RadSaAmbalazom", True)) = True AndAlso Not intVrstaMerenje = 2 Then
            ' The packaging weight is shown only when packaging is enabled in the settings and the
            ' type is not 2. The first measurement never shows it.
            lcTezinaAmbalaze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lcTezinaAmbalaze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Manual mode makes txtIzmereno editable and disables the scale label and the zero, tare
        ' and reset buttons, matching the timer not being started.
        If blnRucnoMerenje = True Then
            txtIzmereno.Enabled = True
            txtIzmereno.ReadOnly = False
            lblVaga.Enabled = False
            btnNula.Enabled = False
            btnTara.Enabled = False
            btnReset.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Stores the scale's data row as the active one and derives the group caption and the range
    ''' flag from it. If column 1 is empty, the caption becomes "Vaga broj" plus column 0; for
    ''' example, ID 3 gives "Vaga broj 3". The range is used unless both columns 11 and 12 are zero.
    ''' </summary>
    Private Sub PostaviAktivnuVagu(ByVal dtrVagaPodaci As DataRow)

        dtrAktivnaVagaPodaci = dtrVagaPodaci

        If Len(dtrAktivnaVagaPodaci.Item(1)) = 0 Then
            lcgKontroleVage.Text = "Vaga broj " & dtrAktivnaVagaPodaci.Item(0).ToString
        Else
            lcgKontroleVage.Text = dtrAktivnaVagaPodaci.Item(1).ToString
        End If

        If CInt(dtrAktivnaVagaPodaci.Item(11)) = 0 AndAlso CInt(dtrAktivnaVagaPodaci.Item(12)) = 0 Then
            blnKoristiLiSeOpseg = False
        Else
            blnKoristiLiSeOpseg = True ''Maksimalni mg opseg 11 minimalan 12 
        End If

    End Sub

    ''' <summary>
    ''' Each type sets a fixed title first, replaced by a localized phrase when localization is on.
    ''' Type 3 also loads the vehicle list with True, reveals the first-measurement fields and calls
    ''' DrugoMerenje. Type 4 loads it with False and shows the vehicle picker.
    ''' </summary>
    Private Sub IspisiVrstuMerenja()

        Select Case intVrstaMerenje
            Case 1
                lblNaslovForme.Text = "Osnovno merenje"
                If fncPrimenitiLokalizaciju = True Then
                    lblNaslovForme.Text = PristupBazi.fncFrazaPoIdju(28)
                End If
            Case 2
                lblNaslovForme.Text = "Prvo merenje"
                If fncPrimenitiLokalizaciju = True Then
                    lblNaslovForme.Text = PristupBazi.fncFrazaPoIdju(39)
                End If
            Case 3
                PodesiSpisakVozila(True)
                lblNaslovForme.Text = "Drugo merenje"
                If fncPrimenitiLokalizaciju = True Then
                    lblNaslovForme.Text = PristupBazi.fncFrazaPoIdju(49)
                End If
                lcPrvoMerenjeNaslov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcVozacPrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcDatumIVremePrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcPrvoMerenjeMasa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcNapomenaPrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                'ispunjavamo kontrole podacima iz petljane u ovoj formi
                DrugoMerenje()
            Case 4
                PodesiSpisakVozila(False)
                lblNaslovForme.Text = "Merenje sa poznatnom tarom"
                If fncPrimenitiLokalizaciju = True Then
                    lblNaslovForme.Text = PristupBazi.fncFrazaPoIdju(50)
                End If
                lcIzborVozila.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' AutoFilter narrows the vehicle list as the user types, instead of only jumping
                ' to a match.
                leIzborVozila.Properties.SearchMode = SearchMode.AutoFilter
        End Select

    End Sub

#End Region

End Class
