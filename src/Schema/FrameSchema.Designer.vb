Namespace Schema
<System.Diagnostics.DebuggerStepThrough()>
Public Class ArerugiRow
    Inherits System.Data.DataRow

    Private m_ArerugiTable As ArerugiTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_ArerugiTable = CType(Me.Table, ArerugiTable)
    End Sub

    Public Property Code() As String
        Get
            Return CType(Me(Me.m_ArerugiTable.CodeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ArerugiTable.CodeColumn) = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return CType(Me(Me.m_ArerugiTable.NameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ArerugiTable.NameColumn) = value
        End Set
    End Property

    Public Property Shoku_Flg() As String
        Get
            Return CType(Me(Me.m_ArerugiTable.Shoku_FlgColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ArerugiTable.Shoku_FlgColumn) = value
        End Set
    End Property

    Public Property FoodCode() As String
        Get
            Return CType(Me(Me.m_ArerugiTable.FoodCodeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ArerugiTable.FoodCodeColumn) = value
        End Set
    End Property

    Public Property FoodName() As String
        Get
            Return CType(Me(Me.m_ArerugiTable.FoodNameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ArerugiTable.FoodNameColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_ArerugiTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ArerugiTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_ArerugiTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ArerugiTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_ArerugiTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ArerugiTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_ArerugiTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ArerugiTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_ArerugiTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ArerugiTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_ArerugiTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_ArerugiTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsCodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.CodeColumn)
    End Function

    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.NameColumn)
    End Function

    Public Function IsShoku_FlgColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Shoku_FlgColumn)
    End Function

    Public Function IsFoodCodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.FoodCodeColumn)
    End Function

    Public Function IsFoodNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.FoodNameColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ArerugiTable.Data_stateColumn)
    End Function

    Public Sub SetCodeColumnNull()
        Me(Me.m_ArerugiTable.CodeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNameColumnNull()
        Me(Me.m_ArerugiTable.NameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetShoku_FlgColumnNull()
        Me(Me.m_ArerugiTable.Shoku_FlgColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFoodCodeColumnNull()
        Me(Me.m_ArerugiTable.FoodCodeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFoodNameColumnNull()
        Me(Me.m_ArerugiTable.FoodNameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_ArerugiTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_ArerugiTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_ArerugiTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_ArerugiTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_ArerugiTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_ArerugiTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()>
Public Class Auto_mail_logRow
    Inherits System.Data.DataRow

    Private m_Auto_mail_logTable As Auto_mail_logTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Auto_mail_logTable = CType(Me.Table, Auto_mail_logTable)
    End Sub

    Public Property Auto_mail_log_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Auto_mail_log_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Auto_mail_log_idColumn) = value
        End Set
    End Property

    Public Property Mail_kbn() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Mail_kbnColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Mail_kbnColumn) = value
        End Set
    End Property

    Public Property Send_date() As Date
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Send_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_mail_logTable.Send_dateColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Reservation_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Reservation_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Reservation_idColumn) = value
        End Set
    End Property

    Public Property Account_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Account_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Account_idColumn) = value
        End Set
    End Property

    Public Property Send_body() As String
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Send_bodyColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_mail_logTable.Send_bodyColumn) = value
        End Set
    End Property

    Public Property Send_state() As Global.FENDAZA.Common.Enums.SendState
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Send_stateColumn), Global.FENDAZA.Common.Enums.SendState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.SendState)
            Me(Me.m_Auto_mail_logTable.Send_stateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_mail_logTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_mail_logTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mail_logTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Auto_mail_logTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Auto_mail_logTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAuto_mail_log_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Auto_mail_log_idColumn)
    End Function

    Public Function IsMail_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Mail_kbnColumn)
    End Function

    Public Function IsSend_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Send_dateColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Patient_idColumn)
    End Function

    Public Function IsReservation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Reservation_idColumn)
    End Function

    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Account_idColumn)
    End Function

    Public Function IsSend_bodyColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Send_bodyColumn)
    End Function

    Public Function IsSend_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Send_stateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mail_logTable.Data_stateColumn)
    End Function

    Public Sub SetAuto_mail_log_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Auto_mail_log_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_kbnColumnNull()
        Me(Me.m_Auto_mail_logTable.Mail_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_dateColumnNull()
        Me(Me.m_Auto_mail_logTable.Send_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Reservation_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAccount_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_bodyColumnNull()
        Me(Me.m_Auto_mail_logTable.Send_bodyColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_stateColumnNull()
        Me(Me.m_Auto_mail_logTable.Send_stateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Auto_mail_logTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Auto_mail_logTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Auto_mail_logTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Auto_mail_logTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()>
Public Class Auto_mailRow
    Inherits System.Data.DataRow

    Private m_Auto_mailTable As Auto_mailTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Auto_mailTable = CType(Me.Table, Auto_mailTable)
    End Sub

    Public Property Auto_mail_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Auto_mail_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Auto_mail_idColumn) = value
        End Set
    End Property

    Public Property Mail_kbn() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Mail_kbnColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Mail_kbnColumn) = value
        End Set
    End Property

    Public Property Send_condition1() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Send_condition1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Send_condition1Column) = value
        End Set
    End Property

    Public Property Send_condition2() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Send_condition2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Send_condition2Column) = value
        End Set
    End Property

    Public Property Mail_address() As String
        Get
            Return CType(Me(Me.m_Auto_mailTable.Mail_addressColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_mailTable.Mail_addressColumn) = value
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return CType(Me(Me.m_Auto_mailTable.SubjectColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_mailTable.SubjectColumn) = value
        End Set
    End Property

    Public Property Header() As String
        Get
            Return CType(Me(Me.m_Auto_mailTable.HeaderColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_mailTable.HeaderColumn) = value
        End Set
    End Property

    Public Property Footer() As String
        Get
            Return CType(Me(Me.m_Auto_mailTable.FooterColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_mailTable.FooterColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Auto_mailTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_mailTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Auto_mailTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_mailTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_mailTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_mailTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Auto_mailTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Auto_mailTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAuto_mail_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Auto_mail_idColumn)
    End Function

    Public Function IsMail_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Mail_kbnColumn)
    End Function

    Public Function IsSend_condition1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Send_condition1Column)
    End Function

    Public Function IsSend_condition2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Send_condition2Column)
    End Function

    Public Function IsMail_addressColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Mail_addressColumn)
    End Function

    Public Function IsSubjectColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.SubjectColumn)
    End Function

    Public Function IsHeaderColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.HeaderColumn)
    End Function

    Public Function IsFooterColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.FooterColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_mailTable.Data_stateColumn)
    End Function

    Public Sub SetAuto_mail_idColumnNull()
        Me(Me.m_Auto_mailTable.Auto_mail_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_kbnColumnNull()
        Me(Me.m_Auto_mailTable.Mail_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_condition1ColumnNull()
        Me(Me.m_Auto_mailTable.Send_condition1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_condition2ColumnNull()
        Me(Me.m_Auto_mailTable.Send_condition2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_addressColumnNull()
        Me(Me.m_Auto_mailTable.Mail_addressColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSubjectColumnNull()
        Me(Me.m_Auto_mailTable.SubjectColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHeaderColumnNull()
        Me(Me.m_Auto_mailTable.HeaderColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFooterColumnNull()
        Me(Me.m_Auto_mailTable.FooterColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Auto_mailTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Auto_mailTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Auto_mailTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Auto_mailTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Auto_mailTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Auto_mailTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()>
Public Class Auto_updateRow
    Inherits System.Data.DataRow

    Private m_Auto_updateTable As Auto_updateTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Auto_updateTable = CType(Me.Table, Auto_updateTable)
    End Sub

    Public Property Auto_update_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_updateTable.Auto_update_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_updateTable.Auto_update_idColumn) = value
        End Set
    End Property

    Public Property File_name() As String
        Get
            Return CType(Me(Me.m_Auto_updateTable.File_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Auto_updateTable.File_nameColumn) = value
        End Set
    End Property

    Public Property Update_flag() As Boolean
        Get
            Return CType(Me(Me.m_Auto_updateTable.Update_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Auto_updateTable.Update_flagColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_updateTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_updateTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Auto_updateTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_updateTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_updateTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_updateTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Auto_updateTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Auto_updateTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Auto_updateTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Auto_updateTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Auto_updateTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Auto_updateTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAuto_update_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Auto_update_idColumn)
    End Function

    Public Function IsFile_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.File_nameColumn)
    End Function

    Public Function IsUpdate_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Update_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Auto_updateTable.Data_stateColumn)
    End Function

    Public Sub SetAuto_update_idColumnNull()
        Me(Me.m_Auto_updateTable.Auto_update_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFile_nameColumnNull()
        Me(Me.m_Auto_updateTable.File_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_flagColumnNull()
        Me(Me.m_Auto_updateTable.Update_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Auto_updateTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Auto_updateTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Auto_updateTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Auto_updateTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Auto_updateTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Auto_updateTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
