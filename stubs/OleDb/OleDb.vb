' Stand-in for System.Data.OleDb with the Access (ACE) provider: the OleDb classes the program calls, handing
' the work to SQLite through Mono.Data.Sqlite. Merenja.accdb is a SQLite file made from src/Merenja.sql.
' Parameters bind by position as in OleDb: each ? and each distinct @name, in the order they appear.
' The one Access form SQLite does not take and the program writes, DELETE table.* FROM table, is rewritten.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Date] = 7
        [Boolean] = 11
        TinyInt = 16
        [Char] = 129
        DBTimeStamp = 135
        VarChar = 200
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    ' Access reports its errors, a duplicate key among them, as E_FAIL (-2147467259).
    Public NotInheritable Class OleDbException
        Inherits DbException
        Friend Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
            HResult = &H80004005
        End Sub
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection
        Private strVeza As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            strVeza = If(connectionString, "")
        End Sub
        Public Overrides Property ConnectionString As String
            Get
                Return strVeza
            End Get
            Set(value As String)
                strVeza = If(value, "")
            End Set
        End Property
        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property
        ' Data Source names the file; |DataDirectory| is the AppDomain's DataDirectory, else the program's folder.
        Public Overrides ReadOnly Property DataSource As String
            Get
                ' Only Data Source is read from the connection string. Provider and every other
                ' keyword are ignored, so a string with no Provider works here, whereas OleDb
                ' rejects it with an ArgumentException.
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = strVeza}
                Dim o As Object = Nothing
                If Not b.TryGetValue("Data Source", o) Then Return ""
                Dim s As String = CStr(o)
                If s.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                    s = IO.Path.Combine(CStr(If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)), s.Substring(15).TrimStart("\"c, "/"c))
                End If
                Return s.Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Gives a fixed "12.0" whether or not the connection is open. OleDb instead asks
                ' the provider, and throws InvalidOperationException on a closed connection.
                Return "12.0"
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property
        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub
        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim strFajl As String = DataSource
            If Not IO.File.Exists(strFajl) Then Throw New OleDbException("Could not find file '" & strFajl & "'.")
            Dim cn As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = strFajl}.ConnectionString)
            Try
                cn.Open()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Sqlite = cn
        End Sub
        Public Overrides Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If Sqlite Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            ' The isolationLevel argument is ignored, and the transaction always reports
            ' ReadCommitted. OleDb instead hands the requested level to the provider.
            Return New OleDbTransaction(Me, Sqlite.BeginTransaction())
        End Function
        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction
        Private ReadOnly cn As OleDbConnection
        Friend ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(veza As OleDbConnection, transakcija As SqliteTransaction)
            cn = veza
            Sqlite = transakcija
        End Sub
        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return cn
            End Get
        End Property
        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property
        Public Overrides Sub Commit()
            Sqlite.Commit()
        End Sub
        Public Overrides Sub Rollback()
            Sqlite.Rollback()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Private cn As OleDbConnection
        Private tx As OleDbTransaction
        Private ReadOnly prm As New OleDbParameterCollection()

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            cn = connection
        End Sub
        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' The timeout is stored but never passed to the SqliteCommand, so it has no effect here.
        ''' OleDb gives it to the provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Public Shadows Property Connection As OleDbConnection
            Get
                Return cn
            End Get
            Set(value As OleDbConnection)
                cn = value
            End Set
        End Property
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return cn
            End Get
            Set(value As DbConnection)
                cn = CType(value, OleDbConnection)
            End Set
        End Property
        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return tx
            End Get
            Set(value As OleDbTransaction)
                tx = value
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return tx
            End Get
            Set(value As DbTransaction)
                tx = CType(value, OleDbTransaction)
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return prm
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return prm
            End Get
        End Property
        ''' <summary>
        ''' Cancel and Prepare do nothing in this stub. In OleDb, Prepare has the provider compile
        ''' the command, and Cancel asks it to stop one that is running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ' Each ? and each distinct @name outside quotes and brackets becomes @pN, bound to Parameters(N).
        Private Function Naredba() As SqliteCommand
            If cn Is Nothing OrElse cn.Sqlite Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            Dim t As String = CommandText, sb As New StringBuilder(), imena As New List(Of String), j As Integer = 0
            While j < t.Length
                Dim c As Char = t(j)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim k As Integer = t.IndexOf(If(c = "["c, "]"c, c), j + 1)
                    If k < 0 Then k = t.Length - 1
                    sb.Append(t, j, k - j + 1)
                    j = k + 1
                ElseIf c = "?"c OrElse c = "@"c Then
                    Dim k As Integer = j + 1
                    If c = "@"c Then
                        While k < t.Length AndAlso (Char.IsLetterOrDigit(t(k)) OrElse t(k) = "_"c)
                            k += 1
                        End While
                    End If
                    Dim ime As String = If(c = "?"c, Nothing, t.Substring(j, k - j).ToUpperInvariant())
                    Dim n As Integer = If(ime Is Nothing, -1, imena.IndexOf(ime))
                    If n < 0 Then
                        imena.Add(ime)
                        n = imena.Count - 1
                    End If
                    sb.Append("@p").Append(n)
                    j = k
                Else
                    sb.Append(c)
                    j += 1
                End If
            End While
            Dim sql As String = Regex.Replace(sb.ToString(), "^\s*DELETE\s+\[?\w+\]?\.\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            If imena.Count > prm.Count Then Throw New OleDbException("No value given for one or more required parameters.")
            Dim sc As New SqliteCommand(sql, cn.Sqlite)
            ' When Transaction is not set, the command still runs inside any transaction already
            ' open on the connection. OleDb instead throws InvalidOperationException when the
            ' connection has a pending transaction and the command's Transaction is not set.
            If tx IsNot Nothing Then sc.Transaction = tx.Sqlite
            For n As Integer = 0 To imena.Count - 1
                sc.Parameters.Add(New SqliteParameter("@p" & n, DirectCast(prm(n), OleDbParameter).ZaSqlite()))
            Next
            Return sc
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using sc As SqliteCommand = Naredba()
                Try
                    Return sc.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Using sc As SqliteCommand = Naredba()
                Try
                    Return sc.ExecuteScalar()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function
        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function
        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim sc As SqliteCommand = Naredba()
            Try
                Return New OleDbDataReader(sc, sc.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), If(behavior.HasFlag(CommandBehavior.CloseConnection), cn, Nothing))
            Catch ex As SqliteException
                sc.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Private tip As OleDbType
        Private blnTip As Boolean

        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
        Public Sub New(name As String, dataType As OleDbType, Optional size As Integer = 0, Optional srcColumn As String = "")
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub
        Public Property OleDbType As OleDbType
            Get
                Return tip
            End Get
            Set(value As OleDbType)
                tip = value
                blnTip = True
            End Set
        End Property
        ''' <summary>
        ''' DbType is a plain property here, unconnected to OleDbType. In OleDb, setting either one
        ''' sets the other, and ResetDbType goes back to inferring the type from the value.
        ''' </summary>
        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Overrides Sub ResetDbType()
        End Sub

        ' The value as the Access column would take it: Yes/No as 1/0, dates as text SQLite compares in order.
        Friend Function ZaSqlite() As Object
            Dim v As Object = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Dim t As OleDbType = tip
            If Not blnTip Then
                If TypeOf v Is Date Then t = OleDbType.Date Else If TypeOf v Is Boolean Then t = OleDbType.Boolean Else Return v
            End If
            Select Case t
                Case OleDbType.Boolean
                    Return If(Convert.ToBoolean(v), 1, 0)
                Case OleDbType.SmallInt, OleDbType.Integer, OleDbType.TinyInt
                    Return Convert.ToInt64(v)
                Case OleDbType.Single
                    Return CDbl(Convert.ToSingle(v))
                Case OleDbType.Date, OleDbType.DBTimeStamp
                    Return Convert.ToDateTime(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                Case Else
                    Return Convert.ToString(v)
            End Select
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection
        Private ReadOnly lst As New List(Of OleDbParameter)

        Public Overloads Function Add(p As OleDbParameter) As OleDbParameter
            lst.Add(p)
            Return p
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size))
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function
        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Public Overrides Function Add(value As Object) As Integer
            ' A Nothing value is added as a null entry here, where OleDb throws
            ' ArgumentNullException.
            lst.Add(CType(value, OleDbParameter))
            Return lst.Count - 1
        End Function
        Public Overrides Sub AddRange(values As Array)
            For Each o As Object In values
                Add(o)
            Next
        End Sub
        Public Overrides ReadOnly Property Count As Integer
            Get
                Return lst.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return lst
            End Get
        End Property
        Public Overrides Sub Clear()
            lst.Clear()
        End Sub
        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(lst, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return lst.GetEnumerator()
        End Function
        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return lst(index)
        End Function
        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            ' A name not in the collection gives IndexOf -1, so the list throws
            ' ArgumentOutOfRangeException. OleDb throws IndexOutOfRangeException instead.
            Return lst(IndexOf(parameterName))
        End Function
        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return lst.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return lst.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            lst.Insert(index, CType(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            lst.Remove(TryCast(value, OleDbParameter))
        End Sub
        Public Overloads Overrides Sub RemoveAt(index As Integer)
            lst.RemoveAt(index)
        End Sub
        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            lst.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            lst(index) = CType(value, OleDbParameter)
        End Sub
        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            lst(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly sc As SqliteCommand
        Private ReadOnly r As SqliteDataReader
        Private ReadOnly cnZatvoriti As OleDbConnection

        Friend Sub New(naredba As SqliteCommand, citac As SqliteDataReader, veza As OleDbConnection)
            sc = naredba
            r = citac
            cnZatvoriti = veza
        End Sub
        ' Like OleDb without KeyInfo: names and types only, no keys, every column nullable.
        Public Overrides Function GetSchemaTable() As DataTable
            Dim dt As New DataTable("SchemaTable")
            dt.Columns.Add("ColumnName", GetType(String))
            dt.Columns.Add("ColumnOrdinal", GetType(Integer))
            dt.Columns.Add("ColumnSize", GetType(Integer))
            dt.Columns.Add("DataType", GetType(Type))
            dt.Columns.Add("AllowDBNull", GetType(Boolean))
            dt.Columns.Add("IsKey", GetType(Boolean))
            dt.Columns.Add("IsUnique", GetType(Boolean))
            For i As Integer = 0 To r.FieldCount - 1
                dt.Rows.Add(GetName(i), i, -1, r.GetFieldType(i), True, False, False)
            Next
            Return dt
        End Function
        Public Overrides Sub Close()
            r.Close()
            sc.Dispose()
            If cnZatvoriti IsNot Nothing Then cnZatvoriti.Close()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return r.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return r.RecordsAffected
            End Get
        End Property
        Default Public Overloads Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return r.GetValue(ordinal)
            End Get
        End Property
        Default Public Overloads Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return r.GetValue(GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return r.NextResult()
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
        ' SQLite names a column of a parenthesised join that repeats another's name "ID:1"; Access names it "ID".
        Public Overrides Function GetName(ordinal As Integer) As String
            Return Regex.Replace(r.GetName(ordinal), ":\d+$", "")
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            For i As Integer = 0 To r.FieldCount - 1
                If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return r.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return r.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return r.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Return r.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return r.IsDBNull(ordinal)
        End Function
        ''' <summary>
        ''' The typed getters convert through Convert, so a stored 1 gives True and a text "5" read
        ''' with GetInt32 gives 5. OleDb's typed getters do no conversion and throw
        ''' InvalidCastException when the column holds another type.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return r.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(r.GetValue(ordinal))
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(r.GetValue(ordinal))
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property
        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class
End Namespace
