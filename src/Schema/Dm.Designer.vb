Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Dm_controlRow
	Inherits DataRow
	
	Private m_Dm_controlTable As Dm_controlTable
	
	Friend Sub New(ByVal rb As DataRowBuilder)
		MyBase.New(rb)
		Me.m_Dm_controlTable = CType(Me.Table,Dm_controlTable)
	End Sub
	
	Public Property Dm_control_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_controlTable.Dm_control_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Dm_control_idColumn) = value
		End Set
	End Property
	
	Public Property Print_date() As Date
		Get
			Return CType(Me(Me.m_Dm_controlTable.Print_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Print_dateColumn) = value
		End Set
	End Property
	
	Public Property Title() As String
		Get
			Return CType(Me(Me.m_Dm_controlTable.TitleColumn),String)
		End Get
		Set
			Me(Me.m_Dm_controlTable.TitleColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_controlTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Dm_controlTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_controlTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Dm_controlTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_controlTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Dm_controlTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Dm_controlTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsDm_control_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Dm_control_idColumn)
	End Function
	
	Public Function IsPrint_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Print_dateColumn)
	End Function
	
	Public Function IsTitleColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.TitleColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_controlTable.Data_stateColumn)
	End Function
	
	Public Sub SetDm_control_idColumnNull()
		Me(Me.m_Dm_controlTable.Dm_control_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPrint_dateColumnNull()
		Me(Me.m_Dm_controlTable.Print_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetTitleColumnNull()
		Me(Me.m_Dm_controlTable.TitleColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Dm_controlTable.Base_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Dm_controlTable.Create_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Dm_controlTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Dm_controlTable.Update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Dm_controlTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Dm_controlTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Dm_react_viewRow
	Inherits DataRow
	
	Private m_Dm_react_viewTable As Dm_react_viewTable
	
	Friend Sub New(ByVal rb As DataRowBuilder)
		MyBase.New(rb)
		Me.m_Dm_react_viewTable = CType(Me.Table,Dm_react_viewTable)
	End Sub
	
	Public Property Dm_react_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Dm_react_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Dm_react_idColumn) = value
		End Set
	End Property
	
	Public Property Dm_control_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Dm_control_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Dm_control_idColumn) = value
		End Set
	End Property
	
	Public Property Print_date() As Date
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Print_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Print_dateColumn) = value
		End Set
	End Property
	
	Public Property Title() As String
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.TitleColumn),String)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.TitleColumn) = value
		End Set
	End Property
	
	Public Property Patient_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Patient_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Patient_idColumn) = value
		End Set
	End Property
	
	Public Property Dm_react_kbn() As FENDAZA.Common.Enums.DmReactKbn
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Dm_react_kbnColumn),FENDAZA.Common.Enums.DmReactKbn)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Dm_react_kbnColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Dm_react_viewTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Dm_react_viewTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsDm_react_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Dm_react_idColumn)
	End Function
	
	Public Function IsDm_control_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Dm_control_idColumn)
	End Function
	
	Public Function IsPrint_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Print_dateColumn)
	End Function
	
	Public Function IsTitleColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.TitleColumn)
	End Function
	
	Public Function IsPatient_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Patient_idColumn)
	End Function
	
	Public Function IsDm_react_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Dm_react_kbnColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_react_viewTable.Data_stateColumn)
	End Function
	
	Public Sub SetDm_react_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Dm_react_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDm_control_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Dm_control_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPrint_dateColumnNull()
		Me(Me.m_Dm_react_viewTable.Print_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetTitleColumnNull()
		Me(Me.m_Dm_react_viewTable.TitleColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPatient_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Patient_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDm_react_kbnColumnNull()
		Me(Me.m_Dm_react_viewTable.Dm_react_kbnColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Base_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Dm_react_viewTable.Create_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Dm_react_viewTable.Update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Dm_react_viewTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Dm_react_viewTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Dm_reactRow
	Inherits DataRow
	
	Private m_Dm_reactTable As Dm_reactTable
	
	Friend Sub New(ByVal rb As DataRowBuilder)
		MyBase.New(rb)
		Me.m_Dm_reactTable = CType(Me.Table,Dm_reactTable)
	End Sub
	
	Public Property Dm_react_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Dm_react_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Dm_react_idColumn) = value
		End Set
	End Property
	
	Public Property Dm_control_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Dm_control_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Dm_control_idColumn) = value
		End Set
	End Property
	
	Public Property Patient_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Patient_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Patient_idColumn) = value
		End Set
	End Property
	
	Public Property Dm_react_kbn() As FENDAZA.Common.Enums.DmReactKbn
		Get
			Return CType(Me(Me.m_Dm_reactTable.Dm_react_kbnColumn),FENDAZA.Common.Enums.DmReactKbn)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Dm_react_kbnColumn) = value
		End Set
	End Property
	
	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Base_idColumn) = value
		End Set
	End Property
	
	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Dm_reactTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Create_dateColumn) = value
		End Set
	End Property
	
	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Create_user_idColumn) = value
		End Set
	End Property
	
	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Dm_reactTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Update_dateColumn) = value
		End Set
	End Property
	
	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Dm_reactTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Update_user_idColumn) = value
		End Set
	End Property
	
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			Return CType(Me(Me.m_Dm_reactTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
		End Get
		Set
			Me(Me.m_Dm_reactTable.Data_stateColumn) = value
		End Set
	End Property
	
	Public Function IsDm_react_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Dm_react_idColumn)
	End Function
	
	Public Function IsDm_control_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Dm_control_idColumn)
	End Function
	
	Public Function IsPatient_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Patient_idColumn)
	End Function
	
	Public Function IsDm_react_kbnColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Dm_react_kbnColumn)
	End Function
	
	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Base_idColumn)
	End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Create_dateColumn)
	End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Create_user_idColumn)
	End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Update_dateColumn)
	End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Update_user_idColumn)
	End Function
	
	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Dm_reactTable.Data_stateColumn)
	End Function
	
	Public Sub SetDm_react_idColumnNull()
		Me(Me.m_Dm_reactTable.Dm_react_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDm_control_idColumnNull()
		Me(Me.m_Dm_reactTable.Dm_control_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetPatient_idColumnNull()
		Me(Me.m_Dm_reactTable.Patient_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetDm_react_kbnColumnNull()
		Me(Me.m_Dm_reactTable.Dm_react_kbnColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetBase_idColumnNull()
		Me(Me.m_Dm_reactTable.Base_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Dm_reactTable.Create_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Dm_reactTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Dm_reactTable.Update_dateColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Dm_reactTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub
	
	Public Sub SetData_stateColumnNull()
		Me(Me.m_Dm_reactTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class

End Namespace
