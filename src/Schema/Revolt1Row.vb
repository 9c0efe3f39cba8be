' Wraps one row of a Revolt1Table in typed properties, so callers read and write String, Date,
' Integer and Common.Enums.DataState values instead of Object. The constructor caches the owning
' table once, and every property, null test and null setter then indexes the row by a column
' object taken from that cached table. Each getter casts the stored value straight to its property
' type. A column holding DBNull must therefore be checked with its Is...ColumnNull function before
' it is read. The Date, Integer and enum setters cannot store DBNull, so the Set...ColumnNull subs
' are how those columns are cleared.
Namespace Schema

''' <summary>
''' The debugger steps over these one-line accessors instead of into them, so stepping through
''' calling code stays in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt1Row
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed reference to the table this row belongs to. Every member reads its column objects from
    ''' it, so it must be set before any property is used, and the constructor does that.
    ''' </summary>
    Private m_Revolt1Table As Revolt1Table

    ''' <summary>
    ''' Friend, so only code in this assembly can create rows. Rows come from a DataRowBuilder
    ''' supplied when the table makes a new row.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This runs after MyBase.New(rb) because the base constructor is what links the row to its
        ' table. If the owning table is not a Revolt1Table, the CType throws and no row is built.
        Me.m_Revolt1Table = CType(MyBase.Table, Revolt1Table)
    End Sub

    ''' <summary>
    ''' Henkou_kbn
    ''' </summary>
    Public Property Henkou_kbn() As String
        Get
            ' The indexer takes the DataColumn object, not a column name, so renaming the column
            ' in the table class does not break this lookup. If the column holds DBNull, the cast
            ' to String fails, so call IsHenkou_kbnColumnNull first.
            Return CType(Me(Me.m_Revolt1Table.Henkou_kbnColumn), String)
        End Get
        Set(ByVal Value As String)
            ' Writes through the DataRow indexer, so the base class records the change in the
            ' row's current version and applies the table's column checks.
            Me(Me.m_Revolt1Table.Henkou_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_code1
    ''' </summary>
    Public Property Master_code1() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Master_code1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Master_code1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_name1
    ''' </summary>
    Public Property Master_name1() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Master_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Master_name1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_code2
    ''' </summary>
    Public Property Master_code2() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Master_code2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Master_code2Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_name2
    ''' </summary>
    Public Property Master_name2() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Master_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Master_name2Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Revolt_kbn
    ''' </summary>
    Public Property Revolt_kbn() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Revolt_kbnColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Revolt_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Special_case
    ''' </summary>
    Public Property Special_case() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Special_caseColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Special_caseColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Other1
    ''' </summary>
    Public Property Other1() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Other1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Other1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Henkou_date
    ''' </summary>
    Public Property Henkou_date() As String
        Get
            ' Henkou_date and Haishi_date are typed as String here, while Start_date, End_date,
            ' Create_date and Update_date are Date. Callers get whatever text is stored, with no
            ' date parsing.
            Return CType(Me(Me.m_Revolt1Table.Henkou_dateColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Henkou_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Haishi_date
    ''' </summary>
    Public Property Haishi_date() As String
        Get
            Return CType(Me(Me.m_Revolt1Table.Haishi_dateColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1Table.Haishi_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Start_date
    ''' </summary>
    Public Property Start_date() As Date
        Get
            ' CType to Date succeeds only when the stored value can be converted to a Date. DBNull
            ' cannot, so an unset Start_date must be found with IsStart_dateColumnNull rather than
            ' by reading it.
            Return CType(Me(Me.m_Revolt1Table.Start_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            ' Date is a value type, so this setter cannot clear the column. Use
            ' SetStart_dateColumnNull for that.
            Me(Me.m_Revolt1Table.Start_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' End_date
    ''' </summary>
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1Table.End_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1Table.End_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_date
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1Table.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1Table.Create_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            ' For example, after SetCreate_user_idColumnNull runs, IsCreate_user_idColumnNull
            ' returns True and reading this property throws, because DBNull cannot be cast to
            ' Integer.
            Return CType(Me(Me.m_Revolt1Table.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt1Table.Create_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_date
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1Table.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1Table.Update_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt1Table.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt1Table.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Data_state
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The stored value is cast to the Common.Enums.DataState enum. The setter below writes
            ' the enum value back through the same column.
            Return CType(Me(Me.m_Revolt1Table.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me(Me.m_Revolt1Table.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHenkou_kbnColumnNull() As Boolean
        ' DataRow.IsNull(DataColumn) is True only when the column currently holds DBNull. An empty
        ' string is not DBNull, so it reports False here.
        Return Me.IsNull(Me.m_Revolt1Table.Henkou_kbnColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_code1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Master_code1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_name1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Master_name1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_code2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Master_code2Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_name2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Master_name2Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Revolt_kbnColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsSpecial_caseColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Special_caseColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsOther1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Other1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Henkou_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Haishi_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsStart_dateColumnNull() As Boolean
        ' Test this before reading Start_date, because its getter casts without checking for
        ' DBNull.
        Return Me.IsNull(Me.m_Revolt1Table.Start_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.End_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Create_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Create_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Update_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1Table.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHenkou_kbnColumnNull()
        ' System.Convert.DBNull is the DBNull value, so after this call the matching
        ' IsHenkou_kbnColumnNull returns True and the Henkou_kbn getter throws until a new value
        ' is set.
        Me(Me.m_Revolt1Table.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_code1ColumnNull()
        Me(Me.m_Revolt1Table.Master_code1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_name1ColumnNull()
        Me(Me.m_Revolt1Table.Master_name1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_code2ColumnNull()
        Me(Me.m_Revolt1Table.Master_code2Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_name2ColumnNull()
        Me(Me.m_Revolt1Table.Master_name2Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt_kbnColumnNull()
        Me(Me.m_Revolt1Table.Revolt_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetSpecial_caseColumnNull()
        Me(Me.m_Revolt1Table.Special_caseColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetOther1ColumnNull()
        Me(Me.m_Revolt1Table.Other1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_Revolt1Table.Henkou_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_Revolt1Table.Haishi_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetStart_dateColumnNull()
        ' This is the only way in this class to clear Start_date, since the Date setter cannot
        ' take DBNull.
        Me(Me.m_Revolt1Table.Start_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Revolt1Table.End_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Revolt1Table.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Revolt1Table.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Revolt1Table.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Revolt1Table.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        ' Clears Data_state. The enum getter then cannot be read until a value is stored again.
        Me(Me.m_Revolt1Table.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
