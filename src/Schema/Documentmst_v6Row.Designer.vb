Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema


<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Documentmst_v6Row
	Inherits DataRow
	
	Private m_Documentmst_v6Table As Documentmst_v6Table
	
	Friend Sub New(ByVal rb As DataRowBuilder)
		MyBase.New(rb)
		Me.m_Documentmst_v6Table = CType(Me.Table,Documentmst_v6Table)
	End Sub
	
	Public Property Document_type() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Document_typeColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Document_typeColumn) = value
		End Set
	End Property
	
	Public Property Document_seq() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Document_seqColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Document_seqColumn) = value
		End Set
	End Property
	
	Public Property Document_name() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Document_nameColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Document_nameColumn) = value
		End Set
	End Property
	
	Public Property Insurance_flg() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Insurance_flgColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Insurance_flgColumn) = value
		End Set
	End Property
	
	Public Property Dentistry_kbn() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Dentistry_kbnColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Dentistry_kbnColumn) = value
		End Set
	End Property
	
	Public Property Remark_only_flg() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Remark_only_flgColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Remark_only_flgColumn) = value
		End Set
	End Property
	
	Public Property Karte_kbn() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Karte_kbnColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Karte_kbnColumn) = value
		End Set
	End Property
	
	Public Property Karte_color() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Karte_colorColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Karte_colorColumn) = value
		End Set
	End Property
	
	Public Property Type_name() As String
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Type_nameColumn),String)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Type_nameColumn) = value
		End Set
	End Property
	
	Public Property Karte_type() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Karte_typeColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Karte_typeColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Documentmst_v6Table.Data_stateColumn),FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Documentmst_v6Table.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsDocument_typeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Document_typeColumn)
	End Function
	
	Public Function IsDocument_seqColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Document_seqColumn)
	End Function
	
	Public Function IsDocument_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Document_nameColumn)
	End Function
	
	Public Function IsInsurance_flgColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Insurance_flgColumn)
	End Function
	
	Public Function IsDentistry_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Dentistry_kbnColumn)
	End Function
	
	Public Function IsRemark_only_flgColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Remark_only_flgColumn)
	End Function
	
	Public Function IsKarte_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Karte_kbnColumn)
	End Function
	
	Public Function IsKarte_colorColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Karte_colorColumn)
	End Function
	
	Public Function IsType_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Type_nameColumn)
	End Function
	
	Public Function IsKarte_typeColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Karte_typeColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Documentmst_v6Table.Data_stateColumn)
	End Function
	
	Public Sub SetDocument_typeColumnNull()
		Me(Me.m_Documentmst_v6Table.Document_typeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDocument_seqColumnNull()
		Me(Me.m_Documentmst_v6Table.Document_seqColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDocument_nameColumnNull()
		Me(Me.m_Documentmst_v6Table.Document_nameColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetInsurance_flgColumnNull()
		Me(Me.m_Documentmst_v6Table.Insurance_flgColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDentistry_kbnColumnNull()
		Me(Me.m_Documentmst_v6Table.Dentistry_kbnColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetRemark_only_flgColumnNull()
		Me(Me.m_Documentmst_v6Table.Remark_only_flgColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetKarte_kbnColumnNull()
		Me(Me.m_Documentmst_v6Table.Karte_kbnColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetKarte_colorColumnNull()
		Me(Me.m_Documentmst_v6Table.Karte_colorColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetType_nameColumnNull()
		Me(Me.m_Documentmst_v6Table.Type_nameColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetKarte_typeColumnNull()
		Me(Me.m_Documentmst_v6Table.Karte_typeColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Documentmst_v6Table.Base_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Documentmst_v6Table.Create_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Documentmst_v6Table.Create_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Documentmst_v6Table.Update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Documentmst_v6Table.Update_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Documentmst_v6Table.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class

End Namespace
