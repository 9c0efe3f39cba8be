''' <summary>
''' The caller's data layer: answers every Shared request event of DataHandler and
''' DataHandlerCommon by running the SQL on PostgreSQL through Npgsql.
''' </summary>
Public Class PgDataLayer

    ''' <summary>
    ''' Each instance keeps one connection string and opens a new connection for every request it
    ''' answers. No connection is held between requests.
    ''' </summary>
    Private ReadOnly m_ConnectionString As String

    Public Sub New(ByVal connectionString As String)
        m_ConnectionString = connectionString
    End Sub

    ''' <summary>
    ''' The connection string in the setting FENDAZA_DB (FENDAZA_COMMON_DB for the common
    ''' database, which falls back to FENDAZA_DB).
    ''' </summary>
    Public Shared Function ConnectionString(ByVal common As Boolean) As String
        Dim value As String = Nothing
        ' Only the common lookup reads FENDAZA_COMMON_DB. An unset or empty value falls through to
        ' FENDAZA_DB and then to the built-in local default. For example, ConnectionString(True)
        ' with only FENDAZA_DB set returns the FENDAZA_DB value.
        If common Then value = Environment.GetEnvironmentVariable("FENDAZA_COMMON_DB")
        If String.IsNullOrEmpty(value) Then value = Environment.GetEnvironmentVariable("FENDAZA_DB")
        If String.IsNullOrEmpty(value) Then value = "Host=127.0.0.1;Port=5432;Username=postgres;Database=fendaza"
        Return value
    End Function

    ''' <summary>
    ''' Attaches one layer to DataHandler and one to DataHandlerCommon, each on its setting.
    ''' </summary>
    Public Shared Sub AttachAll()
        Dim main As New PgDataLayer(ConnectionString(False))
        ' When FENDAZA_COMMON_DB is unset, both instances get the same string, so both handlers
        ' reach one database.
        Dim common As New PgDataLayer(ConnectionString(True))
        ' AddHandler adds another handler each time it runs. Calling AttachAll twice makes every
        ' request run twice, so one insert request executes its SQL two times.
        AddHandler DataHandler.RequestDataset, AddressOf main.OnDataset
        AddHandler DataHandler.RequestDataRow, AddressOf main.OnDataRow
        AddHandler DataHandler.RequestScalar, AddressOf main.OnScalar
        ' Insert, Update, Delete and Truncate all share OnExecute, which only runs the request
        ' text, so the SQL itself decides what happens.
        AddHandler DataHandler.RequestInsert, AddressOf main.OnExecute
        AddHandler DataHandler.RequestUpdate, AddressOf main.OnExecute
        AddHandler DataHandler.RequestDelete, AddressOf main.OnExecute
        AddHandler DataHandler.RequestTruncate, AddressOf main.OnExecute
        ' The timestamp request reuses OnScalar, so its request text must be a query whose first
        ' column of the first row is the time.
        AddHandler DataHandler.RequestCurrentTimeStamp, AddressOf main.OnScalar
        AddHandler DataHandler.RequestDataReader, AddressOf main.OnDataReader
        ' The common handler gets the same mapping on its own instance, without a Truncate
        ' handler.
        AddHandler DataHandlerCommon.RequestDataset, AddressOf common.OnDataset
        AddHandler DataHandlerCommon.RequestDataRow, AddressOf common.OnDataRow
        AddHandler DataHandlerCommon.RequestScalar, AddressOf common.OnScalar
        AddHandler DataHandlerCommon.RequestInsert, AddressOf common.OnExecute
        AddHandler DataHandlerCommon.RequestUpdate, AddressOf common.OnExecute
        AddHandler DataHandlerCommon.RequestDelete, AddressOf common.OnExecute
        AddHandler DataHandlerCommon.RequestCurrentTimeStamp, AddressOf common.OnScalar
        AddHandler DataHandlerCommon.RequestDataReader, AddressOf common.OnDataReader
    End Sub

    Private Function Command(ByVal connection As NpgsqlConnection, ByVal sql As String) As NpgsqlCommand
        ' The connection is opened before the command is built and stays owned by the caller's
        ' Using. An adapter given an open connection leaves it open, so closing falls to that
        ' Using.
        connection.Open()
        Return New NpgsqlCommand(sql, connection)
    End Function

    Public Function Fill(ByVal sql As String) As DataSet
        Using connection As New NpgsqlConnection(m_ConnectionString)
            Dim ds As New DataSet
            Using adapter As New NpgsqlDataAdapter(Command(connection, sql))
                ' Each result set of the SQL becomes one table: Tables(0), Tables(1) and so on.
                adapter.Fill(ds)
            End Using
            Return ds
        End Using
    End Function

    Private Sub OnDataset(ByRef e As DataRequestEventArgs)
        e.Data = Fill(e.Request)
    End Sub

    Private Sub OnDataRow(ByRef e As DataRequestEventArgs)
        ' Tables(0) requires the SQL to return at least one result set. All rows are fetched but
        ' only the first is kept, and zero rows gives Nothing.
        Dim table As DataTable = Fill(e.Request).Tables(0)
        e.Data = If(table.Rows.Count = 0, Nothing, table.Rows(0))
    End Sub

    Private Sub OnScalar(ByRef e As DataRequestEventArgs)
        Using connection As New NpgsqlConnection(m_ConnectionString)
            ' ExecuteScalar gives the first column of the first row: Nothing when there are no
            ' rows, and DBNull.Value for a SQL NULL.
            e.Data = Command(connection, e.Request).ExecuteScalar()
        End Using
    End Sub

    Private Sub OnExecute(ByRef e As DataRequestEventArgs)
        Using connection As New NpgsqlConnection(m_ConnectionString)
            ' e.Data receives the row count returned by ExecuteNonQuery.
            e.Data = Command(connection, e.Request).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The reader is handed back open; closing it closes its connection.
    ''' </summary>
    Private Sub OnDataReader(ByRef e As DataRequestEventArgs)
        ' There is no Using here because the reader must outlive this method. CloseConnection ties
        ' the connection's life to the reader, so whoever receives e.Data must close it.
        Dim connection As New NpgsqlConnection(m_ConnectionString)
        e.Data = Command(connection, e.Request).ExecuteReader(CommandBehavior.CloseConnection)
    End Sub

End Class
