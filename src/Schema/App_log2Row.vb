' Wraps one row of an App_log2Table as typed properties, so callers read and write cells by name
' instead of through the untyped DataRow indexer. The constructor caches the owning table, and
' each property reaches its cell through a column object that table exposes. Getters convert the
' stored value with CType, which throws when the cell holds DBNull. Callers therefore test the
' matching IsXxxColumnNull function before reading a column that may be empty. The
' SetXxxColumnNull methods write DBNull back. Besides id, kind, base, audit and state columns, the
' row carries a patient id, nine Boolean check flags and the patient update date and user.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema

''' <summary>
''' Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class App_log2Row
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Owning table in its typed form, so each property reaches its column object without a cast or
    ''' a lookup by name on every access; set once in the constructor and never reassigned.
    ''' </summary>
    Private m_App_log2Table As App_log2Table
    
    ''' <summary>
    ''' Friend, so rows are only built inside this assembly; the DataRowBuilder carries the table
    ''' the new row belongs to, and the base constructor must run first because Me.Table is only
    ''' available after it.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' If the builder's table is not an App_log2Table, this cast throws InvalidCastException,
        ' so a row of this class cannot exist attached to any other table type.
        m_App_log2Table = CType(Me.Table,App_log2Table)
    End Sub
    
    Public Property App_log_id() As Integer
        Get
            ' Looks the cell up by column object rather than by name, then converts it; a DBNull
            ' cell makes CType throw InvalidCastException, so check IsApp_log_idColumnNull first
            ' when the column may be empty.
            Return CType(Me(m_App_log2Table.App_log_idColumn),Integer)
        End Get
        Set
            ' The DataRow indexer converts the value to the column's data type and turns an
            ' unchanged row into a Modified one; a value the column cannot take raises an
            ' exception at this assignment.
            Me(m_App_log2Table.App_log_idColumn) = value
        End Set
    End Property
    
    Public Property App_kbn() As Global.FENDAZA.Common.Enums.AppKbn
        Get
            ' The stored value is converted to the AppKbn enum without checking that it matches a
            ' named member, so a cell holding a number outside the enum still comes back as that
            ' raw number.
            Return CType(Me(m_App_log2Table.App_kbnColumn),Common.Enums.AppKbn)
        End Get
        Set
            ' The column's DataType decides the form in which the enum value is kept in the cell.
            Me(m_App_log2Table.App_kbnColumn) = value
        End Set
    End Property
    
    Public Property App_function_kbn() As Global.FENDAZA.Common.Enums.AppFunctionKbn
        Get
            Return CType(Me(m_App_log2Table.App_function_kbnColumn),Common.Enums.AppFunctionKbn)
        End Get
        Set
            Me(m_App_log2Table.App_function_kbnColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(m_App_log2Table.Patient_idColumn),Integer)
        End Get
        Set
            Me(m_App_log2Table.Patient_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' One of nine Boolean flags, Check_1 to Check_9, each backed by its own column; an unset flag
    ''' is neither True nor False here, because reading it throws, so IsCheck_1ColumnNull is what
    ''' tells an unset flag from False.
    ''' </summary>
    Public Property Check_1() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_1Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_1Column) = value
        End Set
    End Property
    
    Public Property Check_2() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_2Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_2Column) = value
        End Set
    End Property
    
    Public Property Check_3() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_3Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_3Column) = value
        End Set
    End Property
    
    Public Property Check_4() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_4Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_4Column) = value
        End Set
    End Property
    
    Public Property Check_5() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_5Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_5Column) = value
        End Set
    End Property
    
    Public Property Check_6() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_6Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_6Column) = value
        End Set
    End Property
    
    Public Property Check_7() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_7Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_7Column) = value
        End Set
    End Property
    
    Public Property Check_8() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_8Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_8Column) = value
        End Set
    End Property
    
    Public Property Check_9() As Boolean
        Get
            Return CType(Me(m_App_log2Table.Check_9Column),Boolean)
        End Get
        Set
            Me(m_App_log2Table.Check_9Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Dates follow the same rule: a DBNull cell throws rather than returning Date.MinValue, so an
    ''' unset update date must be detected with IsUpdatepatient_dateColumnNull.
    ''' </summary>
    Public Property Updatepatient_date() As Date
        Get
            Return CType(Me(m_App_log2Table.Updatepatient_dateColumn),Date)
        End Get
        Set
            Me(m_App_log2Table.Updatepatient_dateColumn) = value
        End Set
    End Property
    
    Public Property Updatepatient_user_id() As Integer
        Get
            Return CType(Me(m_App_log2Table.Updatepatient_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_log2Table.Updatepatient_user_idColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_App_log2Table.Base_idColumn),Integer)
        End Get
        Set
            Me(m_App_log2Table.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(m_App_log2Table.Create_dateColumn),Date)
        End Get
        Set
            Me(m_App_log2Table.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_App_log2Table.Create_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_log2Table.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(m_App_log2Table.Update_dateColumn),Date)
        End Get
        Set
            Me(m_App_log2Table.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_App_log2Table.Update_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_log2Table.Update_user_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same enum conversion as App_kbn, using the DataState enum.
    ''' </summary>
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_App_log2Table.Data_stateColumn),Common.Enums.DataState)
        End Get
        Set
            Me(m_App_log2Table.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each null test uses DataRow.IsNull on the column object and returns True for a DBNull cell
    ''' instead of throwing, which makes it the guard the typed getters need.
    ''' </summary>
    Public Function IsApp_log_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.App_log_idColumn)
    End Function
    
    Public Function IsApp_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.App_kbnColumn)
    End Function
    
    Public Function IsApp_function_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.App_function_kbnColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Patient_idColumn)
    End Function
    
    ''' <summary>
    ''' For a row whose Check_1 cell holds DBNull this returns True, and reading Check_1 would throw
    ''' InvalidCastException; after assigning Check_1 = False it returns False.
    ''' </summary>
    Public Function IsCheck_1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_1Column)
    End Function
    
    Public Function IsCheck_2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_2Column)
    End Function
    
    Public Function IsCheck_3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_3Column)
    End Function
    
    Public Function IsCheck_4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_4Column)
    End Function
    
    Public Function IsCheck_5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_5Column)
    End Function
    
    Public Function IsCheck_6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_6Column)
    End Function
    
    Public Function IsCheck_7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_7Column)
    End Function
    
    Public Function IsCheck_8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_8Column)
    End Function
    
    Public Function IsCheck_9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Check_9Column)
    End Function
    
    Public Function IsUpdatepatient_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Updatepatient_dateColumn)
    End Function
    
    Public Function IsUpdatepatient_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Updatepatient_user_idColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_log2Table.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' Writes DBNull through the same indexer the setters use, so it also changes the row state; a
    ''' column whose AllowDBNull is False rejects it with an exception.
    ''' </summary>
    Public Sub SetApp_log_idColumnNull()
        Me(Me.m_App_log2Table.App_log_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_kbnColumnNull()
        Me(Me.m_App_log2Table.App_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_function_kbnColumnNull()
        Me(Me.m_App_log2Table.App_function_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_App_log2Table.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing a flag this way is not the same as setting it to False: afterwards
    ''' IsCheck_1ColumnNull returns True and the Check_1 getter throws.
    ''' </summary>
    Public Sub SetCheck_1ColumnNull()
        Me(Me.m_App_log2Table.Check_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_2ColumnNull()
        Me(Me.m_App_log2Table.Check_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_3ColumnNull()
        Me(Me.m_App_log2Table.Check_3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_4ColumnNull()
        Me(Me.m_App_log2Table.Check_4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_5ColumnNull()
        Me(Me.m_App_log2Table.Check_5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_6ColumnNull()
        Me(Me.m_App_log2Table.Check_6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_7ColumnNull()
        Me(Me.m_App_log2Table.Check_7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_8ColumnNull()
        Me(Me.m_App_log2Table.Check_8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_9ColumnNull()
        Me(Me.m_App_log2Table.Check_9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdatepatient_dateColumnNull()
        Me(Me.m_App_log2Table.Updatepatient_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdatepatient_user_idColumnNull()
        Me(Me.m_App_log2Table.Updatepatient_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_App_log2Table.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_App_log2Table.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_App_log2Table.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_App_log2Table.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_App_log2Table.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Last of the null setters; every property of this row has one Is…ColumnNull and one
        ' Set…ColumnNull partner, so a new column needs a property and both methods to match.
        Me(Me.m_App_log2Table.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
