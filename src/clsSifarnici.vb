Imports System.Data.OleDb

''' <summary>
''' Loads and saves the lookup tables tblKomitenti, tblRobe, tblPrevoznici, tblVozaci, tblOperateri,
''' tblVage and tblDispleji, plus the small reference lists, over the OLE DB connection exposed by
''' PristupBazi. The read-only properties hand out new, empty DataTables already shaped for each
''' table. The Ucitaj methods fill such a table, either through an OleDbDataAdapter built on first
''' use or through a one-off command and DataTable.Load. The Sacuvaj methods give new rows IDs and
''' push every pending change back through the same adapter, so a table should be loaded and saved
''' through one instance and one schema. Most failures are written to the log through
''' PristupBazi.UpisiLog and come back as False, Nothing, 0 or an empty table; the archive routine
''' rolls back its transaction instead.
''' </summary>
Public NotInheritable Class clsSifarnici : Implements IDisposable

    ''' <summary>
    ''' Each adapter stays Nothing until the first load or save for its table calls the matching
    ''' Kreiraj method. Dispose later frees whichever ones were built, together with their four
    ''' commands.
    ''' </summary>
    Private daKomitenti As OleDbDataAdapter     '_____________________________ Adapter za tblKomitenti za ucitavanje i cuvanje promena
    Private daRobe As OleDbDataAdapter          '_____________________________ Adapter za tblRobe za ucitavanje i cuvanje promena
    Private daPrevoznici As OleDbDataAdapter    '_____________________________ Adapter za tblPrevoznici za ucitavanje i cuvanje promena
    Private daVozaci As OleDbDataAdapter        '_____________________________ Adapter za tblVozaci za ucitavanje i cuvanje promena
    Private daOperateri As OleDbDataAdapter     '_____________________________ Adapter za tblOperateri za ucitavanje i cuvanje promena
    Private daVage As OleDbDataAdapter          '_____________________________ Adapter za tblVage za ucitavanje i cuvanje promena
    Private daDisplejovi As OleDbDataAdapter    '_____________________________ Adapter za tblDispleji za ucitavanje i cuvanje promena

    ''' <summary>
    ''' Each read of this property, and of every other Datatable property below, builds a new table.
    ''' Keep the returned reference rather than reading the property again, or the rows and pending
    ''' changes will be in a different object.
    ''' </summary>
    Public ReadOnly Property KomitentiDatatable As DataTable
        Get
            Return fncInstancirajKomitenteDataTable()
        End Get
    End Property
    Public ReadOnly Property RobeDatatable As DataTable
        Get
            Return fncInstancirajRobeDatatable()
        End Get
    End Property

    Public ReadOnly Property PrevozniciDatatable As DataTable
        Get
            Return fncInstancirajPrevoznikeDatatable()
        End Get
    End Property

    Public ReadOnly Property VozaciDatatable As DataTable
        Get
            Return fncInstancirajVozaceDatatable()
        End Get
    End Property
    Public ReadOnly Property OperateriDatatable As DataTable
        Get
            Return fncInstancirajOperatereDatatable()
        End Get
    End Property
    Public ReadOnly Property PoreskeStopeDatatable As DataTable
        Get
            Return fncInstancirajPoreskeStopeDatatable()
        End Get
    End Property

    Public ReadOnly Property NivoiPristupaDatatable As DataTable
        Get
            Return fncInstancirajNivoPristupaDatatable()
        End Get
    End Property

    Public ReadOnly Property SpisakVagaDatatable As DataTable
        Get
            Return fncInstancirajSpisakVagaDatatable()
        End Get
    End Property

    Public ReadOnly Property ModeliVagaDatatable As DataTable
        Get
            Return fncInstancirajModeliVagaDatatable()
        End Get
    End Property

    Public ReadOnly Property SpisakDisplejovaDatatable As DataTable
        Get
            Return fncInstancirajSpisakDisplejovaDatatable()
        End Get
    End Property

    Public ReadOnly Property ModeliDisplejovaDatatable As DataTable
        Get
            Return fncInstancirajModeliDisplejovaDatatable()
        End Get
    End Property

    Public ReadOnly Property ParnostDatatable As DataTable
        Get
            Return fncInstancirajParnostDatatable()
        End Get
    End Property

    Public ReadOnly Property StopBitoviDatatable As DataTable
        Get
            Return fncInstancirajStopBitoveDatatable()
        End Get
    End Property

    Public ReadOnly Property EksterniDisplejiDatatable As DataTable
        Get
            Return fncInstancirajEksterniDisplejiDatatable()
        End Get
    End Property
    ''' <summary>
    ''' Each read returns a new list, so a caller can sort or trim its copy without affecting later
    ''' reads.
    ''' </summary>
    Public ReadOnly Property BrzinaPorta As List(Of Integer)
        Get
            Return fncBrzinaPorta()
        End Get
    End Property
    Public ReadOnly Property BrojBitova As List(Of Integer)
        Get
            Return fncBrojBitova()
        End Get
    End Property
    ''' <summary>
    ''' The eight baud rates offered for the Brzina settings, in ascending order from 1200 to
    ''' 115200. The default Brzina of 9600 used by the scale and display tables is among them.
    ''' </summary>
    Private Function fncBrzinaPorta() As List(Of Integer)
        Dim lstBrzina As New List(Of Integer) From {1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200}
        Return lstBrzina
    End Function
    ''' <summary>
    ''' The data-bit choices. The scale table's BrojBitova default of 8 is one of these two values.
    ''' </summary>
    Private Function fncBrojBitova() As List(Of Integer)
        Dim lstBitova As New List(Of Integer) From {7, 8}
        Return lstBitova
    End Function
    ''' <summary>
    ''' Holds the eight display columns selected in fncPodesavanjeDispleja, with no defaults.
    ''' DataTable.Load fills columns by matching name, so these names must stay equal to the SELECT
    ''' list.
    ''' </summary>
    Private Function fncInstancirajEksterniDisplejiDatatable() As DataTable
        Dim dtReturn As New DataTable

        With dtReturn
            .Columns.Add("Sifra", Type.GetType("System.Int32"))
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Model", Type.GetType("System.Byte"))
            .Columns.Add("Port", Type.GetType("System.String"))
            .Columns.Add("Brzina", Type.GetType("System.Int32"))
            .Columns.Add("Parnost", Type.GetType("System.Int32"))
            .Columns.Add("BrojBitova", Type.GetType("System.Byte"))
            .Columns.Add("BrojStopBitova", Type.GetType("System.Int32"))
        End With

        Return dtReturn

    End Function
    ''' <summary>
    ''' The ID default of 0 marks a row as new: SacuvajKomitente replaces every 0 with a fresh ID
    ''' before saving. Because the save code reads the ID as column 0, ID has to remain the first
    ''' column.
    ''' </summary>
    Private Function fncInstancirajKomitenteDataTable() As DataTable
        Dim dtNovaTabela As New DataTable()
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Grad", Type.GetType("System.String"))
            .Columns.Add("Adresa", Type.GetType("System.String"))
            .Columns.Add("Telefon", Type.GetType("System.String"))
            .Columns.Add("PIB", Type.GetType("System.String"))
            .Columns.Add("Aktivan", Type.GetType("System.Boolean")).DefaultValue = True
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' New goods rows start with ID 0, JedinicaMere "kg", PoreskaStopa 4 and Aktivna True. The
    ''' column names match the SELECT in KreirajAdaptereZaRobe, so Fill places each value in its own
    ''' column.
    ''' </summary>
    Private Function fncInstancirajRobeDatatable() As DataTable
        Dim dtNovaTabela As New DataTable()
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("JedinicaMere", Type.GetType("System.String")).DefaultValue = "kg"
            .Columns.Add("PoreskaStopa", Type.GetType("System.Byte")).DefaultValue = 4
            .Columns.Add("Aktivna", Type.GetType("System.Boolean")).DefaultValue = True
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Same layout as the customer table without PIB. The ID default of 0 lets SacuvajPrevoznike
    ''' recognise rows the user added.
    ''' </summary>
    Private Function fncInstancirajPrevoznikeDatatable() As DataTable
        Dim dtNovaTabela As New DataTable

        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Grad", Type.GetType("System.String"))
            .Columns.Add("Adresa", Type.GetType("System.String"))
            .Columns.Add("Telefon", Type.GetType("System.String"))
            .Columns.Add("Aktivan", Type.GetType("System.Boolean")).DefaultValue = True
        End With

        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' NivoPristupa has no default, so a new operator row needs a value there before
    ''' SacuvajOperatere sends it. The operator queries treat the value 1 separately from all
    ''' others.
    ''' </summary>
    Private Function fncInstancirajOperatereDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("ImeIPrezime", Type.GetType("System.String"))
            .Columns.Add("NivoPristupa", Type.GetType("System.Byte"))
            .Columns.Add("BrojLK", Type.GetType("System.String"))
            .Columns.Add("Lozinka", Type.GetType("System.String"))
            .Columns.Add("Aktivan", Type.GetType("System.Boolean")).DefaultValue = True
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Receives the rows read by UcitajPoreskeStope. No defaults are set because this class never
    ''' saves this table.
    ''' </summary>
    Private Function fncInstancirajPoreskeStopeDatatable() As DataTable
        Dim dtNovaTabela As New DataTable()
        With dtNovaTabela
            .Columns.Add("Sifra", Type.GetType("System.Int32"))
            .Columns.Add("Oznaka", Type.GetType("System.String"))
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Procenat", Type.GetType("System.Single"))
            .Columns.Add("Aktivan", Type.GetType("System.Boolean"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Receives ID and Opis pairs from UcitajPravaPristupa, where ID 1 is shown only when the
    ''' servicer flag is set.
    ''' </summary>
    Private Function fncInstancirajNivoPristupaDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Receives the rows read by UcitajStopBitove. BrojBitova is typed as text here, unlike the
    ''' integer stop-bit columns of the scale and display tables.
    ''' </summary>
    Private Function fncInstancirajStopBitoveDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("BrojBitova", Type.GetType("System.String"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' A new scale row starts with Sifra 0, which fncSacuvajVage reads as the mark of an added row.
    ''' It also starts with Model 1, port COM1, 9600 baud, 8 data bits, address 1, Uzorkovanje 500
    ''' and a measuring range of 0 to 0. It is active, with external display use and Pretovar both
    ''' off.
    ''' </summary>
    Private Function fncInstancirajSpisakVagaDatatable() As DataTable
        Dim dtNovaTabela As New DataTable

        With dtNovaTabela
            .Columns.Add("Sifra", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Model", Type.GetType("System.Byte")).DefaultValue = 1
            .Columns.Add("Port", Type.GetType("System.String")).DefaultValue = "COM1"
            .Columns.Add("Brzina", Type.GetType("System.Int32")).DefaultValue = 9600
            .Columns.Add("Parnost", Type.GetType("System.Int32"))
            .Columns.Add("BrojBitova", Type.GetType("System.Int32")).DefaultValue = 8
            .Columns.Add("BrojStopBitova", Type.GetType("System.Int32"))
            .Columns.Add("AdresaVage", Type.GetType("System.Byte")).DefaultValue = 1
            .Columns.Add("Uzorkovanje", Type.GetType("System.Int32")).DefaultValue = 500
            .Columns.Add("SerijskiBroj", Type.GetType("System.String"))
            .Columns.Add("MerniOpsegOd", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("MerniOpsegDo", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Lokacija", Type.GetType("System.Int32"))
            .Columns.Add("EksterniDisplej", Type.GetType("System.Byte"))
            .Columns.Add("UpotrebaDispleja", Type.GetType("System.Boolean")).DefaultValue = False
            .Columns.Add("Aktivna", Type.GetType("System.Boolean")).DefaultValue = True
            .Columns.Add("Pretovar", Type.GetType("System.Boolean")).DefaultValue = False
        End With

        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Holds the model list read by UcitajModeleVaga. IDModela is a Byte, matching the Byte Model
    ''' column of the scale table.
    ''' </summary>
    Private Function fncInstancirajModeliVagaDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("IDModela", Type.GetType("System.Byte"))
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Same serial defaults as the scale table (Model 1, COM1, 9600). Sifra 0 marks a new row for
    ''' fncSacuvajDisplejove. BrojBitova has no default here.
    ''' </summary>
    Private Function fncInstancirajSpisakDisplejovaDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("Sifra", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Model", Type.GetType("System.Byte")).DefaultValue = 1
            .Columns.Add("Port", Type.GetType("System.String")).DefaultValue = "COM1"
            .Columns.Add("Brzina", Type.GetType("System.Int32")).DefaultValue = 9600
            .Columns.Add("Parnost", Type.GetType("System.Int32"))
            .Columns.Add("BrojBitova", Type.GetType("System.Int32"))
            .Columns.Add("BrojStopBitova", Type.GetType("System.Int32"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Holds the display model list read by UcitajModeleDispleja, keyed by a Byte IDModela.
    ''' </summary>
    Private Function fncInstancirajModeliDisplejovaDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("IDModela", Type.GetType("System.Byte"))
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dtNovaTabela
    End Function

    ''' <summary>
    ''' Holds the parity choices read by UcitajParnosti in ascending ID order.
    ''' </summary>
    Private Function fncInstancirajParnostDatatable() As DataTable
        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Byte"))
            .Columns.Add("Parnost", Type.GetType("System.String"))
        End With
        Return dtNovaTabela
    End Function


    ''' <summary>
    ''' ID is a 16-bit integer with default 0. CInt in fncSacuvajVozace reads it without trouble,
    ''' and 0 again marks a row the user added.
    ''' </summary>
    Private Function fncInstancirajVozaceDatatable() As DataTable

        Dim dtNovaTabela As New DataTable
        With dtNovaTabela
            .Columns.Add("ID", Type.GetType("System.Int16")).DefaultValue = 0
            .Columns.Add("PrezimeIIme", Type.GetType("System.String"))
            .Columns.Add("LKBroj", Type.GetType("System.String"))
            .Columns.Add("BrojVozila", Type.GetType("System.String"))
        End With
        Return dtNovaTabela

    End Function
    ''' <summary>
    ''' Fills dtVagice with the active scales of one location, ordered by Sifra; the other overload
    ''' below returns every scale. The command runs directly instead of through an adapter, so
    ''' PristupBazi.cnDoBaze must already be open; ExecuteReader does not open a closed connection.
    ''' </summary>
    Public Sub fncUcitajVage(dtVagice As DataTable, bytLokacijaVage As Byte)
        Dim strSQL As String = "SELECT tblVage.Sifra, 
                    tblVage.Naziv, 
                    tblVage.Model, 
                    tblVage.Port, 
                    tblVage.Brzina, 
                    tblVage.Parnost, 
                    tblVage.BrojBitova, 
                    tblVage.BrojStopBitova, 
                    tblVage.AdresaVage, 
                    tblVage.Uzorkovanje, 
                    tblVage.SerijskiBroj, 
                    tblVage.MerniOpsegOd, 
                    tblVage.MerniOpsegDo, 
                    tblVage.Lokacija ,
                    tblVage.EksterniDisplej,
                    tblVage.UpotrebaDispleja,
                    tblVage.Aktivna,
                    tblVage.Pretovar
            FROM tblVage
            WHERE tblVage.Lokacija = @Lokacija AND tblVage.Aktivna = True
            ORDER BY tblVage.Sifra;"

        ' Uses a standalone command, not daVage. Rows loaded here therefore cannot be written back
        ' with fncSacuvajVage unless that adapter is built separately.
        Dim cmdComand As New OleDbCommand(strSQL, PristupBazi.cnDoBaze)
        ' The Byte location is widened into a SmallInt parameter, so any value from 0 to 255 can
        ' be passed to the WHERE clause.
        cmdComand.Parameters.Add("@Lokacija", OleDbType.SmallInt).Value = bytLokacijaVage
        Try
            ' The table is cleared first so that only this location's scales remain. Because the
            ' clear sits inside the Try, a failed read leaves the table empty or partly loaded,
            ' never holding the previous rows.
            dtVagice.Clear()
            dtVagice.Load(cmdComand.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajVage")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajVage")
        Finally
            ' The command is disposed whether the read succeeded or not. The shared connection
            ' itself is left alone.
            cmdComand.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the settings row of the display whose Sifra equals bytIDDispleja, or Nothing.
    ''' Nothing covers both a missing display and a failed query, because in either case the table
    ''' stays empty.
    ''' </summary>
    Public Function fncPodesavanjeDispleja(bytIDDispleja As Byte) As DataRow
        Dim drRed As DataRow
        ' A new, empty table is built for every call, so the returned row belongs to a table that
        ' nothing else refers to.
        Dim dtDisplej As DataTable = EksterniDisplejiDatatable
        Dim cmdDisplej As New OleDbCommand With {
            .Connection = PristupBazi.cnDoBaze,
            .CommandText = "SELECT tblDispleji.Sifra, 
                    tblDispleji.Naziv, 
                    tblDispleji.Model, 
                    tblDispleji.Port, 
                    tblDispleji.Brzina, 
                    tblDispleji.Parnost, 
                    tblDispleji.BrojBitova, 
                    tblDispleji.BrojStopBitova
            FROM tblDispleji
            WHERE (((tblDispleji.Sifra)=@IDDispleja));"
        }
        ' The Byte ID is passed as TinyInt into the single placeholder of the WHERE clause.
        cmdDisplej.Parameters.Add("@IDDispleja", OleDbType.TinyInt).Value = bytIDDispleja

        Try
            dtDisplej.Load(cmdDisplej.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncPodesavanjeDispleja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncPodesavanjeDispleja")
        Finally
            cmdDisplej.Dispose()
        End Try

        ' Sifra is selected as an exact match. When several rows come back, only the first one is
        ' returned.
        If dtDisplej.Rows.Count = 0 Then
            drRed = Nothing
        Else
            drRed = dtDisplej.Rows(0)
        End If

        Return drRed
    End Function
    ''' <summary>
    ''' Builds all four commands for customers on the shared connection. OleDb binds parameters by
    ''' position, not by name, so each Parameters.Add sequence must follow the order in which the
    ''' placeholders appear in its SQL. Each parameter also names the DataRow column it reads its
    ''' value from during Update.
    ''' </summary>
    Private Sub KreirajAdaptereZaKomitente()
        daKomitenti = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT ID, Naziv, Grad, Adresa, Telefon, PIB, Aktivan FROM tblKomitenti Where (Aktivan = @Aktivan Or @Aktivan Is Null)", PristupBazi.cnDoBaze),
                .InsertCommand = New OleDbCommand("INSERT INTO tblKomitenti (ID, Naziv, Grad, Adresa, Telefon, PIB, Aktivan) VALUES (@ID, @Naziv, @Grad, @Adresa, @Telefon, @PIB, @Aktivan)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za SELECT upit
        daKomitenti.SelectCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")

        'setovanje parametara za INSERT upit
        daKomitenti.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        ' The INSERT lists ID first, so @ID was added first. Naziv and the other text columns then
        ' follow in the same order as the VALUES list.
        daKomitenti.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daKomitenti.InsertCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 20, "Grad")
        daKomitenti.InsertCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 50, "Adresa")
        daKomitenti.InsertCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 50, "Telefon")
        daKomitenti.InsertCommand.Parameters.Add("@PIB", OleDbType.VarWChar, 20, "PIB")
        daKomitenti.InsertCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")

        'setovanje parametara za UPDATE upit
        daKomitenti.UpdateCommand = New OleDbCommand("UPDATE tblKomitenti SET Naziv = @Naziv, Grad = @Grad, Adresa = @Adresa, Telefon = @Telefon, PIB = @PIB, Aktivan = @Aktivan WHERE ID = @ID", PristupBazi.cnDoBaze)
        ' In the UPDATE, the SET placeholders come before WHERE ID = @ID, so the values are added
        ' in SET order.
        daKomitenti.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daKomitenti.UpdateCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 20, "Grad")
        daKomitenti.UpdateCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 50, "Adresa")
        daKomitenti.UpdateCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 50, "Telefon")
        daKomitenti.UpdateCommand.Parameters.Add("@PIB", OleDbType.VarWChar, 20, "PIB")
        daKomitenti.UpdateCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")
        ' @ID is added last because its placeholder is the last one in the UPDATE text. Moving it
        ' up would shift every value one column over.
        daKomitenti.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        'setovanje parametara za DELETE upit
        daKomitenti.DeleteCommand = New OleDbCommand("DELETE FROM tblKomitenti WHERE ID = @ID", PristupBazi.cnDoBaze)
        ' The DELETE has a single placeholder, so this single ID parameter is all it needs.
        daKomitenti.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub

    ''' <summary>
    ''' Same four-command pattern as the customer adapter. The SELECT filter works on Aktivna, and
    ''' PoreskaStopa is bound as an integer parameter.
    ''' </summary>
    Private Sub KreirajAdaptereZaRobe()
        daRobe = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT ID, Naziv, JedinicaMere, PoreskaStopa, Aktivna FROM tblRobe WHERE (Aktivna = @Aktivna Or @Aktivna Is Null)", PristupBazi.cnDoBaze),
            .InsertCommand = New OleDbCommand("INSERT INTO tblRobe (ID, Naziv, JedinicaMere, PoreskaStopa, Aktivna) VALUES (@ID, @Naziv, @JedinicaMere, @PoreskaStopa, @Aktivna)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za SELECT upit
        daRobe.SelectCommand.Parameters.Add("@Aktivna", OleDbType.Boolean, 0, "Aktivna")

        'setovanje parametara za INSERT upit
        daRobe.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 0, "ID")
        ' The parameters follow the VALUES order: ID, Naziv, JedinicaMere, PoreskaStopa, Aktivna.
        daRobe.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daRobe.InsertCommand.Parameters.Add("@JedinicaMere", OleDbType.VarWChar, 5, "JedinicaMere")
        daRobe.InsertCommand.Parameters.Add("@PoreskaStopa", OleDbType.Integer, 0, "PoreskaStopa")
        daRobe.InsertCommand.Parameters.Add("@Aktivna", OleDbType.Boolean, 0, "Aktivna")

        'setovanje parametara za UPDATE upit
        daRobe.UpdateCommand = New OleDbCommand("UPDATE tblRobe SET Naziv = @Naziv, JedinicaMere = @JedinicaMere, PoreskaStopa = @PoreskaStopa, Aktivna = @Aktivna WHERE ID = @ID", PristupBazi.cnDoBaze)
        ' The SET order is followed first, and ID is added last for the WHERE clause.
        daRobe.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daRobe.UpdateCommand.Parameters.Add("@JedinicaMere", OleDbType.VarWChar, 5, "JedinicaMere")
        daRobe.UpdateCommand.Parameters.Add("@PoreskaStopa", OleDbType.Integer, 5, "PoreskaStopa")
        daRobe.UpdateCommand.Parameters.Add("@Aktivna", OleDbType.Boolean, 0, "Aktivna")
        daRobe.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        'setovanje parametara za DELETE upit
        daRobe.DeleteCommand = New OleDbCommand("DELETE FROM tblRobe WHERE ID = @ID", PristupBazi.cnDoBaze)
        daRobe.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub

    ''' <summary>
    ''' Same pattern as the customer adapter, without PIB. All four text parameters are declared
    ''' with size 100.
    ''' </summary>
    Private Sub KreirajAdaptereZaPrevoznike()
        daPrevoznici = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT ID, Naziv, Grad, Adresa, Telefon, Aktivan FROM tblPrevoznici WHERE (Aktivan = @Aktivan Or @Aktivan Is Null)", PristupBazi.cnDoBaze),
            .InsertCommand = New OleDbCommand("INSERT INTO tblPrevoznici (ID, Naziv, Grad, Adresa, Telefon, Aktivan) VALUES (@ID, @Naziv, @Grad, @Adresa, @Telefon, @Aktivan)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za SELECT upit
        daPrevoznici.SelectCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")

        'setovanje parametara za INSERT upit
        daPrevoznici.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        ' Insert parameters follow the VALUES order of the INSERT text.
        daPrevoznici.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daPrevoznici.InsertCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 100, "Grad")
        daPrevoznici.InsertCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 100, "Adresa")
        daPrevoznici.InsertCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 100, "Telefon")
        daPrevoznici.InsertCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")

        'setovanje parametara za UPDATE upit
        daPrevoznici.UpdateCommand = New OleDbCommand("UPDATE tblPrevoznici SET Naziv = @Naziv, Grad = @Grad,  Adresa = @Adresa, Telefon = @Telefon, Aktivan = @Aktivan WHERE ID = @ID", PristupBazi.cnDoBaze)

        ' The SET order is followed, and @ID is added last below to match WHERE ID = @ID.
        daPrevoznici.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daPrevoznici.UpdateCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 100, "Grad")
        daPrevoznici.UpdateCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 100, "Adresa")
        daPrevoznici.UpdateCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 100, "Telefon")
        daPrevoznici.UpdateCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")
        daPrevoznici.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        'setovanje parametara za DELETE upit
        daPrevoznici.DeleteCommand = New OleDbCommand("DELETE FROM tblPrevoznici WHERE ID = @ID", PristupBazi.cnDoBaze)
        daPrevoznici.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub

    ''' <summary>
    ''' The driver SELECT has no filter and no parameters, so every load returns all drivers.
    ''' </summary>
    Private Sub KreirajAdaptereZaVozace()
        daVozaci = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT ID, PrezimeIIme, LKBroj, BrojVozila FROM tblVozaci", PristupBazi.cnDoBaze),
            .InsertCommand = New OleDbCommand("INSERT INTO tblVozaci (ID, PrezimeIIme, LKBroj, BrojVozila) VALUES (@ID, @PrezimeIIme, @LKBroj, @BrojVozila)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za INSERT upit
        daVozaci.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        ' Insert parameters follow the VALUES order: ID, PrezimeIIme, LKBroj, BrojVozila.
        daVozaci.InsertCommand.Parameters.Add("@PrezimeIIme", OleDbType.VarWChar, 100, "PrezimeIIme")
        daVozaci.InsertCommand.Parameters.Add("@LKBroj", OleDbType.VarWChar, 100, "LKBroj")
        daVozaci.InsertCommand.Parameters.Add("@BrojVozila", OleDbType.VarWChar, 20, "BrojVozila")

        'setovanje parametara za UPDATE upit
        daVozaci.UpdateCommand = New OleDbCommand("UPDATE tblVozaci SET PrezimeIIme = @PrezimeIIme, LKBroj = @LKBroj,  BrojVozila = @BrojVozila WHERE ID = @ID", PristupBazi.cnDoBaze)

        ' The SET order is followed, and @ID is added last for the WHERE clause.
        daVozaci.UpdateCommand.Parameters.Add("@PrezimeIIme", OleDbType.VarWChar, 100, "PrezimeIIme")
        daVozaci.UpdateCommand.Parameters.Add("@LKBroj", OleDbType.VarWChar, 100, "LKBroj")
        daVozaci.UpdateCommand.Parameters.Add("@BrojVozila", OleDbType.VarWChar, 20, "BrojVozila")
        daVozaci.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        'setovanje parametara za DELETE upit
        daVozaci.DeleteCommand = New OleDbCommand("DELETE FROM tblVozaci WHERE ID = @ID", PristupBazi.cnDoBaze)
        daVozaci.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub

    ''' <summary>
    ''' The flag only chooses the SELECT filter. True reads operators whose NivoPristupa is 1; False
    ''' reads all the others. The insert, update and delete commands are the same in both cases.
    ''' fncUcitajOperatere repeats both SELECT texts, so a change here must be made there as well.
    ''' </summary>
    Private Sub KreirajAdaptereZaOperatere(blnJelServiserTrazi As Boolean)
        daOperateri = New OleDbDataAdapter
        If blnJelServiserTrazi Then
            daOperateri.SelectCommand = New OleDbCommand("SELECT ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan FROM tblOperateri WHERE NivoPristupa = 1", PristupBazi.cnDoBaze)
        Else
            daOperateri.SelectCommand = New OleDbCommand("SELECT ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan FROM tblOperateri WHERE NOT NivoPristupa = 1", PristupBazi.cnDoBaze)
        End If
        ' The INSERT is independent of the chosen filter, so operators of any access level can be
        ' saved through this adapter.
        daOperateri.InsertCommand = New OleDbCommand("INSERT INTO tblOperateri ( ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan) VALUES (@ID, @ImeIPrezime, @NivoPristupa, @BrojLK, @Lozinka, @Aktivan)", PristupBazi.cnDoBaze)

        'setovanje parametara za INSERT upit
        daOperateri.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        ' Insert parameters follow the VALUES order, from ID through Aktivan.
        daOperateri.InsertCommand.Parameters.Add("@ImeIPrezime", OleDbType.VarWChar, 100, "ImeIPrezime")
        daOperateri.InsertCommand.Parameters.Add("@NivoPristupa", OleDbType.Integer, 5, "NivoPristupa")
        daOperateri.InsertCommand.Parameters.Add("@BrojLK", OleDbType.VarWChar, 20, "BrojLK")
        daOperateri.InsertCommand.Parameters.Add("@Lozinka", OleDbType.VarWChar, 20, "Lozinka")
        daOperateri.InsertCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")

        'setovanje parametara za UPDATE upit
        daOperateri.UpdateCommand = New OleDbCommand("UPDATE tblOperateri SET ImeIPrezime = @ImeIPrezime, NivoPristupa = @NivoPristupa, BrojLK = @BrojLK, Lozinka = @Lozinka, Aktivan = @Aktivan WHERE ID = @ID", PristupBazi.cnDoBaze)

        ' The SET order is followed, and @ID is added last for WHERE ID = @ID.
        daOperateri.UpdateCommand.Parameters.Add("@ImeIPrezime", OleDbType.VarWChar, 100, "ImeIPrezime")
        daOperateri.UpdateCommand.Parameters.Add("@NivoPristupa", OleDbType.Integer, 5, "NivoPristupa")
        daOperateri.UpdateCommand.Parameters.Add("@BrojLK", OleDbType.VarWChar, 20, "BrojLK")
        daOperateri.UpdateCommand.Parameters.Add("@Lozinka", OleDbType.VarWChar, 20, "Lozinka")
        daOperateri.UpdateCommand.Parameters.Add("@Aktivan", OleDbType.Boolean, 0, "Aktivan")
        daOperateri.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        'setovanje parametara za DELETE upit
        daOperateri.DeleteCommand = New OleDbCommand("DELETE FROM tblOperateri WHERE ID = @ID", PristupBazi.cnDoBaze)
        daOperateri.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub

    ''' <summary>
    ''' This SELECT reads every scale of every location and activity state, ordered by Sifra. That
    ''' differs from fncUcitajVage(dt, location), which filters both.
    ''' </summary>
    Private Sub KreirajAdaptereZaVage()
        daVage = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova, AdresaVage, Uzorkovanje, SerijskiBroj, MerniOpsegOd, MerniOpsegDo, Lokacija, EksterniDisplej, UpotrebaDispleja, Aktivna, Pretovar FROM tblVage ORDER BY Sifra", PristupBazi.cnDoBaze),
            .InsertCommand = New OleDbCommand("INSERT INTO tblVage ( Sifra, 
                                    Naziv, 
                                    Model, 
                                    Port, 
                                    Brzina, 
                                    Parnost, 
                                    BrojBitova, 
                                    BrojStopBitova, 
                                    AdresaVage, 
                                    Uzorkovanje, 
                                    SerijskiBroj, 
                                    MerniOpsegOd,
                                    MerniOpsegDo, 
                                    Lokacija, 
                                    EksterniDisplej, 
                                    UpotrebaDispleja, 
                                    Aktivna,
                                    Pretovar) 
                            VALUES (@Sifra, 
                                    @Naziv, 
                                    @Model, 
                                    @Port, 
                                    @Brzina, 
                                    @Parnost, 
                                    @BrojBitova, 
                                    @BrojStopBitova, 
                                    @AdresaVage, 
                                    @Uzorkovanje, 
                                    @SerijskiBroj, 
                                    @MerniOpsegOd, 
                                    @MerniOpsegDo, 
                                    @Lokacija, 
                                    @EksterniDisplej, 
                                    @UpotrebaDispleja, 
                                    @Aktivna, 
                                    @Pretovar)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za INSERT upit
        daVage.InsertCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")
        ' The seventeen parameters after @Sifra follow the column order of the INSERT, ending with
        ' @Pretovar.
        daVage.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daVage.InsertCommand.Parameters.Add("@Model", OleDbType.Integer, 5, "Model")
        daVage.InsertCommand.Parameters.Add("@Port", OleDbType.VarWChar, 5, "Port")
        daVage.InsertCommand.Parameters.Add("@Brzina", OleDbType.Integer, 20, "Brzina")
        daVage.InsertCommand.Parameters.Add("@Parnost", OleDbType.Integer, 5, "Parnost")
        daVage.InsertCommand.Parameters.Add("@BrojBitova", OleDbType.Integer, 5, "BrojBitova")
        daVage.InsertCommand.Parameters.Add("@BrojStopBitova", OleDbType.Integer, 5, "BrojStopBitova")
        daVage.InsertCommand.Parameters.Add("@AdresaVage", OleDbType.Integer, 5, "AdresaVage")
        daVage.InsertCommand.Parameters.Add("@Uzorkovanje", OleDbType.Integer, 10, "Uzorkovanje")
        daVage.InsertCommand.Parameters.Add("@SerijskiBroj", OleDbType.VarWChar, 30, "SerijskiBroj")
        daVage.InsertCommand.Parameters.Add("@MerniOpsegOd", OleDbType.Integer, 10, "MerniOpsegOd")
        daVage.InsertCommand.Parameters.Add("@MerniOpsegDo", OleDbType.Integer, 10, "MerniOpsegDo")
        daVage.InsertCommand.Parameters.Add("@Lokacija", OleDbType.Integer, 0, "Lokacija")
        daVage.InsertCommand.Parameters.Add("@EksterniDisplej", OleDbType.TinyInt, 0, "EksterniDisplej")
        daVage.InsertCommand.Parameters.Add("@UpotrebaDispleja", OleDbType.Boolean, 0, "UpotrebaDispleja")
        daVage.InsertCommand.Parameters.Add("@Aktivna", OleDbType.Boolean, 0, "Aktivna")
        daVage.InsertCommand.Parameters.Add("@Pretovar", OleDbType.Boolean, 0, "Pretovar")

        'setovanje parametara za UPDATE upit
        daVage.UpdateCommand = New OleDbCommand("UPDATE tblVage SET  Naziv = @Naziv, Model = @Model, Port = @Port, Brzina = @Brzina, Parnost = @Parnost, BrojBitova = @BrojBitova, BrojStopBitova = @BrojStopBitova, AdresaVage = @AdresaVage, Uzorkovanje = @Uzorkovanje, SerijskiBroj = @SerijskiBroj, MerniOpsegOd = @MerniOpsegOd, MerniOpsegDo = @MerniOpsegDo, Lokacija = @Lokacija, EksterniDisplej = @EksterniDisplej, UpotrebaDispleja = @UpotrebaDispleja, Aktivna = @Aktivna, Pretovar = @Pretovar WHERE Sifra = @Sifra", PristupBazi.cnDoBaze)
        ' The parameters follow the SET list from Naziv to Pretovar. @Sifra comes last below
        ' because it appears only in the WHERE clause.
        daVage.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daVage.UpdateCommand.Parameters.Add("@Model", OleDbType.Integer, 5, "Model")
        daVage.UpdateCommand.Parameters.Add("@Port", OleDbType.VarWChar, 5, "Port")
        daVage.UpdateCommand.Parameters.Add("@Brzina", OleDbType.Integer, 20, "Brzina")
        daVage.UpdateCommand.Parameters.Add("@Parnost", OleDbType.Integer, 5, "Parnost")
        daVage.UpdateCommand.Parameters.Add("@BrojBitova", OleDbType.Integer, 5, "BrojBitova")
        daVage.UpdateCommand.Parameters.Add("@BrojStopBitova", OleDbType.Integer, 5, "BrojStopBitova")
        daVage.UpdateCommand.Parameters.Add("@AdresaVage", OleDbType.Integer, 5, "AdresaVage")
        daVage.UpdateCommand.Parameters.Add("@Uzorkovanje", OleDbType.Integer, 10, "Uzorkovanje")
        daVage.UpdateCommand.Parameters.Add("@SerijskiBroj", OleDbType.VarWChar, 30, "SerijskiBroj")
        daVage.UpdateCommand.Parameters.Add("@MerniOpsegOd", OleDbType.Integer, 10, "MerniOpsegOd")
        daVage.UpdateCommand.Parameters.Add("@MerniOpsegDo", OleDbType.Integer, 10, "MerniOpsegDo")
        daVage.UpdateCommand.Parameters.Add("@Lokacija", OleDbType.Integer, 0, "Lokacija")
        daVage.UpdateCommand.Parameters.Add("@EksterniDisplej", OleDbType.TinyInt, 0, "EksterniDisplej")
        daVage.UpdateCommand.Parameters.Add("@UpotrebaDispleja", OleDbType.Boolean, 0, "UpotrebaDispleja")
        daVage.UpdateCommand.Parameters.Add("@Aktivna", OleDbType.Boolean, 0, "Aktivna")
        daVage.UpdateCommand.Parameters.Add("@Pretovar", OleDbType.Boolean, 0, "Pretovar")
        ' Sifra is bound last, matching its position as the final placeholder of the UPDATE.
        daVage.UpdateCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")

        'setovanje parametara za DELETE upit
        daVage.DeleteCommand = New OleDbCommand("DELETE FROM tblVage WHERE Sifra = @Sifra", PristupBazi.cnDoBaze)
        daVage.DeleteCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")
    End Sub

    ''' <summary>
    ''' Builds the display adapter with the same four-command pattern as the scale adapter. Rows are
    ''' keyed by Sifra, and the SELECT returns all displays ordered by Sifra.
    ''' </summary>
    Private Sub KreirajAdaptereZaDispleje()


        daDisplejovi = New OleDbDataAdapter With {
            .SelectCommand = New OleDbCommand("SELECT Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova FROM tblDispleji ORDER BY Sifra", PristupBazi.cnDoBaze),
            .InsertCommand = New OleDbCommand("INSERT INTO tblDispleji ( Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova) VALUES (@Sifra, @Naziv, @Model, @Port, @Brzina, @Parnost, @BrojBitova, @BrojStopBitova)", PristupBazi.cnDoBaze)
        }

        'setovanje parametara za INSERT upit
        daDisplejovi.InsertCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")
        ' Insert parameters follow the VALUES order, from Naziv to BrojStopBitova, after @Sifra.
        daDisplejovi.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daDisplejovi.InsertCommand.Parameters.Add("@Model", OleDbType.Integer, 5, "Model")
        daDisplejovi.InsertCommand.Parameters.Add("@Port", OleDbType.VarWChar, 5, "Port")
        daDisplejovi.InsertCommand.Parameters.Add("@Brzina", OleDbType.Integer, 20, "Brzina")
        daDisplejovi.InsertCommand.Parameters.Add("@Parnost", OleDbType.Integer, 5, "Parnost")
        daDisplejovi.InsertCommand.Parameters.Add("@BrojBitova", OleDbType.Integer, 5, "BrojBitova")
        daDisplejovi.InsertCommand.Parameters.Add("@BrojStopBitova", OleDbType.Integer, 5, "BrojStopBitova")

        'setovanje parametara za UPDATE upit
        daDisplejovi.UpdateCommand = New OleDbCommand("UPDATE tblDispleji SET  Naziv = @Naziv, Model = @Model, Port = @Port, Brzina = @Brzina, Parnost = @Parnost, BrojBitova = @BrojBitova, BrojStopBitova = @BrojStopBitova WHERE Sifra = @Sifra", PristupBazi.cnDoBaze)
        ' The SET order is followed, and @Sifra is added last for the WHERE clause.
        daDisplejovi.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daDisplejovi.UpdateCommand.Parameters.Add("@Model", OleDbType.Integer, 5, "Model")
        daDisplejovi.UpdateCommand.Parameters.Add("@Port", OleDbType.VarWChar, 5, "Port")
        daDisplejovi.UpdateCommand.Parameters.Add("@Brzina", OleDbType.Integer, 20, "Brzina")
        daDisplejovi.UpdateCommand.Parameters.Add("@Parnost", OleDbType.Integer, 5, "Parnost")
        daDisplejovi.UpdateCommand.Parameters.Add("@BrojBitova", OleDbType.Integer, 5, "BrojBitova")
        daDisplejovi.UpdateCommand.Parameters.Add("@BrojStopBitova", OleDbType.Integer, 5, "BrojStopBitova")
        daDisplejovi.UpdateCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")

        'setovanje parametara za DELETE upit
        daDisplejovi.DeleteCommand = New OleDbCommand("DELETE FROM tblDispleji WHERE Sifra = @Sifra", PristupBazi.cnDoBaze)
        daDisplejovi.DeleteCommand.Parameters.Add("@Sifra", OleDbType.Integer, 5, "Sifra")
    End Sub

    ''' <summary>
    ''' Gives every added customer row a new ID, then writes all pending inserts, updates and
    ''' deletes through daKomitenti. Returns True only if the whole Update call ran without an
    ''' exception.
    ''' </summary>
    Public Function SacuvajKomitente(dtPodaci As DataTable) As Boolean
        Dim intIDKomitenta As Integer

        If IsNothing(daKomitenti) Then
            KreirajAdaptereZaKomitente()
        End If

        ' Deleted rows are skipped because reading a field of a deleted DataRow throws. Unchanged
        ' and modified rows keep their non-zero IDs and pass through untouched.
        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                ' An ID of 0 is the only mark of a new row, which is why the table shape defaults
                ' ID to 0. The ID cell must not be DBNull here, since CInt cannot convert it.
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intIDKomitenta = 0 Then 'prvi dodati
                        ' Only the first new row asks the database, through
                        ' PristupBazi.fncNaredniBroj, for an ID. For example, if that call returns
                        ' 41 and three rows have ID 0, those rows receive 41, 42 and 43 in the
                        ' order they appear in Rows.
                        intIDKomitenta = PristupBazi.fncNaredniBroj("tblKomitenti", "ID") 'pribavi novi ID i setuj
                    Else
                        ' Later new rows count up locally, without another database call. Every
                        ' new row of one save therefore gets part of a single consecutive block of
                        ' IDs.
                        intIDKomitenta += 1
                    End If
                    drRed(0) = intIDKomitenta 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            ' Update sends Added rows through InsertCommand, Modified rows through UpdateCommand
            ' and Deleted rows through DeleteCommand. It accepts each row's changes once it has
            ' been written, and opens and closes the connection itself if it finds it closed.
            daKomitenti.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajKomitente")
            ' Rows written before the failure stay in the database and are marked unchanged. The
            ' failing row and any later rows keep their pending state, and the IDs assigned above
            ' stay in the table.
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajKomitente")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same ID and save scheme as SacuvajKomitente, drawing the first new ID from tblRobe.ID and
    ''' writing through daRobe.
    ''' </summary>
    Public Function SacuvajRobe(dtPodaci As DataTable) As Boolean
        Dim intIDRobe As Integer

        If IsNothing(daRobe) Then
            KreirajAdaptereZaRobe()
        End If

        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intIDRobe = 0 Then 'prvi dodati
                        ' For example, if this returns 7 and two goods rows were added, they
                        ' become 7 and 8.
                        intIDRobe = PristupBazi.fncNaredniBroj("tblRobe", "ID") 'pribavi novi ID i setuj
                    Else
                        intIDRobe += 1
                    End If
                    drRed(0) = intIDRobe 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            ' Rows deleted in the grid are removed here through daRobe's DeleteCommand.
            ' fncObrisiRobu, by contrast, deletes directly by ID.
            daRobe.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajRobe")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajRobe")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same ID and save scheme as SacuvajKomitente, using tblPrevoznici.ID and daPrevoznici.
    ''' </summary>
    Public Function SacuvajPrevoznike(dtPodaci As DataTable) As Boolean
        Dim intIDPrevoznika As Integer

        If IsNothing(daPrevoznici) Then
            KreirajAdaptereZaPrevoznike()
        End If

        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intIDPrevoznika = 0 Then 'prvi dodati
                        intIDPrevoznika = PristupBazi.fncNaredniBroj("tblPrevoznici", "ID") 'pribavi novi ID i setuj
                    Else
                        intIDPrevoznika += 1
                    End If
                    drRed(0) = intIDPrevoznika 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            daPrevoznici.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajPrevoznike")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajPrevoznike")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same scheme for drivers, using tblVozaci.ID and daVozaci. The ID cell is 16-bit in the table
    ''' shape, but CInt reads it like any other integer.
    ''' </summary>
    Public Function fncSacuvajVozace(dtPodaci As DataTable) As Boolean
        Dim intIDVozaca As Integer

        If IsNothing(daVozaci) Then
            KreirajAdaptereZaVozace()
        End If

        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intIDVozaca = 0 Then 'prvi dodati
                        intIDVozaca = PristupBazi.fncNaredniBroj("tblVozaci", "ID") 'pribavi novi ID i setuj
                    Else
                        intIDVozaca += 1
                    End If
                    drRed(0) = intIDVozaca 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            daVozaci.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncSacuvajVozace")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncSacuvajVozace")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same ID and save scheme as the other Sacuvaj methods, for tblOperateri.
    ''' </summary>
    Public Function SacuvajOperatere(dtPodaci As DataTable) As Boolean
        Dim intIDOperatera As Integer

        If IsNothing(daOperateri) Then
            ' When the adapter does not exist yet, it is built with the non-servicer filter. That
            ' filter only affects SELECT, which Update never runs, so saves work for operators of
            ' any level.
            KreirajAdaptereZaOperatere(False)
        End If


        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intIDOperatera = 0 Then 'prvi dodati
                        intIDOperatera = PristupBazi.fncNaredniBroj("tblOperateri", "ID") 'pribavi novi ID i setuj
                    Else
                        intIDOperatera += 1
                    End If
                    drRed(0) = intIDOperatera 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            daOperateri.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajOperatere")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajOperatere")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same scheme for scales, keyed by the Sifra column. Sifra is the first column of the scale
    ''' table shape, so drRed(0) reads it.
    ''' </summary>
    Public Function fncSacuvajVage(dtPodaci As DataTable) As Boolean
        Dim intSifraVage As Integer

        If IsNothing(daVage) Then
            KreirajAdaptereZaVage()
        End If

        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intSifraVage = 0 Then 'prvi dodati
                        ' The next Sifra comes from tblVage. For example, a result of 5 gives
                        ' added scales the codes 5, 6 and so on.
                        intSifraVage = PristupBazi.fncNaredniBroj("tblVage", "Sifra") 'pribavi novi ID i setuj
                    Else
                        intSifraVage += 1
                    End If
                    drRed(0) = intSifraVage 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            daVage.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajVage")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajVage")
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Same scheme for displays, keyed by Sifra and drawing the next number from tblDispleji.
    ''' </summary>
    Public Function fncSacuvajDisplejove(dtPodaci As DataTable) As Boolean
        Dim intSifraDisplejova As Integer

        If IsNothing(daDisplejovi) Then
            KreirajAdaptereZaDispleje()
        End If

        For Each drRed As DataRow In dtPodaci.Rows
            'samo dodate redove analiziram
            If Not drRed.RowState = DataRowState.Deleted Then
                If CInt(drRed(0)) = 0 Then
                    'ako je ID = ... znači da je dodat
                    If intSifraDisplejova = 0 Then 'prvi dodati
                        intSifraDisplejova = PristupBazi.fncNaredniBroj("tblDispleji", "Sifra") 'pribavi novi ID i setuj
                    Else
                        intSifraDisplejova += 1
                    End If
                    drRed(0) = intSifraDisplejova 'dodeli vrednost ID
                End If
            End If
        Next

        Try
            daDisplejovi.Update(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncSacuvajDisplejove")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncSacuvajDisplejove")
            Return False
        End Try

        Return True

    End Function

    Public Sub fncUcitajKomitente(dtPodaci As DataTable, blnSamoAktivne As Boolean)
        If IsNothing(daKomitenti) Then
            KreirajAdaptereZaKomitente()
        End If

        If blnSamoAktivne Then
            ' The value stays on the shared SelectCommand, but every call sets it again before
            ' Fill, so an earlier call does not change a later result.
            daKomitenti.SelectCommand.Parameters(0).Value = blnSamoAktivne
        Else
            daKomitenti.SelectCommand.Parameters(0).Value = DBNull.Value
        End If

        Try
            ' Fill appends when the table has no primary key, so clearing first keeps repeated
            ' loads from doubling the rows. Clearing also drops any unsaved edits in dtPodaci.
            dtPodaci.Clear()
            daKomitenti.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajKomitente")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajKomitente")
        End Try
    End Sub

    ''' <summary>
    ''' Same active-only or all filter as fncUcitajKomitente, applied to the Aktivna column of
    ''' tblRobe through daRobe.
    ''' </summary>
    Public Sub fncUcitajRobe(dtPodaci As DataTable, blnSamoAktivne As Boolean)

        If IsNothing(daRobe) Then
            KreirajAdaptereZaRobe()
        End If

        If blnSamoAktivne Then
            daRobe.SelectCommand.Parameters(0).Value = blnSamoAktivne
        Else
            daRobe.SelectCommand.Parameters(0).Value = DBNull.Value
        End If

        Try
            dtPodaci.Clear()
            daRobe.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajRobe")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajRobe")
        End Try

    End Sub

    ''' <summary>
    ''' Returns the RegistarskaOznaka recorded on the latest measurement of the given driver in the
    ''' current year, or an empty string when none is found or the query fails. Only rows whose
    ''' GodinaFK equals the current year are searched.
    ''' </summary>
    Friend Function fncPoslednjiKamion(strNazivVozaca As String) As String
        Dim strVraca As String = ""
        Dim intNadjenID As Integer
        ' The year is an Integer, so String.Format inserts only digits into both SQL texts. The
        ' driver name travels as a parameter instead.
        Dim intGodinaMerenja As Integer = Year(Now)
        'ovaj deo koda proverava koje je poslednje merenje uradjeno od strane zadatog vozaca
        Dim cmdPoslednje As New OleDbCommand(String.Format("SELECT Max(IDFk) AS Poslednji FROM tblDetaljiMerenja WHERE GodinaFK = {0} AND Vozac = @Vozac", intGodinaMerenja), PristupBazi.cnDoBaze)
        Dim cmdVozilo As New OleDbCommand(String.Format("SELECT RegistarskaOznaka FROM tblDetaljiMerenja WHERE GodinaFK = {0} AND IDFk = @intIDMerenja AND Vozac = @Vozac", intGodinaMerenja), PristupBazi.cnDoBaze)

        ' A Nothing name is turned into an empty string, so the parameter always carries a string
        ' value.
        cmdPoslednje.Parameters.Add("@Vozac", OleDbType.VarWChar).Value = If(strNazivVozaca, "")
        ' The measurement ID is added first because @intIDMerenja precedes @Vozac in the second
        ' query, and OleDb binds by position. Its value is set later, once the first query has
        ' answered.
        cmdVozilo.Parameters.Add("@intIDMerenja", OleDbType.Integer)
        cmdVozilo.Parameters.Add("@Vozac", OleDbType.VarWChar).Value = If(strNazivVozaca, "")

        Try
            intNadjenID = CInt(cmdPoslednje.ExecuteScalar)
            ' An ID of 0 is treated as no measurement, so the second query is skipped and the
            ' empty string is returned.
            If intNadjenID <> 0 Then
                ' Parameters(0) is @intIDMerenja, the first placeholder of cmdVozilo.
                cmdVozilo.Parameters(0).Value = intNadjenID
                strVraca = CStr(cmdVozilo.ExecuteScalar)
            End If
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-fncPoslednjiKamion")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-fncPoslednjiKamion")
        Finally
            cmdVozilo.Dispose()
            cmdPoslednje.Dispose()
        End Try


        Return strVraca
    End Function

    ''' <summary>
    ''' Same active-only or all filter as fncUcitajKomitente, through daPrevoznici on
    ''' tblPrevoznici.Aktivan.
    ''' </summary>
    Public Sub fncUcitajPrevoznike(dtPodaci As DataTable, blnSamoAktivne As Boolean)

        If IsNothing(daPrevoznici) Then
            KreirajAdaptereZaPrevoznike()
        End If

        If blnSamoAktivne Then
            daPrevoznici.SelectCommand.Parameters(0).Value = blnSamoAktivne
        Else
            daPrevoznici.SelectCommand.Parameters(0).Value = DBNull.Value
        End If

        Try
            dtPodaci.Clear()
            daPrevoznici.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajPrevoznike")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajPrevoznike")
        End Try

    End Sub

    ''' <summary>
    ''' Loads every driver, because the driver SELECT has no filter. The log entry names this method
    ''' fncUcitajVozace.
    ''' </summary>
    Public Sub UcitajVozace(dtPodaci As DataTable)

        If IsNothing(daVozaci) Then
            KreirajAdaptereZaVozace()
        End If

        Try
            dtPodaci.Clear()
            daVozaci.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajVozace")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajVozace")
        End Try

    End Sub

    ''' <summary>
    ''' Loads either the operators with NivoPristupa 1 (blnServiserIliNe True) or all the others
    ''' (False).
    ''' </summary>
    Public Sub fncUcitajOperatere(dtPodaci As DataTable, blnServiserIliNe As Boolean)

        If IsNothing(daOperateri) Then
            ' A new adapter gets the filter through its constructor helper. An existing one has
            ' its SELECT text replaced below, so each call reads the group it asks for.
            KreirajAdaptereZaOperatere(blnServiserIliNe)
        ElseIf blnServiserIliNe Then
            ' This text must stay identical to the one in KreirajAdaptereZaOperatere, or the first
            ' call and later calls would return different columns or rows.
            daOperateri.SelectCommand.CommandText = "SELECT ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan FROM tblOperateri WHERE NivoPristupa = 1"
        Else
            daOperateri.SelectCommand.CommandText = "SELECT ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan FROM tblOperateri WHERE NOT NivoPristupa = 1"
        End If

        Try
            dtPodaci.Clear()
            daOperateri.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajOperatere")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajOperatere")
        End Try

    End Sub

    ''' <summary>
    ''' Reads only the tax rates marked active. Nothing is cleared first, so pass an empty table,
    ''' such as a new one from PoreskeStopeDatatable, or earlier rows will remain.
    ''' </summary>
    Public Sub UcitajPoreskeStope(dtStope As DataTable)
        Dim cmdStope As New OleDbCommand("SELECT Sifra, Oznaka, Naziv, Procenat, Aktivna FROM tblPoreskeStope WHERE Aktivna = True", PristupBazi.cnDoBaze)

        Try
            ' Unlike Fill, this command does not open the connection, so cnDoBaze must be open
            ' when the method is called.
            dtStope.Load(cmdStope.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-UcitajPoreskeStope")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-UcitajPoreskeStope")
        Finally
            cmdStope.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads access levels. By default, ID 1 is left out; with blnDalJeServiser True, every level
    ''' is read. ID 1 is also the level the operator queries separate from all others.
    ''' </summary>
    Public Sub UcitajPravaPristupa(dtPravaPristupa As DataTable, blnDalJeServiser As Boolean)

        Dim cmdPravaPristupa As New OleDbCommand("SELECT ID, Opis FROM tblPravaPristupa WHERE NOT ID=1", PristupBazi.cnDoBaze)

        If blnDalJeServiser Then
            ' The servicer case replaces the whole query text rather than adding to it. The
            ' command is not yet running at this point, so the change is what it executes.
            cmdPravaPristupa.CommandText = "SELECT ID, Opis FROM tblPravaPristupa"
        End If

        Try
            ' The table is not cleared, so a second call on the same table adds the rows again
            ' unless the table has a primary key to merge on.
            dtPravaPristupa.Load(cmdPravaPristupa.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-UcitajPravaPristupa")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici-UcitajPravaPristupa")
        Finally
            cmdPravaPristupa.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads all scale models ordered by IDModela, through PristupBazi.KonekcijaDoBaze instead of
    ''' cnDoBaze. Pass an empty table, because Load adds to what is already there.
    ''' </summary>
    Public Sub UcitajModeleVaga(dtModeli As DataTable)
        Dim cmdModeli As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT tblVageModeli.IDModela, tblVageModeli.Opis FROM tblVageModeli ORDER BY tblVageModeli.IDModela;"
        }

        Try
            dtModeli.Load(cmdModeli.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajModeleVaga")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajModeleVaga")
        Finally
            cmdModeli.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same as UcitajModeleVaga, but for tblDisplejiModeli.
    ''' </summary>
    Public Sub UcitajModeleDispleja(dtModeli As DataTable)
        Dim cmdModeli As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT tblDisplejiModeli.IDModela, tblDisplejiModeli.Opis FROM tblDisplejiModeli ORDER BY tblDisplejiModeli.IDModela;"
        }

        Try
            dtModeli.Load(cmdModeli.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajModeleDispleja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajModeleDispleja")
        Finally
            cmdModeli.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the parity list ordered by ID into the given table without clearing it first.
    ''' </summary>
    Public Sub UcitajParnosti(dtParnosti As DataTable)
        Dim cmdParnosti As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT ID, Parnost FROM tblParnost ORDER BY ID;"
        }

        Try
            dtParnosti.Load(cmdParnosti.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajParnosti")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajParnosti")
        Finally
            cmdParnosti.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads only Sifra, Naziv and Model of every display. If given the full display table, its
    ''' other columns stay empty or at their defaults for these rows.
    ''' </summary>
    Public Sub UcitajEksterneDispleje(dtDispleji As DataTable)
        Dim cmdDispleji As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT Sifra, Naziv, Model FROM tblDispleji;"
        }

        Try
            dtDispleji.Load(cmdDispleji.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajEksterneDispleje")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajEksterneDispleje")
        Finally
            cmdDispleji.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the stop-bit choices, ordered by the BrojBitova column of tblBrojStopBitova.
    ''' </summary>
    Public Sub UcitajStopBitove(dtStopBitovi As DataTable)
        Dim cmdStopBitovi As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT ID, BrojBitova FROM tblBrojStopBitova ORDER BY BrojBitova;"
        }

        Try
            dtStopBitovi.Load(cmdStopBitovi.ExecuteReader)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajStopBitove")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - UcitajStopBitove")
        Finally
            cmdStopBitovi.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' This overload loads every scale through daVage, the same adapter fncSacuvajVage writes with.
    ''' Rows edited after this load can therefore be saved back directly. The log entries name the
    ''' save method.
    ''' </summary>
    Public Sub fncUcitajVage(dtPodaci As DataTable)

        If IsNothing(daVage) Then
            KreirajAdaptereZaVage()
        End If

        Try
            ' Cleared first so that a reload replaces the list instead of appending to it.
            dtPodaci.Clear()
            daVage.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajVage")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - SacuvajVage")
        End Try

    End Sub

    ''' <summary>
    ''' Loads all displays through daDisplejovi, so edits can be written back with
    ''' fncSacuvajDisplejove.
    ''' </summary>
    Public Sub fncUcitajDispleje(dtPodaci As DataTable)

        If IsNothing(daDisplejovi) Then
            KreirajAdaptereZaDispleje()
        End If

        Try
            dtPodaci.Clear()
            daDisplejovi.Fill(dtPodaci)
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajDisplejove")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncUcitajDisplejove")
        End Try

    End Sub


    ''' <summary>
    ''' Counts the rows of tblMerenje. A failed query is logged and returns 0, the same value as an
    ''' empty table.
    ''' </summary>
    Public Function fncPrebrojMerenja() As Integer
        Dim intBroj As Integer
        Dim objRezultat As Object
        Dim cmdBrojMerenja As New OleDbCommand With {
            .Connection = PristupBazi.KonekcijaDoBaze,
            .CommandText = "SELECT Count(tblMerenje.ID) AS CountOfID FROM tblMerenje;"
        }
        Try
            objRezultat = cmdBrojMerenja.ExecuteScalar
            ' A DBNull result is mapped to 0; any other result is converted with CInt.
            If IsDBNull(objRezultat) Then
                intBroj = 0
            Else
                intBroj = CInt(objRezultat)
            End If
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - Brojanje uradjenih merenja")
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - Brojanje uradjenih merenja")
        Finally
            cmdBrojMerenja.Dispose()
        End Try

        ' intBroj keeps its default of 0 whenever the Try block threw before setting it.
        Return intBroj
    End Function

    ''' <summary>
    ''' Deletes one goods row by ID directly, bypassing daRobe. A loaded goods table still holds the
    ''' row until it is reloaded. True means the statement ran, not that a row with that ID existed,
    ''' because the affected-row count is ignored.
    ''' </summary>
    Public Function fncObrisiRobu(intId As Integer) As Boolean
        '_____________________________ Command koji ce obrisati robu
        Dim cmdObrisiRobeKomande As New OleDbCommand("DELETE FROM tblRobe WHERE tblRobe.ID=" & intId & ";", PristupBazi.cnDoBaze)

        Try
            cmdObrisiRobeKomande.ExecuteNonQuery()
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiRobu")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiRobu")
            Return False
        Finally
            cmdObrisiRobeKomande.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same direct delete as fncObrisiRobu, on tblPrevoznici. It returns True even when no carrier
    ''' matched.
    ''' </summary>
    Public Function fncObrisiPrevoznika(intId As Integer) As Boolean
        '_____________________________ Command koji ce obrisati prevoznika
        Dim cmdObrisiPrevoznike As New OleDbCommand("DELETE FROM tblPrevoznici WHERE tblPrevoznici.ID=" & intId & ";", PristupBazi.cnDoBaze)

        Try
            cmdObrisiPrevoznike.ExecuteNonQuery()
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiPrevoznika")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiPrevoznika")
            Return False
        Finally
            cmdObrisiPrevoznike.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same direct delete, on tblVozaci. A loaded driver table is not updated.
    ''' </summary>
    Public Function fncObrisiVozaca(intId As Integer) As Boolean
        '_____________________________ Command koji ce obrisati vozaca
        Dim cmdObrisiVozac As New OleDbCommand("DELETE FROM tblVozaci WHERE tblVozaci.ID=" & intId & ";", PristupBazi.cnDoBaze)

        Try
            cmdObrisiVozac.ExecuteNonQuery()
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiVozaca")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiVozaca")
            Return False
        Finally
            cmdObrisiVozac.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same direct delete, on tblKomitenti. The result is True whenever the statement ran without
    ''' an exception.
    ''' </summary>
    Public Function fncObrisiKomitenta(intId As Integer) As Boolean
        '_____________________________ Command koji ce obrisati komitenta
        Dim cmdObrisiKomitenta As New OleDbCommand("DELETE FROM tblKomitenti WHERE tblKomitenti.ID=" & intId & ";", PristupBazi.cnDoBaze)

        Try
            cmdObrisiKomitenta.ExecuteNonQuery()
        Catch ex As OleDbException
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiKomitenta")
            Return False
        Catch ex As Exception
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsSifarnici - fncObrisiKomitenta")
            Return False
        Finally
            cmdObrisiKomitenta.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Moves every measurement not from the current year into the archive tables and clears the
    ''' log, all in one transaction. It returns True only after Commit succeeds; any exception rolls
    ''' everything back and the method returns False.
    ''' </summary>
    Public Function fncArhivirajPodatke() As Boolean
        'ova funkcija prebacuje podatke iz tabeli na arhivske tabele. 
        'Zatim sve podatke briše osim ovogodisnjih podataka. (Razmisliti o tome) 
        Dim cmdPrebaciAGlava As New OleDbCommand With {
            .Connection = PristupBazi.cnDoBaze,
            .CommandText = "INSERT INTO tblMerenjeArhiva ( Godina, ID, Komitent, Prevoznik, Roba, PoznataTara, Parametar1, Parametar2, Parametar3, Parametar4, Zakljuceno, UpisanoRucno, Stornirano )
SELECT tblMerenje.Godina, tblMerenje.ID, tblMerenje.Komitent, tblMerenje.Prevoznik, tblMerenje.Roba, tblMerenje.PoznataTara, tblMerenje.Parametar1, tblMerenje.Parametar2, tblMerenje.Parametar3, tblMerenje.Parametar4, tblMerenje.Zakljuceno, tblMerenje.UpisanoRucno, tblMerenje.Stornirano
FROM tblMerenje WHERE ((Not (tblMerenje.Godina)=@Godina));"
        }

        ' Detail rows are selected by GodinaFK, the year column of tblDetaljiMerenja, using the
        ' same current-year parameter as the header query.
        Dim cmdPrebaciADetalji As New OleDbCommand With {
            .Connection = PristupBazi.cnDoBaze,
            .CommandText = "INSERT INTO tblDetaljiMerenjaArhiva ( GodinaFK, IDFk, RBrMerenja, DatumIVreme, VrstaMerenja, TipMerenja, Vozac, LkBroj, RegistarskaOznaka, Izmereno, Ambalaza, Vaga, Napomena, Operater, Neto )
SELECT tblDetaljiMerenja.GodinaFK, tblDetaljiMerenja.IDFk, tblDetaljiMerenja.RBrMerenja, tblDetaljiMerenja.DatumIVreme, tblDetaljiMerenja.VrstaMerenja, tblDetaljiMerenja.TipMerenja, tblDetaljiMerenja.Vozac, tblDetaljiMerenja.LkBroj, tblDetaljiMerenja.RegistarskaOznaka, tblDetaljiMerenja.Izmereno, tblDetaljiMerenja.Ambalaza, tblDetaljiMerenja.Vaga, tblDetaljiMerenja.Napomena, tblDetaljiMerenja.Operater, tblDetaljiMerenja.Neto
FROM tblDetaljiMerenja WHERE ((Not (tblDetaljiMerenja.GodinaFK)=@Godina));
"
        }

        ' Only header rows from other years are deleted; rows of the current year stay in
        ' tblMerenje.
        Dim cmdObrisiMerenja As New OleDbCommand With {
            .Connection = PristupBazi.cnDoBaze,
            .CommandText = "DELETE tblMerenje.* FROM tblMerenje WHERE ((Not (tblMerenje.Godina)=@Godina));
"
        }

        ' This statement has no WHERE clause, so every log row is removed, whatever its year.
        Dim cmdObrisiLogove As New OleDbCommand With {
            .Connection = PristupBazi.cnDoBaze,
            .CommandText = "DELETE tblLog.* FROM tblLog;"
        }

        Dim trans As OleDbTransaction = Nothing
        Dim intGodina As Integer = Year(Now)
        Dim blnOK As Boolean

        ' Each command gets its own parameter holding the same current year, so all three year
        ' filters agree within one run.
        cmdPrebaciAGlava.Parameters.Add("@Godina", OleDbType.Integer).Value = intGodina
        cmdPrebaciADetalji.Parameters.Add("@Godina", OleDbType.Integer).Value = intGodina
        cmdObrisiMerenja.Parameters.Add("@Godina", OleDbType.Integer).Value = intGodina

        Try
            ' The connection is opened before BeginTransaction, which needs an open connection.
            PristupBazi.OtvoriVezu()
            trans = PristupBazi.cnDoBaze.BeginTransaction()
            ' Every command is given the transaction. OleDb refuses to execute a command on a
            ' connection with a pending transaction unless that command is enlisted in it.
            cmdPrebaciAGlava.Transaction = trans
            cmdPrebaciADetalji.Transaction = trans
            cmdObrisiMerenja.Transaction = trans
            cmdObrisiLogove.Transaction = trans
            ' Both copies run before the header delete, so within the transaction the rows reach
            ' the archive before they are removed.
            cmdPrebaciAGlava.ExecuteNonQuery()
            cmdPrebaciADetalji.ExecuteNonQuery()
            cmdObrisiMerenja.ExecuteNonQuery()
            cmdObrisiLogove.ExecuteNonQuery()
            ' Nothing is permanent until this Commit. If it is not reached, the Catch undoes all
            ' four statements.
            trans.Commit()
            blnOK = True
        Catch ex As Exception
            ' trans is Nothing when the failure came before BeginTransaction, for example while
            ' opening the connection, so there is nothing to roll back.
            If trans IsNot Nothing Then trans.Rollback()
        Finally
            ' The connection is closed through PristupBazi on both the success and the failure
            ' path, and then every command and the transaction are disposed.
            PristupBazi.ZatvoriVezu()
            cmdPrebaciAGlava.Dispose()
            cmdPrebaciADetalji.Dispose()
            cmdObrisiMerenja.Dispose()
            cmdObrisiLogove.Dispose()
            If trans IsNot Nothing Then trans.Dispose()
        End Try

        Return blnOK
    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Once set to True, later Dispose calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Private Sub Dispose(disposing As Boolean)
        ' For each adapter that was built, its four commands and then the adapter itself are
        ' disposed. Adapters that were never created are skipped through the IsNothing checks.
        If Not Me.disposedValue Then
            If disposing Then
                ' The customer adapter is only non-Nothing if a customer load or save ran.
                If Not IsNothing(daKomitenti) Then
                    daKomitenti.SelectCommand.Dispose()
                    daKomitenti.InsertCommand.Dispose()
                    daKomitenti.UpdateCommand.Dispose()
                    daKomitenti.DeleteCommand.Dispose()
                    daKomitenti.Dispose()
                End If

                If Not IsNothing(daRobe) Then
                    daRobe.SelectCommand.Dispose()
                    daRobe.InsertCommand.Dispose()
                    daRobe.UpdateCommand.Dispose()
                    daRobe.DeleteCommand.Dispose()
                    daRobe.Dispose()
                End If

                If Not IsNothing(daPrevoznici) Then
                    daPrevoznici.SelectCommand.Dispose()
                    daPrevoznici.InsertCommand.Dispose()
                    daPrevoznici.UpdateCommand.Dispose()
                    daPrevoznici.DeleteCommand.Dispose()
                    daPrevoznici.Dispose()
                End If

                If Not IsNothing(daVozaci) Then
                    daVozaci.SelectCommand.Dispose()
                    daVozaci.InsertCommand.Dispose()
                    daVozaci.UpdateCommand.Dispose()
                    daVozaci.DeleteCommand.Dispose()
                    daVozaci.Dispose()
                End If

                ' The operator adapter always has all four commands, whichever SELECT filter it
                ' was built with.
                If Not IsNothing(daOperateri) Then
                    daOperateri.SelectCommand.Dispose()
                    daOperateri.InsertCommand.Dispose()
                    daOperateri.UpdateCommand.Dispose()
                    daOperateri.DeleteCommand.Dispose()
                    daOperateri.Dispose()
                End If

                If Not IsNothing(daVage) Then
                    daVage.SelectCommand.Dispose()
                    daVage.InsertCommand.Dispose()
                    daVage.UpdateCommand.Dispose()
                    daVage.DeleteCommand.Dispose()
                    daVage.Dispose()
                End If

                If Not IsNothing(daDisplejovi) Then
                    daDisplejovi.SelectCommand.Dispose()
                    daDisplejovi.InsertCommand.Dispose()
                    daDisplejovi.UpdateCommand.Dispose()
                    daDisplejovi.DeleteCommand.Dispose()
                    daDisplejovi.Dispose()
                End If

            End If
        End If
        ' Set even when disposing is False, so a repeated call cannot dispose the adapters twice.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Public entry point for callers and Using blocks. It runs the full cleanup by passing True.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region

End Class
