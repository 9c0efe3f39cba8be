Option Strict Off
Option Explicit On

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_output_dtl_viewRow
    Inherits System.Data.DataRow
    
    Private m_Receipt_output_dtl_viewTable As Receipt_output_dtl_viewTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Receipt_output_dtl_viewTable = CType(Me.Table,Receipt_output_dtl_viewTable)
    End Sub
    
    Public Property Division_receipt_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_idColumn) = value
        End Set
    End Property
    
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_sum_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_sum_idColumn) = value
        End Set
    End Property
    
    Public Property Zainum() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.ZainumColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.ZainumColumn) = value
        End Set
    End Property
    
    Public Property Rennum() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.RennumColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.RennumColumn) = value
        End Set
    End Property
    
    Public Property Division_category() As Global.FENDAZA.Common.EnumsReceipt.divisionCategory
        Get
            Return CType(CType(Me(Me.m_Receipt_output_dtl_viewTable.Division_categoryColumn),Integer),Global.FENDAZA.Common.EnumsReceipt.divisionCategory)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Division_categoryColumn) = value
        End Set
    End Property
    
    Public Property Syoho_kbn() As Global.FENDAZA.Common.Enums.ShohoKbn
        Get
            Return CType(CType(Me(Me.m_Receipt_output_dtl_viewTable.Syoho_kbnColumn),Integer),Global.FENDAZA.Common.Enums.ShohoKbn)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Syoho_kbnColumn) = value
        End Set
    End Property
    
    Public Property Division_code() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Division_codeColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Division_codeColumn) = value
        End Set
    End Property
    
    Public Property Master_code() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Master_codeColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Master_codeColumn) = value
        End Set
    End Property
    
    Public Property Master_kind() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Master_kindColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Master_kindColumn) = value
        End Set
    End Property
    
    Public Property Suryo() As Decimal
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.SuryoColumn),Decimal)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.SuryoColumn) = value
        End Set
    End Property
    
    Public Property AUTO_KBN() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.AUTO_KBNColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.AUTO_KBNColumn) = value
        End Set
    End Property
    
    Public Property Tensu_discrimination() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Tensu_discriminationColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Tensu_discriminationColumn) = value
        End Set
    End Property
    
    Public Property Tensu() As Decimal
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.TensuColumn),Decimal)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.TensuColumn) = value
        End Set
    End Property
    
    Public Property Input_comment() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Input_commentColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Input_commentColumn) = value
        End Set
    End Property
    
    Public Property Input_1() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Input_1Column),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Input_1Column) = value
        End Set
    End Property
    
    Public Property Input_2() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Input_2Column),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Input_2Column) = value
        End Set
    End Property
    
    Public Property Input_3() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Input_3Column),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Input_3Column) = value
        End Set
    End Property
    
    Public Property Input_4() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Input_4Column),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Input_4Column) = value
        End Set
    End Property
    
    Public Property Disp_unit_code() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Disp_unit_codeColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Disp_unit_codeColumn) = value
        End Set
    End Property
    
    Public Property Insurance_combi_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Insurance_combi_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Insurance_combi_idColumn) = value
        End Set
    End Property
    
    Public Property Primary_patient_insurance_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Primary_patient_insurance_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Primary_patient_insurance_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_public_money_id1() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id1Column),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id1Column) = value
        End Set
    End Property
    
    Public Property Patient_public_money_id2() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id2Column),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id2Column) = value
        End Set
    End Property
    
    Public Property Patient_public_money_id3() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id3Column),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id3Column) = value
        End Set
    End Property
    
    Public Property Patient_public_money_id4() As Integer
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id4Column),Integer)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id4Column) = value
        End Set
    End Property
    
    Public Property Fault_kbn() As Global.FENDAZA.Common.EnumsReceipt.FaultKbn
        Get
            Return CType(CType(Me(Me.m_Receipt_output_dtl_viewTable.Fault_kbnColumn),Integer),Global.FENDAZA.Common.EnumsReceipt.FaultKbn)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Fault_kbnColumn) = value
        End Set
    End Property
    
    Public Property Fault_examination_month() As String
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Fault_examination_monthColumn),String)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Fault_examination_monthColumn) = value
        End Set
    End Property
    
    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.m_Receipt_output_dtl_viewTable.Examination_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Receipt_output_dtl_viewTable.Examination_dateColumn) = value
        End Set
    End Property
    
    Public Function IsDivision_receipt_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Division_receipt_idColumn)
    End Function
    
    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Division_receipt_sum_idColumn)
    End Function
    
    Public Function IsZainumColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.ZainumColumn)
    End Function
    
    Public Function IsRennumColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.RennumColumn)
    End Function
    
    Public Function IsDivision_categoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Division_categoryColumn)
    End Function
    
    Public Function IsSyoho_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Syoho_kbnColumn)
    End Function
    
    Public Function IsDivision_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Division_codeColumn)
    End Function
    
    Public Function IsMaster_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Master_codeColumn)
    End Function
    
    Public Function IsMaster_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Master_kindColumn)
    End Function
    
    Public Function IsSuryoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.SuryoColumn)
    End Function
    
    Public Function IsAUTO_KBNColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.AUTO_KBNColumn)
    End Function
    
    Public Function IsTensu_discriminationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Tensu_discriminationColumn)
    End Function
    
    Public Function IsTensuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.TensuColumn)
    End Function
    
    Public Function IsInput_commentColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Input_commentColumn)
    End Function
    
    Public Function IsInput_1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Input_1Column)
    End Function
    
    Public Function IsInput_2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Input_2Column)
    End Function
    
    Public Function IsInput_3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Input_3Column)
    End Function
    
    Public Function IsInput_4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Input_4Column)
    End Function
    
    Public Function IsDisp_unit_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Disp_unit_codeColumn)
    End Function
    
    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Insurance_combi_idColumn)
    End Function
    
    Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Primary_patient_insurance_idColumn)
    End Function
    
    Public Function IsPatient_public_money_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id1Column)
    End Function
    
    Public Function IsPatient_public_money_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id2Column)
    End Function
    
    Public Function IsPatient_public_money_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id3Column)
    End Function
    
    Public Function IsPatient_public_money_id4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id4Column)
    End Function
    
    Public Function IsFault_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Fault_kbnColumn)
    End Function
    
    Public Function IsFault_examination_monthColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Fault_examination_monthColumn)
    End Function
    
    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_output_dtl_viewTable.Examination_dateColumn)
    End Function
    
    Public Sub SetDivision_receipt_idColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_receipt_sum_idColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZainumColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.ZainumColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRennumColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.RennumColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_categoryColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Division_categoryColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSyoho_kbnColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Syoho_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_codeColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Division_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_codeColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Master_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_kindColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Master_kindColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSuryoColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.SuryoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAUTO_KBNColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.AUTO_KBNColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTensu_discriminationColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Tensu_discriminationColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTensuColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.TensuColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_commentColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Input_commentColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_1ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Input_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_2ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Input_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_3ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Input_3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_4ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Input_4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDisp_unit_codeColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Disp_unit_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_combi_idColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Insurance_combi_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_patient_insurance_idColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Primary_patient_insurance_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_public_money_id1ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_public_money_id2ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_public_money_id3ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_public_money_id4ColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Patient_public_money_id4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFault_kbnColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Fault_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFault_examination_monthColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Fault_examination_monthColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_Receipt_output_dtl_viewTable.Examination_dateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
