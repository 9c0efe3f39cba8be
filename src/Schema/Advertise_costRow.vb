' Gives typed access to one row of an advertise-cost table, holding one cost amount keyed by
' advertise, month and server info plus audit columns. Each property reads or writes one column
' through the DataRow indexer using the DataColumn objects of the Advertise_costTable cached at
' construction. The IsXxxColumnNull and SetXxxColumnNull pairs test or store DBNull. Getters throw
' on DBNull, so a caller checks the matching IsXxxColumnNull before reading.
Namespace Schema

''' <summary>
''' The debugger steps over these accessor bodies rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Advertise_costRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' This is the owning table, cast once in the constructor. Every accessor reads its column
    ''' objects from it.
    ''' </summary>
    Private m_Advertise_costTable As Advertise_costTable

    ''' <summary>
    ''' Only code in this assembly can call this constructor; the DataTable supplies the builder
    ''' when it creates a row.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This throws InvalidCastException if the row's table is not an Advertise_costTable. It
        ' must run before any accessor, or they would all dereference Nothing.
        m_Advertise_costTable = CType(Me.Table, Advertise_costTable)
    End Sub

    Public Property Advertise_cost_id() As Integer
        Get
            ' Unboxing DBNull to Integer throws InvalidCastException, so a row whose id is still
            ' unset must be checked with IsAdvertise_cost_idColumnNull.
            Return CType(Me(Me.m_Advertise_costTable.Advertise_cost_idColumn), Integer)
        End Get
        Set
            ' The write goes through the DataRow indexer, so the table's change events,
            ' constraints and RowState tracking all apply.
            Me(Me.m_Advertise_costTable.Advertise_cost_idColumn) = value
        End Set
    End Property

    Public Property Advertise_id() As Integer
        Get
            Return CType(Me(Me.m_Advertise_costTable.Advertise_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Advertise_idColumn) = value
        End Set
    End Property

    Public Property Month() As [String]
        Get
            ' The month is kept as free text. No date parsing or format check happens here, so any
            ' string the column accepts comes back unchanged.
            Return CType(Me(Me.m_Advertise_costTable.MonthColumn), [String])
        End Get
        Set
            Me(Me.m_Advertise_costTable.MonthColumn) = value
        End Set
    End Property

    Public Property Server_info_id() As Integer
        Get
            Return CType(Me(Me.m_Advertise_costTable.Server_info_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Server_info_idColumn) = value
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            ' Decimal keeps currency amounts exact, for example 19.99 times 3 gives exactly 59.97.
            Return CType(Me(Me.m_Advertise_costTable.AmountColumn), Decimal)
        End Get
        Set
            Me(Me.m_Advertise_costTable.AmountColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Advertise_costTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Advertise_costTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Advertise_costTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Advertise_costTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Advertise_costTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' CType to DataState converts the stored value without checking that it is a defined
            ' enum member.
            Return CType(Me(Me.m_Advertise_costTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Advertise_costTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAdvertise_cost_idColumnNull() As Boolean
        ' DataRow.IsNull returns True for DBNull; call this before reading Advertise_cost_id,
        ' whose getter throws on null.
        Return Me.IsNull(Me.m_Advertise_costTable.Advertise_cost_idColumn)
    End Function

    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Advertise_idColumn)
    End Function

    Public Function IsMonthColumnNull() As Boolean
        ' A null month can only be detected here, because the Month getter throws on DBNull rather
        ' than returning Nothing.
        Return Me.IsNull(Me.m_Advertise_costTable.MonthColumn)
    End Function

    Public Function IsServer_info_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Server_info_idColumn)
    End Function

    Public Function IsAmountColumnNull() As Boolean
        ' A Decimal cannot carry null, so an unset amount is distinguishable from zero only by
        ' this check.
        Return Me.IsNull(Me.m_Advertise_costTable.AmountColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Advertise_costTable.Data_stateColumn)
    End Function

    Public Sub SetAdvertise_cost_idColumnNull()
        ' Convert.DBNull is DBNull.Value. After this call IsAdvertise_cost_idColumnNull returns
        ' True, and the property getter throws until a new value is set.
        Me(Me.m_Advertise_costTable.Advertise_cost_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAdvertise_idColumnNull()
        Me(Me.m_Advertise_costTable.Advertise_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMonthColumnNull()
        Me(Me.m_Advertise_costTable.MonthColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetServer_info_idColumnNull()
        Me(Me.m_Advertise_costTable.Server_info_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmountColumnNull()
        ' This clears the amount, leaving it null rather than 0, so sums that read Amount must
        ' skip rows flagged by IsAmountColumnNull.
        Me(Me.m_Advertise_costTable.AmountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Advertise_costTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Advertise_costTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Advertise_costTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Advertise_costTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Advertise_costTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Each column in this row has a matching clear method; this one nulls Data_state through
        ' the indexer.
        Me(Me.m_Advertise_costTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
