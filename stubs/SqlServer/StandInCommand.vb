' Stands in for SQL Server: the command that rewrites its T-SQL for PostgreSQL just before it runs,
' and the data reader that gives result columns back the names in the case the T-SQL wrote them.
Imports Npgsql
Imports NpgsqlTypes
Imports System.Text.RegularExpressions

Public NotInheritable Class StandInCommand
    Inherits DbCommand

    Friend ReadOnly Inner As New NpgsqlCommand()
    Private _conn As StandInConnection, _tx As StandInTransaction, _text As String = ""

    Public Overrides Property CommandText As String
        Get
            Return _text
        End Get
        Set(value As String)
            _text = If(value, "")
        End Set
    End Property

    Public Overrides Property CommandTimeout As Integer
        Get
            Return Inner.CommandTimeout
        End Get
        Set(value As Integer)
            Inner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return Inner.CommandType
        End Get
        Set(value As CommandType)
            Inner.CommandType = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return _conn
        End Get
        Set(value As DbConnection)
            _conn = DirectCast(value, StandInConnection)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return Inner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return _tx
        End Get
        Set(value As DbTransaction)
            _tx = DirectCast(value, StandInTransaction)
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean

    Public Overrides Property UpdatedRowSource As UpdateRowSource
        Get
            Return Inner.UpdatedRowSource
        End Get
        Set(value As UpdateRowSource)
            Inner.UpdatedRowSource = value
        End Set
    End Property

    Public Overrides Sub Cancel()
        Inner.Cancel()
    End Sub

    ''' <summary>
    ''' Prepare does nothing here, whereas SqlCommand.Prepare creates a prepared version of the
    ''' command on the server.
    ''' </summary>
    Public Overrides Sub Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return Inner.CreateParameter()
    End Function

    ' Rewrites the text into Inner; False when nothing is left to run (only session options).
    Private Function Ready() As Boolean
        Dim sql = _text, ts As New TSql()
        If CommandType = CommandType.Text Then
            sql = ts.Rewrite(_text)
        End If
        Inner.Connection = _conn?.Inner
        Inner.Transaction = _tx?.Inner
        If ts.Names.Count > 0 AndAlso sql <> "" Then
            Using c As New NpgsqlCommand(NameBook.Remember(_conn, ts.Names), _conn.Inner, _tx?.Inner)
                c.ExecuteNonQuery()
            End Using
        End If
        Inner.CommandText = sql
        ' Text values go untyped, as literals do, so that PostgreSQL reads them as the column's type; one that it
        ' reads as text goes as citext, so that it compares without case as SQL Server's parameters do.
        For Each p As NpgsqlParameter In Inner.Parameters
            If TypeOf p.Value Is String AndAlso p.DbType = DbType.String Then p.NpgsqlDbType = NpgsqlDbType.Unknown
        Next
        If sql.Trim() <> "" Then Citext()
        Return sql.Trim() <> ""
    End Function

    ' A statement that PostgreSQL cannot describe keeps its values untyped: its error (or the retry below) comes when it runs.
    Private Sub Citext()
        If Not Inner.Parameters.Any(Function(p) p.NpgsqlDbType = NpgsqlDbType.Unknown) Then Return
        Using c As New NpgsqlCommand(Inner.CommandText, Inner.Connection, Inner.Transaction)
            Try
                NpgsqlCommandBuilder.DeriveParameters(c)
            Catch ex As PostgresException
                Return
            End Try
            For Each d As NpgsqlParameter In c.Parameters
                Dim p = Inner.Parameters(d.ParameterName)
                If p.NpgsqlDbType = NpgsqlDbType.Unknown AndAlso d.NpgsqlDbType = NpgsqlDbType.Text Then p.NpgsqlDbType = NpgsqlDbType.Citext
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Failures surface as Npgsql's exceptions, carrying the rewritten text under the Data key
    ''' StandInSql, and never as SqlException, so handlers that catch SqlException or read its
    ''' Number do not see them.
    ''' </summary>
    Private Function Run(Of T)(f As Func(Of T)) As T
        Try
            Return f()
        Catch ex As Exception
            If Retyped(ex) Then Return Run(f)
            ex.Data("StandInSql") = Inner.CommandText
            Throw
        End Try
    End Function

    ' A set operation whose branches PostgreSQL could not match (a bare NULL or '' against a date or a
    ' number) is given T-SQL's column types and run again.
    Private Function Retyped(ex As Exception) As Boolean
        Dim pg = TryCast(ex, PostgresException)
        If pg Is Nothing OrElse Array.IndexOf({"42804", "22P02", "22007"}, pg.SqlState) < 0 OrElse
           Not Regex.IsMatch(Inner.CommandText, "\b(UNION|EXCEPT|INTERSECT)\b", RegexOptions.IgnoreCase) Then Return False
        Dim sql = TSql.Retype(Inner.CommandText, AddressOf Describe)
        If sql = Inner.CommandText Then Return False
        Inner.CommandText = sql
        Return True
    End Function

    ' A query's result columns (name, and type or Nothing for a string), or Nothing when it does not prepare.
    Private Function Describe(sql As String) As List(Of (Name As String, Type As String))
        Try
            Using c As New NpgsqlCommand(sql, Inner.Connection, Inner.Transaction)
                For Each p As NpgsqlParameter In Inner.Parameters : c.Parameters.Add(p.Clone()) : Next
                Using r = c.ExecuteReader(CommandBehavior.SchemaOnly)
                    Return Enumerable.Range(0, r.FieldCount).Select(
                        Function(i) (r.GetName(i), If(r.GetFieldType(i) Is GetType(String), Nothing, r.GetDataTypeName(i)))).ToList()
                End Using
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        ' An empty CommandText, or text that rewrites to nothing, returns -1 without running
        ' anything; SqlCommand throws InvalidOperationException when CommandText is empty.
        If Not Ready() Then Return -1
        Return Run(Function() Inner.ExecuteNonQuery())
    End Function

    Public Overrides Function ExecuteScalar() As Object
        ' An empty or option-only text gives Nothing here without reaching the server, where
        ' SqlCommand throws InvalidOperationException for an empty CommandText.
        If Not Ready() Then Return Nothing
        Return Run(Function() Inner.ExecuteScalar())
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        ' An empty or option-only text gives an empty reader with no columns, where SqlCommand
        ' throws InvalidOperationException for an empty CommandText.
        If Not Ready() Then Return New DataTableReader(New DataTable())
        Dim book = NameBook.Load(_conn)
        Return New StandInReader(Run(Function() Inner.ExecuteReader(behavior)), _text, book)
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

''' <summary>The names DDL wrote (table dbo.tsql_names), by their lower-case form, per database.</summary>
Friend NotInheritable Class NameBook
    Private Shared ReadOnly Books As New Dictionary(Of String, Dictionary(Of String, String))

    Private Shared Function Key(conn As StandInConnection) As String
        Dim b As New NpgsqlConnectionStringBuilder(conn.Inner.ConnectionString)
        Return b.Host & ":" & b.Port & "/" & b.Database
    End Function

    Public Shared Function Load(conn As StandInConnection) As Dictionary(Of String, String)
        SyncLock Books
            Dim book As Dictionary(Of String, String) = Nothing
            If Books.TryGetValue(Key(conn), book) Then Return book
            book = New Dictionary(Of String, String)
            If conn.State <> ConnectionState.Open Then Return book
            Using c As New NpgsqlCommand("SELECT to_regclass('dbo.tsql_names') IS NOT NULL", conn.Inner)
                If Not CBool(c.ExecuteScalar()) Then Return book
                c.CommandText = "SELECT lname, name FROM dbo.tsql_names"
                Using r = c.ExecuteReader()
                    While r.Read() : book(r.GetString(0)) = r.GetString(1) : End While
                End Using
            End Using
            Books(Key(conn)) = book
            Return book
        End SyncLock
    End Function

    ''' <summary>Notes the names and returns the statement that stores them.</summary>
    Public Shared Function Remember(conn As StandInConnection, names As List(Of String)) As String
        Dim seen As New Dictionary(Of String, String)
        For Each n In names
            If Not seen.ContainsKey(n.ToLowerInvariant()) Then seen(n.ToLowerInvariant()) = n
        Next
        SyncLock Books
            Dim book As Dictionary(Of String, String) = Nothing
            If conn IsNot Nothing AndAlso Books.TryGetValue(Key(conn), book) Then
                For Each kv In seen
                    If Not book.ContainsKey(kv.Key) Then book(kv.Key) = kv.Value
                Next
            End If
        End SyncLock
        Return "INSERT INTO dbo.tsql_names (lname, name) VALUES " &
               String.Join(", ", seen.Select(Function(kv) "('" & kv.Key.Replace("'", "''") & "', '" & kv.Value.Replace("'", "''") & "')")) &
               " ON CONFLICT (lname) DO NOTHING"
    End Function
End Class

Public NotInheritable Class StandInReader
    Inherits DbDataReader

    Private ReadOnly r As NpgsqlDataReader
    Private ReadOnly selectWords As New List(Of String), allWords As New List(Of String)
    Private ReadOnly book As Dictionary(Of String, String), items As List(Of String)
    Private names() As String

    Friend Sub New(inner As NpgsqlDataReader, tsqlText As String, book As Dictionary(Of String, String))
        r = inner : Me.book = book
        TSql.Words(tsqlText, selectWords, allWords)
        items = TSql.ItemNames(tsqlText)
    End Sub

    ' PostgreSQL folds names to lower case and names expressions after their function; T-SQL keeps
    ' names as written and leaves an expression without an alias unnamed.
    Private Function MapName(pg As String, ordinal As Integer) As String
        If items IsNot Nothing AndAlso items.Count = r.FieldCount Then
            Return If(String.Equals(items(ordinal), pg, StringComparison.OrdinalIgnoreCase), items(ordinal), "")
        End If
        If pg = "?column?" Then Return ""
        Dim hit = selectWords.FirstOrDefault(Function(w) String.Equals(w, pg, StringComparison.OrdinalIgnoreCase))
        If hit Is Nothing AndAlso book.ContainsKey(pg.ToLowerInvariant()) Then hit = book(pg.ToLowerInvariant())
        If hit Is Nothing Then hit = allWords.FirstOrDefault(Function(w) String.Equals(w, pg, StringComparison.OrdinalIgnoreCase))
        Return If(hit, pg)
    End Function

    Public Overrides Function GetName(ordinal As Integer) As String
        If names Is Nothing Then names = Enumerable.Range(0, r.FieldCount).Select(Function(i) MapName(r.GetName(i), i)).ToArray()
        Return names(ordinal)
    End Function

    Public Overrides Function GetOrdinal(name As String) As Integer
        For i = 0 To r.FieldCount - 1
            If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Throw New IndexOutOfRangeException(name)
    End Function

    Public Overrides Function GetSchemaTable() As DataTable
        Dim t = r.GetSchemaTable()
        If t IsNot Nothing AndAlso t.Columns.Contains("ColumnName") Then
            For i = 0 To t.Rows.Count - 1 : t.Rows(i)("ColumnName") = GetName(i) : Next
        End If
        Return t
    End Function

    Public Overrides Function NextResult() As Boolean
        names = Nothing
        Return r.NextResult()
    End Function

    Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
        Get
            Return r.GetValue(ordinal)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(name As String) As Object
        Get
            Return r.GetValue(GetOrdinal(name))
        End Get
    End Property

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return r.Depth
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

    Public Overrides Function Read() As Boolean
        Return r.Read()
    End Function

    Public Overrides Sub Close()
        r.Close()
    End Sub

    Public Overrides Function GetValue(ordinal As Integer) As Object
        Return r.GetValue(ordinal)
    End Function

    Public Overrides Function GetValues(values() As Object) As Integer
        Return r.GetValues(values)
    End Function

    Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
        Return r.IsDBNull(ordinal)
    End Function

    Public Overrides Function GetFieldType(ordinal As Integer) As Type
        Return r.GetFieldType(ordinal)
    End Function

    Public Overrides Function GetDataTypeName(ordinal As Integer) As String
        Return r.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
        Return r.GetBoolean(ordinal)
    End Function

    Public Overrides Function GetByte(ordinal As Integer) As Byte
        Return r.GetByte(ordinal)
    End Function

    Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
        Return r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChar(ordinal As Integer) As Char
        Return r.GetChar(ordinal)
    End Function

    Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
        Return r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetDateTime(ordinal As Integer) As Date
        Return r.GetDateTime(ordinal)
    End Function

    Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
        Return r.GetDecimal(ordinal)
    End Function

    Public Overrides Function GetDouble(ordinal As Integer) As Double
        Return r.GetDouble(ordinal)
    End Function

    Public Overrides Function GetFloat(ordinal As Integer) As Single
        Return r.GetFloat(ordinal)
    End Function

    Public Overrides Function GetGuid(ordinal As Integer) As Guid
        Return r.GetGuid(ordinal)
    End Function

    Public Overrides Function GetInt16(ordinal As Integer) As Short
        Return r.GetInt16(ordinal)
    End Function

    Public Overrides Function GetInt32(ordinal As Integer) As Integer
        Return r.GetInt32(ordinal)
    End Function

    Public Overrides Function GetInt64(ordinal As Integer) As Long
        Return r.GetInt64(ordinal)
    End Function

    Public Overrides Function GetString(ordinal As Integer) As String
        Return r.GetString(ordinal)
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return New DbEnumerator(Me)
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then r.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
