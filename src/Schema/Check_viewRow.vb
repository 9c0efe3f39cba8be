' Exposes one row of a check-view table as typed properties, each reading or writing its cell
' through the DataRow indexer. The indexer is addressed with a DataColumn object held by the
' owning Check_viewTable, and the value is converted to Integer, Date or the DataState enum. The
' constructor must run first, since it caches the typed table reference that every accessor uses.
' Each column also has an Is...ColumnNull test and a Set...ColumnNull writer, because the typed
' getters cannot return a database null. Code that may meet nulls calls the test before reading
' the property.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports FENDAZA.Common

Namespace Schema

''' <summary>
''' The debugger steps over every member of this class, so stepping into a property read lands back
''' in the caller instead of in these one-line accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Check_viewRow
    Inherits DataRow
    
    ''' <summary>
    ''' Typed owning table, assigned once in the constructor and read by every accessor below. Cells
    ''' are addressed by DataColumn reference rather than by column name, so no name lookup happens
    ''' on each access.
    ''' </summary>
    Private m_Check_viewTable As Check_viewTable
    
    ''' <summary>
    ''' Friend, so outside the assembly a row can only come from the table's own row-building path,
    ''' which supplies the DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Must follow MyBase.New, because the base constructor is what attaches the row to its
        ' table. If the builder belongs to any other table type, this cast throws
        ' InvalidCastException and the row is never created.
        Me.m_Check_viewTable = CType(Me.Table,Check_viewTable)
    End Sub
    
    Public Property App_log_id As Integer
        Get
            ' CType on a DBNull cell throws InvalidCastException instead of returning 0, so a
            ' possibly null App_log_id must be checked with IsApp_log_idColumnNull first. For
            ' example, a cell holding 42 returns 42.
            Return CType(Me(Me.m_Check_viewTable.App_log_idColumn),Integer)
        End Get
        Set
            ' Assignment goes through the DataRow indexer, which checks the value against the
            ' column's DataType and raises the table's column-change events. An Integer cannot
            ' carry null, so clearing the cell needs SetApp_log_idColumnNull.
            Me(Me.m_Check_viewTable.App_log_idColumn) = value
        End Set
    End Property
    
    Public Property App_kbn As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.App_kbnColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.App_kbnColumn) = value
        End Set
    End Property
    
    Public Property App_function_kbn As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.App_function_kbnColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.App_function_kbnColumn) = value
        End Set
    End Property
    
    Public Property Patient_id As Integer
        Get
            ' Same null rule as every getter here: a missing Patient_id fails the conversion
            ' instead of reading as 0, which keeps an absent patient from being mistaken for
            ' patient 0.
            Return CType(Me(Me.m_Check_viewTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Check_1 As Integer
        Get
            ' Check_1 through Check_9 follow one pattern, each bound to its own column object. For
            ' example, a row whose Check_5 cell holds 1 returns 1 from Check_5 and leaves the
            ' other eight unaffected.
            Return CType(Me(Me.m_Check_viewTable.Check_1Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_1Column) = value
        End Set
    End Property
    
    Public Property Check_2 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_2Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_2Column) = value
        End Set
    End Property
    
    Public Property Check_3 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_3Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_3Column) = value
        End Set
    End Property
    
    Public Property Check_4 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_4Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_4Column) = value
        End Set
    End Property
    
    Public Property Check_5 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_5Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_5Column) = value
        End Set
    End Property
    
    Public Property Check_6 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_6Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_6Column) = value
        End Set
    End Property
    
    Public Property Check_7 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_7Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_7Column) = value
        End Set
    End Property
    
    Public Property Check_8 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_8Column),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Check_8Column) = value
        End Set
    End Property
    
    Public Property Check_9 As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Check_9Column),Integer)
        End Get
        Set
            ' The nine check setters write only their own cell, so setting Check_9 to 0 does not
            ' touch Check_1 to Check_8.
            Me(Me.m_Check_viewTable.Check_9Column) = value
        End Set
    End Property
    
    Public Property Updatepatient_date As Date
        Get
            ' The stored Date is returned whole, with its time of day kept, and a null cell throws
            ' here just as the Integer getters do.
            Return CType(Me(Me.m_Check_viewTable.Updatepatient_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Check_viewTable.Updatepatient_dateColumn) = value
        End Set
    End Property
    
    Public Property Updatepatient_user_id As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Updatepatient_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Updatepatient_user_idColumn) = value
        End Set
    End Property
    
    Public Property Medical_no As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Medical_noColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Medical_noColumn) = value
        End Set
    End Property
    
    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_Check_viewTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Check_viewTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_Check_viewTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Check_viewTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_Check_viewTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Check_viewTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state As Enums.DataState
        Get
            ' The stored value is converted to the enum without checking that it names a member.
            ' An integer with no matching DataState name therefore comes back as an unnamed enum
            ' value rather than raising an error.
            Return CType(Me(Me.m_Check_viewTable.Data_stateColumn),Enums.DataState)
        End Get
        Set
            ' The indexer checks the enum value against the column's DataType, just as the other
            ' setters do for their types.
            Me(Me.m_Check_viewTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsApp_log_idColumnNull() As Boolean
        ' DataRow.IsNull returns True when the cell holds DBNull. For example, it is True right
        ' after SetApp_log_idColumnNull and False again once App_log_id is assigned a number.
        Return Me.IsNull(Me.m_Check_viewTable.App_log_idColumn)
    End Function
    
    Public Function IsApp_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.App_kbnColumn)
    End Function
    
    Public Function IsApp_function_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.App_function_kbnColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Patient_idColumn)
    End Function
    
    Public Function IsCheck_1ColumnNull() As Boolean
        ' This test and the eight after it let code tell an unset check from one set to 0, which
        ' the Integer getters cannot show.
        Return Me.IsNull(Me.m_Check_viewTable.Check_1Column)
    End Function
    
    Public Function IsCheck_2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_2Column)
    End Function
    
    Public Function IsCheck_3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_3Column)
    End Function
    
    Public Function IsCheck_4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_4Column)
    End Function
    
    Public Function IsCheck_5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_5Column)
    End Function
    
    Public Function IsCheck_6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_6Column)
    End Function
    
    Public Function IsCheck_7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_7Column)
    End Function
    
    Public Function IsCheck_8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_8Column)
    End Function
    
    Public Function IsCheck_9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Check_9Column)
    End Function
    
    Public Function IsUpdatepatient_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Updatepatient_dateColumn)
    End Function
    
    Public Function IsUpdatepatient_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Updatepatient_user_idColumn)
    End Function
    
    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Medical_noColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Check_viewTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        ' Tests the state column itself, so a row with no DataState can be found before Data_state
        ' is read and throws.
        Return Me.IsNull(Me.m_Check_viewTable.Data_stateColumn)
    End Function
    
    Public Sub SetApp_log_idColumnNull()
        ' Convert.DBNull is DBNull.Value. Writing it makes IsApp_log_idColumnNull return True and
        ' makes the App_log_id getter throw until a number is stored again. A column with
        ' AllowDBNull set to False rejects the write.
        Me(Me.m_Check_viewTable.App_log_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_kbnColumnNull()
        Me(Me.m_Check_viewTable.App_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_function_kbnColumnNull()
        Me(Me.m_Check_viewTable.App_function_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Check_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_1ColumnNull()
        ' Clears only Check_1. Each of the nine checks is cleared separately, and its setter
        ' property cannot do this.
        Me(Me.m_Check_viewTable.Check_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_2ColumnNull()
        Me(Me.m_Check_viewTable.Check_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_3ColumnNull()
        Me(Me.m_Check_viewTable.Check_3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_4ColumnNull()
        Me(Me.m_Check_viewTable.Check_4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_5ColumnNull()
        Me(Me.m_Check_viewTable.Check_5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_6ColumnNull()
        Me(Me.m_Check_viewTable.Check_6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_7ColumnNull()
        Me(Me.m_Check_viewTable.Check_7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_8ColumnNull()
        Me(Me.m_Check_viewTable.Check_8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_9ColumnNull()
        Me(Me.m_Check_viewTable.Check_9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdatepatient_dateColumnNull()
        ' Clears the date cell. Afterwards IsUpdatepatient_dateColumnNull returns True and the
        ' Updatepatient_date getter throws until a Date is written.
        Me(Me.m_Check_viewTable.Updatepatient_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdatepatient_user_idColumnNull()
        Me(Me.m_Check_viewTable.Updatepatient_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Check_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Check_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Check_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Check_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Check_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Check_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Clears the state cell, after which the Data_state getter throws until an enum value is
        ' assigned again.
        Me(Me.m_Check_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
