' Wraps one row of the Inspection_order_item table in nine typed properties: integer ids, an item
' code string, creation and update dates and user ids, and a DataState value from the common
' enums. The constructor caches the owning typed table, and every member indexes the row through
' that table's column objects. The getters cast with no null check, so callers test the matching
' Is...ColumnNull function before reading a nullable cell. To clear a cell they call
' Set...ColumnNull, because assigning Nothing to an Integer or Date property stores that type's
' default value, not DBNull.
Option Explicit On
Option Strict On

Imports FENDAZA.Common
Namespace Schema
    ''' <summary>
    '''　C(CREATE)R(READ)U(UPDATE)D(DELETE)情報（Inspection_order_itemテーブル）
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_order_itemRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Cached owning table, fixed for the row's life because a DataRow stays with the table
        ''' that created it.
        ''' </summary>
        Private m_Inspection_order_itemTable As Inspection_order_itemTable

        ''' <summary>
        ''' Friend, and it needs a DataRowBuilder, which only a DataTable supplies, so rows come
        ''' from the table rather than from callers.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Fails with InvalidCastException if the creating table is not an
            ' Inspection_order_itemTable.
            Me.m_Inspection_order_itemTable = CType(Me.Table, Inspection_order_itemTable)
        End Sub

        Public Property Inspection_order_item_id() As Integer
            Get
                ' Unboxes the cell to Integer; a DBNull cell throws InvalidCastException, so check
                ' IsInspection_order_item_idColumnNull first on rows that may be unfilled.
                Return CType(Me(Me.m_Inspection_order_itemTable.Inspection_order_item_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' The column's own type and constraints decide whether this value is accepted; the
                ' property only forwards it.
                Me(Me.m_Inspection_order_itemTable.Inspection_order_item_idColumn) = value
            End Set
        End Property

        Public Property Inspection_order_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_itemTable.Inspection_order_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_itemTable.Inspection_order_idColumn) = value
            End Set
        End Property

        Public Property Item_code() As String
            Get
                ' A DBNull cell fails this String cast instead of returning Nothing, so guard with
                ' IsItem_codeColumnNull.
                Return CType(Me(Me.m_Inspection_order_itemTable.Item_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_order_itemTable.Item_codeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_itemTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_itemTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' Same DBNull rule as the integer getters: an empty Create_date throws here.
                Return CType(Me(Me.m_Inspection_order_itemTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_itemTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_itemTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_itemTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_order_itemTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_itemTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_itemTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_itemTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Casts the stored cell back to DataState. A DBNull cell throws, so test
                ' IsData_stateColumnNull first.
                Return CType(Me(Me.m_Inspection_order_itemTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Inspection_order_itemTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True only when the cell holds DBNull; this is the guard the Integer getter above needs.
        ''' </summary>
        Public Function IsInspection_order_item_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Inspection_order_item_idColumn)
        End Function

        Public Function IsInspection_order_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Inspection_order_idColumn)
        End Function

        Public Function IsItem_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Item_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_itemTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull, the only way to empty this cell, since the Integer setter cannot take a
        ''' null.
        ''' </summary>
        Public Sub SetInspection_order_item_idColumnNull()
            Me(Me.m_Inspection_order_itemTable.Inspection_order_item_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_order_idColumnNull()
            Me(Me.m_Inspection_order_itemTable.Inspection_order_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_codeColumnNull()
            Me(Me.m_Inspection_order_itemTable.Item_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Inspection_order_itemTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the date; afterwards Create_date throws until a new value is set.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Inspection_order_itemTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Inspection_order_itemTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Inspection_order_itemTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Inspection_order_itemTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the state cell; IsData_stateColumnNull then returns True and the Data_state
        ''' getter throws.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Inspection_order_itemTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
