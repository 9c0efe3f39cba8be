Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Rece_yj_convertRow
	Inherits System.Data.DataRow
	
	Private m_Rece_yj_convertTable As Rece_yj_convertTable
	
	Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
		MyBase.New(rb)
		Me.m_Rece_yj_convertTable = CType(Me.Table,Rece_yj_convertTable)
	End Sub
	
	Public Property Rece_yj_convert_id() As Integer
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Rece_yj_convert_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Rece_yj_convert_idColumn) = value
		End Set
	End Property
	
	Public Property Hot9_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Hot9_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Hot9_codeColumn) = value
		End Set
	End Property
	
	Public Property Hot7_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Hot7_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Hot7_codeColumn) = value
		End Set
	End Property
	
	Public Property Company_no() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Company_noColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Company_noColumn) = value
		End Set
	End Property
	
	Public Property Prepare_no() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Prepare_noColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Prepare_noColumn) = value
		End Set
	End Property
	
	Public Property Logistical_no() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Logistical_noColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Logistical_noColumn) = value
		End Set
	End Property
	
	Public Property Jan_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Jan_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Jan_codeColumn) = value
		End Set
	End Property
	
	Public Property Yakkakizyun_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Yakkakizyun_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Yakkakizyun_codeColumn) = value
		End Set
	End Property
	
	Public Property Yj_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Yj_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Yj_codeColumn) = value
		End Set
	End Property
	
	Public Property Drug_code() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Drug_codeColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Drug_codeColumn) = value
		End Set
	End Property
	
	Public Property Drug_code_2() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Drug_code_2Column),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Drug_code_2Column) = value
		End Set
	End Property
	
	Public Property Notice_name() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Notice_nameColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Notice_nameColumn) = value
		End Set
	End Property
	
	Public Property Sales_name() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Sales_nameColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Sales_nameColumn) = value
		End Set
	End Property
	
	Public Property Rece_name() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Rece_nameColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Rece_nameColumn) = value
		End Set
	End Property
	
	Public Property Unit() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.UnitColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.UnitColumn) = value
		End Set
	End Property
	
	Public Property Packing_form() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Packing_formColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Packing_formColumn) = value
		End Set
	End Property
	
	Public Property Packing_num() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Packing_numColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Packing_numColumn) = value
		End Set
	End Property
	
	Public Property Packing_unit() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Packing_unitColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Packing_unitColumn) = value
		End Set
	End Property
	
	Public Property Packing_quantity() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Packing_quantityColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Packing_quantityColumn) = value
		End Set
	End Property
	
	Public Property Packing_volume_unit() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Packing_volume_unitColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Packing_volume_unitColumn) = value
		End Set
	End Property
	
	Public Property Zaikei() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.ZaikeiColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.ZaikeiColumn) = value
		End Set
	End Property
	
	Public Property Manufacturer() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.ManufacturerColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.ManufacturerColumn) = value
		End Set
	End Property
	
	Public Property Sales_company() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Sales_companyColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Sales_companyColumn) = value
		End Set
	End Property
	
	Public Property Record_kbn() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Record_kbnColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Record_kbnColumn) = value
		End Set
	End Property
	
	Public Property Master_update_date() As String
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Master_update_dateColumn),String)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Master_update_dateColumn) = value
		End Set
	End Property
	
	Public Property Start_date() As Date
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Start_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Start_dateColumn) = value
		End Set
	End Property
	
	Public Property End_date() As Date
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.End_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.End_dateColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Rece_yj_convertTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
		Get
			Return CType(CType(Me(Me.m_Rece_yj_convertTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Rece_yj_convertTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsRece_yj_convert_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Rece_yj_convert_idColumn)
	End Function
	
	Public Function IsHot9_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Hot9_codeColumn)
	End Function
	
	Public Function IsHot7_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Hot7_codeColumn)
	End Function
	
	Public Function IsCompany_noColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Company_noColumn)
	End Function
	
	Public Function IsPrepare_noColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Prepare_noColumn)
	End Function
	
	Public Function IsLogistical_noColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Logistical_noColumn)
	End Function
	
	Public Function IsJan_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Jan_codeColumn)
	End Function
	
	Public Function IsYakkakizyun_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Yakkakizyun_codeColumn)
	End Function
	
	Public Function IsYj_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Yj_codeColumn)
	End Function
	
	Public Function IsDrug_codeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Drug_codeColumn)
	End Function
	
	Public Function IsDrug_code_2ColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Drug_code_2Column)
	End Function
	
	Public Function IsNotice_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Notice_nameColumn)
	End Function
	
	Public Function IsSales_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Sales_nameColumn)
	End Function
	
	Public Function IsRece_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Rece_nameColumn)
	End Function
	
	Public Function IsUnitColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.UnitColumn)
	End Function
	
	Public Function IsPacking_formColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Packing_formColumn)
	End Function
	
	Public Function IsPacking_numColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Packing_numColumn)
	End Function
	
	Public Function IsPacking_unitColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Packing_unitColumn)
	End Function
	
	Public Function IsPacking_quantityColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Packing_quantityColumn)
	End Function
	
	Public Function IsPacking_volume_unitColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Packing_volume_unitColumn)
	End Function
	
	Public Function IsZaikeiColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.ZaikeiColumn)
	End Function
	
	Public Function IsManufacturerColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.ManufacturerColumn)
	End Function
	
	Public Function IsSales_companyColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Sales_companyColumn)
	End Function
	
	Public Function IsRecord_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Record_kbnColumn)
	End Function
	
	Public Function IsMaster_update_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Master_update_dateColumn)
	End Function
	
	Public Function IsStart_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Start_dateColumn)
	End Function
	
	Public Function IsEnd_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.End_dateColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Rece_yj_convertTable.Data_stateColumn)
	End Function
	
	Public Sub SetRece_yj_convert_idColumnNull()
		Me(Me.m_Rece_yj_convertTable.Rece_yj_convert_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetHot9_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Hot9_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetHot7_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Hot7_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCompany_noColumnNull()
		Me(Me.m_Rece_yj_convertTable.Company_noColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPrepare_noColumnNull()
		Me(Me.m_Rece_yj_convertTable.Prepare_noColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetLogistical_noColumnNull()
		Me(Me.m_Rece_yj_convertTable.Logistical_noColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetJan_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Jan_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetYakkakizyun_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Yakkakizyun_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetYj_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Yj_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDrug_codeColumnNull()
		Me(Me.m_Rece_yj_convertTable.Drug_codeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDrug_code_2ColumnNull()
		Me(Me.m_Rece_yj_convertTable.Drug_code_2Column) = System.Convert.DBNull
	End Sub
	
	Public Sub SetNotice_nameColumnNull()
		Me(Me.m_Rece_yj_convertTable.Notice_nameColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetSales_nameColumnNull()
		Me(Me.m_Rece_yj_convertTable.Sales_nameColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetRece_nameColumnNull()
		Me(Me.m_Rece_yj_convertTable.Rece_nameColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUnitColumnNull()
		Me(Me.m_Rece_yj_convertTable.UnitColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPacking_formColumnNull()
		Me(Me.m_Rece_yj_convertTable.Packing_formColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPacking_numColumnNull()
		Me(Me.m_Rece_yj_convertTable.Packing_numColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPacking_unitColumnNull()
		Me(Me.m_Rece_yj_convertTable.Packing_unitColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPacking_quantityColumnNull()
		Me(Me.m_Rece_yj_convertTable.Packing_quantityColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPacking_volume_unitColumnNull()
		Me(Me.m_Rece_yj_convertTable.Packing_volume_unitColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetZaikeiColumnNull()
		Me(Me.m_Rece_yj_convertTable.ZaikeiColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetManufacturerColumnNull()
		Me(Me.m_Rece_yj_convertTable.ManufacturerColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetSales_companyColumnNull()
		Me(Me.m_Rece_yj_convertTable.Sales_companyColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetRecord_kbnColumnNull()
		Me(Me.m_Rece_yj_convertTable.Record_kbnColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetMaster_update_dateColumnNull()
		Me(Me.m_Rece_yj_convertTable.Master_update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetStart_dateColumnNull()
		Me(Me.m_Rece_yj_convertTable.Start_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetEnd_dateColumnNull()
		Me(Me.m_Rece_yj_convertTable.End_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Rece_yj_convertTable.Base_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Rece_yj_convertTable.Create_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Rece_yj_convertTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Rece_yj_convertTable.Update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Rece_yj_convertTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Rece_yj_convertTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class
End Namespace
