Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_list_viewRow
    Inherits Global.System.Data.DataRow
    
    Private m_Patient_list_viewTable As Patient_list_viewTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_list_viewTable = CType(Me.Table,Patient_list_viewTable)
    End Sub
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Medical_no() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Medical_noColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Medical_noColumn) = value
        End Set
    End Property
    
    Public Property First_name() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.First_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.First_nameColumn) = value
        End Set
    End Property
    
    Public Property Last_name() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Last_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Last_nameColumn) = value
        End Set
    End Property
    
    Public Property First_name_kana() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.First_name_kanaColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.First_name_kanaColumn) = value
        End Set
    End Property
    
    Public Property Last_name_kana() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Last_name_kanaColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Last_name_kanaColumn) = value
        End Set
    End Property
    
    Public Property Birth_name() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Birth_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Birth_nameColumn) = value
        End Set
    End Property
    
    Public Property Sex_kbn() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Sex_kbnColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Sex_kbnColumn) = value
        End Set
    End Property
    
    Public Property Birth_date() As Date
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Birth_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Birth_dateColumn) = value
        End Set
    End Property
    
    Public Property Age() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.AgeColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.AgeColumn) = value
        End Set
    End Property
    
    Public Property Home_phone() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Home_phoneColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Home_phoneColumn) = value
        End Set
    End Property
    
    Public Property Mobile_phone() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Mobile_phoneColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Mobile_phoneColumn) = value
        End Set
    End Property
    
    Public Property Mail_personal() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Mail_personalColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Mail_personalColumn) = value
        End Set
    End Property
    
    Public Property Mail_mobile() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Mail_mobileColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Mail_mobileColumn) = value
        End Set
    End Property
    
    Public Property Zip_code_home() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Zip_code_homeColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Zip_code_homeColumn) = value
        End Set
    End Property
    
    Public Property Address_home1() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Address_home1Column),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Address_home1Column) = value
        End Set
    End Property
    
    Public Property Address_home2() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Address_home2Column),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Address_home2Column) = value
        End Set
    End Property
    
    Public Property Zip_code_other() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Zip_code_otherColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Zip_code_otherColumn) = value
        End Set
    End Property
    
    Public Property Address_other1() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Address_other1Column),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Address_other1Column) = value
        End Set
    End Property
    
    Public Property Address_other2() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Address_other2Column),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Address_other2Column) = value
        End Set
    End Property
    
    Public Property First_visit_date() As Date
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.First_visit_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.First_visit_dateColumn) = value
        End Set
    End Property
    
    Public Property Point_member_flag() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Point_member_flagColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Point_member_flagColumn) = value
        End Set
    End Property
    
    Public Property Special_id1() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Special_id1Column),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Special_id1Column) = value
        End Set
    End Property
    
    Public Property Special_id2() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Special_id2Column),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Special_id2Column) = value
        End Set
    End Property
    
    Public Property Special_id3() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Special_id3Column),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Special_id3Column) = value
        End Set
    End Property
    
    Public Property Reception_date() As Date
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Reception_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Reception_dateColumn) = value
        End Set
    End Property
    
    Public Property Precautions() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.PrecautionsColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.PrecautionsColumn) = value
        End Set
    End Property
    
    Public Property Initial_base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Initial_base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Initial_base_idColumn) = value
        End Set
    End Property
    
    Public Property Old_medical_no() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Old_medical_noColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Old_medical_noColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Data_stateColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Property Member_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Member_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Member_idColumn) = value
        End Set
    End Property
    
    Public Property Bpass_id() As String
        Get
            Return CType(Me(Me.m_Patient_list_viewTable.Bpass_idColumn),String)
        End Get
        Set
            Me(Me.m_Patient_list_viewTable.Bpass_idColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Patient_idColumn)
    End Function
    
    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Medical_noColumn)
    End Function
    
    Public Function IsFirst_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.First_nameColumn)
    End Function
    
    Public Function IsLast_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Last_nameColumn)
    End Function
    
    Public Function IsFirst_name_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.First_name_kanaColumn)
    End Function
    
    Public Function IsLast_name_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Last_name_kanaColumn)
    End Function
    
    Public Function IsBirth_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Birth_nameColumn)
    End Function
    
    Public Function IsSex_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Sex_kbnColumn)
    End Function
    
    Public Function IsBirth_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Birth_dateColumn)
    End Function
    
    Public Function IsAgeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.AgeColumn)
    End Function
    
    Public Function IsHome_phoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Home_phoneColumn)
    End Function
    
    Public Function IsMobile_phoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Mobile_phoneColumn)
    End Function
    
    Public Function IsMail_personalColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Mail_personalColumn)
    End Function
    
    Public Function IsMail_mobileColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Mail_mobileColumn)
    End Function
    
    Public Function IsZip_code_homeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Zip_code_homeColumn)
    End Function
    
    Public Function IsAddress_home1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Address_home1Column)
    End Function
    
    Public Function IsAddress_home2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Address_home2Column)
    End Function
    
    Public Function IsZip_code_otherColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Zip_code_otherColumn)
    End Function
    
    Public Function IsAddress_other1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Address_other1Column)
    End Function
    
    Public Function IsAddress_other2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Address_other2Column)
    End Function
    
    Public Function IsFirst_visit_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.First_visit_dateColumn)
    End Function
    
    Public Function IsPoint_member_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Point_member_flagColumn)
    End Function
    
    Public Function IsSpecial_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Special_id1Column)
    End Function
    
    Public Function IsSpecial_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Special_id2Column)
    End Function
    
    Public Function IsSpecial_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Special_id3Column)
    End Function
    
    Public Function IsReception_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Reception_dateColumn)
    End Function
    
    Public Function IsPrecautionsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.PrecautionsColumn)
    End Function
    
    Public Function IsInitial_base_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Initial_base_idColumn)
    End Function
    
    Public Function IsOld_medical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Old_medical_noColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Data_stateColumn)
    End Function
    
    Public Function IsMember_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Member_idColumn)
    End Function
    
    Public Function IsBpass_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_list_viewTable.Bpass_idColumn)
    End Function
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_list_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Patient_list_viewTable.Medical_noColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFirst_nameColumnNull()
        Me(Me.m_Patient_list_viewTable.First_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLast_nameColumnNull()
        Me(Me.m_Patient_list_viewTable.Last_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFirst_name_kanaColumnNull()
        Me(Me.m_Patient_list_viewTable.First_name_kanaColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLast_name_kanaColumnNull()
        Me(Me.m_Patient_list_viewTable.Last_name_kanaColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBirth_nameColumnNull()
        Me(Me.m_Patient_list_viewTable.Birth_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_kbnColumnNull()
        Me(Me.m_Patient_list_viewTable.Sex_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBirth_dateColumnNull()
        Me(Me.m_Patient_list_viewTable.Birth_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAgeColumnNull()
        Me(Me.m_Patient_list_viewTable.AgeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHome_phoneColumnNull()
        Me(Me.m_Patient_list_viewTable.Home_phoneColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMobile_phoneColumnNull()
        Me(Me.m_Patient_list_viewTable.Mobile_phoneColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_personalColumnNull()
        Me(Me.m_Patient_list_viewTable.Mail_personalColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_mobileColumnNull()
        Me(Me.m_Patient_list_viewTable.Mail_mobileColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetZip_code_homeColumnNull()
        Me(Me.m_Patient_list_viewTable.Zip_code_homeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_home1ColumnNull()
        Me(Me.m_Patient_list_viewTable.Address_home1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_home2ColumnNull()
        Me(Me.m_Patient_list_viewTable.Address_home2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetZip_code_otherColumnNull()
        Me(Me.m_Patient_list_viewTable.Zip_code_otherColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_other1ColumnNull()
        Me(Me.m_Patient_list_viewTable.Address_other1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_other2ColumnNull()
        Me(Me.m_Patient_list_viewTable.Address_other2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFirst_visit_dateColumnNull()
        Me(Me.m_Patient_list_viewTable.First_visit_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_member_flagColumnNull()
        Me(Me.m_Patient_list_viewTable.Point_member_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_id1ColumnNull()
        Me(Me.m_Patient_list_viewTable.Special_id1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_id2ColumnNull()
        Me(Me.m_Patient_list_viewTable.Special_id2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_id3ColumnNull()
        Me(Me.m_Patient_list_viewTable.Special_id3Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetReception_dateColumnNull()
        Me(Me.m_Patient_list_viewTable.Reception_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPrecautionsColumnNull()
        Me(Me.m_Patient_list_viewTable.PrecautionsColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetInitial_base_idColumnNull()
        Me(Me.m_Patient_list_viewTable.Initial_base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOld_medical_noColumnNull()
        Me(Me.m_Patient_list_viewTable.Old_medical_noColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_list_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMember_idColumnNull()
        Me(Me.m_Patient_list_viewTable.Member_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBpass_idColumnNull()
        Me(Me.m_Patient_list_viewTable.Bpass_idColumn) = Global.System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_mail_textRow
    Inherits Global.System.Data.DataRow
    
    Private m_Patient_mail_textTable As Patient_mail_textTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_mail_textTable = CType(Me.Table,Patient_mail_textTable)
    End Sub
    
    Public Property Patient_mail_text_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Patient_mail_text_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Patient_mail_text_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Reservation_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Reservation_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Reservation_flagColumn) = value
        End Set
    End Property
    
    Public Property Reservation_mail_text() As String
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Reservation_mail_textColumn),String)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Reservation_mail_textColumn) = value
        End Set
    End Property
    
    Public Property Cancel_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Cancel_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Cancel_flagColumn) = value
        End Set
    End Property
    
    Public Property Cancel_mail_text() As String
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Cancel_mail_textColumn),String)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Cancel_mail_textColumn) = value
        End Set
    End Property
    
    Public Property Announce_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Announce_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Announce_flagColumn) = value
        End Set
    End Property
    
    Public Property Announce_mail_text() As String
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Announce_mail_textColumn),String)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Announce_mail_textColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_mail_textTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Patient_mail_textTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Patient_mail_textTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_mail_text_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Patient_mail_text_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Patient_idColumn)
    End Function
    
    Public Function IsReservation_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Reservation_flagColumn)
    End Function
    
    Public Function IsReservation_mail_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Reservation_mail_textColumn)
    End Function
    
    Public Function IsCancel_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Cancel_flagColumn)
    End Function
    
    Public Function IsCancel_mail_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Cancel_mail_textColumn)
    End Function
    
    Public Function IsAnnounce_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Announce_flagColumn)
    End Function
    
    Public Function IsAnnounce_mail_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Announce_mail_textColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_mail_textTable.Data_stateColumn)
    End Function
    
    Public Sub SetPatient_mail_text_idColumnNull()
        Me(Me.m_Patient_mail_textTable.Patient_mail_text_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_mail_textTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetReservation_flagColumnNull()
        Me(Me.m_Patient_mail_textTable.Reservation_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetReservation_mail_textColumnNull()
        Me(Me.m_Patient_mail_textTable.Reservation_mail_textColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCancel_flagColumnNull()
        Me(Me.m_Patient_mail_textTable.Cancel_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCancel_mail_textColumnNull()
        Me(Me.m_Patient_mail_textTable.Cancel_mail_textColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnnounce_flagColumnNull()
        Me(Me.m_Patient_mail_textTable.Announce_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnnounce_mail_textColumnNull()
        Me(Me.m_Patient_mail_textTable.Announce_mail_textColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_mail_textTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_mail_textTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_mail_textTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_mail_textTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_mail_textTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_mail_textTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
