Namespace Schema
	
	<System.Diagnostics.DebuggerStepThrough()>
	Public Class Datsumo_karte_sumRow
		Inherits System.Data.DataRow
		
		Private m_Datsumo_karte_sumTable As Datsumo_karte_sumTable
		
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.m_Datsumo_karte_sumTable = CType(Me.Table,Datsumo_karte_sumTable)
		End Sub
		
		Public Property Datsumo_karte_sum_id() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Datsumo_karte_sum_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Datsumo_karte_sum_idColumn) = value
			End Set
		End Property
		
		Public Property Patient_no() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Patient_noColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Patient_noColumn) = value
			End Set
		End Property
		
		Public Property Bui() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.BuiColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.BuiColumn) = value
			End Set
		End Property
		
		Public Property Hihu_shikkan() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkanColumn),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkanColumn) = value
			End Set
		End Property
		
		Public Property Hihu_shikkan_memo() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkan_memoColumn),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkan_memoColumn) = value
			End Set
		End Property
		
		Public Property Hihu_ijo() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Hihu_ijoColumn),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Hihu_ijoColumn) = value
			End Set
		End Property
		
		Public Property Hihu_ijo_memo() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Hihu_ijo_memoColumn),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Hihu_ijo_memoColumn) = value
			End Set
		End Property
		
		Public Property Ke_hutosa_5() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_5Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_5Column) = value
			End Set
		End Property
		
		Public Property Ke_hutosa_4() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_4Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_4Column) = value
			End Set
		End Property
		
		Public Property Ke_hutosa_3() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_3Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_3Column) = value
			End Set
		End Property
		
		Public Property Ke_hutosa_2() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_2Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_2Column) = value
			End Set
		End Property
		
		Public Property Ke_hutosa_1() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_1Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_1Column) = value
			End Set
		End Property
		
		Public Property Ke_mitsudo_5() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_5Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_5Column) = value
			End Set
		End Property
		
		Public Property Ke_mitsudo_4() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_4Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_4Column) = value
			End Set
		End Property
		
		Public Property Ke_mitsudo_3() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_3Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_3Column) = value
			End Set
		End Property
		
		Public Property Ke_mitsudo_2() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_2Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_2Column) = value
			End Set
		End Property
		
		Public Property Ke_mitsudo_1() As String
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_1Column),String)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_1Column) = value
			End Set
		End Property
		
		Public Property Base_id() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Base_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Base_idColumn) = value
			End Set
		End Property
		
		Public Property Create_date() As Date
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Create_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Create_dateColumn) = value
			End Set
		End Property
		
		Public Property Create_user_id() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Create_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Create_user_idColumn) = value
			End Set
		End Property
		
		Public Property Update_date() As Date
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Update_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Update_dateColumn) = value
			End Set
		End Property
		
		Public Property Update_user_id() As Integer
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Update_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Update_user_idColumn) = value
			End Set
		End Property
		
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get 
				Return CType(Me(Me.m_Datsumo_karte_sumTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
			End Get
			Set
				Me(Me.m_Datsumo_karte_sumTable.Data_stateColumn) = value
			End Set
		End Property
		
		Public Function IsDatsumo_karte_sum_idColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Datsumo_karte_sum_idColumn)
		End Function
		
		Public Function IsPatient_noColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Patient_noColumn)
		End Function
		
		Public Function IsBuiColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.BuiColumn)
		End Function
		
		Public Function IsHihu_shikkanColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Hihu_shikkanColumn)
		End Function
		
		Public Function IsHihu_shikkan_memoColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Hihu_shikkan_memoColumn)
		End Function
		
		Public Function IsHihu_ijoColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Hihu_ijoColumn)
		End Function
		
		Public Function IsHihu_ijo_memoColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Hihu_ijo_memoColumn)
		End Function
		
		Public Function IsKe_hutosa_5ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_hutosa_5Column)
		End Function
		
		Public Function IsKe_hutosa_4ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_hutosa_4Column)
		End Function
		
		Public Function IsKe_hutosa_3ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_hutosa_3Column)
		End Function
		
		Public Function IsKe_hutosa_2ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_hutosa_2Column)
		End Function
		
		Public Function IsKe_hutosa_1ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_hutosa_1Column)
		End Function
		
		Public Function IsKe_mitsudo_5ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_5Column)
		End Function
		
		Public Function IsKe_mitsudo_4ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_4Column)
		End Function
		
		Public Function IsKe_mitsudo_3ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_3Column)
		End Function
		
		Public Function IsKe_mitsudo_2ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_2Column)
		End Function
		
		Public Function IsKe_mitsudo_1ColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_1Column)
		End Function
		
		Public Function IsBase_idColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Base_idColumn)
		End Function
		
		Public Function IsCreate_dateColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Create_dateColumn)
		End Function
		
		Public Function IsCreate_user_idColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Create_user_idColumn)
		End Function
		
		Public Function IsUpdate_dateColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Update_dateColumn)
		End Function
		
		Public Function IsUpdate_user_idColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Update_user_idColumn)
		End Function
		
		Public Function IsData_stateColumnNull() As Boolean 
			Return Me.IsNull(Me.m_Datsumo_karte_sumTable.Data_stateColumn)
		End Function
		
		Public Sub SetDatsumo_karte_sum_idColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Datsumo_karte_sum_idColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetPatient_noColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Patient_noColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetBuiColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.BuiColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetHihu_shikkanColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkanColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetHihu_shikkan_memoColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Hihu_shikkan_memoColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetHihu_ijoColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Hihu_ijoColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetHihu_ijo_memoColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Hihu_ijo_memoColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_hutosa_5ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_5Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_hutosa_4ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_4Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_hutosa_3ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_3Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_hutosa_2ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_2Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_hutosa_1ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_hutosa_1Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_mitsudo_5ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_5Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_mitsudo_4ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_4Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_mitsudo_3ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_3Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_mitsudo_2ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_2Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetKe_mitsudo_1ColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Ke_mitsudo_1Column) = System.Convert.DBNull
		End Sub
		
		Public Sub SetBase_idColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Base_idColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetCreate_dateColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetCreate_user_idColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetUpdate_dateColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetUpdate_user_idColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		
		Public Sub SetData_stateColumnNull() 
			Me(Me.m_Datsumo_karte_sumTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class
	
End Namespace
