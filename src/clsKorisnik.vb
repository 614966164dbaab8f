Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' Loads and saves the two tables tblMaticniPodaci and tblLokacije through one adapter per table,
''' built on first use and kept for the object's life. A caller gets an empty table from a property,
''' fills it with a load method, edits it and passes the same table back to the matching save
''' method.
''' </summary>
Public NotInheritable Class clsKorisnik
    ' Korisnik je naziv tvrtke koju zastupa operater ovog programa
    Implements IDisposable
    ''' <summary>
    ''' Stays Nothing until the first load or save of master data, then both fncUcitajMaticnePodatke
    ''' and SacuvajMaticnePodatke reuse it; daLokacije works the same way for locations.
    ''' </summary>
    Private daMaticniPodaci As OleDbDataAdapter
    Private daLokacije As OleDbDataAdapter

    ''' <summary>
    ''' Each read builds a new empty table, so two reads never share rows; its column names match
    ''' the SELECT list, so Fill and Update map values by name.
    ''' </summary>
    Public ReadOnly Property MaticniPodaciDatatable() As DataTable
        Get
            Return fncInstancirajMaticniPodaciDatatable()
        End Get
    End Property
    Public ReadOnly Property LokacijeVagaiPodacDatatable() As DataTable
        Get
            Return fncInstancirajLokacijeVagaDatatable()
        End Get
    End Property
    Private Function fncInstancirajMaticniPodaciDatatable() As DataTable
        'Bez predefinisane strukture i prazna tabela(i resetovanje ako se radi clear)
        'je problem sa privremenom tabelom jer se ne zna koja struktura treba.
        Dim dt As New DataTable

        With dt
            ' A new row left without an ID gets 1, so it is inserted with ID 1 and the UPDATE and
            ' DELETE commands then find it by WHERE ID = 1.
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 1
            .Columns.Add("Naziv", Type.GetType("System.String"))
            .Columns.Add("Grad", Type.GetType("System.String"))
            .Columns.Add("Adresa", Type.GetType("System.String"))
            .Columns.Add("Telefon", Type.GetType("System.String"))
            .Columns.Add("Logo", Type.GetType("System.String"))
        End With
        Return dt
    End Function
    Private Function fncInstancirajLokacijeVagaDatatable() As DataTable
        'Bez predefinisane strukture i prazna tabela(i resetovanje ako se radi clear)
        'je problem sa privremenom tabelom jer se ne zna koja struktura treba.
        Dim dt As New DataTable
        With dt
            ' Same default as for master data: a location row added without an ID gets 1, so a
            ' second such row also carries 1 unless the caller sets ID.
            .Columns.Add("ID", Type.GetType("System.Int32")).DefaultValue = 1
            .Columns.Add("Opis", Type.GetType("System.String"))
        End With
        Return dt
    End Function
    ''' <summary>
    ''' Builds all four commands on cnDoBaze; the SELECT column list decides which columns Fill
    ''' reads.
    ''' </summary>
    Private Sub KreirajAdaptereZaMaticnePodatke()
        daMaticniPodaci = New OleDbDataAdapter With {
                      .SelectCommand = New OleDbCommand("SELECT ID, Naziv, Grad, Adresa, Telefon, Logo FROM tblMaticniPodaci", cnDoBaze),
                      .InsertCommand = New OleDbCommand("INSERT INTO tblMaticniPodaci (ID, Naziv, Grad, Adresa, Telefon, Logo) VALUES (@ID, @Naziv, @Grad, @Adresa, @Telefon, @Logo)", cnDoBaze)
                       }

        ' OleDb binds parameters by position, not by name, so they are added in the order the
        ' placeholders appear in the SQL; each is tied to a source column, so Update takes the
        ' value from every row it writes.
        daMaticniPodaci.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        daMaticniPodaci.InsertCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daMaticniPodaci.InsertCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 20, "Grad")
        daMaticniPodaci.InsertCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 50, "Adresa")
        daMaticniPodaci.InsertCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 50, "Telefon")
        daMaticniPodaci.InsertCommand.Parameters.Add("@Logo", OleDbType.VarWChar, 255, "Logo")

        daMaticniPodaci.UpdateCommand = New OleDbCommand("UPDATE tblMaticniPodaci SET Naziv = @Naziv, Grad = @Grad, Adresa = @Adresa, Telefon = @Telefon, Logo = @Logo WHERE ID = @ID", cnDoBaze)
        daMaticniPodaci.UpdateCommand.Parameters.Add("@Naziv", OleDbType.VarWChar, 100, "Naziv")
        daMaticniPodaci.UpdateCommand.Parameters.Add("@Grad", OleDbType.VarWChar, 20, "Grad")
        daMaticniPodaci.UpdateCommand.Parameters.Add("@Adresa", OleDbType.VarWChar, 50, "Adresa")
        daMaticniPodaci.UpdateCommand.Parameters.Add("@Telefon", OleDbType.VarWChar, 50, "Telefon")
        daMaticniPodaci.UpdateCommand.Parameters.Add("@Logo", OleDbType.VarWChar, 255, "Logo")
        ' @ID is added last because it is the last placeholder in the UPDATE text; adding it first
        ' would shift every value into the wrong column.
        daMaticniPodaci.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")


        ' Deleted rows are matched on ID alone.
        daMaticniPodaci.DeleteCommand = New OleDbCommand("DELETE FROM tblMaticniPodaci WHERE ID = @ID", cnDoBaze)
        daMaticniPodaci.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub
    Private Sub KreirajAdaptereZaLokacijeVaga()
        daLokacije = New OleDbDataAdapter With {
                     .SelectCommand = New OleDbCommand("SELECT ID, Opis FROM tblLokacije", cnDoBaze),
                     .InsertCommand = New OleDbCommand("INSERT INTO tblLokacije (ID, Opis) VALUES (@ID, @Opis)", cnDoBaze)
                       }

        ' The order follows VALUES (@ID, @Opis).
        daLokacije.InsertCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
        daLokacije.InsertCommand.Parameters.Add("@Opis", OleDbType.VarWChar, 100, "Opis")


        daLokacije.UpdateCommand = New OleDbCommand("UPDATE tblLokacije SET Opis = @Opis WHERE ID = @ID", cnDoBaze)
        daLokacije.UpdateCommand.Parameters.Add("@Opis", OleDbType.VarWChar, 100, "Opis")
        ' Added after @Opis to keep the placeholder order of SET before WHERE.
        daLokacije.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")

        daLokacije.DeleteCommand = New OleDbCommand("DELETE FROM tblLokacije WHERE ID = @ID", cnDoBaze)
        daLokacije.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer, 5, "ID")
    End Sub
    ''' <summary>
    ''' Writes every pending change in dtPodaci: Added rows run INSERT, Modified rows UPDATE and
    ''' Deleted rows DELETE. Returns True when Update completes and False after logging any
    ''' exception; rows written before the failing row stay written.
    ''' </summary>
    Public Function SacuvajMaticnePodatke(dtPodaci As DataTable) As Boolean
        ' The adapter is created here too, so a save works even before any load.
        If IsNothing(daMaticniPodaci) Then KreirajAdaptereZaMaticnePodatke()

        Try
            daMaticniPodaci.Update(dtPodaci)
        Catch ex As OleDbException
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - SacuvajMaticnePodatke")
            Return False
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - SacuvajMaticnePodatke")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reloads dtPodaci in place from tblMaticniPodaci and returns False after logging if clearing
    ''' or reading throws; the table may then be left empty.
    ''' </summary>
    Public Function fncUcitajMaticnePodatke(dtPodaci As DataTable) As Boolean
        If IsNothing(daMaticniPodaci) Then KreirajAdaptereZaMaticnePodatke()

        Try
            ' The tables built by this class have no primary key, so without Clear each new Fill
            ' would append a second copy of every row.
            dtPodaci.Clear()
            daMaticniPodaci.Fill(dtPodaci)
        Catch ex As OleDbException
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - fncUcitajMaticnePodatke")
            Return False
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - fncUcitajMaticnePodatke")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same flow as SacuvajMaticnePodatke, applied to tblLokacije.
    ''' </summary>
    Public Function SacuvajLokacije(dtPodaci As DataTable) As Boolean
        If IsNothing(daLokacije) Then KreirajAdaptereZaLokacijeVaga()

        Try
            daLokacije.Update(dtPodaci)
        Catch ex As OleDbException
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - SacuvajLokacije")
            Return False
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - SacuvajLokacije")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same flow as fncUcitajMaticnePodatke; the Clear before Fill is needed for the same reason.
    ''' </summary>
    Public Function fncUcitajLokacije(dtPodaci As DataTable) As Boolean
        If IsNothing(daLokacije) Then KreirajAdaptereZaLokacijeVaga()

        Try
            dtPodaci.Clear()
            daLokacije.Fill(dtPodaci)
        Catch ex As OleDbException
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - fncUcitajLokacije")
            Return False
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString(), ex.Message, ex.StackTrace, "clsKorisnik - fncUcitajLokacije")
            Return False
        End Try
        Return True
    End Function
#Region "IDisposable Support"
    ''' <summary>
    ''' Set at the end of the first Dispose call, so later calls skip all cleanup.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Private Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                ' Only adapters that were actually created are disposed: first each of their
                ' commands, then the adapter. The connection is left alone.
                If Not IsNothing(daMaticniPodaci) Then
                    daMaticniPodaci.SelectCommand.Dispose()
                    daMaticniPodaci.InsertCommand.Dispose()
                    daMaticniPodaci.UpdateCommand.Dispose()
                    daMaticniPodaci.DeleteCommand.Dispose()
                    daMaticniPodaci.Dispose()
                End If
                If Not IsNothing(daLokacije) Then
                    daLokacije.SelectCommand.Dispose()
                    daLokacije.InsertCommand.Dispose()
                    daLokacije.UpdateCommand.Dispose()
                    daLokacije.DeleteCommand.Dispose()
                    daLokacije.Dispose()
                End If
            End If
        End If
        disposedValue = True
    End Sub

    ''' <summary>
    ''' There is no finalizer, so the adapters and commands are released only when this is called.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region
End Class
