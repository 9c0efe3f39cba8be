Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_insuranceRow
    Inherits DataRow
    
    Private m_Patient_insuranceTable As Patient_insuranceTable
    
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_insuranceTable = CType(Me.Table,Patient_insuranceTable)
    End Sub
    
    Public Property Patient_insurance_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Patient_insurance_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Patient_insurance_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Insurance_seq() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurance_seqColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurance_seqColumn) = value
        End Set
    End Property
    
    Public Property Insurance_no() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurance_noColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurance_noColumn) = value
        End Set
    End Property
    
    Public Property Insurer_no() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurer_noColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurer_noColumn) = value
        End Set
    End Property
    
    Public Property Insurer_first_name() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurer_first_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurer_first_nameColumn) = value
        End Set
    End Property
    
    Public Property Insurer_last_name() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurer_last_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurer_last_nameColumn) = value
        End Set
    End Property
    
    Public Property Family() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.FamilyColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.FamilyColumn) = value
        End Set
    End Property
    
    Public Property Rate() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.RateColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.RateColumn) = value
        End Set
    End Property
    
    Public Property Renewal() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.RenewalColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.RenewalColumn) = value
        End Set
    End Property
    
    Public Property Reason() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.ReasonColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.ReasonColumn) = value
        End Set
    End Property
    
    Public Property Delivering_no() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Delivering_noColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Delivering_noColumn) = value
        End Set
    End Property
    
    Public Property Insurance_code() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurance_codeColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurance_codeColumn) = value
        End Set
    End Property
    
    Public Property Insurance_num() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurance_numColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurance_numColumn) = value
        End Set
    End Property
    
    Public Property Special_item() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Special_itemColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Special_itemColumn) = value
        End Set
    End Property
    
    Public Property Qualification_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Qualification_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Qualification_dateColumn) = value
        End Set
    End Property
    
    Public Property Application_start_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Application_start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Application_start_dateColumn) = value
        End Set
    End Property
    
    Public Property Application_end_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Application_end_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Application_end_dateColumn) = value
        End Set
    End Property
    
    Public Property Check_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Check_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Check_dateColumn) = value
        End Set
    End Property
    
    Public Property Age_kbn() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Age_kbnColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Age_kbnColumn) = value
        End Set
    End Property
    
    Public Property Largemedical_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Largemedical_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Largemedical_idColumn) = value
        End Set
    End Property
    
    Public Property Insurance_change_flg() As Boolean
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurance_change_flgColumn),Boolean)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurance_change_flgColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Property Main_first_name() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Main_first_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Main_first_nameColumn) = value
        End Set
    End Property
    
    Public Property Main_last_name() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Main_last_nameColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Main_last_nameColumn) = value
        End Set
    End Property
    
    Public Property Ins_address1() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Ins_address1Column),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Ins_address1Column) = value
        End Set
    End Property
    
    Public Property Ins_address2() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Ins_address2Column),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Ins_address2Column) = value
        End Set
    End Property
    
    Public Property Ins_phone() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Ins_phoneColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Ins_phoneColumn) = value
        End Set
    End Property
    
    Public Property Ins_title() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Ins_titleColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Ins_titleColumn) = value
        End Set
    End Property
    
    Public Property Office_address1() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Office_address1Column),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Office_address1Column) = value
        End Set
    End Property
    
    Public Property Office_address2() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Office_address2Column),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Office_address2Column) = value
        End Set
    End Property
    
    Public Property Office_phone() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Office_phoneColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Office_phoneColumn) = value
        End Set
    End Property
    
    Public Property Office_title() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Office_titleColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Office_titleColumn) = value
        End Set
    End Property
    
    Public Property Insurer_first_name_kana() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurer_first_name_kanaColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurer_first_name_kanaColumn) = value
        End Set
    End Property
    
    Public Property Insurer_last_name_kana() As String
        Get
            Return CType(Me(Me.m_Patient_insuranceTable.Insurer_last_name_kanaColumn),String)
        End Get
        Set
            Me(Me.m_Patient_insuranceTable.Insurer_last_name_kanaColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Patient_insurance_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Patient_idColumn)
    End Function
    
    Public Function IsInsurance_seqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurance_seqColumn)
    End Function
    
    Public Function IsInsurance_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurance_noColumn)
    End Function
    
    Public Function IsInsurer_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurer_noColumn)
    End Function
    
    Public Function IsInsurer_first_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurer_first_nameColumn)
    End Function
    
    Public Function IsInsurer_last_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurer_last_nameColumn)
    End Function
    
    Public Function IsFamilyColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.FamilyColumn)
    End Function
    
    Public Function IsRateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.RateColumn)
    End Function
    
    Public Function IsRenewalColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.RenewalColumn)
    End Function
    
    Public Function IsReasonColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.ReasonColumn)
    End Function
    
    Public Function IsDelivering_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Delivering_noColumn)
    End Function
    
    Public Function IsInsurance_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurance_codeColumn)
    End Function
    
    Public Function IsInsurance_numColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurance_numColumn)
    End Function
    
    Public Function IsSpecial_itemColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Special_itemColumn)
    End Function
    
    Public Function IsQualification_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Qualification_dateColumn)
    End Function
    
    Public Function IsApplication_start_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Application_start_dateColumn)
    End Function
    
    Public Function IsApplication_end_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Application_end_dateColumn)
    End Function
    
    Public Function IsCheck_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Check_dateColumn)
    End Function
    
    Public Function IsAge_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Age_kbnColumn)
    End Function
    
    Public Function IsLargemedical_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Largemedical_idColumn)
    End Function
    
    Public Function IsInsurance_change_flgColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurance_change_flgColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Data_stateColumn)
    End Function
    
    Public Function IsMain_first_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Main_first_nameColumn)
    End Function
    
    Public Function IsMain_last_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Main_last_nameColumn)
    End Function
    
    Public Function IsIns_address1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Ins_address1Column)
    End Function
    
    Public Function IsIns_address2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Ins_address2Column)
    End Function
    
    Public Function IsIns_phoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Ins_phoneColumn)
    End Function
    
    Public Function IsIns_titleColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Ins_titleColumn)
    End Function
    
    Public Function IsOffice_address1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Office_address1Column)
    End Function
    
    Public Function IsOffice_address2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Office_address2Column)
    End Function
    
    Public Function IsOffice_phoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Office_phoneColumn)
    End Function
    
    Public Function IsOffice_titleColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Office_titleColumn)
    End Function
    
    Public Function IsInsurer_first_name_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurer_first_name_kanaColumn)
    End Function
    
    Public Function IsInsurer_last_name_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_insuranceTable.Insurer_last_name_kanaColumn)
    End Function
    
    Public Sub SetPatient_insurance_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Patient_insurance_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_seqColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurance_seqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_noColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurance_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurer_noColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurer_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurer_first_nameColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurer_first_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurer_last_nameColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurer_last_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFamilyColumnNull()
        Me(Me.m_Patient_insuranceTable.FamilyColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRateColumnNull()
        Me(Me.m_Patient_insuranceTable.RateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRenewalColumnNull()
        Me(Me.m_Patient_insuranceTable.RenewalColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReasonColumnNull()
        Me(Me.m_Patient_insuranceTable.ReasonColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDelivering_noColumnNull()
        Me(Me.m_Patient_insuranceTable.Delivering_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_codeColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurance_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_numColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurance_numColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_itemColumnNull()
        Me(Me.m_Patient_insuranceTable.Special_itemColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetQualification_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Qualification_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApplication_start_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Application_start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApplication_end_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Application_end_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCheck_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Check_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAge_kbnColumnNull()
        Me(Me.m_Patient_insuranceTable.Age_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetLargemedical_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Largemedical_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_change_flgColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurance_change_flgColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_insuranceTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_insuranceTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_insuranceTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMain_first_nameColumnNull()
        Me(Me.m_Patient_insuranceTable.Main_first_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMain_last_nameColumnNull()
        Me(Me.m_Patient_insuranceTable.Main_last_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIns_address1ColumnNull()
        Me(Me.m_Patient_insuranceTable.Ins_address1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIns_address2ColumnNull()
        Me(Me.m_Patient_insuranceTable.Ins_address2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIns_phoneColumnNull()
        Me(Me.m_Patient_insuranceTable.Ins_phoneColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIns_titleColumnNull()
        Me(Me.m_Patient_insuranceTable.Ins_titleColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOffice_address1ColumnNull()
        Me(Me.m_Patient_insuranceTable.Office_address1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOffice_address2ColumnNull()
        Me(Me.m_Patient_insuranceTable.Office_address2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOffice_phoneColumnNull()
        Me(Me.m_Patient_insuranceTable.Office_phoneColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOffice_titleColumnNull()
        Me(Me.m_Patient_insuranceTable.Office_titleColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurer_first_name_kanaColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurer_first_name_kanaColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurer_last_name_kanaColumnNull()
        Me(Me.m_Patient_insuranceTable.Insurer_last_name_kanaColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
