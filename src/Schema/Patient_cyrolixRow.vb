' Wraps one row of the Patient_cyrolix table so each column can be read and written with a fixed
' .NET type. Every member goes through the table reference cached at construction and the DataRow
' indexer. Getters unbox the stored Object with CType, so a column holding DBNull throws
' InvalidCastException instead of returning a default. Callers should check the matching
' IsXxxColumnNull function before reading a nullable column, and use SetXxxColumnNull to clear
' one, since the typed setters cannot store DBNull.
Option Explicit On

Namespace Schema


    ''' <summary>
    ''' Typed row over the Patient_cyrolix table. Every property reads or writes one column through
    ''' the cached table's column objects. The debugger steps over these members rather than into
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Patient_cyrolixRow
        Inherits DataRow


        ''' <summary>
        ''' Typed view of this row's owning table, assigned once in the constructor. Every property
        ''' and null helper below reads its DataColumn from here. A DataRow never changes its table,
        ''' so the reference stays valid for the row's lifetime.
        ''' </summary>
        Private m_Patient_cyrolixTable As Patient_cyrolixTable

        ''' <summary>
        ''' Friend, so only this assembly can call it; DataRowBuilder instances come from DataTable
        ''' when it creates a row, so rows are obtained through the table rather than built
        ''' directly.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor has to run first because it attaches the row to its table; the
            ' cast on the next statement reads Me.Table, which is only set after this call.
            MyBase.New(rb)

            ' This cast throws InvalidCastException if the row's table is not a
            ' Patient_cyrolixTable, so this row type can only live in that table.
            Me.m_Patient_cyrolixTable = CType(Me.Table, Patient_cyrolixTable)
        End Sub


        Public Property Patient_cyrolix_id() As Integer
            Get
                ' The indexer returns Object; CType unboxes it to Integer. When the cell holds
                ' DBNull the cast throws InvalidCastException, so call
                ' IsPatient_cyrolix_idColumnNull first whenever the value may be missing.
                Return CType(Me(Me.m_Patient_cyrolixTable.Patient_cyrolix_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the indexer goes through DataRow's normal handling: the value is
                ' converted to the column's DataType, column constraints and ReadOnly are
                ' enforced, and an Unchanged row becomes Modified.
                Me(Me.m_Patient_cyrolixTable.Patient_cyrolix_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                ' Same unboxing as the id getter: a DBNull cell throws rather than yielding 0, so
                ' check IsPatient_idColumnNull before reading.
                Return CType(Me(Me.m_Patient_cyrolixTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_cyrolixTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Item_flag1() As Boolean
            Get
                ' Each Item_flag column is effectively three-state: True, False or DBNull. This
                ' getter can only report the first two and throws on DBNull. Use
                ' IsItem_flag1ColumnNull to tell "not set" apart from False.
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag1Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                ' Assigning False stores an actual value, which is not the same as clearing the
                ' cell; only SetItem_flag1ColumnNull puts it back to DBNull.
                Me(Me.m_Patient_cyrolixTable.Item_flag1Column) = value
            End Set
        End Property

        Public Property Item_flag2() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag2Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag2Column) = value
            End Set
        End Property

        Public Property Item_flag3() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag3Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag3Column) = value
            End Set
        End Property

        Public Property Item_flag4() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag4Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag4Column) = value
            End Set
        End Property

        Public Property Item_flag5() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag5Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag5Column) = value
            End Set
        End Property

        Public Property Item_flag6() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag6Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag6Column) = value
            End Set
        End Property

        Public Property Item_flag7() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag7Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag7Column) = value
            End Set
        End Property

        Public Property Item_flag8() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag8Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag8Column) = value
            End Set
        End Property

        Public Property Item_flag9() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag9Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag9Column) = value
            End Set
        End Property

        Public Property Item_flag10() As Boolean
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Item_flag10Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_cyrolixTable.Item_flag10Column) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                ' Like the other Integer getters, a DBNull Base_id throws here; no fallback value
                ' such as 0 is substituted.
                Return CType(Me(Me.m_Patient_cyrolixTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_cyrolixTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' A DBNull cell throws InvalidCastException; there is no substitution of
                ' Date.MinValue or any other sentinel, so check IsCreate_dateColumnNull first for
                ' rows not yet stamped.
                Return CType(Me(Me.m_Patient_cyrolixTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' The Date is stored through the column's own conversion, so any DateTimeMode set
                ' on the column applies to the stored value.
                Me(Me.m_Patient_cyrolixTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_cyrolixTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                ' Same rule as Create_date: an update date that was never set is DBNull and makes
                ' this getter throw.
                Return CType(Me(Me.m_Patient_cyrolixTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_cyrolixTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_cyrolixTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_cyrolixTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' The cell's value is cast to DataState. Enum casts do not check membership, so a
                ' stored number with no matching enum member still comes back without error as an
                ' unnamed DataState value.
                Return CType(Me(Me.m_Patient_cyrolixTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' The enum value is handed to the indexer, which converts it to the column's
                ' DataType on the way in.
                Me(Me.m_Patient_cyrolixTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull compares the cell with DBNull, so it returns True only for a missing value; 0 or
        ''' False count as present. Each IsXxxColumnNull function below follows this pattern for its
        ''' own column.
        ''' </summary>
        Public Function IsPatient_cyrolix_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Patient_cyrolix_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Patient_idColumn)
        End Function

        ''' <summary>
        ''' Checking this before reading Item_flag1 is the only way to distinguish an unset flag
        ''' from False, since the getter throws on DBNull.
        ''' </summary>
        Public Function IsItem_flag1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag1Column)
        End Function

        Public Function IsItem_flag2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag2Column)
        End Function

        Public Function IsItem_flag3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag3Column)
        End Function

        Public Function IsItem_flag4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag4Column)
        End Function

        Public Function IsItem_flag5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag5Column)
        End Function

        Public Function IsItem_flag6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag6Column)
        End Function

        Public Function IsItem_flag7ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag7Column)
        End Function

        Public Function IsItem_flag8ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag8Column)
        End Function

        Public Function IsItem_flag9ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag9Column)
        End Function

        Public Function IsItem_flag10ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Item_flag10Column)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_cyrolixTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same object as DBNull.Value. Writing it goes through the indexer,
        ''' so a column with AllowDBNull set to False raises NoNullAllowedException. After this, the
        ''' typed getter for the column throws until a real value is assigned.
        ''' </summary>
        Public Sub SetPatient_cyrolix_idColumnNull()
            Me(Me.m_Patient_cyrolixTable.Patient_cyrolix_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Patient_cyrolixTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Resets the flag to "not set"; afterwards IsItem_flag1ColumnNull returns True and the
        ''' Item_flag1 getter throws.
        ''' </summary>
        Public Sub SetItem_flag1ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag2ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag3ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag4ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag4Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag5ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag5Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag6ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag6Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag7ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag7Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag8ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag8Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag9ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag9Column) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_flag10ColumnNull()
            Me(Me.m_Patient_cyrolixTable.Item_flag10Column) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Patient_cyrolixTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the creation date; the Create_date getter then throws until a new Date is
        ''' written, so readers should check IsCreate_dateColumnNull first.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Patient_cyrolixTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Patient_cyrolixTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Patient_cyrolixTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Patient_cyrolixTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Once Data_state is DBNull, the enum getter throws InvalidCastException, so code that
        ''' switches on Data_state should first call IsData_stateColumnNull.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Patient_cyrolixTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class


End Namespace
