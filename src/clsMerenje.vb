' Builds the in-memory table shapes for weighings and runs the database reads and writes for them
' over the shared PristupBazi.cnDoBaze connection, plus printing of a weighing protocol. The
' read-only properties hand out freshly built, empty DataTables or a DataSet whose column names
' match the SELECT lists of the loader methods, so a caller takes a shape from a property and
' passes it to the matching loader, which fills it with DataTable.Load. Saving goes through two
' OleDbDataAdapters created on the first SacuvajMerenje call and kept until Dispose. Printing
' loads one header with its detail steps, then either hands them to clsStampa or writes a
' fixed-width text file and starts a batch file. Database exceptions inside the loaders and savers
' are logged through PristupBazi.UpisiLog and not rethrown.
Imports DevExpress.XtraPrinting

''' <summary>
''' Implements IDisposable only to release the two save adapters; an instance on which
''' SacuvajMerenje never ran holds nothing to dispose.
''' </summary>
Public Class clsMerenje
    Implements IDisposable

    ''' <summary>
    ''' Header adapter for tblMerenje; stays Nothing until SacuvajMerenje first calls
    ''' KreirajAdaptereZaMerenje, and is then reused by every later save on this instance.
    ''' </summary>
    Dim daMerenje As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Detail adapter for tblDetaljiMerenja, created lazily by SacuvajMerenje in the same way as
    ''' the header adapter.
    ''' </summary>
    Dim daMerenjeDetalji As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Set once Dispose has run, so a second Dispose call does nothing.
    ''' </summary>
    Dim disposedValue As Boolean

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Each read of these properties builds a brand-new empty table; nothing is cached, so two
    ''' reads give two unrelated objects and the caller must keep the one it passed to a loader.
    ''' </summary>
    Public ReadOnly Property TipoviMerenjaDatatable As DataTable
        Get
            Return fncTipMerenja()
        End Get
    End Property

    Public ReadOnly Property VrsteMerenjaDatatable As DataTable
        Get
            Return fncVrstaMerenja()
        End Get
    End Property

    ''' <summary>
    ''' Shape for one weighing: header, detail steps and first-step info, linked by a relation;
    ''' UcitajMerenjeSaPregleda and UcitajPodatkeOPrvomMerenju fill it and SacuvajMerenje writes its
    ''' first two tables back.
    ''' </summary>
    Public ReadOnly Property MerenjeDataset As DataSet
        Get
            Return fncMerenjeDataset()
        End Get
    End Property

    ''' <summary>
    ''' Column names here equal the aliases in UcitajPregledaMerenja's SELECT, because
    ''' DataTable.Load matches reader columns to table columns by name.
    ''' </summary>
    Public ReadOnly Property PregledMerenjeDattable As DataTable
        Get
            Return fncPregledMerenjeDatatable()
        End Get
    End Property
    ''' <summary>
    ''' Shape for UcitajPocetaMerenja; its RedniBroj column has no source in the query and is
    ''' numbered after loading.
    ''' </summary>
    Public ReadOnly Property PocetaMerenja As DataTable
        Get
            Return fncPocetaPrvaMerenja()
        End Get
    End Property

    ''' <summary>
    ''' Shape for UcitajVozila, keyed by registration plate.
    ''' </summary>
    Public ReadOnly Property Vozila As DataTable
        Get
            Return fncVozila()
        End Get
    End Property

    ''' <summary>
    ''' Tables are reached by index everywhere else (0 header, 1 details, 2 first-step info), so
    ''' their creation order must not change; the same holds for the first two columns of tables 0
    ''' and 1, which form the relation key.
    ''' </summary>
    Private Function fncMerenjeDataset() As DataSet
        Dim dsRezultat As New DataSet()

        With dsRezultat
            .Tables.Add("Merenje")
            .Tables.Add("DetaljiMerenja")
            .Tables.Add("PrvoMerenjeInfo")
        End With

        With dsRezultat.Tables(0)
            ' Year(Today) is evaluated once when this dataset is built, not when a row is added,
            ' so a dataset kept open across New Year gives new rows the previous year.
            .Columns.Add("Godina", Type.GetType("System.Int32")).DefaultValue = Year(Today)
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("Komitent", Type.GetType("System.Int32"))
            .Columns.Add("Prevoznik", Type.GetType("System.Int32"))
            .Columns.Add("Roba", Type.GetType("System.Int32"))
            ' Weight columns default to 0, so a newly added row carries 0 rather than DBNull
            ' unless the caller sets DBNull itself.
            .Columns.Add("PoznataTara", Type.GetType("System.Single")).DefaultValue = 0
            .Columns.Add("Parametar1", Type.GetType("System.String"))
            .Columns.Add("Parametar2", Type.GetType("System.String"))
            .Columns.Add("Parametar3", Type.GetType("System.String"))
            .Columns.Add("Parametar4", Type.GetType("System.String"))
            .Columns.Add("Zakljuceno", Type.GetType("System.Boolean"))
            .Columns.Add("UpisanoRucno", Type.GetType("System.Boolean"))
            .Columns.Add("Stornirano", Type.GetType("System.Boolean"))
        End With

        With dsRezultat.Tables(1)
            ' GodinaFK gets the same build-time year default as the header's Godina, so header and
            ' detail rows added to one dataset point at the same year.
            .Columns.Add("GodinaFK", Type.GetType("System.Int32")).DefaultValue = Year(Today)
            .Columns.Add("IDFk", Type.GetType("System.Int32"))
            ' Byte limits step numbers to 0 to 255; together with GodinaFK and IDFk it identifies
            ' one detail row in the adapter's UPDATE and DELETE.
            .Columns.Add("RBrMerenja", Type.GetType("System.Byte"))
            .Columns.Add("DatumIVreme", Type.GetType("System.DateTime"))
            .Columns.Add("VrstaMerenja", Type.GetType("System.Int32"))
            .Columns.Add("TipMerenja", Type.GetType("System.Byte"))
            .Columns.Add("Vozac", Type.GetType("System.String"))
            .Columns.Add("LkBroj", Type.GetType("System.String"))
            .Columns.Add("RegistarskaOznaka", Type.GetType("System.String"))
            .Columns.Add("Izmereno", Type.GetType("System.Single")).DefaultValue = 0
            .Columns.Add("Ambalaza", Type.GetType("System.Single")).DefaultValue = 0
            .Columns.Add("Vaga", Type.GetType("System.Byte"))
            .Columns.Add("Napomena", Type.GetType("System.String"))
            .Columns.Add("Operater", Type.GetType("System.Byte"))
            .Columns.Add("Neto", Type.GetType("System.Single")).DefaultValue = 0
        End With

        ' Table 2 has no key and no relation; it is filled only when UcitajMerenjeSaPregleda is
        ' called with intVrstaMerenja 3.
        With dsRezultat.Tables(2)
            .Columns.Add("DatumIVreme", Type.GetType("System.DateTime"))
            .Columns.Add("Vozac", Type.GetType("System.String"))
            .Columns.Add("Izmereno", Type.GetType("System.Single"))
            .Columns.Add("Napomena", Type.GetType("System.String"))
        End With


        ' Upper bound 1 gives two-element arrays holding the composite keys (Godina, ID) and
        ' (GodinaFK, IDFk).
        Dim dcKey1(1) As DataColumn
        Dim dcKey2(1) As DataColumn

        dcKey1(0) = dsRezultat.Tables(0).Columns(0)
        dcKey1(1) = dsRezultat.Tables(0).Columns(1)
        dcKey2(0) = dsRezultat.Tables(1).Columns(0)
        dcKey2(1) = dsRezultat.Tables(1).Columns(1)

        ' Passing True creates constraints: a unique constraint on the header's (Godina, ID) and a
        ' foreign key on the details, so a detail row can be added or loaded only when a header
        ' with the same year and number is already present, and a change of a header key cascades
        ' to its details.
        Dim drMerenjeRelacija As New DataRelation("MerenjeRel", dcKey1, dcKey2, True)
        dsRezultat.Relations.Add(drMerenjeRelacija)

        Return dsRezultat
    End Function

    ''' <summary>
    ''' One flat row per detail step, header and detail fields side by side plus the display names
    ''' resolved by joins; the table has no key, so Load never merges rows.
    ''' </summary>
    Private Function fncPregledMerenjeDatatable() As DataTable
        Dim dtTabela As New DataTable
        With dtTabela
            .Columns.Add("Godina", Type.GetType("System.Int32"))
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("Komitent", Type.GetType("System.Int32"))
            .Columns.Add("KomitentNaziv", Type.GetType("System.String"))
            .Columns.Add("Prevoznik", Type.GetType("System.Int32"))
            .Columns.Add("PrevoznikNaziv", Type.GetType("System.String"))
            .Columns.Add("Roba", Type.GetType("System.Int32"))
            .Columns.Add("RobaNaziv", Type.GetType("System.String"))
            .Columns.Add("PoznataTara", Type.GetType("System.Single"))
            .Columns.Add("Parametar1", Type.GetType("System.String"))
            .Columns.Add("Parametar2", Type.GetType("System.String"))
            .Columns.Add("Parametar3", Type.GetType("System.String"))
            .Columns.Add("Parametar4", Type.GetType("System.String"))
            .Columns.Add("Zakljuceno", Type.GetType("System.Boolean"))
            .Columns.Add("UpisanoRucno", Type.GetType("System.Boolean"))
            .Columns.Add("RBrMerenja", Type.GetType("System.Byte"))
            .Columns.Add("DatumIVreme", Type.GetType("System.DateTime"))
            .Columns.Add("VrstaMerenja", Type.GetType("System.Int32"))
            .Columns.Add("VrstaNaziv", Type.GetType("System.String"))
            .Columns.Add("TipMerenja", Type.GetType("System.Byte"))
            .Columns.Add("TipNaziv", Type.GetType("System.String"))
            .Columns.Add("Vozac", Type.GetType("System.String"))
            .Columns.Add("LkBroj", Type.GetType("System.String"))
            .Columns.Add("RegistarskaOznaka", Type.GetType("System.String"))
            .Columns.Add("Izmereno", Type.GetType("System.Single"))
            .Columns.Add("Ambalaza", Type.GetType("System.Single"))
            .Columns.Add("Vaga", Type.GetType("System.Byte"))
            .Columns.Add("VagaNaziv", Type.GetType("System.String"))
            .Columns.Add("Operater", Type.GetType("System.Byte"))
            .Columns.Add("OperaterNaziv", Type.GetType("System.String"))
            .Columns.Add("Neto", Type.GetType("System.Single"))
            .Columns.Add("Stornirano", Type.GetType("System.Boolean"))
        End With

        Return dtTabela
    End Function

    ''' <summary>
    ''' Writes all pending inserts, updates and deletes of the dataset's Merenje and DetaljiMerenja
    ''' tables, selected by name, and returns True only if both adapter calls finish without an
    ''' exception. Rows the adapters write successfully have their changes accepted, so saving the
    ''' same dataset again sends only what changed since.
    ''' </summary>
    Public Function SacuvajMerenje(ByVal dsMerenje As DataSet) As Boolean
        ' Adapters are built on first use and kept for the life of the instance; Dispose releases
        ' them.
        If IsNothing(daMerenje) Then KreirajAdaptereZaMerenje()

        If IsNothing(daMerenjeDetalji) Then KreirajAdaptereZaDetaljeMerenja()

        Try
            ' The header goes first so a newly inserted tblMerenje row exists before detail rows
            ' carrying its Godina and ID are inserted. The two calls are independent, so if the
            ' detail call fails, header changes already written stay in the database.
            daMerenje.Update(dsMerenje, "Merenje")
            daMerenjeDetalji.Update(dsMerenje, "DetaljiMerenja")
        Catch dbx As OleDb.OleDbException
            ' Only for this one OleDb error code are the first header row's ID and the first
            ' detail row's IDFk set to 0 before logging; every other OleDb error is only logged.
            If dbx.ErrorCode = -2147467259 Then
                'Ukoliko smo postavili primarne ključeve u tabelama moguće je primetiti da u slučaju da korisnik
                'na nekoj od forme pritisne više puta dugme Sačuvaj, dođe do narušavanja primarnog ključa
                'oslanjajući se na ovo naš update vraća grešku koja zvuči "Cannot update data..."
                'što dovodi korisnika do zablude da je došlo do nekog problema prilikom upisa
                'ipak tada i samo tada, unapređujemo kod za jednu vrednost kako bi sledeći put kada korisnik pokuša
                'da sačuva, sistem upisao novu vrednost
                dsMerenje.Tables(0).Rows(0).Item(1) = 0
                dsMerenje.Tables(1).Rows(0).Item(1) = 0
            End If
            ' Every failure ends in False; the exception is logged with the method name as context
            ' and not rethrown, so the caller learns only the Boolean.
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - SacuvajMerenje")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - SacuvajMerenje")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' ID, plate, time, scale and year come from UcitajPocetaMerenja's query; RedniBroj stays empty
    ''' after Load and is then filled with a running number.
    ''' </summary>
    Private Function fncPocetaPrvaMerenja() As DataTable
        Dim dtTabela As New DataTable
        With dtTabela
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("RegistarskaOznaka", Type.GetType("System.String"))
            .Columns.Add("DatumIVreme", Type.GetType("System.DateTime"))
            .Columns.Add("Vaga", Type.GetType("System.Byte"))
            .Columns.Add("Godina", Type.GetType("System.Int32"))
            .Columns.Add("RedniBroj", Type.GetType("System.Int32"))
        End With
        Return dtTabela
    End Function

    ''' <summary>
    ''' The plate (column 1) is the primary key, so plates are unique in the table and callers can
    ''' locate a vehicle with Rows.Find by plate text.
    ''' </summary>
    Private Function fncVozila() As DataTable
        Dim dtTabela As New DataTable
        With dtTabela
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("RegistarskaOznaka", Type.GetType("System.String"))
            .Columns.Add("Tezina", Type.GetType("System.Single"))
        End With

        Dim dcPrimaryKey(0) As DataColumn
        dcPrimaryKey(0) = dtTabela.Columns(1)
        dtTabela.PrimaryKey = dcPrimaryKey

        Return dtTabela
    End Function

    ''' <summary>
    ''' Same two-column shape that UcitajTipoveMerenja fills; its localized query aliases the phrase
    ''' as Opis, so both query variants land in this column.
    ''' </summary>
    Private Function fncTipMerenja() As DataTable
        Dim dtTabela As New DataTable
        With dtTabela
            .Columns.Add("ID", Type.GetType("System.Byte"))
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dtTabela
    End Function

    ''' <summary>
    ''' Same two-column shape that UcitajVrsteMerenja fills; with localization the phrase is aliased
    ''' as Opis, so the shape does not change.
    ''' </summary>
    Private Function fncVrstaMerenja() As DataTable
        Dim dtTabela As New DataTable
        With dtTabela
            .Columns.Add("ID", Type.GetType("System.Byte"))
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dtTabela
    End Function
    ''' <summary>
    ''' Fills the overview with one row per detail step whose DatumIVreme lies strictly between
    ''' datdatumOd and the end bound, newest weighing first (year, then number, both descending).
    ''' intVrstaUslova picks the filter: 2 on tblMerenje.Komitent, 3 on Roba, 4 on
    ''' tblDetaljiMerenja.VrstaMerenja, 5 on Prevoznik, 6 on Operater, each only when intUslov is
    ''' non-zero; 7 lists only cancelled weighings; 11 reads the archive tables. A step stamped
    ''' exactly at datdatumOd is not listed, because that comparison is strict too.
    ''' </summary>
    Public Sub UcitajPregledaMerenja(ByVal dtTabelaZaMerenja As DataTable, ByVal intVrstaUslova As Integer,
                                     ByVal intUslov As Integer, ByVal datdatumOd As Date, ByVal datDatumDo As Date)
        Dim strDodatanUslov As String = String.Empty
        Dim strDatumDo As Date

        ' An unset end date (the default Date value) means no upper limit; otherwise one day is
        ' added because the query uses a strict less-than. Example: an end date of day 10 at 00:00
        ' becomes day 11 at 00:00, so a weighing at 23:59 on day 10 is still listed.
        If datDatumDo = CDate(Nothing) Then
            strDatumDo = Date.MaxValue
        Else
            strDatumDo = DateAdd(DateInterval.Day, 1, datDatumDo)
        End If

        ' For cases 2 to 6, intUslov 0 means no filter; the value is concatenated as an Integer,
        ' so the clause holds a plain number. Values not listed add no column filter.
        Select Case intVrstaUslova
            Case 2
                If intUslov <> 0 Then strDodatanUslov = " AND tblMerenje.Komitent = " & intUslov
            Case 3
                If intUslov <> 0 Then strDodatanUslov = " AND tblMerenje.Roba = " & intUslov
            Case 4
                If intUslov <> 0 Then strDodatanUslov = " AND tblDetaljiMerenja.VrstaMerenja = " & intUslov
            Case 5
                If intUslov <> 0 Then strDodatanUslov = " AND tblMerenje.Prevoznik = " & intUslov
            Case 6
                If intUslov <> 0 Then strDodatanUslov = " AND tblDetaljiMerenja.Operater = " & intUslov
        End Select
        ' The cancellation test is appended in every case, so the WHERE clause always ends with a
        ' Stornirano condition; 11 and every other value than 7 get Stornirano = False.
        If intVrstaUslova = 7 Then
            strDodatanUslov &= " AND Stornirano = True"
        Else
            strDodatanUslov &= " AND Stornirano = False"
        End If


        Dim cmdUcitajMerenja As New OleDb.OleDbCommand
        cmdUcitajMerenja.Connection = PristupBazi.cnDoBaze
        'dodajem uslov koji obuhvata lokalizaciju tabele
        Dim strTipMerenja As String = String.Empty
        Dim strVrsteMerenja As String = String.Empty
        ' With localization on, tblTipMerenja and tblVrsteMerenja are replaced by subqueries that
        ' take Opis from tblJezikDetalji for the configured language. Each subquery text ends in
        ' "AS ", so the table name that follows it in the FROM clause becomes its alias and the
        ' rest of the query stays unchanged; with localization off both strings stay empty and the
        ' real tables are joined.
        If PristupBazi.fncPrimenitiLokalizaciju Then
            strTipMerenja = "(SELECT tblTipMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblTipMerenja INNER JOIN tblJezikDetalji ON tblTipMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "))) AS "
            strVrsteMerenja = "(SELECT tblVrsteMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblVrsteMerenja INNER JOIN tblJezikDetalji ON tblVrsteMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "))) AS "
        End If
        'dodajem uslov koji obuhvata lokalizaciju tabele

        If intVrstaUslova = 11 Then
            ' Archive variant with the same columns and joins as the live query, on
            ' tblMerenjeArhiva and tblDetaljiMerenjaArhiva. The RIGHT JOINs keep headers with no
            ' matching Roba or Komitent row, the INNER JOIN drops headers that have no detail row,
            ' and the LEFT JOINs keep steps whose operator, type, kind or scale (matched on
            ' tblVage.Sifra) has no lookup row.
            cmdUcitajMerenja.CommandText = "SELECT tblMerenjeArhiva.Godina, tblMerenjeArhiva.ID, tblMerenjeArhiva.Komitent, " &
                                                    "tblKomitenti.Naziv AS KomitentNaziv, tblMerenjeArhiva.Prevoznik, tblPrevoznici.Naziv AS PrevoznikNaziv, " &
                                                    "tblMerenjeArhiva.Roba, tblRobe.Naziv AS RobaNaziv, tblMerenjeArhiva.PoznataTara, " &
                                                    "tblMerenjeArhiva.Parametar1, tblMerenjeArhiva.Parametar2, tblMerenjeArhiva.Parametar3, tblMerenjeArhiva.Parametar4, " &
                                                    "tblMerenjeArhiva.Zakljuceno, tblMerenjeArhiva.UpisanoRucno, " &
                                                    "tblDetaljiMerenjaArhiva.RBrMerenja, tblDetaljiMerenjaArhiva.DatumIVreme, tblDetaljiMerenjaArhiva.VrstaMerenja, " &
                                                    "tblVrsteMerenja.Opis AS VrstaNaziv, tblDetaljiMerenjaArhiva.TipMerenja, tblTipMerenja.Opis AS TipNaziv, " &
                                                    "tblDetaljiMerenjaArhiva.Vozac, tblDetaljiMerenjaArhiva.LkBroj, tblDetaljiMerenjaArhiva.RegistarskaOznaka, " &
                                                    "tblDetaljiMerenjaArhiva.Izmereno, tblDetaljiMerenjaArhiva.Ambalaza, tblDetaljiMerenjaArhiva.Vaga, " &
                                                    "tblVage.Naziv AS VagaNaziv, tblDetaljiMerenjaArhiva.Operater, tblOperateri.ImeIPrezime AS OperaterNaziv, " &
                                                    "tblDetaljiMerenjaArhiva.Neto, tblMerenjeArhiva.Stornirano " &
                                            "FROM tblRobe RIGHT JOIN ((tblKomitenti RIGHT JOIN (tblMerenjeArhiva LEFT JOIN tblPrevoznici ON " &
                                                            "tblMerenjeArhiva.Prevoznik = tblPrevoznici.ID) " &
                                                                "ON tblKomitenti.ID = tblMerenjeArhiva.Komitent) " &
                                                                "INNER JOIN ((((tblDetaljiMerenjaArhiva LEFT JOIN tblOperateri " &
                                                                    "ON tblDetaljiMerenjaArhiva.Operater = tblOperateri.ID) " &
                                                                "LEFT JOIN " & strTipMerenja & " tblTipMerenja " &
                                                        "ON tblDetaljiMerenjaArhiva.TipMerenja = tblTipMerenja.ID) " &
                                                    "LEFT JOIN " & strVrsteMerenja & " tblVrsteMerenja " &
                                            "ON tblDetaljiMerenjaArhiva.VrstaMerenja = tblVrsteMerenja.ID) " &
                                            "LEFT JOIN tblVage ON tblDetaljiMerenjaArhiva.Vaga = tblVage.Sifra) ON " &
                                                "(tblMerenjeArhiva.ID = tblDetaljiMerenjaArhiva.IDFk) " &
                                                "AND (tblMerenjeArhiva.Godina = tblDetaljiMerenjaArhiva.GodinaFK)) ON tblRobe.ID = tblMerenjeArhiva.Roba " &
                                                "WHERE tblDetaljiMerenjaArhiva.DatumIVreme > ? " &
                                                    "AND tblDetaljiMerenjaArhiva.DatumIVreme < ? " & strDodatanUslov & " ORDER BY tblMerenjeArhiva.Godina DESC, tblMerenjeArhiva.ID DESC;"

        Else
            ' Live variant; its aliases must keep the names of the PregledMerenjeDattable shape,
            ' since Load maps reader columns to table columns by name.
            cmdUcitajMerenja.CommandText = "SELECT tblMerenje.Godina, tblMerenje.ID, tblMerenje.Komitent, tblKomitenti.Naziv AS KomitentNaziv, " &
                                                    "tblMerenje.Prevoznik, tblPrevoznici.Naziv AS PrevoznikNaziv, tblMerenje.Roba, tblRobe.Naziv AS RobaNaziv, " &
                                                    "tblMerenje.PoznataTara, tblMerenje.Parametar1, tblMerenje.Parametar2, tblMerenje.Parametar3, tblMerenje.Parametar4, " &
                                                    "tblMerenje.Zakljuceno, tblMerenje.UpisanoRucno, " &
                                                    "tblDetaljiMerenja.RBrMerenja, tblDetaljiMerenja.DatumIVreme, tblDetaljiMerenja.VrstaMerenja, tblVrsteMerenja.Opis AS VrstaNaziv, " &
                                                    "tblDetaljiMerenja.TipMerenja, tblTipMerenja.Opis AS TipNaziv, tblDetaljiMerenja.Vozac, tblDetaljiMerenja.LkBroj, tblDetaljiMerenja.RegistarskaOznaka, " &
                                                    "tblDetaljiMerenja.Izmereno, tblDetaljiMerenja.Ambalaza, tblDetaljiMerenja.Vaga, tblVage.Naziv AS VagaNaziv, " &
                                                    "tblDetaljiMerenja.Operater, tblOperateri.ImeIPrezime AS OperaterNaziv, tblDetaljiMerenja.Neto, tblMerenje.Stornirano " &
                                            "FROM tblRobe RIGHT JOIN ((tblKomitenti RIGHT JOIN (tblMerenje LEFT JOIN tblPrevoznici ON " &
                                                            "tblMerenje.Prevoznik = tblPrevoznici.ID) ON tblKomitenti.ID = tblMerenje.Komitent) INNER JOIN ((((tblDetaljiMerenja " &
                                                            "LEFT JOIN tblOperateri ON tblDetaljiMerenja.Operater = tblOperateri.ID) " &
                                                            "LEFT JOIN " & strTipMerenja & " tblTipMerenja ON tblDetaljiMerenja.TipMerenja = tblTipMerenja.ID) " &
                                                            "LEFT JOIN " & strVrsteMerenja & " tblVrsteMerenja ON tblDetaljiMerenja.VrstaMerenja = tblVrsteMerenja.ID) " &
                                                            "LEFT JOIN tblVage ON tblDetaljiMerenja.Vaga = tblVage.Sifra) ON (tblMerenje.ID = tblDetaljiMerenja.IDFk) AND (tblMerenje.Godina = tblDetaljiMerenja.GodinaFK)) ON tblRobe.ID = tblMerenje.Roba " &
                                                            "WHERE tblDetaljiMerenja.DatumIVreme > ? " &
                                                            "AND tblDetaljiMerenja.DatumIVreme < ? " & strDodatanUslov & " ORDER BY tblMerenje.Godina DESC , tblMerenje.ID DESC;"
        End If

        ' OleDb binds parameters by position, not by name, so the start date must be added first
        ' and the end date second to match the two question marks in order.
        cmdUcitajMerenja.Parameters.Add("@DatumOd", OleDb.OleDbType.[Date]).Value = datdatumOd
        cmdUcitajMerenja.Parameters.Add("@DatumDo", OleDb.OleDbType.[Date]).Value = CDate(strDatumDo)
        Try
            ' Clear then Load replaces the caller's rows; if the query fails, the table is left
            ' empty and the error is only logged.
            dtTabelaZaMerenja.Clear()
            dtTabelaZaMerenja.Load(cmdUcitajMerenja.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajPocetaMerenja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajPocetaMerenja")
        Finally
            cmdUcitajMerenja.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists weighings that are not closed (Zakljuceno False), not cancelled and have a detail row
    ''' with VrstaMerenja 2, one row per such detail, then numbers them 1, 2, 3 in RedniBroj. The
    ''' caller's table must have a RedniBroj column, as the PocetaMerenja shape does, or the
    ''' numbering loop throws outside the Try.
    ''' </summary>
    Public Sub UcitajPocetaMerenja(ByVal dtTabelaZaMerenja As DataTable)
        Dim cmdUcitajMerenja As New OleDb.OleDbCommand
        cmdUcitajMerenja.Connection = PristupBazi.cnDoBaze
        ' Testing tblDetaljiMerenja columns in the WHERE makes the LEFT JOIN act as an inner join:
        ' headers with no detail row of kind 2 are not returned.
        cmdUcitajMerenja.CommandText = "SELECT tblMerenje.ID, 
                    tblDetaljiMerenja.RegistarskaOznaka, 
                    tblDetaljiMerenja.DatumIVreme, 
                    tblDetaljiMerenja.Vaga, 
                    tblMerenje.Godina
            FROM tblMerenje 
            LEFT JOIN tblDetaljiMerenja ON (tblMerenje.ID = tblDetaljiMerenja.IDFk) 
                    AND (tblMerenje.Godina = tblDetaljiMerenja.GodinaFK)
           WHERE (((tblMerenje.Zakljuceno)=False) AND ((tblDetaljiMerenja.VrstaMerenja)=2) AND ((tblMerenje.Stornirano)=False));"

        Try
            dtTabelaZaMerenja.Clear()
            dtTabelaZaMerenja.Load(cmdUcitajMerenja.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajPocetaMerenja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajPocetaMerenja")
        Finally
            cmdUcitajMerenja.Dispose()
        End Try


        ' RedniBroj follows the order in which rows came back from the reader; the query has no
        ' ORDER BY. An empty result leaves nothing to number.
        If Not IsNothing(dtTabelaZaMerenja) Then
            If dtTabelaZaMerenja.Rows.Count > 0 Then
                Dim i As Integer = 1
                For Each drRed As DataRow In dtTabelaZaMerenja.Rows
                    drRed.Item("RedniBroj") = i
                    i = i + 1
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the table's rows with every row of tblVozila; loaded into the Vozila shape,
    ''' vehicles can then be looked up by plate.
    ''' </summary>
    Public Sub UcitajVozila(ByVal dtTabelaZaVozila As DataTable)
        Dim cmdUcitajVozila As New OleDb.OleDbCommand
        cmdUcitajVozila.Connection = PristupBazi.cnDoBaze
        cmdUcitajVozila.CommandText = "SELECT tblVozila.ID, tblVozila.RegistarskaOznaka, tblVozila.Tezina FROM tblVozila;"

        Try
            dtTabelaZaVozila.Clear()
            dtTabelaZaVozila.Load(cmdUcitajVozila.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajVozila")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajVozila")
        Finally
            cmdUcitajVozila.Dispose()
        End Try
    End Sub
    Private Sub KreirajAdaptereZaMerenje()
        daMerenje = New OleDb.OleDbDataAdapter

        'SELECT komanda
        daMerenje.SelectCommand = New OleDb.OleDbCommand("SELECT Godina, ID, Komitent, Prevoznik, Roba, PoznataTara, Parametar1, Parametar2, Parametar3, Parametar4, " &
            "Zakljuceno,  UpisanoRucno FROM tblMerenje WHERE tblMerenje.Stornirano=False", PristupBazi.cnDoBaze)

        'INSERT komanda

        daMerenje.InsertCommand = New OleDb.OleDbCommand("INSERT INTO tblMerenje (Godina, ID, Komitent, Prevoznik, Roba, PoznataTara, " &
            "Parametar1, Parametar2, Parametar3, Parametar4, Zakljuceno, UpisanoRucno) VALUES (@Godina, @ID, @Komitent, @Prevoznik, @Roba, @PoznataTara, " &
            "@Parametar1, @Parametar2, @Parametar3, @Parametar4,  @Zakljuceno, @UpisanoRucno)", PristupBazi.cnDoBaze)

        ' The INSERT writes the key too: ID comes from the row, not from the database, and
        ' fncNarednoMerenje is what computes a next free number. Stornirano is in neither INSERT
        ' nor UPDATE, so a save never writes the dataset's Stornirano value; it changes only
        ' through fncStorniranjeMerenje.
        daMerenje.InsertCommand.Parameters.Add("@Godina", OleDb.OleDbType.Integer, 0, "Godina")
        daMerenje.InsertCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer, 0, "ID")
        daMerenje.InsertCommand.Parameters.Add("@Komitent", OleDb.OleDbType.Integer, 0, "Komitent")
        daMerenje.InsertCommand.Parameters.Add("@Prevoznik", OleDb.OleDbType.Integer, 0, "Prevoznik")
        daMerenje.InsertCommand.Parameters.Add("@Roba", OleDb.OleDbType.Integer, 0, "Roba")
        daMerenje.InsertCommand.Parameters.Add("@PoznataTara", OleDb.OleDbType.Single, 0, "PoznataTara")
        daMerenje.InsertCommand.Parameters.Add("@Parametar1", OleDb.OleDbType.VarWChar, 100, "Parametar1")
        daMerenje.InsertCommand.Parameters.Add("@Parametar2", OleDb.OleDbType.VarWChar, 100, "Parametar2")
        daMerenje.InsertCommand.Parameters.Add("@Parametar3", OleDb.OleDbType.VarWChar, 100, "Parametar3")
        daMerenje.InsertCommand.Parameters.Add("@Parametar4", OleDb.OleDbType.VarWChar, 100, "Parametar4")
        daMerenje.InsertCommand.Parameters.Add("@Zakljuceno", OleDb.OleDbType.[Boolean], 0, "Zakljuceno")
        daMerenje.InsertCommand.Parameters.Add("@UpisanoRucno", OleDb.OleDbType.[Boolean], 0, "UpisanoRucno")

        'UPDATE komanda
        daMerenje.UpdateCommand = New OleDb.OleDbCommand("UPDATE tblMerenje SET Komitent = @Komitent, Prevoznik = @Prevoznik, Roba = @Roba, " &
            "PoznataTara = @PoznataTara, Parametar1 = @Parametar1, Parametar2 = @Parametar2, " &
            "Parametar3 = @Parametar3, Parametar4 = @Parametar4, Zakljuceno = @Zakljuceno, UpisanoRucno = @UpisanoRucno WHERE Godina = @Godina AND ID = @ID", PristupBazi.cnDoBaze)

        ' SET parameters come first and the key last, mirroring the SQL text. The WHERE takes the
        ' row's current Godina and ID, so changing a key in the dataset makes the UPDATE look for
        ' a record with the new key.
        daMerenje.UpdateCommand.Parameters.Add("@Komitent", OleDb.OleDbType.Integer, 0, "Komitent")
        daMerenje.UpdateCommand.Parameters.Add("@Prevoznik", OleDb.OleDbType.Integer, 0, "Prevoznik")
        daMerenje.UpdateCommand.Parameters.Add("@Roba", OleDb.OleDbType.Integer, 0, "Roba")
        daMerenje.UpdateCommand.Parameters.Add("@PoznataTara", OleDb.OleDbType.Single, 0, "PoznataTara")
        daMerenje.UpdateCommand.Parameters.Add("@Parametar1", OleDb.OleDbType.VarWChar, 100, "Parametar1")
        daMerenje.UpdateCommand.Parameters.Add("@Parametar2", OleDb.OleDbType.VarWChar, 100, "Parametar2")
        daMerenje.UpdateCommand.Parameters.Add("@Parametar3", OleDb.OleDbType.VarWChar, 100, "Parametar3")
        daMerenje.UpdateCommand.Parameters.Add("@Parametar4", OleDb.OleDbType.VarWChar, 100, "Parametar4")
        daMerenje.UpdateCommand.Parameters.Add("@Zakljuceno", OleDb.OleDbType.[Boolean], 100, "Zakljuceno")
        daMerenje.UpdateCommand.Parameters.Add("@UpisanoRucno", OleDb.OleDbType.[Boolean], 100, "UpisanoRucno")

        daMerenje.UpdateCommand.Parameters.Add("@Godina", OleDb.OleDbType.Integer, 0, "Godina")
        daMerenje.UpdateCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer, 0, "ID")

        'DELETE komanda
        daMerenje.DeleteCommand = New OleDb.OleDbCommand("DELETE FROM tblMerenje WHERE Godina = @Godina AND ID = @ID", PristupBazi.cnDoBaze)
        ' DELETE needs only the key, again bound in the order Godina then ID.
        daMerenje.DeleteCommand.Parameters.Add("@Godina", OleDb.OleDbType.Integer, 5, "Godina")
        daMerenje.DeleteCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer, 5, "ID")

    End Sub

    ''' <summary>
    ''' Builds the detail adapter; a detail row is identified by GodinaFK, IDFk and RBrMerenja
    ''' together, so one header can hold several numbered steps. Parameter order again follows
    ''' placeholder order, with the three key parameters last in the UPDATE.
    ''' </summary>
    Private Sub KreirajAdaptereZaDetaljeMerenja()
        daMerenjeDetalji = New OleDb.OleDbDataAdapter
        'SELECT komanda
        daMerenjeDetalji.SelectCommand = New OleDb.OleDbCommand("SELECT GodinaFK, IDFk, RBrMerenja, DatumIVreme, VrstaMerenja, TipMerenja, Vozac, LkBroj, RegistarskaOznaka, " &
            "Izmereno, Ambalaza, Vaga, Napomena, Operater, Neto FROM tblDetaljiMerenja", PristupBazi.cnDoBaze)

        'INSERT komanda
        daMerenjeDetalji.InsertCommand = New OleDb.OleDbCommand("INSERT INTO tblDetaljiMerenja (GodinaFK, IDFk, RBrMerenja, DatumIVreme,VrstaMerenja, TipMerenja, Vozac, LkBroj, RegistarskaOznaka, " &
            "Izmereno, Ambalaza, Vaga, Napomena, Operater, Neto) VALUES (@GodinaFK, @IDFk, @RBrMerenja, @DatumIVreme, @VrstaMerenja, @TipMerenja, @Vozac, @LkBroj, @RegistarskaOznaka, " &
            "@Izmereno, @Ambalaza, @Vaga, @Napomena, @Operater, @Neto)", PristupBazi.cnDoBaze)
        ' The INSERT sends all fifteen columns, including the three-part key taken from the row,
        ' so RBrMerenja must be set on each new detail row.
        daMerenjeDetalji.InsertCommand.Parameters.Add("@GodinaFK", OleDb.OleDbType.Integer, 0, "GodinaFK")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@IDFk", OleDb.OleDbType.Integer, 0, "IDFk")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@RBrMerenja", OleDb.OleDbType.TinyInt, 0, "RBrMerenja")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@DatumIVreme", OleDb.OleDbType.[DBTimeStamp], 0, "DatumIVreme")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@VrstaMerenja", OleDb.OleDbType.Integer, 0, "VrstaMerenja")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@TipMerenja", OleDb.OleDbType.TinyInt, 0, "TipMerenja")
        ' The sizes 60, 20, 20 and 255 set how many characters of Vozac, LkBroj, RegistarskaOznaka
        ' and Napomena each parameter sends.
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Vozac", OleDb.OleDbType.VarWChar, 60, "Vozac")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@LkBroj", OleDb.OleDbType.VarChar, 20, "LkBroj")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@RegistarskaOznaka", OleDb.OleDbType.VarChar, 20, "RegistarskaOznaka")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Izmereno", OleDb.OleDbType.Single, 0, "Izmereno")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Ambalaza", OleDb.OleDbType.Single, 0, "Ambalaza")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Vaga", OleDb.OleDbType.TinyInt, 0, "Vaga")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Napomena", OleDb.OleDbType.VarWChar, 255, "Napomena")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Operater", OleDb.OleDbType.TinyInt, 0, "Operater")
        daMerenjeDetalji.InsertCommand.Parameters.Add("@Neto", OleDb.OleDbType.Single, 0, "Neto")

        'UPDATE komanda
        daMerenjeDetalji.UpdateCommand = New OleDb.OleDbCommand("UPDATE tblDetaljiMerenja SET DatumIVreme = @DatumIVreme, VrstaMerenja = @VrstaMerenja, " &
            "TipMerenja = @TipMerenja, Vozac = @Vozac, LkBroj = @LkBroj, RegistarskaOznaka = @RegistarskaOznaka, Izmereno = @Izmereno, Ambalaza = @Ambalaza, " &
            "Vaga = @Vaga, Napomena = @Napomena, Operater = @Operater, Neto = @Neto WHERE GodinaFK = @GodinaFK AND IDFk = @IDFk AND RBrMerenja = @RBrMerenja", PristupBazi.cnDoBaze)

        daMerenjeDetalji.UpdateCommand.Parameters.Add("@DatumIVreme", OleDb.OleDbType.[DBTimeStamp], 0, "DatumIVreme")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@VrstaMerenja", OleDb.OleDbType.Integer, 0, "VrstaMerenja")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@TipMerenja", OleDb.OleDbType.TinyInt, 0, "TipMerenja")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Vozac", OleDb.OleDbType.VarWChar, 60, "Vozac")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@LkBroj", OleDb.OleDbType.VarChar, 20, "LkBroj")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@RegistarskaOznaka", OleDb.OleDbType.VarChar, 20, "RegistarskaOznaka")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Izmereno", OleDb.OleDbType.Single, 0, "Izmereno")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Ambalaza", OleDb.OleDbType.Single, 0, "Ambalaza")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Vaga", OleDb.OleDbType.TinyInt, 0, "Vaga")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Napomena", OleDb.OleDbType.VarWChar, 255, "Napomena")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Operater", OleDb.OleDbType.TinyInt, 0, "Operater")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@Neto", OleDb.OleDbType.Single, 0, "Neto")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@GodinaFK", OleDb.OleDbType.Integer, 0, "GodinaFK")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@IDFk", OleDb.OleDbType.Integer, 0, "IDFk")
        daMerenjeDetalji.UpdateCommand.Parameters.Add("@RBrMerenja", OleDb.OleDbType.TinyInt, 0, "RBrMerenja")

        'DELETE komanda
        daMerenjeDetalji.DeleteCommand = New OleDb.OleDbCommand("DELETE FROM tblDetaljiMerenja WHERE GodinaFK = @GodinaFK AND IDFk = @IDFk AND RBrMerenja = @RBrMerenja", PristupBazi.cnDoBaze)
        daMerenjeDetalji.DeleteCommand.Parameters.Add("@GodinaFK", OleDb.OleDbType.Integer, 0, "GodinaFK")
        daMerenjeDetalji.DeleteCommand.Parameters.Add("@IDFk", OleDb.OleDbType.Integer, 0, "IDFk")
        daMerenjeDetalji.DeleteCommand.Parameters.Add("@RBrMerenja", OleDb.OleDbType.TinyInt, 0, "RBrMerenja")
    End Sub

    ''' <summary>
    ''' Loads ID and Opis from tblTipMerenja or, with localization on, the tblJezikDetalji phrase
    ''' for the configured language aliased as Opis; types without a phrase in that language drop
    ''' out because of the INNER JOIN. The caller's rows are replaced.
    ''' </summary>
    Public Sub UcitajTipoveMerenja(ByVal dtTabelaZaTipoveMerenja As DataTable)
        Dim cmdUcitajTipove As New OleDb.OleDbCommand()
        cmdUcitajTipove.Connection = PristupBazi.cnDoBaze
        cmdUcitajTipove.CommandText = "SELECT tblTipMerenja.ID, tblTipMerenja.Opis FROM tblTipMerenja;"

        'dodajem uslov koji obuhvata lokalizaciju tabele
        Dim blnLokalizacija As Boolean = PristupBazi.fncPrimenitiLokalizaciju
        If blnLokalizacija = True Then
            cmdUcitajTipove.CommandText = "SELECT tblTipMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblTipMerenja " &
            "INNER JOIN tblJezikDetalji ON tblTipMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole " &
            "WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "));"
        End If
        'dodajem uslov koji obuhvata lokalizaciju tabele

        Try
            dtTabelaZaTipoveMerenja.Clear()
            dtTabelaZaTipoveMerenja.Load(cmdUcitajTipove.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajTipoveMerenja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajTipoveMerenja")
        Finally
            cmdUcitajTipove.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as UcitajTipoveMerenja for tblVrsteMerenja: plain descriptions, or localized
    ''' phrases where kinds without a phrase in the language are left out.
    ''' </summary>
    Public Sub UcitajVrsteMerenja(ByVal dtTabelaZaVrsteMerenja As DataTable)
        Dim cmdUcitajVrste As New OleDb.OleDbCommand()
        cmdUcitajVrste.Connection = PristupBazi.cnDoBaze
        cmdUcitajVrste.CommandText = "SELECT tblVrsteMerenja.ID, tblVrsteMerenja.Opis FROM tblVrsteMerenja;"

        'dodajem uslov koji obuhvata lokalizaciju tabele
        Dim blnLokalizacija As Boolean = PristupBazi.fncPrimenitiLokalizaciju
        If blnLokalizacija = True Then
            cmdUcitajVrste.CommandText = "SELECT tblVrsteMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblVrsteMerenja " &
            "INNER JOIN tblJezikDetalji ON tblVrsteMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole " &
            "WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "));"
        End If
        'dodajem uslov koji obuhvata lokalizaciju tabele

        Try
            dtTabelaZaVrsteMerenja.Clear()
            dtTabelaZaVrsteMerenja.Load(cmdUcitajVrste.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajVrsteMerenja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajVrsteMerenja")
        Finally
            cmdUcitajVrste.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one weighing into a MerenjeDataset shape: its header and the single detail step
    ''' intBrojDetaljaMerenja, from the archive tables when blnIzArhive is True. When
    ''' intVrstaMerenja is 3 it also loads time, driver, measured weight and note of step 1 into
    ''' table 2. The tables are not cleared here, so rows already in the dataset stay.
    ''' </summary>
    Public Sub UcitajMerenjeSaPregleda(ByVal intBrojMerenja As Integer, ByVal intBrojDetaljaMerenja As Integer,
                                       ByVal intGodina As Int16, ByVal dsPodaci As DataSet, ByVal blnIzArhive As Boolean,
                                       ByVal intVrstaMerenja As Integer)

        Dim cmdUcitajMerenje As New OleDb.OleDbCommand
        Dim cmdUcitajDetaljeMerenja As New OleDb.OleDbCommand
        Dim cmdNadjiTeretnjake As New OleDb.OleDbCommand
        cmdUcitajMerenje.Connection = PristupBazi.cnDoBaze
        cmdUcitajDetaljeMerenja.Connection = PristupBazi.cnDoBaze
        cmdNadjiTeretnjake.Connection = PristupBazi.cnDoBaze

        ' Archive and live branches differ only in table names; both select Stornirano into the
        ' header so the caller sees whether the weighing is cancelled.
        If blnIzArhive = True Then
            cmdUcitajMerenje.CommandText = "SELECT tblMerenjeArhiva.Godina, tblMerenjeArhiva.ID, " &
                                                "tblMerenjeArhiva.Komitent, tblMerenjeArhiva.Prevoznik, " &
                                                "tblMerenjeArhiva.Roba, tblMerenjeArhiva.PoznataTara, " &
                                                "tblMerenjeArhiva.Parametar1, tblMerenjeArhiva.Parametar2, tblMerenjeArhiva.Parametar3, " &
                                                "tblMerenjeArhiva.Parametar4, tblMerenjeArhiva.Zakljuceno, " &
                                                "tblMerenjeArhiva.UpisanoRucno, tblMerenjeArhiva.Stornirano " &
                                        "FROM tblMerenjeArhiva WHERE tblMerenjeArhiva.Godina = @Godina AND tblMerenjeArhiva.ID = @BrojMerenja;"


            cmdUcitajDetaljeMerenja.CommandText = "SELECT tblDetaljiMerenjaArhiva.GodinaFK, tblDetaljiMerenjaArhiva.IDFk, " &
                                                        "tblDetaljiMerenjaArhiva.RBrMerenja, tblDetaljiMerenjaArhiva.DatumIVreme, " &
                                                        "tblDetaljiMerenjaArhiva.VrstaMerenja, tblDetaljiMerenjaArhiva.TipMerenja, " &
                                                        "tblDetaljiMerenjaArhiva.Vozac, tblDetaljiMerenjaArhiva.LkBroj, " &
                                                        "tblDetaljiMerenjaArhiva.RegistarskaOznaka, tblDetaljiMerenjaArhiva.Izmereno, " &
                                                        "tblDetaljiMerenjaArhiva.Ambalaza, tblDetaljiMerenjaArhiva.Vaga, " &
                                                        "tblDetaljiMerenjaArhiva.Napomena, tblDetaljiMerenjaArhiva.Operater, tblDetaljiMerenjaArhiva.Neto " &
                                                    "FROM tblDetaljiMerenjaArhiva WHERE tblDetaljiMerenjaArhiva.GodinaFK = @Godina " &
                                                        "AND tblDetaljiMerenjaArhiva.IDFk = @BrojMerenja " &
                                                        "AND tblDetaljiMerenjaArhiva.RBrMerenja = @BrojDetaljaMerenja;"
            ' Step 1 of the same weighing, feeding table 2; the WHERE on RBrMerenja again makes
            ' the LEFT JOIN behave as an inner join.
            cmdNadjiTeretnjake.CommandText = "SELECT tblDetaljiMerenjaArhiva.DatumIVreme, " &
                                                            "tblDetaljiMerenjaArhiva.Vozac, " &
                                                            "tblDetaljiMerenjaArhiva.Izmereno, " &
                                                            "tblDetaljiMerenjaArhiva.Napomena " &
                                                        "FROM tblMerenjeArhiva LEFT JOIN tblDetaljiMerenjaArhiva " &
                                                            "ON (tblMerenjeArhiva.ID = tblDetaljiMerenjaArhiva.IDFk) " &
                                                                "AND (tblMerenjeArhiva.Godina = tblDetaljiMerenjaArhiva.GodinaFK) " &
                                                      "WHERE (((tblMerenjeArhiva.Godina)=@Godina) AND ((tblMerenjeArhiva.ID)=@BrojMerenja) AND ((tblDetaljiMerenjaArhiva.RBrMerenja)=1));"
        Else
            cmdUcitajMerenje.CommandText = "SELECT tblMerenje.Godina, tblMerenje.ID, " &
                                                "tblMerenje.Komitent, tblMerenje.Prevoznik, " &
                                                "tblMerenje.Roba, tblMerenje.PoznataTara, " &
                                                "tblMerenje.Parametar1, tblMerenje.Parametar2, tblMerenje.Parametar3, " &
                                                "tblMerenje.Parametar4, tblMerenje.Zakljuceno, " &
                                                "tblMerenje.UpisanoRucno, tblMerenje.Stornirano " &
                                        "FROM tblMerenje WHERE tblMerenje.Godina = @Godina AND tblMerenje.ID = @BrojMerenja;"

            cmdUcitajDetaljeMerenja.CommandText = "SELECT tblDetaljiMerenja.GodinaFK, tblDetaljiMerenja.IDFk, " &
                                                        "tblDetaljiMerenja.RBrMerenja, tblDetaljiMerenja.DatumIVreme, " &
                                                        "tblDetaljiMerenja.VrstaMerenja, tblDetaljiMerenja.TipMerenja, " &
                                                        "tblDetaljiMerenja.Vozac, tblDetaljiMerenja.LkBroj, " &
                                                        "tblDetaljiMerenja.RegistarskaOznaka, tblDetaljiMerenja.Izmereno, " &
                                                        "tblDetaljiMerenja.Ambalaza, tblDetaljiMerenja.Vaga, " &
                                                        "tblDetaljiMerenja.Napomena, tblDetaljiMerenja.Operater, tblDetaljiMerenja.Neto " &
                                                    "FROM tblDetaljiMerenja WHERE tblDetaljiMerenja.GodinaFK = @Godina " &
                                                        "AND tblDetaljiMerenja.IDFk = @BrojMerenja " &
                                                        "AND tblDetaljiMerenja.RBrMerenja = @BrojDetaljaMerenja;"
            cmdNadjiTeretnjake.CommandText = "SELECT tblDetaljiMerenja.DatumIVreme, tblDetaljiMerenja.Vozac, tblDetaljiMerenja.Izmereno, tblDetaljiMerenja.Napomena
            FROM tblMerenje LEFT JOIN tblDetaljiMerenja ON (tblMerenje.ID = tblDetaljiMerenja.IDFk) AND (tblMerenje.Godina = tblDetaljiMerenja.GodinaFK)
            WHERE (((tblMerenje.Godina)=@Godina) AND ((tblMerenje.ID)=@BrojMerenja) AND ((tblDetaljiMerenja.RBrMerenja)=1));"
        End If
        ' Positional binding: @Godina, then @BrojMerenja, then @BrojDetaljaMerenja, matching their
        ' order in each WHERE clause.
        cmdUcitajMerenje.Parameters.Add("@Godina", OleDb.OleDbType.SmallInt).Value = intGodina
        cmdUcitajMerenje.Parameters.Add("@BrojMerenja", OleDb.OleDbType.Integer).Value = intBrojMerenja
        cmdUcitajDetaljeMerenja.Parameters.Add("@Godina", OleDb.OleDbType.SmallInt).Value = intGodina
        cmdUcitajDetaljeMerenja.Parameters.Add("@BrojMerenja", OleDb.OleDbType.Integer).Value = intBrojMerenja
        cmdUcitajDetaljeMerenja.Parameters.Add("@BrojDetaljaMerenja", OleDb.OleDbType.Integer).Value = intBrojDetaljaMerenja
        cmdNadjiTeretnjake.Parameters.Add("@Godina", OleDb.OleDbType.SmallInt).Value = intGodina
        cmdNadjiTeretnjake.Parameters.Add("@BrojMerenja", OleDb.OleDbType.Integer).Value = intBrojMerenja

        Try
            ' The header must load before the detail: the MerenjeRel foreign key rejects a detail
            ' row whose header is not yet in table 0. Any exception skips the remaining loads and
            ' is only logged.
            dsPodaci.Tables(0).Load(cmdUcitajMerenje.ExecuteReader)
            dsPodaci.Tables(1).Load(cmdUcitajDetaljeMerenja.ExecuteReader)

            If intVrstaMerenja = 3 Then
                dsPodaci.Tables(2).Load(cmdNadjiTeretnjake.ExecuteReader)
            End If
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajMerenjeSaPregleda")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajMerenjeSaPregleda")
        Finally
            cmdUcitajMerenje.Dispose()
            cmdUcitajDetaljeMerenja.Dispose()
            cmdNadjiTeretnjake.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads a live weighing's header and all of its detail steps, with no filter on Stornirano.
    ''' Neto is not selected for the details and Stornirano not for the header, so those columns are
    ''' not filled from the database.
    ''' </summary>
    Public Sub UcitajPodatkeOPrvomMerenju(ByVal intBrojMerenja As Integer, ByVal intGodina As Int16, ByVal dsPodaci As DataSet)
        Dim cmdUcitajPodatkeMerenje As New OleDb.OleDbCommand
        Dim cmdUcitajPodatkeDetaljeMerenja As New OleDb.OleDbCommand
        cmdUcitajPodatkeMerenje.Connection = PristupBazi.cnDoBaze
        cmdUcitajPodatkeDetaljeMerenja.Connection = PristupBazi.cnDoBaze

        cmdUcitajPodatkeMerenje.CommandText = "SELECT tblMerenje.Godina, tblMerenje.ID, tblMerenje.Komitent, tblMerenje.Prevoznik, tblMerenje.Roba, tblMerenje.PoznataTara, tblMerenje.Parametar1, tblMerenje.Parametar2, tblMerenje.Parametar3, tblMerenje.Parametar4, tblMerenje.Zakljuceno, tblMerenje.UpisanoRucno
        FROM tblMerenje WHERE (((tblMerenje.Godina)=@Godina) AND ((tblMerenje.ID)=@BrojMerenja));"

        cmdUcitajPodatkeDetaljeMerenja.CommandText = "SELECT tblDetaljiMerenja.GodinaFK, tblDetaljiMerenja.IDFk, tblDetaljiMerenja.RBrMerenja, tblDetaljiMerenja.DatumIVreme, tblDetaljiMerenja.VrstaMerenja, tblDetaljiMerenja.TipMerenja, tblDetaljiMerenja.Vozac, tblDetaljiMerenja.LkBroj, tblDetaljiMerenja.RegistarskaOznaka, tblDetaljiMerenja.Izmereno, tblDetaljiMerenja.Ambalaza, tblDetaljiMerenja.Vaga, tblDetaljiMerenja.Napomena, tblDetaljiMerenja.Operater " &
            "FROM tblDetaljiMerenja WHERE (((tblDetaljiMerenja.GodinaFK)=@Godina) AND ((tblDetaljiMerenja.IDFk)=@BrojMerenja));"

        cmdUcitajPodatkeMerenje.Parameters.Add("@Godina", OleDb.OleDbType.SmallInt).Value = intGodina
        cmdUcitajPodatkeMerenje.Parameters.Add("@BrojMerenja", OleDb.OleDbType.Integer).Value = intBrojMerenja
        cmdUcitajPodatkeDetaljeMerenja.Parameters.Add("@Godina", OleDb.OleDbType.SmallInt).Value = intGodina
        cmdUcitajPodatkeDetaljeMerenja.Parameters.Add("@BrojMerenja", OleDb.OleDbType.Integer).Value = intBrojMerenja

        Try
            ' Header before details, for the same foreign key as in UcitajMerenjeSaPregleda.
            dsPodaci.Tables(0).Load(cmdUcitajPodatkeMerenje.ExecuteReader)
            dsPodaci.Tables(1).Load(cmdUcitajPodatkeDetaljeMerenja.ExecuteReader)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - UcitajPodatkeOPrvomMerenju")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - UcitajPodatkeOPrvomMerenju")
        Finally
            cmdUcitajPodatkeMerenje.Dispose()
            cmdUcitajPodatkeDetaljeMerenja.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the highest ID plus one, within the current calendar year when the
    ''' PonistavanjeBrojaMerenjaZaNovuGodinu setting is True, otherwise across all years. Example:
    ''' highest ID 57 gives 58. With no matching rows Max yields a database null, CInt throws
    ''' InvalidCastException, the error is logged and the result is 0 + 1 = 1.
    ''' </summary>
    Public Function fncNarednoMerenje() As Integer
        Dim cmdMaxBrojMerenja As New OleDb.OleDbCommand
        cmdMaxBrojMerenja.Connection = PristupBazi.cnDoBaze
        If PristupBazi.Podesavanje("PonistavanjeBrojaMerenjaZaNovuGodinu", True) = True Then
            cmdMaxBrojMerenja.CommandText = "
            SELECT Max(tblMerenje.ID) AS MaxOfID FROM tblMerenje WHERE (((tblMerenje.Godina)=@Godina));"
        Else
            cmdMaxBrojMerenja.CommandText = "
            SELECT Max(tblMerenje.ID) AS MaxOfID FROM tblMerenje;"
        End If
        ' The parameter is added in both branches; only the per-year query has a placeholder for
        ' it.
        cmdMaxBrojMerenja.Parameters.Add("@Godina", OleDb.OleDbType.Integer).Value = Year(Today)

        Dim intPoslednjeMerenje As Integer
        Try
            intPoslednjeMerenje = CInt(cmdMaxBrojMerenja.ExecuteScalar)
        Catch inv As InvalidCastException
            PristupBazi.UpisiLog(inv.GetType.ToString, inv.Message, inv.StackTrace, "clsMerenje - fncNarednoMerenje (0)")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - fncNarednoMerenje (1)")
        Finally
            cmdMaxBrojMerenja.Dispose()
        End Try
        'ukoliko nema podatka u tabeli (80% da je to slučaj kod prvog merenja u novoj godini - 
        'buduć će moguću podešenost da se ponovo kreće od 1, vraćamo se na isti broj zbog dodavanja 1, kada je sledeći redak u pitanju)
        intPoslednjeMerenje = intPoslednjeMerenje + 1
        Return intPoslednjeMerenje
    End Function

    ''' <summary>
    ''' Sets or clears the Stornirano flag of one header by year and ID; the Boolean is concatenated
    ''' into the SQL as the text True or False. Returns True whenever the statement runs, even if no
    ''' row matched, and False after logging any exception.
    ''' </summary>
    Public Function fncStorniranjeMerenje(ByVal intId As Integer, ByVal intGodina As Integer, ByVal blnStornirati As Boolean) As Boolean
        Dim cmdStorniraj As New OleDb.OleDbCommand("UPDATE tblMerenje SET Stornirano = " & blnStornirati & " WHERE tblMerenje.Godina=" & intGodina & " AND tblMerenje.ID=" & intId & ";", PristupBazi.cnDoBaze)
        Try
            cmdStorniraj.ExecuteNonQuery()
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - fncStorniranjeMerenje")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - fncStorniranjeMerenje")
            Return False
        Finally
            cmdStorniraj.Dispose()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Deletes one tblMerenje row by year and ID; only the header table is named, so what happens
    ''' to its tblDetaljiMerenja rows depends on the database. Returns True even when no row
    ''' matched.
    ''' </summary>
    Public Function fncObrisiMerenje(ByVal intId As Integer, ByVal intGodina As Integer) As Boolean
        Dim cmdObrisiMerenje As New OleDb.OleDbCommand("DELETE FROM tblMerenje WHERE tblMerenje.Godina=" & intGodina & " AND tblMerenje.ID=" & intId & ";", PristupBazi.cnDoBaze)
        Try
            cmdObrisiMerenje.ExecuteNonQuery()
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - fncObrisiMerenje")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - fncObrisiMerenje")
            Return False
        Finally
            cmdObrisiMerenje.Dispose()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads one weighing with display names and addresses into a new two-table dataset and prints
    ''' it in the layout picked by the OpcijaStampe setting: 0 to 3 through clsStampa reports, 4 and
    ''' 5 through the fixed-width text writers, any other value prints nothing. With intVrtsa 2 only
    ''' detail step intRbMerenja is printed, otherwise every step of the weighing.
    ''' </summary>
    Public Sub OdstampajMerenje(ByVal intIdStampa As Integer, ByVal intGodina As Integer, ByVal intRbMerenja As Integer, ByVal intVrtsa As Integer, ByVal blnArhiva As Boolean)
        Dim dsPodaci As New DataSet
        dsPodaci.Tables.Add("tDokument")
        dsPodaci.Tables.Add("tDetaljiDokumenta")

        Dim strUslov As String = ""
        ' strUslov starts with " AND " and is appended right after the IDFk value inside the WHERE
        ' parentheses, so it must stay a complete condition.
        If intVrtsa = 2 Then
            strUslov = " AND " & If(blnArhiva, "tblDetaljiMerenjaArhiva", "tblDetaljiMerenja") & ".RBrMerenja = " & intRbMerenja
        End If

        Dim cmdNaziviAdreseKomitPrevPomocni As New OleDb.OleDbCommand
        cmdNaziviAdreseKomitPrevPomocni.Connection = PristupBazi.cnDoBaze

        Dim cmdOdstampajDetaljeMerenja As New OleDb.OleDbCommand
        cmdOdstampajDetaljeMerenja.Connection = PristupBazi.cnDoBaze

        'dodajem uslov koji obuhvata lokalizaciju tabele
        Dim strVrsteMerenja As String = String.Empty
        Dim strTipoviMerenja As String = String.Empty
        ' Same alias technique as in UcitajPregledaMerenja: each subquery ends in "AS " so the
        ' table name that follows becomes its alias.
        If PristupBazi.fncPrimenitiLokalizaciju Then
            strTipoviMerenja = "(SELECT tblTipMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblTipMerenja INNER JOIN tblJezikDetalji ON tblTipMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "))) AS "
            strVrsteMerenja = "(SELECT tblVrsteMerenja.ID, tblJezikDetalji.Fraza AS Opis FROM tblVrsteMerenja INNER JOIN tblJezikDetalji ON tblVrsteMerenja.LokalizacijaID = tblJezikDetalji.IDKontrole WHERE (((tblJezikDetalji.JezikFK)=" & PristupBazi.Podesavanje("Jezik", True) & "))) AS "
        End If
        'dodajem uslov koji obuhvata lokalizaciju tabele

        If blnArhiva = True Then
            ' Column positions of this header query are read by index in the text writers (0
            ' Godina, 1 ID, 3 and 8 names, 4 to 6 and 9 to 11 town, address and phone, 13
            ' RobaNaziv, 14 PoznataTara, 15 to 17 Parametar1 to 3), so inserting a column shifts
            ' what they print.
            cmdNaziviAdreseKomitPrevPomocni.CommandText = "SELECT tblMerenjeArhiva.Godina, tblMerenjeArhiva.ID, tblMerenjeArhiva.Komitent, " &
                                                                "tblKomitenti.Naziv AS KomitentNaziv, tblKomitenti.Grad AS KomitentGrad, " &
                                                                "tblKomitenti.Adresa AS KomitentAdresa, tblKomitenti.Telefon AS KomitentTelefon, " &
                                                                "tblMerenjeArhiva.Prevoznik, tblPrevoznici.Naziv AS PrevoznikNaziv, " &
                                                                "tblPrevoznici.Grad AS PrevoznikGrad, tblPrevoznici.Adresa AS PrevoznikAdresa, " &
                                                                "tblPrevoznici.Telefon AS PrevoznikTelefon, tblMerenjeArhiva.Roba, " &
                                                                "tblRobe.Naziv AS RobaNaziv, tblMerenjeArhiva.PoznataTara, " &
                                                                "tblMerenjeArhiva.Parametar1, tblMerenjeArhiva.Parametar2, tblMerenjeArhiva.Parametar3, tblMerenjeArhiva.Parametar4, " &
                                                                "tblMerenjeArhiva.Zakljuceno, tblMerenjeArhiva.UpisanoRucno " &
                                                            "FROM (tblRobe RIGHT JOIN (tblKomitenti RIGHT JOIN tblMerenjeArhiva " &
                                                                    "ON tblKomitenti.ID = tblMerenjeArhiva.Komitent) " &
                                                                    "ON tblRobe.ID = tblMerenjeArhiva.Roba) LEFT JOIN tblPrevoznici " &
                                                                    "ON tblMerenjeArhiva.Prevoznik = tblPrevoznici.ID WHERE (((tblMerenjeArhiva.Godina)=" & intGodina & ") AND ((tblMerenjeArhiva.ID)=" & intIdStampa & "));"

            ' The kind lookup is INNER JOINed, so a step whose VrstaMerenja has no lookup row, or
            ' with localization on no phrase in the language, is not printed; type, operator and
            ' scale are outer joins. The text writers read this table by index: 3 time, 5 and 7
            ' kind and type text, 8 to 10 driver, LkBroj and plate, 11 Izmereno, 12 Ambalaza, 15
            ' note, 17 operator name, 18 Neto.
            cmdOdstampajDetaljeMerenja.CommandText = "SELECT tblDetaljiMerenjaArhiva.GodinaFK, tblDetaljiMerenjaArhiva.IDFk, " &
                                                           "tblDetaljiMerenjaArhiva.RBrMerenja, tblDetaljiMerenjaArhiva.DatumIVreme, " &
                                                           "tblDetaljiMerenjaArhiva.VrstaMerenja, tblVrsteMerenja.Opis AS VrstaMerenjaOpis, " &
                                                           "tblDetaljiMerenjaArhiva.TipMerenja, tblTipMerenja.Opis AS TipMerenjaOpis, " &
                                                           "tblDetaljiMerenjaArhiva.Vozac, tblDetaljiMerenjaArhiva.LkBroj, tblDetaljiMerenjaArhiva.RegistarskaOznaka, " &
                                                           "tblDetaljiMerenjaArhiva.Izmereno, tblDetaljiMerenjaArhiva.Ambalaza, tblDetaljiMerenjaArhiva.Vaga, tblVage.Naziv AS VagaNaziv, " &
                                                           "tblDetaljiMerenjaArhiva.Napomena, tblDetaljiMerenjaArhiva.Operater, tblOperateri.ImeIPrezime AS OperaterImeIPrezime, " &
                                                           "tblDetaljiMerenjaArhiva.Neto " &
                                                        "FROM ((" & strTipoviMerenja & " tblTipMerenja RIGHT JOIN (" & strVrsteMerenja & " tblVrsteMerenja INNER JOIN tblDetaljiMerenjaArhiva " &
                                                               "ON tblVrsteMerenja.ID = tblDetaljiMerenjaArhiva.VrstaMerenja) " &
                                                               "ON tblTipMerenja.ID = tblDetaljiMerenjaArhiva.TipMerenja) " &
                                                               "LEFT JOIN tblOperateri ON tblDetaljiMerenjaArhiva.Operater = tblOperateri.ID) " &
                                                               "LEFT JOIN tblVage ON tblDetaljiMerenjaArhiva.Vaga = tblVage.Sifra " &
                                                        "WHERE (((tblDetaljiMerenjaArhiva.GodinaFK)=" & intGodina & ") AND ((tblDetaljiMerenjaArhiva.IDFk)=" & intIdStampa & strUslov & "));"
        Else
            cmdNaziviAdreseKomitPrevPomocni.CommandText = "SELECT tblMerenje.Godina, tblMerenje.ID, tblMerenje.Komitent, " &
                                                                "tblKomitenti.Naziv AS KomitentNaziv, tblKomitenti.Grad AS KomitentGrad, " &
                                                                "tblKomitenti.Adresa AS KomitentAdresa, tblKomitenti.Telefon AS KomitentTelefon, " &
                                                                "tblMerenje.Prevoznik, tblPrevoznici.Naziv AS PrevoznikNaziv, " &
                                                                "tblPrevoznici.Grad AS PrevoznikGrad, tblPrevoznici.Adresa AS PrevoznikAdresa, " &
                                                                "tblPrevoznici.Telefon AS PrevoznikTelefon, tblMerenje.Roba, " &
                                                                "tblRobe.Naziv AS RobaNaziv, tblMerenje.PoznataTara, " &
                                                                "tblMerenje.Parametar1, tblMerenje.Parametar2, tblMerenje.Parametar3, tblMerenje.Parametar4, " &
                                                                "tblMerenje.Zakljuceno, tblMerenje.UpisanoRucno " &
                                                            "FROM (tblRobe RIGHT JOIN (tblKomitenti RIGHT JOIN tblMerenje " &
                                                                    "ON tblKomitenti.ID = tblMerenje.Komitent) " &
                                                                    "ON tblRobe.ID = tblMerenje.Roba) LEFT JOIN tblPrevoznici " &
                                                                    "ON tblMerenje.Prevoznik = tblPrevoznici.ID WHERE (((tblMerenje.Godina)=" & intGodina & ") AND ((tblMerenje.ID)=" & intIdStampa & "));"

            cmdOdstampajDetaljeMerenja.CommandText = "SELECT tblDetaljiMerenja.GodinaFK, tblDetaljiMerenja.IDFk, " &
                                                           "tblDetaljiMerenja.RBrMerenja, tblDetaljiMerenja.DatumIVreme, " &
                                                           "tblDetaljiMerenja.VrstaMerenja, tblVrsteMerenja.Opis AS VrstaMerenjaOpis, " &
                                                           "tblDetaljiMerenja.TipMerenja, tblTipMerenja.Opis AS TipMerenjaOpis, " &
                                                           "tblDetaljiMerenja.Vozac, tblDetaljiMerenja.LkBroj, tblDetaljiMerenja.RegistarskaOznaka, " &
                                                           "tblDetaljiMerenja.Izmereno, tblDetaljiMerenja.Ambalaza, tblDetaljiMerenja.Vaga, tblVage.Naziv AS VagaNaziv, " &
                                                           "tblDetaljiMerenja.Napomena, tblDetaljiMerenja.Operater, tblOperateri.ImeIPrezime AS OperaterImeIPrezime, " &
                                                           "tblDetaljiMerenja.Neto " &
                                                       "FROM ((" & strTipoviMerenja & " tblTipMerenja RIGHT JOIN (" & strVrsteMerenja & " tblVrsteMerenja INNER JOIN tblDetaljiMerenja " &
                                                               "ON tblVrsteMerenja.ID = tblDetaljiMerenja.VrstaMerenja) " &
                                                               "ON tblTipMerenja.ID = tblDetaljiMerenja.TipMerenja) " &
                                                               "LEFT JOIN tblOperateri ON tblDetaljiMerenja.Operater = tblOperateri.ID) " &
                                                               "LEFT JOIN tblVage ON tblDetaljiMerenja.Vaga = tblVage.Sifra " &
                                                           "WHERE (((tblDetaljiMerenja.GodinaFK)=" & intGodina & ") AND ((tblDetaljiMerenja.IDFk)=" & intIdStampa & strUslov & "));"
        End If


        Try
            dsPodaci.Tables(0).Load(cmdNaziviAdreseKomitPrevPomocni.ExecuteReader)
            dsPodaci.Tables(1).Load(cmdOdstampajDetaljeMerenja.ExecuteReader)
            ' The relation links only ID to IDFk (column 1 of each table), not the year; created
            ' with constraints, it also makes header IDs unique in tDokument.
            Dim drRelacija As New DataRelation("DetaljiRel", dsPodaci.Tables(0).Columns(1), dsPodaci.Tables(1).Columns(1), True)
            dsPodaci.Relations.Add(drRelacija)
        Catch dbx As OleDb.OleDbException
            PristupBazi.UpisiLog(dbx.GetType.ToString, dbx.Message, dbx.StackTrace, "clsMerenje - OdstampajMerenje")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsMerenje - OdstampajMerenje")
        Finally
            cmdNaziviAdreseKomitPrevPomocni.Dispose()
            cmdOdstampajDetaljeMerenja.Dispose()
        End Try

        ' No header row, because nothing matched or the load failed, means nothing is printed.
        If dsPodaci.Tables(0).Rows.Count = 0 Then Exit Sub

        Dim clsStampaj As clsStampa = New clsStampa()
        Select Case CInt(PristupBazi.Podesavanje("OpcijaStampe", True))
            Case 0
                ' Cases 0 to 3 pass the same dataset to clsStampa.OdstampajIzvestaj and differ
                ' only in the KojiIzvestaj layout value.
                clsStampaj.OdstampajIzvestaj(dsPodaci, clsStampa.KojiIzvestaj.MerenjeA4)
            Case 1
                clsStampaj.OdstampajIzvestaj(dsPodaci, clsStampa.KojiIzvestaj.MerenjeA5)
            Case 2
                clsStampaj.OdstampajIzvestaj(dsPodaci, clsStampa.KojiIzvestaj.Merenje95x150)
            Case 3
                clsStampaj.OdstampajIzvestaj(dsPodaci, clsStampa.KojiIzvestaj.Merenje170x127)
            Case 4
                StampaNaMatricni170x127(dsPodaci)
            Case 5
                StampaNaMatricni95x150(dsPodaci)
        End Select
    End Sub

    ''' <summary>
    ''' Concatenates strTekst intKolkoPuta times; a count of 0 gives an empty string, and a negative
    ''' count makes Enumerable.Repeat throw.
    ''' </summary>
    Private Function fncPonoviTekst(ByVal strTekst As String, ByVal intKolkoPuta As Integer) As String
        Return String.Concat(Enumerable.Repeat(strTekst, intKolkoPuta))
    End Function

    ''' <summary>
    ''' Left-pads the text with half of the free width; the caller's left-aligned format pads the
    ''' rest on the right. Example: length 5 on a 90-character line gives (90 - 5) / 2 = 42.5, which
    ''' CInt rounds to the even 42. Text longer than the line is returned unchanged and runs past
    ''' the row.
    ''' </summary>
    Private Function fncTeksNaSredini(ByVal strTekst As String, ByVal intDuzinaReda As Integer) As String
        Dim intDuzinaTeksta As Integer = Len(strTekst)
        If Len(strTekst) > intDuzinaReda Then Return strTekst
        Return fncPonoviTekst(" ", CInt((intDuzinaReda - intDuzinaTeksta) / 2)) + strTekst
    End Function

    ''' <summary>
    ''' Writes one line: a 5-character margin from the single space padded by {0,5}, then the text
    ''' centred and padded to 90 characters by the -90 alignment.
    ''' </summary>
    Private Sub StrimujRed1(ByVal SW As IO.StreamWriter, ByVal strTekst As String)
        strTekst = PristupBazi.fncZameniSlova(strTekst)
        SW.WriteLine("{0," & 5 & "}{1," & -90 & "}", " ", fncTeksNaSredini(strTekst, 90))
    End Sub

    ''' <summary>
    ''' Same as StrimujRed1 for the 50-character layout.
    ''' </summary>
    Private Sub StrimujRed2(ByVal SW As IO.StreamWriter, ByVal strTekst As String)
        strTekst = PristupBazi.fncZameniSlova(strTekst)
        SW.WriteLine("{0," & 5 & "}{1," & -50 & "}", " ", fncTeksNaSredini(strTekst, 50))
    End Sub

    ''' <summary>
    ''' Writes a row of four left-aligned cells of widths 10, 30, 10 and 30 plus one right-aligned
    ''' cell of 10 after the 5-character margin, 90 characters in all to match the 90-character
    ''' separators. Alignment pads but never truncates, which is why callers cut values with Left to
    ''' 10 or 30 first.
    ''' </summary>
    Private Sub StrimujTabelu1(ByVal SW As IO.TextWriter, ByVal strCol1 As String, ByVal strCol2 As String,
                               ByVal strCol3 As String, ByVal strCol4 As String, ByVal strCol5 As String)

        strCol1 = PristupBazi.fncZameniSlova(strCol1)
        strCol2 = PristupBazi.fncZameniSlova(strCol2)
        strCol3 = PristupBazi.fncZameniSlova(strCol3)
        strCol4 = PristupBazi.fncZameniSlova(strCol4)
        strCol5 = PristupBazi.fncZameniSlova(strCol5)
        SW.WriteLine("{0," & 5 & "}{1,-10}{2,-30}{3,-10}{4,-30}{5,10}", " ", strCol1, strCol2, strCol3, strCol4, strCol5)
    End Sub

    ''' <summary>
    ''' Three cells of widths 10 (left), 30 (left) and 10 (right) after the margin, 50 characters to
    ''' match the narrow separators.
    ''' </summary>
    Private Sub StrimujTabelu2(ByVal SW As IO.TextWriter, ByVal strCol1 As String, ByVal strCol2 As String, ByVal strCol3 As String)
        strCol1 = PristupBazi.fncZameniSlova(strCol1)
        strCol2 = PristupBazi.fncZameniSlova(strCol2)
        strCol3 = PristupBazi.fncZameniSlova(strCol3)
        SW.WriteLine("{0," & 5 & "}{1,-10}{2,-30}{3,10}", " ", strCol1, strCol2, strCol3)
    End Sub

    ''' <summary>
    ''' Writes the 90-column protocol to C:\temp\MerenjeStampa.txt: a heading from elements 1 to 3
    ''' of PristupBazi.MaticniPodaci, the protocol number as ID/Godina, a three-row block for
    ''' Komitent and Prevoznik, four rows per detail step and a weight summary. The file is removed
    ''' first and reopened in append mode, so it holds only this protocol.
    ''' </summary>
    Private Sub StampaNaMatricni170x127(ByVal dsPodaci As DataSet)
        If dsPodaci.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim intDuzinaReda As Integer = 90
        Dim strDirektorijumZaStampu As String = "C:\temp"

        ' The folder is created when missing, so opening the writer does not fail on a missing
        ' directory.
        If IO.Directory.Exists(strDirektorijumZaStampu) = False Then
            IO.Directory.CreateDirectory(strDirektorijumZaStampu)
        End If
        If IO.File.Exists(strDirektorijumZaStampu & "\MerenjeStampa.txt") Then
            IO.File.Delete(strDirektorijumZaStampu & "\MerenjeStampa.txt")
        End If

        Dim MaticniPodaci As String() = PristupBazi.MaticniPodaci
        Dim sngNetoTezina As Single
        Dim intZbirRobneTezine As Integer
        ' Printed weights are the stored numbers with kg, or, with the TezinaUTonama setting,
        ' divided by 1000 with t: 17300 prints as 17.3t.
        Dim intDeljilac As Integer = 1
        Dim strJedinica As String = "kg"
        If PristupBazi.Podesavanje("TezinaUTonama", True) Then
            strJedinica = "t"
            intDeljilac = 1000
        End If
        Dim strNazivProtokola As String = "PROTOKOL O MERENJU BROJ:"
        Dim strNazivKomitent As String = "Komitent:"
        Dim strNazivPrevoznik As String = "Prevoznik:"
        Dim strNazivAdresa As String = "Adresa:"
        Dim strNazivTelefon As String = "Telefon:"
        Dim strNazivPodaciMerenje As String = "PODACI O MERENJU"
        Dim strNazivPodaciVozilo As String = "PODACI O VOZILU/VOZAČU"
        Dim strNazivIzmereno As String = "IZMERENO"
        Dim strNazivVrstaMerenja As String = "Vrsta:"
        Dim strNazivTipMerenja As String = "Tip:"
        Dim strNazivVagar As String = "Vagar:"
        Dim strNazivVreme As String = "Vreme:"
        Dim strNazivVozac As String = "Vozač:"
        Dim strNazivLk As String = "Br.LK:"
        Dim strNazivRegOznaka As String = "Reg.Br.:"
        Dim strNazivNapomena As String = "Napomena:"
        Dim strNazivAmbalaza As String = "AMBALAŽA:"
        Dim strNazivUpisanaTara As String = "UPISANA TARA:"
        Dim strNazivNeto As String = "NETO:"
        Dim strNazivBruto As String = "BRUTO:"

        ' With localization on, captions come from phrase lookups cut to the cell they will fill:
        ' 10 for label cells, 30 for wide cells; the protocol title is kept whole.
        If PristupBazi.fncPrimenitiLokalizaciju Then
            strNazivProtokola = PristupBazi.fncFrazaPoIdju(149)
            strNazivKomitent = Left(PristupBazi.fncFrazaPoIdju(150), 10)
            strNazivPrevoznik = Left(PristupBazi.fncFrazaPoIdju(151), 10)
            strNazivAdresa = Left(PristupBazi.fncFrazaPoIdju(152), 10)
            strNazivTelefon = Left(PristupBazi.fncFrazaPoIdju(153), 10)
            strNazivPodaciMerenje = Left(PristupBazi.fncFrazaPoIdju(154), 30)
            strNazivPodaciVozilo = Left(PristupBazi.fncFrazaPoIdju(155), 30)
            strNazivIzmereno = Left(PristupBazi.fncFrazaPoIdju(156), 10)
            strNazivVrstaMerenja = Left(PristupBazi.fncFrazaPoIdju(157), 10)
            strNazivTipMerenja = Left(PristupBazi.fncFrazaPoIdju(158), 10)
            strNazivVagar = Left(PristupBazi.fncFrazaPoIdju(159), 10)
            strNazivVreme = Left(PristupBazi.fncFrazaPoIdju(160), 10)
            strNazivVozac = Left(PristupBazi.fncFrazaPoIdju(161), 10)
            strNazivLk = Left(PristupBazi.fncFrazaPoIdju(162), 10)
            strNazivRegOznaka = Left(PristupBazi.fncFrazaPoIdju(163), 10)
            strNazivNapomena = Left(PristupBazi.fncFrazaPoIdju(164), 10)
            strNazivAmbalaza = Left(PristupBazi.fncFrazaPoIdju(165), 30)
            strNazivUpisanaTara = Left(PristupBazi.fncFrazaPoIdju(166), 30)
            strNazivNeto = Left(PristupBazi.fncFrazaPoIdju(167), 30)
            strNazivBruto = Left(PristupBazi.fncFrazaPoIdju(168), 30)
        End If
        ' Every caption, default or localized, passes through PristupBazi.fncZameniSlova here;
        ' StrimujRed1 and StrimujTabelu1 pass their arguments through it again when writing.
        strNazivProtokola = PristupBazi.fncZameniSlova(strNazivProtokola)
        strNazivKomitent = PristupBazi.fncZameniSlova(strNazivKomitent)
        strNazivPrevoznik = PristupBazi.fncZameniSlova(strNazivPrevoznik)
        strNazivAdresa = PristupBazi.fncZameniSlova(strNazivAdresa)
        strNazivTelefon = PristupBazi.fncZameniSlova(strNazivTelefon)
        strNazivPodaciMerenje = PristupBazi.fncZameniSlova(strNazivPodaciMerenje)
        strNazivPodaciVozilo = PristupBazi.fncZameniSlova(strNazivPodaciVozilo)
        strNazivIzmereno = PristupBazi.fncZameniSlova(strNazivIzmereno)
        strNazivVrstaMerenja = PristupBazi.fncZameniSlova(strNazivVrstaMerenja)
        strNazivTipMerenja = PristupBazi.fncZameniSlova(strNazivTipMerenja)
        strNazivVagar = PristupBazi.fncZameniSlova(strNazivVagar)
        strNazivVreme = PristupBazi.fncZameniSlova(strNazivVreme)
        strNazivVozac = PristupBazi.fncZameniSlova(strNazivVozac)
        strNazivLk = PristupBazi.fncZameniSlova(strNazivLk)
        strNazivRegOznaka = PristupBazi.fncZameniSlova(strNazivRegOznaka)
        strNazivNapomena = PristupBazi.fncZameniSlova(strNazivNapomena)
        strNazivAmbalaza = PristupBazi.fncZameniSlova(strNazivAmbalaza)
        strNazivUpisanaTara = PristupBazi.fncZameniSlova(strNazivUpisanaTara)
        strNazivNeto = PristupBazi.fncZameniSlova(strNazivNeto)
        strNazivBruto = PristupBazi.fncZameniSlova(strNazivBruto)

        With dsPodaci.Tables(0).Rows(0)
            ' Append mode on a file that was just deleted starts with an empty file.
            Dim SW As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strDirektorijumZaStampu & "\MerenjeStampa.txt", True)
            StrimujRed1(SW, MaticniPodaci(1) & ", " & MaticniPodaci(2) & " - " & MaticniPodaci(3))
            StrimujRed1(SW, fncPonoviTekst("-", intDuzinaReda))
            StrimujRed1(SW, strNazivProtokola & CStr(.Item(1)) & "/" & CStr(.Item(0)))
            StrimujRed1(SW, "")
            ' The right-hand cells of the three header rows carry RobaNaziv (13), Parametar1 (15)
            ' and Parametar2 (16), each cut to 10 characters.
            StrimujTabelu1(SW, strNazivKomitent, Left(.Item(3).ToString, 30), strNazivPrevoznik, Left(.Item(8).ToString, 30), Left(.Item(13).ToString, 10))
            StrimujTabelu1(SW, strNazivAdresa, Left(.Item(4).ToString & ", " & .Item(5).ToString, 30), strNazivAdresa, Left(.Item(9).ToString & ", " & .Item(10).ToString, 30), Left(.Item(15).ToString, 10))
            StrimujTabelu1(SW, strNazivTelefon, Left(.Item(6).ToString, 30), strNazivTelefon, Left(.Item(11).ToString, 30), Left(.Item(16).ToString, 10))
            StrimujRed1(SW, "")
            StrimujRed1(SW, fncPonoviTekst("-", intDuzinaReda))
            StrimujTabelu1(SW, " ", strNazivPodaciMerenje, " ", strNazivPodaciVozilo, strNazivIzmereno)
            StrimujRed1(SW, fncPonoviTekst("-", intDuzinaReda))
            Dim blnPrvoMerenjeUpisano As Boolean
            ' The net weight runs across steps in load order: the first step sets it to Izmereno
            ' minus Ambalaza (just Izmereno when Ambalaza is null), each later step subtracts its
            ' own Izmereno minus Ambalaza. Example: 30000 with 200 packaging, then 12000 with
            ' none, gives 29800 - 12000 = 17800.
            For Each drRed As DataRow In dsPodaci.Tables(1).Rows
                With drRed
                    ' The Neto column is summed only to choose the final caption: a sum of 0
                    ' prints BRUTO, anything else NETO.
                    If Not IsDBNull(.Item(18)) Then intZbirRobneTezine += CInt(.Item(18).ToString)
                    StrimujTabelu1(SW, strNazivVrstaMerenja, .Item(5).ToString, strNazivVozac, .Item(8).ToString, " ")
                    StrimujTabelu1(SW, strNazivTipMerenja, .Item(7).ToString, strNazivLk, .Item(9).ToString, " ")
                    ' The Vagar caption is paired with column 17, the operator's name; the scale
                    ' name (14) is not printed.
                    StrimujTabelu1(SW, strNazivVagar, .Item(17).ToString, strNazivRegOznaka, .Item(10).ToString, " ")
                    ' The step's measured weight goes into the right-hand cell of its last row, in
                    ' the chosen unit.
                    StrimujTabelu1(SW, strNazivVreme, .Item(3).ToString, strNazivNapomena, Left(.Item(15).ToString, 30), CStr(CSng(.Item(11)) / intDeljilac) & strJedinica)
                    If blnPrvoMerenjeUpisano = True Then
                        If IsDBNull(.Item(12)) Then
                            sngNetoTezina -= CSng(.Item(11).ToString)
                        Else
                            sngNetoTezina -= CSng(.Item(11).ToString) - CSng(.Item(12).ToString)
                            StrimujTabelu1(SW, " ", " ", " ", strNazivAmbalaza, CStr(CSng(.Item(12)) / intDeljilac) & strJedinica)
                        End If
                    Else
                        blnPrvoMerenjeUpisano = True
                        If IsDBNull(.Item(12)) Then
                            sngNetoTezina = CSng(.Item(11).ToString)
                        Else
                            sngNetoTezina = CSng(.Item(11).ToString) - CSng(.Item(12).ToString)
                            StrimujTabelu1(SW, " ", " ", " ", strNazivAmbalaza, CStr(CSng(.Item(12)) / intDeljilac) & strJedinica)
                        End If
                    End If
                    StrimujRed1(SW, fncPonoviTekst("-", intDuzinaReda))
                End With
            Next
            ' With a PoznataTara value, the running result is made positive and the tara taken
            ' off: |17800| - 500 = 17300, and a loaded-after-empty order giving -18000 becomes
            ' 18000 - 500 = 17500. Without a tara the sign stays, so -18000 prints as is.
            If IsDBNull(.Item(14)) = False Then
                StrimujTabelu1(SW, " ", " ", " ", strNazivUpisanaTara, CStr(CSng(.Item(14)) / intDeljilac) & strJedinica)
                sngNetoTezina = Math.Abs(sngNetoTezina) - CSng(.Item(14).ToString)
            End If
            ' A Neto sum of 0, including the case where every Neto is null, selects the BRUTO
            ' caption.
            If intZbirRobneTezine = 0 Then
                StrimujTabelu1(SW, " ", " ", " ", strNazivBruto, CStr(sngNetoTezina / intDeljilac) & strJedinica)
            Else
                StrimujTabelu1(SW, " ", " ", " ", strNazivNeto, CStr(sngNetoTezina / intDeljilac) & strJedinica)
            End If
            ' The writer is closed before the batch file starts, so the text is complete on disk
            ' when StampaMerenja.bat runs; without that batch file in the program folder the text
            ' is written but not passed on.
            SW.Close()
            SW.Dispose()
            If IO.File.Exists(PristupBazi.strPutanjaPrograma & "\StampaMerenja.bat") Then
                System.Diagnostics.Process.Start(PristupBazi.strPutanjaPrograma & "\StampaMerenja.bat")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Narrow 50-column variant of the same protocol: heading on two lines, Komitent and Prevoznik
    ''' each with name and town plus address, then for each step its kind text and weight between
    ''' separators followed by seven label rows, and the same net-weight arithmetic and summary as
    ''' the 90-column version, closed by a footer line.
    ''' </summary>
    Private Sub StampaNaMatricni95x150(ByVal dsPodaci As DataSet)
        If dsPodaci.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim intDuzinaReda As Integer = 50
        Dim strDirektorijumZaStampu As String = "C:\temp"

        If IO.Directory.Exists(strDirektorijumZaStampu) = False Then
            IO.Directory.CreateDirectory(strDirektorijumZaStampu)
        End If
        If IO.File.Exists(strDirektorijumZaStampu & "\MerenjeStampa.txt") Then
            IO.File.Delete(strDirektorijumZaStampu & "\MerenjeStampa.txt")
        End If

        Dim MaticniPodaci As String() = PristupBazi.MaticniPodaci
        Dim sngNetoTezina As Single
        Dim intZbirRobneTezine As Integer
        Dim intDeljilac As Integer = 1
        Dim strJedinica As String = "kg"
        If PristupBazi.Podesavanje("TezinaUTonama", True) Then
            strJedinica = "t"
            intDeljilac = 1000
        End If
        Dim strNazivProtokola As String = "PROTOKOL O MERENJU BROJ:"
        Dim strNazivKomitent As String = "Komitent:"
        Dim strNazivPrevoznik As String = "Prevoznik:"
        Dim strNazivAdresa As String = "Adresa:"
        Dim strNazivTip As String = "Tip:"
        Dim strNazivVagar As String = "Vagar:"
        Dim strNazivVreme As String = "Vreme:"
        Dim strNazivVozac As String = "Vozač:"
        Dim strNazivLk As String = "Br.LK:"
        Dim strNazivRegOznaka As String = "Reg.Br.:"
        Dim strNazivNapomena As String = "Napomena:"
        Dim strNazivAmbalaza As String = "AMBALAŽA:"
        Dim strNazivUpisanaTara As String = "UPISANA TARA:"
        Dim strNazivNeto As String = "NETO:"
        Dim strNazivBruto As String = "BRUTO:"

        If PristupBazi.fncPrimenitiLokalizaciju Then
            strNazivProtokola = PristupBazi.fncFrazaPoIdju(149)
            strNazivKomitent = Left(PristupBazi.fncFrazaPoIdju(150), 10)
            strNazivPrevoznik = Left(PristupBazi.fncFrazaPoIdju(151), 10)
            strNazivAdresa = Left(PristupBazi.fncFrazaPoIdju(152), 10)

            strNazivTip = Left(PristupBazi.fncFrazaPoIdju(158), 10)
            strNazivVagar = Left(PristupBazi.fncFrazaPoIdju(159), 10)
            strNazivVreme = Left(PristupBazi.fncFrazaPoIdju(160), 10)
            strNazivVozac = Left(PristupBazi.fncFrazaPoIdju(161), 10)
            strNazivLk = Left(PristupBazi.fncFrazaPoIdju(162), 10)
            strNazivRegOznaka = Left(PristupBazi.fncFrazaPoIdju(163), 10)
            strNazivNapomena = Left(PristupBazi.fncFrazaPoIdju(164), 10)
            strNazivAmbalaza = Left(PristupBazi.fncFrazaPoIdju(165), 30)
            strNazivUpisanaTara = Left(PristupBazi.fncFrazaPoIdju(166), 30)
            strNazivNeto = Left(PristupBazi.fncFrazaPoIdju(167), 30)
            strNazivBruto = Left(PristupBazi.fncFrazaPoIdju(168), 30)
        End If
        strNazivProtokola = PristupBazi.fncZameniSlova(strNazivProtokola)
        strNazivKomitent = PristupBazi.fncZameniSlova(strNazivKomitent)
        strNazivPrevoznik = PristupBazi.fncZameniSlova(strNazivPrevoznik)
        strNazivAdresa = PristupBazi.fncZameniSlova(strNazivAdresa)
        strNazivTip = PristupBazi.fncZameniSlova(strNazivTip)
        strNazivVagar = PristupBazi.fncZameniSlova(strNazivVagar)
        strNazivVreme = PristupBazi.fncZameniSlova(strNazivVreme)
        strNazivVozac = PristupBazi.fncZameniSlova(strNazivVozac)
        strNazivLk = PristupBazi.fncZameniSlova(strNazivLk)
        strNazivRegOznaka = PristupBazi.fncZameniSlova(strNazivRegOznaka)
        strNazivNapomena = PristupBazi.fncZameniSlova(strNazivNapomena)
        strNazivAmbalaza = PristupBazi.fncZameniSlova(strNazivAmbalaza)
        strNazivUpisanaTara = PristupBazi.fncZameniSlova(strNazivUpisanaTara)
        strNazivNeto = PristupBazi.fncZameniSlova(strNazivNeto)
        strNazivBruto = PristupBazi.fncZameniSlova(strNazivBruto)

        With dsPodaci.Tables(0).Rows(0)
            Dim SW As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strDirektorijumZaStampu & "\MerenjeStampa.txt", True)
            StrimujRed2(SW, MaticniPodaci(1))
            StrimujRed2(SW, MaticniPodaci(2) & " - " & MaticniPodaci(3))
            StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
            StrimujRed2(SW, strNazivProtokola & CStr(.Item(1)) & "/" & CStr(.Item(0)))
            StrimujRed2(SW, "")
            ' The right-hand cells here carry RobaNaziv (13), Parametar1 (15), Parametar2 (16) and
            ' Parametar3 (17); no phone rows are printed in this layout.
            StrimujTabelu2(SW, strNazivKomitent, Left(.Item(3).ToString, 30), Left(.Item(13).ToString, 10))
            StrimujTabelu2(SW, strNazivAdresa, Left(.Item(4).ToString & ", " & .Item(5).ToString, 30), Left(.Item(15).ToString, 10))
            StrimujTabelu2(SW, strNazivPrevoznik, Left(.Item(8).ToString, 30), Left(.Item(16).ToString, 10))
            StrimujTabelu2(SW, strNazivAdresa, Left(.Item(9).ToString & ", " & .Item(10).ToString, 30), Left(.Item(17).ToString, 10))

            Dim blnPrvoMerenjeUpisano As Boolean
            For Each drRed As DataRow In dsPodaci.Tables(1).Rows
                With drRed
                    StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
                    ' Each step opens with its kind description and measured weight framed by
                    ' separators.
                    StrimujTabelu2(SW, " ", .Item(5).ToString, CStr(CSng(.Item(11)) / intDeljilac) & strJedinica)
                    StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
                    If IsDBNull(.Item(18)) = False Then
                        intZbirRobneTezine += CInt(.Item(18).ToString)
                    End If
                    StrimujTabelu2(SW, strNazivTip, .Item(7).ToString, " ")
                    StrimujTabelu2(SW, strNazivVagar, .Item(17).ToString, " ")
                    StrimujTabelu2(SW, strNazivVreme, .Item(3).ToString, " ")
                    StrimujTabelu2(SW, strNazivVozac, .Item(8).ToString, " ")
                    StrimujTabelu2(SW, strNazivLk, .Item(9).ToString, " ")
                    StrimujTabelu2(SW, strNazivRegOznaka, .Item(10).ToString, " ")
                    StrimujTabelu2(SW, strNazivNapomena, Left(.Item(15).ToString, 30), " ")
                    ' Same running calculation as the 90-column protocol: the first step sets the
                    ' value, later steps subtract, each as Izmereno minus Ambalaza.
                    If blnPrvoMerenjeUpisano = True Then
                        If IsDBNull(.Item(12)) Then
                            sngNetoTezina -= CSng(.Item(11).ToString)
                        Else
                            sngNetoTezina -= CSng(.Item(11).ToString) - CSng(.Item(12).ToString)
                            StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
                            StrimujTabelu2(SW, " ", strNazivAmbalaza, CStr(CSng(.Item(12)) / intDeljilac) & strJedinica)
                        End If
                    Else
                        blnPrvoMerenjeUpisano = True
                        If IsDBNull(.Item(12)) Then
                            sngNetoTezina = CSng(.Item(11).ToString)
                        Else
                            sngNetoTezina = CSng(.Item(11).ToString) - CSng(.Item(12).ToString)
                            StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
                            StrimujTabelu2(SW, " ", strNazivAmbalaza, CStr(CSng(.Item(12)) / intDeljilac) & strJedinica)
                        End If
                    End If
                End With
            Next
            StrimujRed2(SW, fncPonoviTekst("-", intDuzinaReda))
            ' Same tara handling as the 90-column version: the absolute value minus PoznataTara
            ' when it is not null, otherwise the signed running result.
            If IsDBNull(.Item(14)) = False Then
                StrimujTabelu2(SW, " ", strNazivUpisanaTara, CStr(CSng(.Item(14)) / intDeljilac) & strJedinica)
                sngNetoTezina = Math.Abs(sngNetoTezina) - CSng(.Item(14).ToString)
            End If
            If intZbirRobneTezine = 0 Then
                StrimujTabelu2(SW, " ", strNazivBruto, CStr(sngNetoTezina / intDeljilac) & strJedinica)
            Else
                StrimujTabelu2(SW, " ", strNazivNeto, CStr(sngNetoTezina / intDeljilac) & strJedinica)
            End If
            StrimujRed2(SW, fncPonoviTekst("_", intDuzinaReda))
            StrimujRed2(SW, "Fabrika vaga Primer; www.vage-primer.example; info@vage-primer.example")
            SW.Close()
            SW.Dispose()
            If IO.File.Exists(PristupBazi.strPutanjaPrograma & "\StampaMerenja.bat") Then
                System.Diagnostics.Process.Start(PristupBazi.strPutanjaPrograma & "\StampaMerenja.bat")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Disposes the four commands of each adapter and then the adapter, only for adapters that
    ''' SacuvajMerenje actually created; disposedValue turns later calls into no-ops. The shared
    ''' connection is left alone, as it is reached through PristupBazi.
    ''' </summary>
    Private Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not IsNothing(daMerenje) Then
                    daMerenje.SelectCommand.Dispose()
                    daMerenje.InsertCommand.Dispose()
                    daMerenje.UpdateCommand.Dispose()
                    daMerenje.DeleteCommand.Dispose()
                    daMerenje.Dispose()
                End If
                If Not IsNothing(daMerenjeDetalji) Then
                    daMerenjeDetalji.SelectCommand.Dispose()
                    daMerenjeDetalji.InsertCommand.Dispose()
                    daMerenjeDetalji.UpdateCommand.Dispose()
                    daMerenjeDetalji.DeleteCommand.Dispose()
                    daMerenjeDetalji.Dispose()
                End If
            End If

            Me.disposedValue = True
        End If
    End Sub

    ''' <summary>
    ''' Public IDisposable entry; the class has no finalizer, so the adapters are released only when
    ''' a caller calls Dispose.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
    End Sub
End Class
