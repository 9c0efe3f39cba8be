' Gives typed access to one row of an Exinfo_optionTable through properties backed by that table's
' column objects, which are cached when the row is constructed. Reads convert the cell with CInt,
' CStr, CDate or a cast to DataState, and they throw when the cell holds DBNull. For that reason
' the IsXColumnNull functions must be checked before reading a column that may be empty, and
' SetXColumnNull is the only path here that writes DBNull.
Imports FENDAZA.Common.Enums

Namespace Schema
''' <summary>
''' Members of this class are stepped over rather than into while debugging.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Exinfo_optionRow
    Inherits DataRow
    ''' <summary>
    ''' Cached cast of Me.Table, assigned once in the constructor. All accessors index the row with
    ''' this table's DataColumn objects.
    ''' </summary>
    Private m_Exinfo_optionTable As Exinfo_optionTable

    ''' <summary>
    ''' Reachable only from this assembly. The table that creates the row supplies the
    ''' DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the row's table is any type other than
        ' Exinfo_optionTable.
        m_Exinfo_optionTable = CType(Me.Table, Exinfo_optionTable)
    End Sub

    Public Property Option_id() As Integer
        Get
            ' CInt throws InvalidCastException when the cell is DBNull. Test IsOption_idColumnNull
            ' first on rows that may not have an id yet.
            Return CInt(Me(m_Exinfo_optionTable.Option_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_optionTable.Option_idColumn) = Value
        End Set
    End Property
    Public Property Item_id() As Integer
        Get
            ' The Item_id value is read and written as a plain Integer. Nothing in this class
            ' checks it against any other table.
            Return CInt(Me(m_Exinfo_optionTable.Item_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_optionTable.Item_idColumn) = Value
        End Set
    End Property
    Public Property Caption() As String
        Get
            ' CStr throws on DBNull rather than returning a string, so a caption that was never
            ' set has to be detected with IsCaptionColumnNull.
            Return CStr(Me(m_Exinfo_optionTable.CaptionColumn))
        End Get
        Set(ByVal Value As String)
            Me(m_Exinfo_optionTable.CaptionColumn) = value
        End Set
    End Property
    Public Property Expire_date() As Date
        Get
            ' CDate throws on DBNull. Passing Nothing to the setter stores the default Date value,
            ' not an empty cell.
            Return CDate(Me(m_Exinfo_optionTable.Expire_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_optionTable.Expire_dateColumn) = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return CInt(Me(m_Exinfo_optionTable.SeqColumn))
        End Get
        Set(ByVal Value As Integer)
            ' Passing Nothing to an Integer setter stores 0. Use SetSeqColumnNull to clear the
            ' cell.
            Me(m_Exinfo_optionTable.SeqColumn) = Value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_optionTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_optionTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CDate(Me(m_Exinfo_optionTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_optionTable.Create_dateColumn) = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_optionTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_optionTable.Create_user_idColumn) = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(m_Exinfo_optionTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_optionTable.Update_dateColumn) = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_optionTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_optionTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As DataState
        Get
            ' The cell is read as Integer and cast to DataState without validation, so an integer
            ' outside the enum's named members passes through unchanged.
            Return CType(CInt(Me(m_Exinfo_optionTable.Data_stateColumn)), DataState)
        End Get
        Set(ByVal Value As DataState)
            Me(m_Exinfo_optionTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' True only when the cell holds DBNull. The same rule holds for every IsXColumnNull function
    ''' that follows, and each one guards the getter of the same name.
    ''' </summary>
    Public Function IsOption_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Option_idColumn)
    End Function
    Public Function IsItem_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Item_idColumn)
    End Function
    Public Function IsCaptionColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.CaptionColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Expire_dateColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.SeqColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_optionTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Writes DBNull.Value to the cell. Each SetXColumnNull that follows does the same for its
    ''' column, and afterwards the matching getter throws until a typed value is assigned.
    ''' </summary>
    Public Sub SetOption_idColumnNull()
        Me(Me.m_Exinfo_optionTable.Option_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetItem_idColumnNull()
        Me(Me.m_Exinfo_optionTable.Item_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCaptionColumnNull()
        Me(Me.m_Exinfo_optionTable.CaptionColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_Exinfo_optionTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSeqColumnNull()
        Me(Me.m_Exinfo_optionTable.SeqColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Exinfo_optionTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Exinfo_optionTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Exinfo_optionTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Exinfo_optionTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Exinfo_optionTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Exinfo_optionTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
