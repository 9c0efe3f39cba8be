' Exposes six fixed column-name strings for a totals view through shared read-only properties on a
' class that cannot be instantiated. The first four strings also occur in the sibling account
' classes. The two reservation-price keys occur only here.
Namespace Columns
Public NotInheritable Class Account_total_view
	''' <summary>精算日</summary>
	Private Shared m_Pay_date As String = "Pay_date"
	''' <summary>会計単位ID</summary>
	Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Private Shared m_Amount_total_at_true As String = "Amount_total_at_true"
	''' <summary>本体計（真のみ）</summary>
	Private Shared m_Amount_total_true As String = "Amount_total_true"
	''' <summary>予約本体額（真のみ消費税込抜き）</summary>
	Private Shared m_Reservation_price_at_true As String = "Reservation_price_at_true"
	''' <summary>予約本体額（真のみ）</summary>
	Private Shared m_Reservation_price_true As String = "Reservation_price_true"

	''' <summary>
	''' Private, so callers reach the keys only through the shared properties.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>精算日</summary>
	Public Shared ReadOnly Property Pay_date() As String
		Get
			Return m_Pay_date
		End Get
	End Property
	''' <summary>会計単位ID</summary>
	Public Shared ReadOnly Property Accounting_unit_id() As String
		Get
			Return m_Accounting_unit_id
		End Get
	End Property
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Public Shared ReadOnly Property Amount_total_at_true() As String
		Get
			Return m_Amount_total_at_true
		End Get
	End Property
	''' <summary>本体計（真のみ）</summary>
	Public Shared ReadOnly Property Amount_total_true() As String
		Get
			Return m_Amount_total_true
		End Get
	End Property
	''' <summary>予約本体額（真のみ消費税込抜き）</summary>
	Public Shared ReadOnly Property Reservation_price_at_true() As String
		Get
			Return m_Reservation_price_at_true
		End Get
	End Property
	''' <summary>予約本体額（真のみ）</summary>
	Public Shared ReadOnly Property Reservation_price_true() As String
		Get
			' Differs from Reservation_price_at_true only by the missing _at, so the two are easy
			' to mix up in a literal. The properties keep them apart.
			Return m_Reservation_price_true
		End Get
	End Property
End Class
End Namespace
