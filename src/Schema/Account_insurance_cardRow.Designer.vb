Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_insurance_cardRow
	Inherits Global.System.Data.DataRow
	
	Private m_Account_insurance_cardTable As Account_insurance_cardTable
	
	Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
		MyBase.New(rb)
		Me.m_Account_insurance_cardTable = CType(Me.Table,Account_insurance_cardTable)
	End Sub
	
	Public Property Account_insurance_card_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Account_insurance_card_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Account_insurance_card_idColumn) = value
		End Set
	End Property
	
	Public Property Account_insurance_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Account_insurance_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Account_insurance_idColumn) = value
		End Set
	End Property
	
	Public Property Pay_date() As System.DateTime
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Pay_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Pay_dateColumn) = value
		End Set
	End Property
	
	Public Property Card_category_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Card_category_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Card_category_idColumn) = value
		End Set
	End Property
	
	Public Property Payment_type_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Payment_type_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Payment_type_idColumn) = value
		End Set
	End Property
	
	Public Property Amount_card() As Decimal
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Amount_cardColumn),Decimal)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Amount_cardColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As System.DateTime
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As System.DateTime
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Account_insurance_cardTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Account_insurance_cardTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsAccount_insurance_card_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Account_insurance_card_idColumn)
	End Function
	
	Public Function IsAccount_insurance_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Account_insurance_idColumn)
	End Function
	
	Public Function IsPay_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Pay_dateColumn)
	End Function
	
	Public Function IsCard_category_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Card_category_idColumn)
	End Function
	
	Public Function IsPayment_type_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Payment_type_idColumn)
	End Function
	
	Public Function IsAmount_cardColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Amount_cardColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Account_insurance_cardTable.Data_stateColumn)
	End Function
	
	Public Sub SetAccount_insurance_card_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Account_insurance_card_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetAccount_insurance_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Account_insurance_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetPay_dateColumnNull()
		Me(Me.m_Account_insurance_cardTable.Pay_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCard_category_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Card_category_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetPayment_type_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Payment_type_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetAmount_cardColumnNull()
		Me(Me.m_Account_insurance_cardTable.Amount_cardColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Base_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Account_insurance_cardTable.Create_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Create_user_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Account_insurance_cardTable.Update_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Account_insurance_cardTable.Update_user_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Account_insurance_cardTable.Data_stateColumn) = Global.System.Convert.DBNull
	End Sub
End Class

End Namespace
