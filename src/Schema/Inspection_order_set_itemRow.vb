' Wraps one row of the Inspection_order_set_item table with the same nine-property shape as the
' order item row. It has a set item id, the parent set id, the item code, a base id, creation and
' update dates and user ids, and a DataState. The constructor caches the owning typed table once,
' and each getter, setter, null test and null setter goes through that table's column objects.
' Reading a cell that holds DBNull through a typed getter throws, so each property is paired with
' Is...ColumnNull for checking and Set...ColumnNull for clearing.
Option Explicit On
Option Strict On

Imports FENDAZA.Common
Namespace Schema
    ''' <summary>
    '''　C(CREATE)R(READ)U(UPDATE)D(DELETE)情報（Inspection_order_set_itemテーブル）
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_order_set_itemRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Reference to the creating table, kept so every column lookup avoids recasting Me.Table.
        ''' </summary>
        Private m_Inspection_order_set_itemTable As Inspection_order_set_itemTable

        ''' <summary>
        ''' Friend constructor fed by the table's DataRowBuilder; rows are obtained from the table,
        ''' not created directly.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if Me.Table is not an Inspection_order_set_itemTable.
            Me.m_Inspection_order_set_itemTable = CType(Me.Table, Inspection_order_set_itemTable)
        End Sub

        Public Property Inspection_order_set_item_id() As Integer
            Get
                ' Casts the cell to Integer with no null handling; call
                ' IsInspection_order_set_item_idColumnNull first when the id may not be assigned
                ' yet.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_item_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_item_idColumn) = value
            End Set
        End Property

        Public Property Inspection_order_set_id() As Integer
            Get
                ' A DBNull parent set id makes this cast throw; check
                ' IsInspection_order_set_idColumnNull before reading.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_idColumn) = value
            End Set
        End Property

        Public Property Item_code() As String
            Get
                ' A DBNull cell is rejected by the String cast rather than read as Nothing, so use
                ' IsItem_codeColumnNull as the guard.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Item_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_order_set_itemTable.Item_codeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                ' Throws on DBNull like the other Integer getters; guard with IsBase_idColumnNull.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_set_itemTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' An empty date cell makes this cast throw; IsCreate_dateColumnNull is the guard.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_set_itemTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_set_itemTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                ' Same rule for the update date: test IsUpdate_dateColumnNull before reading.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_set_itemTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_set_itemTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Casts the cell back to DataState; a DBNull cell throws, so call
                ' IsData_stateColumnNull first.
                Return CType(Me(Me.m_Inspection_order_set_itemTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                ' Stores the enum value through the indexer; the column definition decides how it
                ' is held.
                Me(Me.m_Inspection_order_set_itemTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Uses DataRow.IsNull, which is True for DBNull, the value the Set...ColumnNull methods
        ''' write.
        ''' </summary>
        Public Function IsInspection_order_set_item_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Inspection_order_set_item_idColumn)
        End Function

        Public Function IsInspection_order_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Inspection_order_set_idColumn)
        End Function

        Public Function IsItem_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Item_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_set_itemTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull. Assigning Nothing through the Integer property would store 0 instead.
        ''' </summary>
        Public Sub SetInspection_order_set_item_idColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_item_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_order_set_idColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Inspection_order_set_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Empties the item code with DBNull, not an empty string, so IsItem_codeColumnNull turns
        ''' True.
        ''' </summary>
        Public Sub SetItem_codeColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Item_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the creation date; afterwards the Create_date getter throws until a value is set
        ''' again.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the state cell; IsData_stateColumnNull then returns True and the Data_state
        ''' getter throws.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Inspection_order_set_itemTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
