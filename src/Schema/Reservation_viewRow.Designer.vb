Option Strict Off
Option Explicit On

Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Reservation_viewRow
    Inherits System.Data.DataRow
    
    Private m_Reservation_viewTable As Reservation_viewTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Reservation_viewTable = CType(Me.Table,Reservation_viewTable)
    End Sub
    
    Public Property Reservation_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Reservation_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Reservation_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Reservation_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Reservation_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Reservation_dateColumn) = value
        End Set
    End Property
    
    Public Property Advertise_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Advertise_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Advertise_idColumn) = value
        End Set
    End Property
    
    Public Property Advertise_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Advertise_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Advertise_nameColumn) = value
        End Set
    End Property
    
    Public Property Cancel_reason() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Cancel_reasonColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Cancel_reasonColumn) = value
        End Set
    End Property
    
    Public Property Remarks() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.RemarksColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.RemarksColumn) = value
        End Set
    End Property
    
    Public Property Online_reservation_memo() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Online_reservation_memoColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Online_reservation_memoColumn) = value
        End Set
    End Property
    
    Public Property Reservation_line_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Reservation_line_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Reservation_line_idColumn) = value
        End Set
    End Property
    
    Public Property Medical_item_kbn() As FENDAZA.Common.Enums.MedicalItem
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Medical_item_kbnColumn),FENDAZA.Common.Enums.MedicalItem)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Medical_item_kbnColumn) = value
        End Set
    End Property
    
    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_idColumn) = value
        End Set
    End Property
    
    Public Property Treatment_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_nameColumn) = value
        End Set
    End Property
    
    Public Property Course_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Course_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Course_idColumn) = value
        End Set
    End Property
    
    Public Property Actions_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Actions_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Actions_idColumn) = value
        End Set
    End Property
    
    Public Property Actions_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Actions_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Actions_nameColumn) = value
        End Set
    End Property
    
    Public Property Room_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Room_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Room_idColumn) = value
        End Set
    End Property
    
    Public Property Room_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Room_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Room_nameColumn) = value
        End Set
    End Property
    
    Public Property Treatment_staff_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_staff_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_staff_idColumn) = value
        End Set
    End Property
    
    Public Property Treatment_staff_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_staff_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_staff_nameColumn) = value
        End Set
    End Property
    
    Public Property Start_time() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Start_timeColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Start_timeColumn) = value
        End Set
    End Property
    
    Public Property End_time() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.End_timeColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.End_timeColumn) = value
        End Set
    End Property
    
    Public Property Cancel_flag() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Cancel_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Cancel_flagColumn) = value
        End Set
    End Property
    
    Public Property Cancel_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Cancel_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Cancel_dateColumn) = value
        End Set
    End Property
    
    Public Property Current_status_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Current_status_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Current_status_idColumn) = value
        End Set
    End Property
    
    Public Property Current_status_name() As String
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Current_status_nameColumn),String)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Current_status_nameColumn) = value
        End Set
    End Property
    
    Public Property Accept_time() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Accept_timeColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Accept_timeColumn) = value
        End Set
    End Property
    
    Public Property Accept_seq() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Accept_seqColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Accept_seqColumn) = value
        End Set
    End Property
    
    Public Property Course_account_kbn() As FENDAZA.Common.Enums.CourseAccountKbn
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Course_account_kbnColumn),FENDAZA.Common.Enums.CourseAccountKbn)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Course_account_kbnColumn) = value
        End Set
    End Property
    
    Public Property Account_flag() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Account_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Account_flagColumn) = value
        End Set
    End Property
    
    Public Property Treatment_start_time() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_start_timeColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_start_timeColumn) = value
        End Set
    End Property
    
    Public Property Treatment_end_time() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Treatment_end_timeColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Treatment_end_timeColumn) = value
        End Set
    End Property
    
    Public Property Account_time() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Account_timeColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Account_timeColumn) = value
        End Set
    End Property
    
    Public Property Online_reservation_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Online_reservation_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Online_reservation_idColumn) = value
        End Set
    End Property
    
    Public Property Reception_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Reception_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Reception_dateColumn) = value
        End Set
    End Property
    
    Public Property Online_reservation_check_flag() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Online_reservation_check_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Online_reservation_check_flagColumn) = value
        End Set
    End Property
    
    Public Property Video_chat_flag() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Video_chat_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Video_chat_flagColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Reservation_viewTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Reservation_viewTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsReservation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Reservation_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Patient_idColumn)
    End Function
    
    Public Function IsReservation_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Reservation_dateColumn)
    End Function
    
    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Advertise_idColumn)
    End Function
    
    Public Function IsAdvertise_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Advertise_nameColumn)
    End Function
    
    Public Function IsCancel_reasonColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Cancel_reasonColumn)
    End Function
    
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.RemarksColumn)
    End Function
    
    Public Function IsOnline_reservation_memoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Online_reservation_memoColumn)
    End Function
    
    Public Function IsReservation_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Reservation_line_idColumn)
    End Function
    
    Public Function IsMedical_item_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Medical_item_kbnColumn)
    End Function
    
    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_idColumn)
    End Function
    
    Public Function IsTreatment_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_nameColumn)
    End Function
    
    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Course_idColumn)
    End Function
    
    Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Actions_idColumn)
    End Function
    
    Public Function IsActions_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Actions_nameColumn)
    End Function
    
    Public Function IsRoom_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Room_idColumn)
    End Function
    
    Public Function IsRoom_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Room_nameColumn)
    End Function
    
    Public Function IsTreatment_staff_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_staff_idColumn)
    End Function
    
    Public Function IsTreatment_staff_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_staff_nameColumn)
    End Function
    
    Public Function IsStart_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Start_timeColumn)
    End Function
    
    Public Function IsEnd_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.End_timeColumn)
    End Function
    
    Public Function IsCancel_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Cancel_flagColumn)
    End Function
    
    Public Function IsCancel_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Cancel_dateColumn)
    End Function
    
    Public Function IsCurrent_status_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Current_status_idColumn)
    End Function
    
    Public Function IsCurrent_status_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Current_status_nameColumn)
    End Function
    
    Public Function IsAccept_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Accept_timeColumn)
    End Function
    
    Public Function IsAccept_seqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Accept_seqColumn)
    End Function
    
    Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Course_account_kbnColumn)
    End Function
    
    Public Function IsAccount_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Account_flagColumn)
    End Function
    
    Public Function IsTreatment_start_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_start_timeColumn)
    End Function
    
    Public Function IsTreatment_end_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Treatment_end_timeColumn)
    End Function
    
    Public Function IsAccount_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Account_timeColumn)
    End Function
    
    Public Function IsOnline_reservation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Online_reservation_idColumn)
    End Function
    
    Public Function IsReception_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Reception_dateColumn)
    End Function
    
    Public Function IsOnline_reservation_check_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Online_reservation_check_flagColumn)
    End Function
    
    Public Function IsVideo_chat_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Video_chat_flagColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_viewTable.Data_stateColumn)
    End Function
    
    Public Sub SetReservation_idColumnNull()
        Me(Me.m_Reservation_viewTable.Reservation_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Reservation_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReservation_dateColumnNull()
        Me(Me.m_Reservation_viewTable.Reservation_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAdvertise_idColumnNull()
        Me(Me.m_Reservation_viewTable.Advertise_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAdvertise_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Advertise_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCancel_reasonColumnNull()
        Me(Me.m_Reservation_viewTable.Cancel_reasonColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRemarksColumnNull()
        Me(Me.m_Reservation_viewTable.RemarksColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOnline_reservation_memoColumnNull()
        Me(Me.m_Reservation_viewTable.Online_reservation_memoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReservation_line_idColumnNull()
        Me(Me.m_Reservation_viewTable.Reservation_line_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_item_kbnColumnNull()
        Me(Me.m_Reservation_viewTable.Medical_item_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_idColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_idColumnNull()
        Me(Me.m_Reservation_viewTable.Course_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetActions_idColumnNull()
        Me(Me.m_Reservation_viewTable.Actions_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetActions_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Actions_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRoom_idColumnNull()
        Me(Me.m_Reservation_viewTable.Room_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRoom_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Room_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_staff_idColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_staff_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_staff_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_staff_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_timeColumnNull()
        Me(Me.m_Reservation_viewTable.Start_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_timeColumnNull()
        Me(Me.m_Reservation_viewTable.End_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCancel_flagColumnNull()
        Me(Me.m_Reservation_viewTable.Cancel_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCancel_dateColumnNull()
        Me(Me.m_Reservation_viewTable.Cancel_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCurrent_status_idColumnNull()
        Me(Me.m_Reservation_viewTable.Current_status_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCurrent_status_nameColumnNull()
        Me(Me.m_Reservation_viewTable.Current_status_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAccept_timeColumnNull()
        Me(Me.m_Reservation_viewTable.Accept_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAccept_seqColumnNull()
        Me(Me.m_Reservation_viewTable.Accept_seqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_account_kbnColumnNull()
        Me(Me.m_Reservation_viewTable.Course_account_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_flagColumnNull()
        Me(Me.m_Reservation_viewTable.Account_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_start_timeColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_start_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_end_timeColumnNull()
        Me(Me.m_Reservation_viewTable.Treatment_end_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_timeColumnNull()
        Me(Me.m_Reservation_viewTable.Account_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOnline_reservation_idColumnNull()
        Me(Me.m_Reservation_viewTable.Online_reservation_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReception_dateColumnNull()
        Me(Me.m_Reservation_viewTable.Reception_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOnline_reservation_check_flagColumnNull()
        Me(Me.m_Reservation_viewTable.Online_reservation_check_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVideo_chat_flagColumnNull()
        Me(Me.m_Reservation_viewTable.Video_chat_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Reservation_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Reservation_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Reservation_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Reservation_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Reservation_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Reservation_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
