' Wraps one row of a Revolt2_userTable in typed properties: Integer ids, a group name, a master
' code and name, an Integer Santeikanousuu, audit dates and user ids, and a
' Common.Enums.DataState. The constructor caches the owning table, and every member indexes the
' row by a column object read from that cache. Getters cast without checking for DBNull, so
' callers test the matching Is...ColumnNull function before reading a column that may be empty.
' They clear columns through the Set...ColumnNull subs, because the Integer, Date and enum setters
' cannot store DBNull.
Namespace Schema

''' <summary>
''' The debugger steps over these accessors instead of entering each one.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt2_userRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed link to the owning table, set once in the constructor and used by every member for its
    ''' column lookups.
    ''' </summary>
    Private m_Revolt2_userTable As Revolt2_userTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This depends on MyBase.New(rb) having already tied the row to its table. The CType
        ' throws if that table is not a Revolt2_userTable.
        Me.m_Revolt2_userTable = CType(MyBase.Table, Revolt2_userTable)
    End Sub

    ''' <summary>
    ''' Revolt2_user_id
    ''' </summary>
    Public Property Revolt2_user_id() As Integer
        Get
            ' The value is cast to Integer, so a DBNull here throws. IsRevolt2_user_idColumnNull
            ' tells callers whether it is safe to read.
            Return CType(Me(Me.m_Revolt2_userTable.Revolt2_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt2_userTable.Revolt2_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Revolt2_user_group_id
    ''' </summary>
    Public Property Revolt2_user_group_id() As Integer
        Get
            ' The group id is read as an Integer from its own column. Nothing here ties it to
            ' Revolt2_user_group_name; each is read and written on its own.
            Return CType(Me(Me.m_Revolt2_userTable.Revolt2_user_group_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt2_userTable.Revolt2_user_group_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Revolt2_user_group_name
    ''' </summary>
    Public Property Revolt2_user_group_name() As String
        Get
            ' A DBNull group name makes this cast fail. An empty string reads back as an empty
            ' string.
            Return CType(Me(Me.m_Revolt2_userTable.Revolt2_user_group_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt2_userTable.Revolt2_user_group_nameColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_code
    ''' </summary>
    Public Property Master_code() As String
        Get
            Return CType(Me(Me.m_Revolt2_userTable.Master_codeColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt2_userTable.Master_codeColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_name
    ''' </summary>
    Public Property Master_name() As String
        Get
            Return CType(Me(Me.m_Revolt2_userTable.Master_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt2_userTable.Master_nameColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Santeikanousuu
    ''' </summary>
    Public Property Santeikanousuu() As Integer
        Get
            ' Read as a plain Integer, with no range check in either direction. A DBNull value
            ' throws, so test IsSanteikanousuuColumnNull first.
            Return CType(Me(Me.m_Revolt2_userTable.SanteikanousuuColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt2_userTable.SanteikanousuuColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_date
    ''' </summary>
    Public Property Create_date() As Date
        Get
            ' Create_date is cast to Date. A DBNull value throws rather than yielding a default
            ' date.
            Return CType(Me(Me.m_Revolt2_userTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt2_userTable.Create_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt2_userTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt2_userTable.Create_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_date
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Revolt2_userTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt2_userTable.Update_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt2_userTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt2_userTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Data_state
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The stored value is cast to the Common.Enums.DataState enum and written back through
            ' the same column by the setter.
            Return CType(Me(Me.m_Revolt2_userTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me(Me.m_Revolt2_userTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt2_user_idColumnNull() As Boolean
        ' True only when the column holds DBNull, which the Integer getter cannot represent.
        Return Me.IsNull(Me.m_Revolt2_userTable.Revolt2_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt2_user_group_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Revolt2_user_group_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt2_user_group_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Revolt2_user_group_nameColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Master_codeColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Master_nameColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsSanteikanousuuColumnNull() As Boolean
        ' For example, after SetSanteikanousuuColumnNull this returns True, and reading
        ' Santeikanousuu throws until a number is set again.
        Return Me.IsNull(Me.m_Revolt2_userTable.SanteikanousuuColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Create_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Create_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Update_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt2_userTable.Data_stateColumn)
    End Function


    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt2_user_idColumnNull()
        ' Stores the DBNull value from System.Convert.DBNull, the only way to clear this Integer
        ' column through this class.
        Me(Me.m_Revolt2_userTable.Revolt2_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt2_user_group_idColumnNull()
        Me(Me.m_Revolt2_userTable.Revolt2_user_group_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt2_user_group_nameColumnNull()
        Me(Me.m_Revolt2_userTable.Revolt2_user_group_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_codeColumnNull()
        Me(Me.m_Revolt2_userTable.Master_codeColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_nameColumnNull()
        Me(Me.m_Revolt2_userTable.Master_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetSanteikanousuuColumnNull()
        ' Clears Santeikanousuu. The Integer setter cannot do this, because 0 is a stored value,
        ' not DBNull.
        Me(Me.m_Revolt2_userTable.SanteikanousuuColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Revolt2_userTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Revolt2_userTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Revolt2_userTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Revolt2_userTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        ' After this call, IsData_stateColumnNull returns True and the Data_state getter throws
        ' until a value is assigned.
        Me(Me.m_Revolt2_userTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
