' Extends Models.Account_total_view with constructors that fill its pay date, accounting unit and
' four Decimal totals, either from values or from a Schema Account_total_viewRow, storing each as
' given.
Option Explicit On

Imports System

Namespace Business
    Public Class Account_total_view
        Inherits Models.Account_total_view
        Public Sub New()
            MyBase.New()
            InitializeClass()
        End Sub

#Region "Generate from Row"
        Public Sub New(ByVal pay_date As Date _
            , ByVal accounting_unit_id As String _
            , ByVal amount_total_at_true As Decimal _
            , ByVal amount_total_true As Decimal _
            , ByVal reservation_price_at_true As Decimal _
            , ByVal reservation_price_true As Decimal _
)
            Me.Pay_date = pay_date
            ' Accounting_unit_id is a String here, whereas Account_search_view and Account_view
            ' take it as an Integer. Joining those records on this id needs an explicit
            ' conversion.
            Me.Accounting_unit_id = accounting_unit_id
            Me.Amount_total_at_true = amount_total_at_true
            Me.Amount_total_true = amount_total_true
            Me.Reservation_price_at_true = reservation_price_at_true
            Me.Reservation_price_true = reservation_price_true
        End Sub
#End Region

#Region "Generate from RowBase"
        Public Sub New(ByVal row As FENDAZA.Schema.Account_total_viewRow)
            Pay_date = row.Pay_date
            Accounting_unit_id = row.Accounting_unit_id
            Amount_total_at_true = row.Amount_total_at_true
            Amount_total_true = row.Amount_total_true
            Reservation_price_at_true = row.Reservation_price_at_true
            Reservation_price_true = row.Reservation_price_true
        End Sub
#End Region
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
