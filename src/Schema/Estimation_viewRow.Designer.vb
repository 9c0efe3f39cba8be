Namespace Schema

<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class Estimation_viewRow
	Inherits Global.System.Data.DataRow
	
	Private m_Estimation_viewTable As Estimation_viewTable
	
	Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
		MyBase.New(rb)
		Me.m_Estimation_viewTable = CType(Me.Table,Estimation_viewTable)
	End Sub
	
	Public Property Estimation_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_idColumn) = value
		End Set
	End Property
	
	Public Property Patient_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Patient_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Patient_idColumn) = value
		End Set
	End Property
	
	Public Property Estimation_date() As Date
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_dateColumn) = value
		End Set
	End Property
	
	Public Property Estimation_amount_total_at() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_amount_total_atColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_amount_total_atColumn) = value
		End Set
	End Property
	
	Public Property Estimation_amount_total_tax() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_amount_total_taxColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_amount_total_taxColumn) = value
		End Set
	End Property
	
	Public Property Estimation_amount_total() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_amount_totalColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_amount_totalColumn) = value
		End Set
	End Property
	
	Public Property Remarks() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.RemarksColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.RemarksColumn) = value
		End Set
	End Property
	
	Public Property Estimation_line_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_line_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_line_idColumn) = value
		End Set
	End Property
	
	Public Property Account_item_kbn() As Global.FENDAZA.Common.Enums.AccountItemKbn
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Account_item_kbnColumn),Global.FENDAZA.Common.Enums.AccountItemKbn)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Account_item_kbnColumn) = value
		End Set
	End Property
	
	Public Property Treatment_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Treatment_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Treatment_idColumn) = value
		End Set
	End Property
	
	Public Property Treatment_name() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Treatment_nameColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Treatment_nameColumn) = value
		End Set
	End Property
	
	Public Property Course_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Course_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Course_idColumn) = value
		End Set
	End Property
	
	Public Property Goods_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Goods_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Goods_idColumn) = value
		End Set
	End Property
	
	Public Property Goods_name() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Goods_nameColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Goods_nameColumn) = value
		End Set
	End Property
	
	Public Property Actions_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Actions_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Actions_idColumn) = value
		End Set
	End Property
	
	Public Property Actions_name() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Actions_nameColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Actions_nameColumn) = value
		End Set
	End Property
	
	Public Property Amount() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.AmountColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.AmountColumn) = value
		End Set
	End Property
	
	Public Property No_tax_flag() As Boolean
		Get
			Return CType(Me(Me.m_Estimation_viewTable.No_tax_flagColumn),Boolean)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.No_tax_flagColumn) = value
		End Set
	End Property
	
	Public Property Amount_before() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Amount_beforeColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Amount_beforeColumn) = value
		End Set
	End Property
	
	Public Property Discount_rate() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Discount_rateColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Discount_rateColumn) = value
		End Set
	End Property
	
	Public Property Discount_amount() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Discount_amountColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Discount_amountColumn) = value
		End Set
	End Property
	
	Public Property Discount_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Discount_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Discount_idColumn) = value
		End Set
	End Property
	
	Public Property Estimation_name() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_nameColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_nameColumn) = value
		End Set
	End Property
	
	Public Property Estimation_amount_deposit() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_amount_depositColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_amount_depositColumn) = value
		End Set
	End Property
	
	Public Property Staff1_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff1_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff1_idColumn) = value
		End Set
	End Property
	
	Public Property Staff2_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff2_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff2_idColumn) = value
		End Set
	End Property
	
	Public Property Staff_name1() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff_name1Column),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff_name1Column) = value
		End Set
	End Property
	
	Public Property Staff_name2() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff_name2Column),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff_name2Column) = value
		End Set
	End Property
	
	Public Property Staff_job_name1() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff_job_name1Column),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff_job_name1Column) = value
		End Set
	End Property
	
	Public Property Staff_job_name2() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Staff_job_name2Column),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Staff_job_name2Column) = value
		End Set
	End Property
	
	Public Property Estimation_expire() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_expireColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_expireColumn) = value
		End Set
	End Property
	
	Public Property Estimation_comment() As String
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Estimation_commentColumn),String)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Estimation_commentColumn) = value
		End Set
	End Property
	
	Public Property Quantity() As Decimal
		Get
			Return CType(Me(Me.m_Estimation_viewTable.QuantityColumn),Decimal)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.QuantityColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Estimation_viewTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Estimation_viewTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsEstimation_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_idColumn)
	End Function
	
	Public Function IsPatient_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Patient_idColumn)
	End Function
	
	Public Function IsEstimation_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_dateColumn)
	End Function
	
	Public Function IsEstimation_amount_total_atColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_amount_total_atColumn)
	End Function
	
	Public Function IsEstimation_amount_total_taxColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_amount_total_taxColumn)
	End Function
	
	Public Function IsEstimation_amount_totalColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_amount_totalColumn)
	End Function
	
	Public Function IsRemarksColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.RemarksColumn)
	End Function
	
	Public Function IsEstimation_line_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_line_idColumn)
	End Function
	
	Public Function IsAccount_item_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Account_item_kbnColumn)
	End Function
	
	Public Function IsTreatment_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Treatment_idColumn)
	End Function
	
	Public Function IsTreatment_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Treatment_nameColumn)
	End Function
	
	Public Function IsCourse_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Course_idColumn)
	End Function
	
	Public Function IsGoods_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Goods_idColumn)
	End Function
	
	Public Function IsGoods_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Goods_nameColumn)
	End Function
	
	Public Function IsActions_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Actions_idColumn)
	End Function
	
	Public Function IsActions_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Actions_nameColumn)
	End Function
	
	Public Function IsAmountColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.AmountColumn)
	End Function
	
	Public Function IsNo_tax_flagColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.No_tax_flagColumn)
	End Function
	
	Public Function IsAmount_beforeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Amount_beforeColumn)
	End Function
	
	Public Function IsDiscount_rateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Discount_rateColumn)
	End Function
	
	Public Function IsDiscount_amountColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Discount_amountColumn)
	End Function
	
	Public Function IsDiscount_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Discount_idColumn)
	End Function
	
	Public Function IsEstimation_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_nameColumn)
	End Function
	
	Public Function IsEstimation_amount_depositColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_amount_depositColumn)
	End Function
	
	Public Function IsStaff1_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff1_idColumn)
	End Function
	
	Public Function IsStaff2_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff2_idColumn)
	End Function
	
	Public Function IsStaff_name1ColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff_name1Column)
	End Function
	
	Public Function IsStaff_name2ColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff_name2Column)
	End Function
	
	Public Function IsStaff_job_name1ColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff_job_name1Column)
	End Function
	
	Public Function IsStaff_job_name2ColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Staff_job_name2Column)
	End Function
	
	Public Function IsEstimation_expireColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_expireColumn)
	End Function
	
	Public Function IsEstimation_commentColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Estimation_commentColumn)
	End Function
	
	Public Function IsQuantityColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.QuantityColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Estimation_viewTable.Data_stateColumn)
	End Function
	
	Public Sub SetEstimation_idColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetPatient_idColumnNull()
		Me(Me.m_Estimation_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_dateColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_amount_total_atColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_amount_total_atColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_amount_total_taxColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_amount_total_taxColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_amount_totalColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_amount_totalColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetRemarksColumnNull()
		Me(Me.m_Estimation_viewTable.RemarksColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_line_idColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_line_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetAccount_item_kbnColumnNull()
		Me(Me.m_Estimation_viewTable.Account_item_kbnColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetTreatment_idColumnNull()
		Me(Me.m_Estimation_viewTable.Treatment_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetTreatment_nameColumnNull()
		Me(Me.m_Estimation_viewTable.Treatment_nameColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCourse_idColumnNull()
		Me(Me.m_Estimation_viewTable.Course_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetGoods_idColumnNull()
		Me(Me.m_Estimation_viewTable.Goods_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetGoods_nameColumnNull()
		Me(Me.m_Estimation_viewTable.Goods_nameColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetActions_idColumnNull()
		Me(Me.m_Estimation_viewTable.Actions_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetActions_nameColumnNull()
		Me(Me.m_Estimation_viewTable.Actions_nameColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetAmountColumnNull()
		Me(Me.m_Estimation_viewTable.AmountColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetNo_tax_flagColumnNull()
		Me(Me.m_Estimation_viewTable.No_tax_flagColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetAmount_beforeColumnNull()
		Me(Me.m_Estimation_viewTable.Amount_beforeColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetDiscount_rateColumnNull()
		Me(Me.m_Estimation_viewTable.Discount_rateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetDiscount_amountColumnNull()
		Me(Me.m_Estimation_viewTable.Discount_amountColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetDiscount_idColumnNull()
		Me(Me.m_Estimation_viewTable.Discount_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_nameColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_nameColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_amount_depositColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_amount_depositColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff1_idColumnNull()
		Me(Me.m_Estimation_viewTable.Staff1_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff2_idColumnNull()
		Me(Me.m_Estimation_viewTable.Staff2_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff_name1ColumnNull()
		Me(Me.m_Estimation_viewTable.Staff_name1Column) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff_name2ColumnNull()
		Me(Me.m_Estimation_viewTable.Staff_name2Column) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff_job_name1ColumnNull()
		Me(Me.m_Estimation_viewTable.Staff_job_name1Column) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetStaff_job_name2ColumnNull()
		Me(Me.m_Estimation_viewTable.Staff_job_name2Column) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_expireColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_expireColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetEstimation_commentColumnNull()
		Me(Me.m_Estimation_viewTable.Estimation_commentColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetQuantityColumnNull()
		Me(Me.m_Estimation_viewTable.QuantityColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Estimation_viewTable.Base_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Estimation_viewTable.Create_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Estimation_viewTable.Create_user_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Estimation_viewTable.Update_dateColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Estimation_viewTable.Update_user_idColumn) = Global.System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Estimation_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
	End Sub
End Class

End Namespace
