' Wraps one row of a Revolt1_userTable in typed properties. It carries the same column set as
' Revolt1Row, with an Integer Revolt_user_id added ahead of the rest. The constructor stores the
' owning table once, and every getter, setter, null test and null setter indexes the row by a
' column object taken from that stored table. Getters cast the stored value directly, so each one
' throws when its column holds DBNull. Callers pair every read of a possibly empty column with its
' Is...ColumnNull function, and use the Set...ColumnNull subs to clear columns, since the Integer,
' Date and enum setters cannot store DBNull.
Namespace Schema

''' <summary>
''' The debugger steps over these accessors, so stepping through calling code does not stop inside
''' each property.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt1_userRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Set once in the constructor and read by every member below. Each column lookup goes through
    ''' this typed table rather than through column names.
    ''' </summary>
    Private m_Revolt1_userTable As Revolt1_userTable

    ''' <summary>
    ''' Friend, so rows are only created inside this assembly, from the DataRowBuilder the table
    ''' passes when a new row is made.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' MyBase.Table is only available after the base constructor has run, which is why this
        ' follows MyBase.New(rb). The CType throws if the row's table is not a Revolt1_userTable.
        Me.m_Revolt1_userTable = CType(MyBase.Table, Revolt1_userTable)
    End Sub

    ''' <summary>
    ''' Revolt_user_id
    ''' </summary>
    Public Property Revolt_user_id() As Integer
        Get
            ' This is the one column this row has beyond Revolt1Row. The getter casts to Integer,
            ' so a DBNull here throws; check IsRevolt_user_idColumnNull first.
            Return CType(Me(Me.m_Revolt1_userTable.Revolt_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' An Integer cannot carry DBNull, so this setter always stores a number. Clearing the
            ' column needs SetRevolt_user_idColumnNull.
            Me(Me.m_Revolt1_userTable.Revolt_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Henkou_kbn
    ''' </summary>
    Public Property Henkou_kbn() As String
        Get
            ' Indexing by the DataColumn object skips a name lookup on each access. A DBNull value
            ' makes the cast to String fail, so test IsHenkou_kbnColumnNull first.
            Return CType(Me(Me.m_Revolt1_userTable.Henkou_kbnColumn), String)
        End Get
        Set(ByVal Value As String)
            ' Assigning through the DataRow indexer lets the base class check the value against
            ' the column and track the row's change state.
            Me(Me.m_Revolt1_userTable.Henkou_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_code1
    ''' </summary>
    Public Property Master_code1() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Master_code1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Master_code1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_name1
    ''' </summary>
    Public Property Master_name1() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Master_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Master_name1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_code2
    ''' </summary>
    Public Property Master_code2() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Master_code2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Master_code2Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Master_name2
    ''' </summary>
    Public Property Master_name2() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Master_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Master_name2Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Revolt_kbn
    ''' </summary>
    Public Property Revolt_kbn() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Revolt_kbnColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Revolt_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Special_case
    ''' </summary>
    Public Property Special_case() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Special_caseColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Special_caseColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Other1
    ''' </summary>
    Public Property Other1() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Other1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Other1Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Henkou_date
    ''' </summary>
    Public Property Henkou_date() As String
        Get
            ' Henkou_date is kept as a String, unlike Start_date and End_date, which are Date. No
            ' parsing or format check is done when it is read or written.
            Return CType(Me(Me.m_Revolt1_userTable.Henkou_dateColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Henkou_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Haishi_date
    ''' </summary>
    Public Property Haishi_date() As String
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Haishi_dateColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Revolt1_userTable.Haishi_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Start_date
    ''' </summary>
    Public Property Start_date() As Date
        Get
            ' The cast needs a stored value convertible to Date. When the column holds DBNull,
            ' this throws instead of returning a default date.
            Return CType(Me(Me.m_Revolt1_userTable.Start_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1_userTable.Start_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' End_date
    ''' </summary>
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1_userTable.End_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1_userTable.End_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_date
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1_userTable.Create_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            ' For example, once SetCreate_user_idColumnNull has run, IsCreate_user_idColumnNull
            ' returns True and this getter throws until an Integer is assigned again.
            Return CType(Me(Me.m_Revolt1_userTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt1_userTable.Create_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_date
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Revolt1_userTable.Update_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt1_userTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Revolt1_userTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Data_state
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The raw column value is cast to the Common.Enums.DataState enum. A DBNull in this
            ' column makes the cast fail.
            Return CType(Me(Me.m_Revolt1_userTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' Stores the enum value through the same column the getter reads, so a value written
            ' here reads back as the same DataState.
            Me(Me.m_Revolt1_userTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt_user_idColumnNull() As Boolean
        ' True only when the column holds DBNull. Checking this is the way to tell an unset
        ' Revolt_user_id apart, since the getter cannot return one.
        Return Me.IsNull(Me.m_Revolt1_userTable.Revolt_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHenkou_kbnColumnNull() As Boolean
        ' An empty string is a stored value, not DBNull, so this returns False for it. The
        ' Henkou_kbn getter then returns the empty string.
        Return Me.IsNull(Me.m_Revolt1_userTable.Henkou_kbnColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_code1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Master_code1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_name1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Master_name1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_code2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Master_code2Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsMaster_name2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Master_name2Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsRevolt_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Revolt_kbnColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsSpecial_caseColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Special_caseColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsOther1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Other1Column)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Henkou_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Haishi_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Start_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.End_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Create_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Create_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Update_dateColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' Check Null value
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt1_userTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt_user_idColumnNull()
        ' Stores System.Convert.DBNull, which is the DBNull value. Afterwards
        ' IsRevolt_user_idColumnNull returns True and the Revolt_user_id getter throws.
        Me(Me.m_Revolt1_userTable.Revolt_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHenkou_kbnColumnNull()
        ' For this String column, this is the way to store DBNull rather than an empty string, and
        ' IsHenkou_kbnColumnNull reports the difference.
        Me(Me.m_Revolt1_userTable.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_code1ColumnNull()
        Me(Me.m_Revolt1_userTable.Master_code1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_name1ColumnNull()
        Me(Me.m_Revolt1_userTable.Master_name1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_code2ColumnNull()
        Me(Me.m_Revolt1_userTable.Master_code2Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetMaster_name2ColumnNull()
        Me(Me.m_Revolt1_userTable.Master_name2Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetRevolt_kbnColumnNull()
        Me(Me.m_Revolt1_userTable.Revolt_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetSpecial_caseColumnNull()
        Me(Me.m_Revolt1_userTable.Special_caseColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetOther1ColumnNull()
        Me(Me.m_Revolt1_userTable.Other1Column) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_Revolt1_userTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_Revolt1_userTable.Haishi_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetStart_dateColumnNull()
        ' The Date setter cannot express an empty start date, so this sub is the way to put
        ' Start_date back to DBNull.
        Me(Me.m_Revolt1_userTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Revolt1_userTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Revolt1_userTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Revolt1_userTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Revolt1_userTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Revolt1_userTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Set Null value
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        ' After this call, the Data_state getter throws until a DataState value is assigned again.
        Me(Me.m_Revolt1_userTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
