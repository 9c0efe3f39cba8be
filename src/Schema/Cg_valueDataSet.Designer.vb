Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Cg_value_search_viewRow
        Inherits System.Data.DataRow
        
        Private m_Cg_value_search_viewTable As Cg_value_search_viewTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_value_search_viewTable = CType(Me.Table,Cg_value_search_viewTable)
        End Sub
        
        Public Property Value_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Value_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Value_idColumn) = value
            End Set
        End Property
        
        Public Property Value() As String
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.ValueColumn),String)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.ValueColumn) = value
            End Set
        End Property
        
        Public Property Option_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Option_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Option_idColumn) = value
            End Set
        End Property
        
        Public Property Column_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Column_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Column_idColumn) = value
            End Set
        End Property
        
        Public Property Layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Layout_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Medical_no() As String
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Medical_noColumn),String)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Medical_noColumn) = value
            End Set
        End Property
        
        Public Property Patient_name() As String
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Patient_nameColumn),String)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property
        
        Public Property Row_no() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Row_noColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Row_noColumn) = value
            End Set
        End Property
        
        Public Property Medicalrecord_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Medicalrecord_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Medicalrecord_idColumn) = value
            End Set
        End Property
        
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Dm_home_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property
        
        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Dm_other_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Mail_personal_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Mail_mobile_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Patient_pconnect_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_value_search_viewTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_value_search_viewTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsValue_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Value_idColumn)
        End Function
        
        Public Function IsValueColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.ValueColumn)
        End Function
        
        Public Function IsOption_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Option_idColumn)
        End Function
        
        Public Function IsColumn_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Column_idColumn)
        End Function
        
        Public Function IsLayout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Layout_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Patient_idColumn)
        End Function
        
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Medical_noColumn)
        End Function
        
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Patient_nameColumn)
        End Function
        
        Public Function IsRow_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Row_noColumn)
        End Function
        
        Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Medicalrecord_idColumn)
        End Function
        
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Dm_home_flagColumn)
        End Function
        
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Dm_other_flagColumn)
        End Function
        
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function
        
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function
        
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Patient_pconnect_idColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_value_search_viewTable.Data_stateColumn)
        End Function
        
        Public Sub SetValue_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Value_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetValueColumnNull()
            Me(Me.m_Cg_value_search_viewTable.ValueColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Option_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetColumn_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Column_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLayout_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Layout_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetRow_noColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Row_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedicalrecord_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Medicalrecord_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_value_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Cg_valueRow
        Inherits System.Data.DataRow
        
        Private m_Cg_valueTable As Cg_valueTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_valueTable = CType(Me.Table,Cg_valueTable)
        End Sub
        
        Public Property Value_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Value_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Value_idColumn) = value
            End Set
        End Property
        
        Public Property Value() As String
            Get
                Return CType(Me(Me.m_Cg_valueTable.ValueColumn),String)
            End Get
            Set
                Me(Me.m_Cg_valueTable.ValueColumn) = value
            End Set
        End Property
        
        Public Property Option_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Option_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Option_idColumn) = value
            End Set
        End Property
        
        Public Property Column_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Column_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Column_idColumn) = value
            End Set
        End Property
        
        Public Property Layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Layout_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Row_no() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Row_noColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Row_noColumn) = value
            End Set
        End Property
        
        Public Property Medicalrecord_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Medicalrecord_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Medicalrecord_idColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_valueTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_valueTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_valueTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_valueTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_valueTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsValue_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Value_idColumn)
        End Function
        
        Public Function IsValueColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.ValueColumn)
        End Function
        
        Public Function IsOption_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Option_idColumn)
        End Function
        
        Public Function IsColumn_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Column_idColumn)
        End Function
        
        Public Function IsLayout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Layout_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Patient_idColumn)
        End Function
        
        Public Function IsRow_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Row_noColumn)
        End Function
        
        Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Medicalrecord_idColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_valueTable.Data_stateColumn)
        End Function
        
        Public Sub SetValue_idColumnNull()
            Me(Me.m_Cg_valueTable.Value_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetValueColumnNull()
            Me(Me.m_Cg_valueTable.ValueColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_idColumnNull()
            Me(Me.m_Cg_valueTable.Option_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetColumn_idColumnNull()
            Me(Me.m_Cg_valueTable.Column_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLayout_idColumnNull()
            Me(Me.m_Cg_valueTable.Layout_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Cg_valueTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetRow_noColumnNull()
            Me(Me.m_Cg_valueTable.Row_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedicalrecord_idColumnNull()
            Me(Me.m_Cg_valueTable.Medicalrecord_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_valueTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_valueTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_valueTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_valueTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_valueTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_valueTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
