' Exposes one stock history record as typed properties over the base DataRow indexer, using
' DataColumn objects from the owning Stock_historyTable cached at construction. Getters cast
' straight to the property type and throw on DBNull, so the IsXxxColumnNull tests must come before
' any read of a column that may be empty. SetXxxColumnNull is the only way to store a null. The
' quantity is a Decimal and the direction an enum, and both are stored as given, with no range or
' sign check.
Namespace Schema

''' <summary>
''' When stepping in the debugger, every member of this class is passed over and control returns to
''' the caller.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Stock_historyRow
    Inherits Global.System.Data.DataRow
    ''' <summary>
    ''' Owner table, assigned once in the constructor; every property and null helper reads its
    ''' column from it.
    ''' </summary>
    Private m_Stock_historyTable As Stock_historyTable

    ''' <summary>
    ''' Only System.Data can create a DataRowBuilder, so these rows come from the owning table
    ''' rather than from a direct New.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The cast throws if the row's table is not a Stock_historyTable.
        Me.m_Stock_historyTable = CType(Me.Table, Stock_historyTable)
    End Sub

    Public Property Stock_history_id() As Integer
        Get
            Return CType(Me(Me.m_Stock_historyTable.Stock_history_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Stock_history_idColumn) = value
        End Set
    End Property

    Public Property Goods_id() As Integer
        Get
            Return CType(Me(Me.m_Stock_historyTable.Goods_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Goods_idColumn) = value
        End Set
    End Property

    Public Property Inout_date() As Date
        Get
            Return CType(Me(Me.m_Stock_historyTable.Inout_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Stock_historyTable.Inout_dateColumn) = value
        End Set
    End Property

    Public Property Inout_kbn() As Global.FENDAZA.Common.Enums.InoutKbn
        Get
            ' CType to InoutKbn does not check that the stored number names a member, so an
            ' out-of-range value reads back without error.
            Return CType(Me(Me.m_Stock_historyTable.Inout_kbnColumn), Global.FENDAZA.Common.Enums.InoutKbn)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.InoutKbn)
            Me(Me.m_Stock_historyTable.Inout_kbnColumn) = value
        End Set
    End Property

    Public Property Order_count() As Decimal
        Get
            ' Decimal keeps fractional counts exactly. DBNull throws here rather than giving 0,
            ' and nothing in the row ties the sign of the count to Inout_kbn.
            Return CType(Me(Me.m_Stock_historyTable.Order_countColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Stock_historyTable.Order_countColumn) = value
        End Set
    End Property

    Public Property Reason() As String
        Get
            ' Empty text and a null Reason are separate states; only IsReasonColumnNull tells them
            ' apart, since the getter throws on the null.
            Return CType(Me(Me.m_Stock_historyTable.ReasonColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Stock_historyTable.ReasonColumn) = value
        End Set
    End Property

    Public Property Account_line_id() As Integer
        Get
            ' Account_line_id is a plain integer; the row checks no relation to another table.
            Return CType(Me(Me.m_Stock_historyTable.Account_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Account_line_idColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Stock_historyTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Stock_historyTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Stock_historyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Stock_historyTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Stock_historyTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Stock_historyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Stock_historyTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Stock_historyTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            ' Data_state is a stored column, separate from DataRow.RowState, and is cast without a
            ' range check.
            Return CType(Me(Me.m_Stock_historyTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Stock_historyTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsStock_history_idColumnNull() As Boolean
        ' Returns True only for DBNull, the case in which Stock_history_id would throw; for
        ' example, a new row with no default for that column reads True until an id is assigned.
        Return Me.IsNull(Me.m_Stock_historyTable.Stock_history_idColumn)
    End Function

    Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Goods_idColumn)
    End Function

    Public Function IsInout_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Inout_dateColumn)
    End Function

    Public Function IsInout_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Inout_kbnColumn)
    End Function

    Public Function IsOrder_countColumnNull() As Boolean
        ' For example, after Order_count = 2.5D this returns False and Order_count reads 2.5;
        ' after SetOrder_countColumnNull it returns True and the getter throws.
        Return Me.IsNull(Me.m_Stock_historyTable.Order_countColumn)
    End Function

    Public Function IsReasonColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.ReasonColumn)
    End Function

    Public Function IsAccount_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Account_line_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Stock_historyTable.Data_stateColumn)
    End Function

    Public Sub SetStock_history_idColumnNull()
        ' Writing DBNull goes through the indexer like the setters, so it raises column-change
        ' events and marks an Unchanged row Modified; a column that forbids nulls rejects it.
        Me(Me.m_Stock_historyTable.Stock_history_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetGoods_idColumnNull()
        Me(Me.m_Stock_historyTable.Goods_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInout_dateColumnNull()
        Me(Me.m_Stock_historyTable.Inout_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInout_kbnColumnNull()
        Me(Me.m_Stock_historyTable.Inout_kbnColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOrder_countColumnNull()
        Me(Me.m_Stock_historyTable.Order_countColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetReasonColumnNull()
        Me(Me.m_Stock_historyTable.ReasonColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_line_idColumnNull()
        Me(Me.m_Stock_historyTable.Account_line_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Stock_historyTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Stock_historyTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Stock_historyTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Stock_historyTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Stock_historyTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clearing Data_state changes RowState only through that usual Modified marking, not to
        ' any state named by the enum.
        Me(Me.m_Stock_historyTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
