Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_total_viewRow
    Inherits System.Data.DataRow

    Private m_Account_total_viewTable As Account_total_viewTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Account_total_viewTable = CType(Me.Table, Account_total_viewTable)
    End Sub

    Public Property Pay_date() As Date
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_total_viewTable.Pay_dateColumn) = value
        End Set
    End Property

    Public Property Accounting_unit_id() As String
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Accounting_unit_idColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_total_viewTable.Accounting_unit_idColumn) = value
        End Set
    End Property

    Public Property Amount_total_at_true() As Decimal
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Amount_total_at_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_total_viewTable.Amount_total_at_trueColumn) = value
        End Set
    End Property

    Public Property Amount_total_true() As Decimal
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Amount_total_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_total_viewTable.Amount_total_trueColumn) = value
        End Set
    End Property

    Public Property Reservation_price_at_true() As Decimal
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Reservation_price_at_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_total_viewTable.Reservation_price_at_trueColumn) = value
        End Set
    End Property

    Public Property Reservation_price_true() As Decimal
        Get
            Return CType(Me(Me.m_Account_total_viewTable.Reservation_price_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_total_viewTable.Reservation_price_trueColumn) = value
        End Set
    End Property

    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Pay_dateColumn)
    End Function

    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Accounting_unit_idColumn)
    End Function

    Public Function IsAmount_total_at_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Amount_total_at_trueColumn)
    End Function

    Public Function IsAmount_total_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Amount_total_trueColumn)
    End Function

    Public Function IsReservation_price_at_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Reservation_price_at_trueColumn)
    End Function

    Public Function IsReservation_price_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_total_viewTable.Reservation_price_trueColumn)
    End Function

    Public Sub SetPay_dateColumnNull()
        Me(Me.m_Account_total_viewTable.Pay_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.m_Account_total_viewTable.Accounting_unit_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmount_total_at_trueColumnNull()
        Me(Me.m_Account_total_viewTable.Amount_total_at_trueColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmount_total_trueColumnNull()
        Me(Me.m_Account_total_viewTable.Amount_total_trueColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_price_at_trueColumnNull()
        Me(Me.m_Account_total_viewTable.Reservation_price_at_trueColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_price_trueColumnNull()
        Me(Me.m_Account_total_viewTable.Reservation_price_trueColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
