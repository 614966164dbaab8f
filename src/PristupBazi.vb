Option Compare Text

Imports System.Data.OleDb
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI

''' <summary>
''' One shared OLE DB connection serves every helper here. A helper opens it only when it is closed
''' and closes it again only if it opened it, so a caller that opened it first keeps it open across
''' several calls.
''' </summary>
Public Module PristupBazi

#Region "Deklaracije"
    Public Enum VrstaPoruke
        Informacija = 0
        Pitanje = 1
    End Enum

    Private Const strKljucPodesavanja As String = "HKEY_CURRENT_USER\FM2"
    ''' <summary>
    ''' |DataDirectory| is resolved from the AppDomain data that Startovanje sets, so Startovanje
    ''' must run before the first OtvoriVezu that uses this string.
    ''' </summary>
    Private Const strAceKonekcija As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\Merenja.accdb"

    Public strPutanjaPrograma As String = Application.StartupPath
    ''' <summary>
    ''' ReadOnly fixes only the object reference; OtvoriVezu replaces its ConnectionString each time
    ''' it reopens the connection.
    ''' </summary>
    Public ReadOnly cnDoBaze As New OleDbConnection
    ''' <summary>
    ''' The table starts empty, and while it stays empty fncPrimenitiLokalizaciju is False and every
    ''' phrase lookup returns an empty string.
    ''' </summary>
    Public ReadOnly dtJezik As DataTable = fncNapraviDtJezik()

    Public ReadOnly Property KonekcijaDoBaze As OleDbConnection
        Get
            Return cnDoBaze
        End Get
    End Property

    Private Function fncNapraviDtJezik() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("IDKontrole", GetType(Integer))
        dt.Columns.Add("Fraza", GetType(String))
        ' The primary key on IDKontrole lets fncFrazaPoIdju use Rows.Find, and adding a duplicate
        ' ID throws a ConstraintException.
        dt.PrimaryKey = New DataColumn() {dt.Columns(0)}
        Return dt
    End Function
#End Region

#Region "Start i podesavanja"
    Public Sub Startovanje()
        strPutanjaPrograma = Application.StartupPath
        ' |DataDirectory| u konekcionom stringu je folder programa.
        AppDomain.CurrentDomain.SetData("DataDirectory", strPutanjaPrograma)
    End Sub

    ' Podesavanja se cuvaju van baze (HKCU\FM2), jer se LokalnaBaza i PutanjaDoBaze citaju pre otvaranja baze.
    Public Property Podesavanje(ByVal strNaziv As String, Optional ByVal blnBroj As Boolean = True) As String
        Get
            Dim objVrednost As Object = My.Computer.Registry.GetValue(strKljucPodesavanja, strNaziv, Nothing)
            ' A missing value gives "0" for numeric settings, so CBool, CInt and CByte callers get
            ' False or 0. A missing text setting gives "". For example, with no LokalnaBaza value,
            ' OtvoriVezu uses the ACE file.
            If objVrednost Is Nothing Then Return If(blnBroj, "0", "")
            Return objVrednost.ToString
        End Get
        Set(ByVal value As String)
            ' A Nothing value is stored as an empty string.
            My.Computer.Registry.SetValue(strKljucPodesavanja, strNaziv, If(value, ""))
        End Set
    End Property

    Public Function TrenutniDatumIVreme(ByVal datVreme As Date) As Date
        ' Bez milisekundi, kao sto ih cuva polje DATETIME.
        Return New Date(datVreme.Year, datVreme.Month, datVreme.Day, datVreme.Hour, datVreme.Minute, datVreme.Second)
    End Function
#End Region

#Region "Veza sa bazom"
    ''' <summary>
    ''' Vraca True kada veza NIJE mogla biti otvorena.
    ''' </summary>
    Public Function OtvoriVezu() As Boolean
        Try
            ' An already open connection counts as success and is left as it is, so nested callers
            ' share it.
            If cnDoBaze.State = ConnectionState.Open Then Return False
            ' The connection string can be changed only on a closed connection, so a connection in
            ' any other state is closed first.
            If cnDoBaze.State <> ConnectionState.Closed Then cnDoBaze.Close()
            ' A nonzero LokalnaBaza takes the whole connection string from PutanjaDoBaze. Zero or
            ' a missing value uses Merenja.accdb in the program folder. An empty PutanjaDoBaze
            ' makes Open throw, and the function reports failure.
            If CBool(Podesavanje("LokalnaBaza", True)) Then
                cnDoBaze.ConnectionString = Podesavanje("PutanjaDoBaze", False)
            Else
                cnDoBaze.ConnectionString = strAceKonekcija
            End If
            cnDoBaze.Open()
            Return False
        Catch ex As Exception
            ' Every exception ends here, including setting text that CBool cannot convert. The
            ' error is not logged.
            Return True
        End Try
    End Function

    Public Sub ZatvoriVezu()
        If cnDoBaze.State <> ConnectionState.Closed Then cnDoBaze.Close()
    End Sub

    ' Izvrsava upit na zajednickoj vezi; vezu zatvara samo ako ju je sam otvorio.
    Private Function fncUcitaj(ByVal strSQL As String, ParamArray objParametri() As Object) As DataTable
        ' This records whether this call opened the connection and must close it.
        Dim blnZatvoriti As Boolean = cnDoBaze.State <> ConnectionState.Open
        Dim dt As New DataTable
        Using cmd As New OleDbCommand(strSQL, cnDoBaze)
            For Each objParametar As Object In objParametri
                ' OLE DB binds parameters by position, so the "?" name has no effect. The values
                ' fill the placeholders in ParamArray order, and that is how the named @Lokacija
                ' in fncSerijskiBrojIzBaze gets its value.
                cmd.Parameters.AddWithValue("?", objParametar)
            Next
            Try
                ' If the connection cannot be opened, the empty table is returned and nothing is
                ' logged.
                If blnZatvoriti AndAlso OtvoriVezu() Then Return dt
                dt.Load(cmd.ExecuteReader)
            Catch ex As Exception
                ' After an error the caller gets an empty or partly filled table instead of an
                ' exception.
                UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "PristupBazi-fncUcitaj")
            Finally
                If blnZatvoriti Then ZatvoriVezu()
            End Try
        End Using
        Return dt
    End Function

    Public Sub UpisiLog(ByVal strTip As String, ByVal strPoruka As String, ByVal strStackTrace As String, ByVal strMesto As String)
        ' This follows the same ownership rule as fncUcitaj.
        Dim blnZatvoriti As Boolean = cnDoBaze.State <> ConnectionState.Open
        Try
            ' Without a connection the log entry is dropped.
            If blnZatvoriti AndAlso OtvoriVezu() Then Exit Sub
            Using cmd As New OleDbCommand("INSERT INTO tblLog (DatumIVreme, Tip, Poruka, StackTrace, Mesto) VALUES (@DatumIVreme, @Tip, @Poruka, @StackTrace, @Mesto)", cnDoBaze)
                ' The parameters are added in placeholder order, because binding is positional
                ' even though they are named.
                cmd.Parameters.Add("@DatumIVreme", OleDbType.Date).Value = TrenutniDatumIVreme(Now)
                cmd.Parameters.Add("@Tip", OleDbType.VarWChar).Value = If(strTip, "")
                cmd.Parameters.Add("@Poruka", OleDbType.LongVarWChar).Value = If(strPoruka, "")
                cmd.Parameters.Add("@StackTrace", OleDbType.LongVarWChar).Value = If(strStackTrace, "")
                cmd.Parameters.Add("@Mesto", OleDbType.VarWChar).Value = If(strMesto, "")
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' Greska pri upisu loga se ne prijavljuje.
        Finally
            If blnZatvoriti Then ZatvoriVezu()
        End Try
    End Sub

    Public Function fncNaredniBroj(ByVal strTabela As String, ByVal strKolona As String) As Integer
        Dim dt As DataTable = fncUcitaj("SELECT Max(" & strKolona & ") FROM " & strTabela)
        ' An empty table (for example, when the query failed) or a NULL maximum (no rows in the
        ' table) gives 1. A maximum of 41 gives 42.
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 1
        Return CInt(dt.Rows(0)(0)) + 1
    End Function

    ' 0 ID, 1 Naziv, 2 Grad, 3 Adresa, 4 Telefon, 5 Logo
    Public ReadOnly Property MaticniPodaci As String()
        Get
            ' Six empty strings let callers index 0 to 5 even when there is no row or the query
            ' failed.
            Dim strPodaci As String() = {"", "", "", "", "", ""}
            ' Only the row with the lowest ID is used.
            Dim dt As DataTable = fncUcitaj("SELECT ID, Naziv, Grad, Adresa, Telefon, Logo FROM tblMaticniPodaci ORDER BY ID")
            If dt.Rows.Count <> 0 Then
                For i As Integer = 0 To 5
                    ' ToString turns DBNull into an empty string.
                    strPodaci(i) = dt.Rows(0)(i).ToString
                Next
            End If
            Return strPodaci
        End Get
    End Property
#End Region

#Region "Licenca"
    ''' <summary>
    ''' Serijski broj upisan za vagu (prva aktivna vaga lokacije), prazan kada ga nema.
    ''' </summary>
    Public Function fncSerijskiBrojIzBaze() As String
        ' A missing Lokacija setting queries location 0. Of several active scales, only the one
        ' with the lowest Sifra counts.
        Dim dt As DataTable = fncUcitaj("SELECT SerijskiBroj FROM tblVage WHERE Lokacija = @Lokacija AND Aktivna = True ORDER BY Sifra", CInt(Podesavanje("Lokacija", True)))
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)(0).ToString.Trim
    End Function

    ''' <summary>
    ''' True samo kada serijski broj sa vage (ili iz DevOptL) odgovara broju upisanom za vagu.
    ''' </summary>
    Public Function fncIspravanSerijskiBroj(ByVal strSerijskiBroj As String) As Boolean
        Dim strUpisan As String = fncBezOznake(fncSerijskiBrojIzBaze())
        ' An empty stored number always fails, even when the given number is also empty.
        If Len(strUpisan) = 0 Then Return False
        ' The Ordinal comparison is case-sensitive despite Option Compare Text. For example, "SN
        ' 1234" against a stored "1234" compares "1234" with "1234" and returns True.
        Return String.Equals(fncBezOznake(strSerijskiBroj), strUpisan, StringComparison.Ordinal)
    End Function

    Private Function fncBezOznake(ByVal strBroj As String) As String
        strBroj = Trim(strBroj)
        ' The prefix check is case-sensitive, so " SN 0042 " becomes "0042" but "sn0042" is kept
        ' unchanged.
        If strBroj.StartsWith("SN", StringComparison.Ordinal) Then strBroj = strBroj.Substring(2).Trim
        Return strBroj
    End Function
#End Region

#Region "Poruke i forme"
    Public Function PrikaziPoruku(ByVal intPoruka As Integer, ByVal intNaslov As Integer, ByVal strTekst As String, ByVal strNaslov As String,
                                  Optional ByVal enmVrsta As VrstaPoruke = VrstaPoruke.Informacija) As DialogResult
        ' The Poruka form is disposed once the modal dialog returns.
        Using frm As New Poruka
            frm.TekstPoruke = strTekst
            frm.TekstPorukeLokalizacija = intPoruka
            ' Tag carries the message kind as its integer value, 0 or 1.
            frm.Tag = CInt(enmVrsta)
            frm.Text = strNaslov
            ' The title is localized only when an ID is given and its phrase is not empty;
            ' otherwise strNaslov stays.
            If intNaslov <> 0 AndAlso Len(fncFrazaPoIdju(intNaslov)) <> 0 Then frm.Text = fncFrazaPoIdju(intNaslov)
            Return frm.ShowDialog()
        End Using
    End Function

    ''' <summary>
    ''' True kada ima promena (ili bez podataka, kao u podesavanjima) i korisnik potvrdi snimanje.
    ''' </summary>
    Public Function SnimatiPromene(ParamArray objPodaci() As Object) As Boolean
        ' A call without arguments counts as changed, so the question is always shown.
        Dim blnPromene As Boolean = objPodaci.Length = 0
        For Each objPodatak As Object In objPodaci
            If TypeOf objPodatak Is DataSet Then
                blnPromene = blnPromene OrElse CType(objPodatak, DataSet).HasChanges
            ElseIf objPodatak IsNot Nothing Then
                ' Any argument that is not a DataSet and not Nothing is cast to DataTable, and
                ' other types throw InvalidCastException.
                blnPromene = blnPromene OrElse CType(objPodatak, DataTable).GetChanges IsNot Nothing
            End If
        Next
        If Not blnPromene Then Return False
        ' Only a Yes answer returns True.
        Return PrikaziPoruku(36, 38, "Želite li da snimite promene?", "Snimanje", VrstaPoruke.Pitanje) = DialogResult.Yes
    End Function

    Public Sub OtvoriFormu(ByVal strNazivForme As String)
        ' On success the connection stays open for the form being shown.
        If OtvoriVezu() Then
            PrikaziPoruku(137, 138, "Veza sa bazom ne može biti uspostavljena." & vbCrLf & "Program nije funkcionalan.", "Fatalna greška", VrstaPoruke.Informacija)
            Exit Sub
        End If
        frmGlavna.IskljuciRibon(True, True)
        ' Podrazumevana instanca forme (My.Forms), ista cije je ime prosledjeno.
        Dim frm As Form = CType(My.Forms.GetType.GetProperty(strNazivForme, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.IgnoreCase).GetValue(My.Forms, Nothing), Form)
        frm.MdiParent = frmGlavna
        frm.Show()
    End Sub

    Public Sub Zadimi()
        ' The main form is dimmed to 85% opacity until Razdimi restores it.
        frmGlavna.Opacity = 0.85
    End Sub

    Public Sub Razdimi()
        frmGlavna.Opacity = 1
    End Sub

    Public Sub ExportXLSX(ByVal grdKoji As GridControl, ByVal strNaslov As String)
        Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = strNaslov & ".xlsx"}
            If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            Try
                ' An export error is only logged, and the user sees no message.
                grdKoji.ExportToXlsx(dlg.FileName)
            Catch ex As Exception
                UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "PristupBazi-ExportXLSX")
            End Try
        End Using
    End Sub

    ' Slova koja matricni stampac nema zamenjuju se latinicnim, jedno za jedno (poravnanje kolona ostaje).
    Public Function fncZameniSlova(ByVal strTekst As String) As String
        ' The two strings pair their letters by position, so the length is unchanged. For example,
        ' "Čačak" becomes "Cacak".
        Const strNasa As String = "šđčćžŠĐČĆŽ", strLatinica As String = "sdcczSDCCZ"
        ' Nothing and empty strings are returned unchanged, because Len gives 0 for both.
        If Len(strTekst) = 0 Then Return strTekst
        For i As Integer = 0 To strNasa.Length - 1
            strTekst = strTekst.Replace(strNasa(i), strLatinica(i))
        Next
        Return strTekst
    End Function
#End Region

#Region "Lokalizacija"
    Public Function fncPrimenitiLokalizaciju() As Boolean
        ' Localization applies as soon as dtJezik holds any row.
        Return dtJezik.Rows.Count <> 0
    End Function

    Public Function fncFrazaPoIdju(ByVal intID As Integer) As String
        ' Rows.Find searches by the IDKontrole primary key, and a missing ID gives an empty
        ' string.
        Dim dr As DataRow = dtJezik.Rows.Find(intID)
        If dr Is Nothing Then Return ""
        Return dr(1).ToString
    End Function

    Public Sub PrimeniJezik(ByVal frm As Form, Optional ByVal lc As LayoutControl = Nothing, Optional ByVal gv As GridView = Nothing)
        ' Each overload creates its own clsLokalizacija and disposes it when it is done.
        Using oLok As New clsLokalizacija
            oLok.PrimeniJezikNaFormu(frm)
            If lc IsNot Nothing Then oLok.PrimeniJezikNaLayout(lc.Root)
            If gv IsNot Nothing Then oLok.PrimeniJezikNaGrid(gv)
        End Using
    End Sub

    Public Sub PrimeniJezik(ByVal frm As Form, ByVal gv As GridView)
        ' Nothing is passed for the layout, so only the form and the grid are localized.
        PrimeniJezik(frm, Nothing, gv)
    End Sub

    Public Sub PrimeniJezik(ByVal lc As LayoutControl)
        Using oLok As New clsLokalizacija
            oLok.PrimeniJezikNaLayout(lc.Root)
        End Using
    End Sub

    Public Sub PrimeniJezik(ByVal rc As RibbonControl)
        Using oLok As New clsLokalizacija
            oLok.PrimeniJezikNaRibon(rc)
        End Using
    End Sub

    Public Sub PrimeniJezik(ByVal rep As XtraReport)
        Using oLok As New clsLokalizacija
            oLok.PrimeniJezikNaReport(rep)
        End Using
    End Sub

    Public Sub PrimeniJezik(ByVal rep As DetailReportBand)
        Using oLok As New clsLokalizacija
            oLok.PrimeniJezikNaReport(rep)
        End Using
    End Sub
#End Region

End Module
