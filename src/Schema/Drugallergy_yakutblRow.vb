' Wraps one row of the drug-allergy table in typed properties that read and write its columns
' through the base DataRow indexer. The owning table is cast and kept once in the constructor, and
' every accessor goes through it to find its DataColumn. Reading a column that holds DBNull fails
' inside the getter's cast. Callers should therefore test with the matching Is…ColumnNull function
' first, and use the Set…ColumnNull subs to clear a value.
Namespace Schema
''' <summary>
''' The debugger steps over the members of this class instead of stopping inside them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_yakutblRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' The owning table, cast once so that each accessor can get its column object without casting
    ''' Table again.
    ''' </summary>
    Private m_Drugallergy_yakutblTable As Drugallergy_yakutblTable
    
    ''' <summary>
    ''' Friend, so rows come only from a DataRowBuilder passed in by the table, not from outside
    ''' code.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The CType throws InvalidCastException if the row's table is not a
        ' Drugallergy_yakutblTable, so the field is never a table of another type.
        Me.m_Drugallergy_yakutblTable = CType(Table,Drugallergy_yakutblTable)
    End Sub
    
    Public Property Allergy_num() As Integer
        Get
            ' If the cell holds DBNull the cast throws InvalidCastException, so check
            ' IsAllergy_numColumnNull first when the column may be empty.
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Allergy_numColumn),Integer)
        End Get
        Set
            ' The DataRow indexer converts and validates the value against the column's DataType
            ' and raises the table's column-change events.
            Me(Me.m_Drugallergy_yakutblTable.Allergy_numColumn) = value
        End Set
    End Property
    
    Public Property Toroku_code() As String
        Get
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Toroku_codeColumn),String)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Toroku_codeColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            ' The stored value must convert to Date, and a DBNull cell throws here just as it does
            ' in the integer getters.
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The stored value is cast to the DataState enum, so it must hold a value that
            ' converts to that enum type.
            Return CType(Me(Me.m_Drugallergy_yakutblTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Drugallergy_yakutblTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsAllergy_numColumnNull() As Boolean
        ' DataRow.IsNull compares the current cell with DBNull, so these checks never throw on an
        ' empty column.
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Allergy_numColumn)
    End Function
    
    Public Function IsToroku_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Toroku_codeColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutblTable.Data_stateColumn)
    End Function
    
    Public Sub SetAllergy_numColumnNull()
        ' Convert.DBNull is the DataRow's own null marker, and after this call the Allergy_num
        ' getter throws until a value is assigned again.
        Me(Me.m_Drugallergy_yakutblTable.Allergy_numColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetToroku_codeColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Toroku_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Drugallergy_yakutblTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' After this call, Data_state reads fail until a new enum value is set.
        Me(Me.m_Drugallergy_yakutblTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
