Namespace Schema
    
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class AgreementRow
        Inherits Global.System.Data.DataRow
        
        Private tableAgreement As AgreementTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgreement = CType(Me.Table,AgreementTable)
        End Sub
        
        Public Property Agreement_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.Agreement_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.Agreement_idColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAgreement.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAgreement.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property Issue_date() As Date
            Get
                Return CType(Me(Me.tableAgreement.Issue_dateColumn),Date)
            End Get
            Set
                Me(Me.tableAgreement.Issue_dateColumn) = value
            End Set
        End Property
        
        Public Property File_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.File_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.File_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Extra_path() As String
            Get
                Return CType(Me(Me.tableAgreement.Extra_pathColumn),String)
            End Get
            Set
                Me(Me.tableAgreement.Extra_pathColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableAgreement.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableAgreement.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableAgreement.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableAgreement.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableAgreement.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAgreement.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableAgreement.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableAgreement.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsAgreement_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Agreement_idColumn)
        End Function
        
        Public Function IsDescriptionColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.DescriptionColumn)
        End Function
        
        Public Function IsIssue_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Issue_dateColumn)
        End Function
        
        Public Function IsFile_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.File_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Patient_idColumn)
        End Function
        
        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Extra_pathColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAgreement.Data_stateColumn)
        End Function
        
        Public Sub SetAgreement_idColumnNull()
            Me(Me.tableAgreement.Agreement_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDescriptionColumnNull()
            Me(Me.tableAgreement.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetIssue_dateColumnNull()
            Me(Me.tableAgreement.Issue_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFile_idColumnNull()
            Me(Me.tableAgreement.File_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.tableAgreement.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExtra_pathColumnNull()
            Me(Me.tableAgreement.Extra_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableAgreement.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableAgreement.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableAgreement.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableAgreement.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableAgreement.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableAgreement.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Announce_mail_logRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnounce_mail_log As Announce_mail_logTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnounce_mail_log = CType(Me.Table,Announce_mail_logTable)
        End Sub
        
        Public Property Announce_mail_log_id() As Integer
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Announce_mail_log_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Announce_mail_log_idColumn) = value
            End Set
        End Property
        
        Public Property Announce_time() As Integer
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Announce_timeColumn),Integer)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Announce_timeColumn) = value
            End Set
        End Property
        
        Public Property Send_reservation_date_from() As Date
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Send_reservation_date_fromColumn),Date)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Send_reservation_date_fromColumn) = value
            End Set
        End Property
        
        Public Property Send_reservation_date_to() As Date
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Send_reservation_date_toColumn),Date)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Send_reservation_date_toColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableAnnounce_mail_log.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableAnnounce_mail_log.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsAnnounce_mail_log_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Announce_mail_log_idColumn)
        End Function
        
        Public Function IsAnnounce_timeColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Announce_timeColumn)
        End Function
        
        Public Function IsSend_reservation_date_fromColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Send_reservation_date_fromColumn)
        End Function
        
        Public Function IsSend_reservation_date_toColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Send_reservation_date_toColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAnnounce_mail_log.Data_stateColumn)
        End Function
        
        Public Sub SetAnnounce_mail_log_idColumnNull()
            Me(Me.tableAnnounce_mail_log.Announce_mail_log_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_timeColumnNull()
            Me(Me.tableAnnounce_mail_log.Announce_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSend_reservation_date_fromColumnNull()
            Me(Me.tableAnnounce_mail_log.Send_reservation_date_fromColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSend_reservation_date_toColumnNull()
            Me(Me.tableAnnounce_mail_log.Send_reservation_date_toColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableAnnounce_mail_log.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableAnnounce_mail_log.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableAnnounce_mail_log.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableAnnounce_mail_log.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableAnnounce_mail_log.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableAnnounce_mail_log.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class App_controlRow
        Inherits Global.System.Data.DataRow
        
        Private tableApp_control As App_controlTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableApp_control = CType(Me.Table,App_controlTable)
        End Sub
        
        Public Property App_control_id() As Integer
            Get
                Return CType(Me(Me.tableApp_control.App_control_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_control.App_control_idColumn) = value
            End Set
        End Property
        
        Public Property App_category_kbn() As Global.FENDAZA.Common.Enums.AppCategoryKbn
            Get
                Return CType(Me(Me.tableApp_control.App_category_kbnColumn),Global.FENDAZA.Common.Enums.AppCategoryKbn)
            End Get
            Set
                Me(Me.tableApp_control.App_category_kbnColumn) = value
            End Set
        End Property
        
        Public Property App_kbn() As Global.FENDAZA.Common.Enums.AppKbn
            Get
                Return CType(Me(Me.tableApp_control.App_kbnColumn),Global.FENDAZA.Common.Enums.AppKbn)
            End Get
            Set
                Me(Me.tableApp_control.App_kbnColumn) = value
            End Set
        End Property
        
        Public Property App_detailes_kbn() As Global.FENDAZA.Common.Enums.AppDetailesKbn
            Get
                Return CType(Me(Me.tableApp_control.App_detailes_kbnColumn),Global.FENDAZA.Common.Enums.AppDetailesKbn)
            End Get
            Set
                Me(Me.tableApp_control.App_detailes_kbnColumn) = value
            End Set
        End Property
        
        Public Property Power_id() As Integer
            Get
                Return CType(Me(Me.tableApp_control.Power_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_control.Power_idColumn) = value
            End Set
        End Property
        
        Public Property Use_flag() As Boolean
            Get
                Return CType(Me(Me.tableApp_control.Use_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tableApp_control.Use_flagColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableApp_control.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_control.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableApp_control.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableApp_control.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableApp_control.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_control.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableApp_control.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableApp_control.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableApp_control.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_control.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableApp_control.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableApp_control.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsApp_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.App_control_idColumn)
        End Function
        
        Public Function IsApp_category_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.App_category_kbnColumn)
        End Function
        
        Public Function IsApp_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.App_kbnColumn)
        End Function
        
        Public Function IsApp_detailes_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.App_detailes_kbnColumn)
        End Function
        
        Public Function IsPower_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Power_idColumn)
        End Function
        
        Public Function IsUse_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Use_flagColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_control.Data_stateColumn)
        End Function
        
        Public Sub SetApp_control_idColumnNull()
            Me(Me.tableApp_control.App_control_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_category_kbnColumnNull()
            Me(Me.tableApp_control.App_category_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_kbnColumnNull()
            Me(Me.tableApp_control.App_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_detailes_kbnColumnNull()
            Me(Me.tableApp_control.App_detailes_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPower_idColumnNull()
            Me(Me.tableApp_control.Power_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUse_flagColumnNull()
            Me(Me.tableApp_control.Use_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableApp_control.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableApp_control.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableApp_control.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableApp_control.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableApp_control.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableApp_control.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class App_enable_controlRow
        Inherits Global.System.Data.DataRow
        
        Private tableApp_enable_control As App_enable_controlTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableApp_enable_control = CType(Me.Table,App_enable_controlTable)
        End Sub
        
        Public Property App_enable_control_id() As Integer
            Get
                Return CType(Me(Me.tableApp_enable_control.App_enable_control_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_enable_control.App_enable_control_idColumn) = value
            End Set
        End Property
        
        Public Property App_enable_control_flag() As Boolean
            Get
                Return CType(Me(Me.tableApp_enable_control.App_enable_control_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tableApp_enable_control.App_enable_control_flagColumn) = value
            End Set
        End Property
        
        Public Property App_category_kbn() As Global.FENDAZA.Common.Enums.AppCategoryKbn
            Get
                Return CType(Me(Me.tableApp_enable_control.App_category_kbnColumn),Global.FENDAZA.Common.Enums.AppCategoryKbn)
            End Get
            Set
                Me(Me.tableApp_enable_control.App_category_kbnColumn) = value
            End Set
        End Property
        
        Public Property App_kbn() As Global.FENDAZA.Common.Enums.AppKbn
            Get
                Return CType(Me(Me.tableApp_enable_control.App_kbnColumn),Global.FENDAZA.Common.Enums.AppKbn)
            End Get
            Set
                Me(Me.tableApp_enable_control.App_kbnColumn) = value
            End Set
        End Property
        
        Public Property Enable_flag() As Boolean
            Get
                Return CType(Me(Me.tableApp_enable_control.Enable_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tableApp_enable_control.Enable_flagColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableApp_enable_control.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_enable_control.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableApp_enable_control.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableApp_enable_control.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableApp_enable_control.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_enable_control.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableApp_enable_control.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableApp_enable_control.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableApp_enable_control.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableApp_enable_control.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableApp_enable_control.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableApp_enable_control.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsApp_enable_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.App_enable_control_idColumn)
        End Function
        
        Public Function IsApp_enable_control_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.App_enable_control_flagColumn)
        End Function
        
        Public Function IsApp_category_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.App_category_kbnColumn)
        End Function
        
        Public Function IsApp_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.App_kbnColumn)
        End Function
        
        Public Function IsEnable_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Enable_flagColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableApp_enable_control.Data_stateColumn)
        End Function
        
        Public Sub SetApp_enable_control_idColumnNull()
            Me(Me.tableApp_enable_control.App_enable_control_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_enable_control_flagColumnNull()
            Me(Me.tableApp_enable_control.App_enable_control_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_category_kbnColumnNull()
            Me(Me.tableApp_enable_control.App_category_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetApp_kbnColumnNull()
            Me(Me.tableApp_enable_control.App_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnable_flagColumnNull()
            Me(Me.tableApp_enable_control.Enable_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableApp_enable_control.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableApp_enable_control.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableApp_enable_control.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableApp_enable_control.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableApp_enable_control.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableApp_enable_control.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
