' Stands in for SQL Server: the ADO.NET provider factory, connection, transaction and data adapter.
' Registered in App.config under the invariant name "SqlServerStandIn"; the connections take a
' SQL Server connection string and open PostgreSQL through Npgsql.
Imports Npgsql

Public NotInheritable Class StandInFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New StandInFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New StandInConnection()
    End Function

    Public Overrides Function CreateCommand() As DbCommand
        Return New StandInCommand()
    End Function

    Public Overrides Function CreateDataAdapter() As DbDataAdapter
        Return New StandInDataAdapter()
    End Function

    Public Overrides Function CreateParameter() As DbParameter
        ' Gives an Npgsql parameter, where SqlClient's factory gives a SqlParameter, so SqlDbType
        ' and the other SqlParameter members are not there.
        Return New NpgsqlParameter()
    End Function

    Public Overrides Function CreateConnectionStringBuilder() As DbConnectionStringBuilder
        ' Gives a plain builder that takes any key without checking, unlike SqlClient's builder,
        ' which rejects keywords it does not know.
        Return New DbConnectionStringBuilder()
    End Function
End Class

Public NotInheritable Class StandInConnection
    Inherits DbConnection

    Friend ReadOnly Inner As New NpgsqlConnection()
    Private _cs As String = "", _source As String = "", _catalog As String = ""

    Public Sub New()
    End Sub

    Public Sub New(connectionString As String)
        Me.ConnectionString = connectionString
    End Sub

    ''' <summary>The SQL Server connection string as set; it opens the PostgreSQL database of the same (lower-case) name.</summary>
    Public Overrides Property ConnectionString As String
        Get
            Return _cs
        End Get
        Set(value As String)
            _cs = If(value, "")
            Dim b As New DbConnectionStringBuilder() With {.ConnectionString = _cs}
            _source = Pick(b, "", "Data Source", "Server", "Address", "Addr", "Network Address")
            _catalog = Pick(b, "", "Initial Catalog", "Database")
            Dim host = _source
            If host.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then host = host.Substring(4)
            ' An instance name after a backslash and a port after a comma are dropped, unlike
            ' SqlClient, which uses them; the port comes only from a Port key, which SqlClient's
            ' builder rejects.
            host = host.Split("\"c, ","c)(0).Trim()
            If host = "" OrElse host = "." OrElse host.Equals("(local)", StringComparison.OrdinalIgnoreCase) OrElse
               host.Equals("localhost", StringComparison.OrdinalIgnoreCase) Then host = "127.0.0.1"
            Dim nb As New NpgsqlConnectionStringBuilder() With {
                .Host = host,
                .Port = CInt(Pick(b, "5432", "Port")),
                .Database = _catalog.ToLowerInvariant(),
                .Username = Pick(b, "cyneren", "User ID", "UID", "User"),
                .Password = Pick(b, "cyneren", "Password", "PWD"),
                .SearchPath = "dbo,public",
                .Enlist = False}
            Dim timeout = Pick(b, "", "Connect Timeout", "Connection Timeout", "Timeout")
            If timeout <> "" Then nb.Timeout = Math.Min(1024, CInt(timeout))
            If Pick(b, "", "Pooling") <> "" Then nb.Pooling = CBool(Pick(b, "", "Pooling"))
            Inner.ConnectionString = nb.ConnectionString
        End Set
    End Property

    Private Shared Function Pick(b As DbConnectionStringBuilder, dflt As String, ParamArray keys() As String) As String
        For Each k In keys
            If b.ContainsKey(k) AndAlso CStr(b(k)) <> "" Then Return CStr(b(k))
        Next
        Return dflt
    End Function

    Public Overrides ReadOnly Property Database As String
        Get
            Return _catalog
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return _source
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Protected Overrides ReadOnly Property DbProviderFactory As DbProviderFactory
        Get
            Return StandInFactory.Instance
        End Get
    End Property

    Public Overrides Sub Open()
        Inner.Open()
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Inner.ChangeDatabase(databaseName.ToLowerInvariant())
        _catalog = databaseName
    End Sub

    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        Return New StandInTransaction(Me, Inner.BeginTransaction(isolationLevel))
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand() With {.Connection = Me}
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

Public NotInheritable Class StandInTransaction
    Inherits DbTransaction

    Friend ReadOnly Inner As NpgsqlTransaction
    Private ReadOnly _conn As StandInConnection

    Friend Sub New(conn As StandInConnection, inner As NpgsqlTransaction)
        _conn = conn : Me.Inner = inner
    End Sub

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return _conn
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
        Get
            Return Inner.IsolationLevel
        End Get
    End Property

    Public Overrides Sub Commit()
        Inner.Commit()
    End Sub

    Public Overrides Sub Rollback()
        Inner.Rollback()
    End Sub
End Class

Public NotInheritable Class StandInDataAdapter
    Inherits DbDataAdapter

    Public Sub New()
    End Sub

    Public Sub New(selectCommand As DbCommand)
        Me.SelectCommand = selectCommand
    End Sub

    Public Sub New(selectCommandText As String, connection As DbConnection)
        Me.SelectCommand = New StandInCommand() With {.CommandText = selectCommandText, .Connection = connection}
    End Sub
End Class
