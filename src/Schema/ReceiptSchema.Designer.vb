Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Receipt_output_viewRow
        Inherits Global.System.Data.DataRow
        
        Private m_Receipt_output_viewTable As Receipt_output_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Receipt_output_viewTable = CType(Me.Table,Receipt_output_viewTable)
        End Sub
        
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Division_receipt_sum_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Division_receipt_sum_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Medical_no() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Medical_noColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Medical_noColumn) = value
            End Set
        End Property
        
        Public Property Insurer_first_name() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Insurer_first_nameColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Insurer_first_nameColumn) = value
            End Set
        End Property
        
        Public Property Insurer_last_name() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Insurer_last_nameColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Insurer_last_nameColumn) = value
            End Set
        End Property
        
        Public Property Insurer_no() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Insurer_noColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Insurer_noColumn) = value
            End Set
        End Property
        
        Public Property Rate() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.RateColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.RateColumn) = value
            End Set
        End Property
        
        Public Property Insurance_combi_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Insurance_combi_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Insurance_combi_idColumn) = value
            End Set
        End Property
        
        Public Property Primary_patient_insurance_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Primary_patient_insurance_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Primary_patient_insurance_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_public_money_id1() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Patient_public_money_id1Column),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Patient_public_money_id1Column) = value
            End Set
        End Property
        
        Public Property Patient_public_money_id2() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Patient_public_money_id2Column),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Patient_public_money_id2Column) = value
            End Set
        End Property
        
        Public Property Patient_public_money_id3() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Patient_public_money_id3Column),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Patient_public_money_id3Column) = value
            End Set
        End Property
        
        Public Property Patient_public_money_id4() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Patient_public_money_id4Column),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Patient_public_money_id4Column) = value
            End Set
        End Property
        
        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Treatment_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Treatment_user_idColumn) = value
            End Set
        End Property
        
        Public Property Treatment_user_name() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Treatment_user_nameColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Treatment_user_nameColumn) = value
            End Set
        End Property
        
        Public Property Insurance_kind() As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Insurance_kindColumn),Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Insurance_kindColumn) = value
            End Set
        End Property
        
        Public Property Total_score() As Decimal
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Total_scoreColumn),Decimal)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Total_scoreColumn) = value
            End Set
        End Property
        
        Public Property Burden_amount() As Decimal
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Burden_amountColumn),Decimal)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Burden_amountColumn) = value
            End Set
        End Property
        
        Public Property Limit_amount_flg() As Integer
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Limit_amount_flgColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Limit_amount_flgColumn) = value
            End Set
        End Property
        
        Public Property Fault_kbn() As Global.FENDAZA.Common.EnumsReceipt.FaultKbn
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Fault_kbnColumn),Global.FENDAZA.Common.EnumsReceipt.FaultKbn)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Fault_kbnColumn) = value
            End Set
        End Property
        
        Public Property Nissu_count_flg() As Global.FENDAZA.Common.EnumsReceipt.NissuCountflg
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Nissu_count_flgColumn),Global.FENDAZA.Common.EnumsReceipt.NissuCountflg)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Nissu_count_flgColumn) = value
            End Set
        End Property
        
        Public Property Fault_examination_month() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Fault_examination_monthColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Fault_examination_monthColumn) = value
            End Set
        End Property
        
        Public Property Examination_month() As String
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Examination_monthColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Examination_monthColumn) = value
            End Set
        End Property
        
        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Receipt_output_viewTable.Examination_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Receipt_output_viewTable.Examination_dateColumn) = value
            End Set
        End Property
        
        Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Division_receipt_sum_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Patient_idColumn)
        End Function
        
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Medical_noColumn)
        End Function
        
        Public Function IsInsurer_first_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Insurer_first_nameColumn)
        End Function
        
        Public Function IsInsurer_last_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Insurer_last_nameColumn)
        End Function
        
        Public Function IsInsurer_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Insurer_noColumn)
        End Function
        
        Public Function IsRateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.RateColumn)
        End Function
        
        Public Function IsInsurance_combi_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Insurance_combi_idColumn)
        End Function
        
        Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Primary_patient_insurance_idColumn)
        End Function
        
        Public Function IsPatient_public_money_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Patient_public_money_id1Column)
        End Function
        
        Public Function IsPatient_public_money_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Patient_public_money_id2Column)
        End Function
        
        Public Function IsPatient_public_money_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Patient_public_money_id3Column)
        End Function
        
        Public Function IsPatient_public_money_id4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Patient_public_money_id4Column)
        End Function
        
        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Treatment_user_idColumn)
        End Function
        
        Public Function IsTreatment_user_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Treatment_user_nameColumn)
        End Function
        
        Public Function IsInsurance_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Insurance_kindColumn)
        End Function
        
        Public Function IsTotal_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Total_scoreColumn)
        End Function
        
        Public Function IsBurden_amountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Burden_amountColumn)
        End Function
        
        Public Function IsLimit_amount_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Limit_amount_flgColumn)
        End Function
        
        Public Function IsFault_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Fault_kbnColumn)
        End Function
        
        Public Function IsNissu_count_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Nissu_count_flgColumn)
        End Function
        
        Public Function IsFault_examination_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Fault_examination_monthColumn)
        End Function
        
        Public Function IsExamination_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Examination_monthColumn)
        End Function
        
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_output_viewTable.Examination_dateColumn)
        End Function
        
        Public Sub SetDivision_receipt_sum_idColumnNull()
            Me(Me.m_Receipt_output_viewTable.Division_receipt_sum_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Receipt_output_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Receipt_output_viewTable.Medical_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurer_first_nameColumnNull()
            Me(Me.m_Receipt_output_viewTable.Insurer_first_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurer_last_nameColumnNull()
            Me(Me.m_Receipt_output_viewTable.Insurer_last_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurer_noColumnNull()
            Me(Me.m_Receipt_output_viewTable.Insurer_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRateColumnNull()
            Me(Me.m_Receipt_output_viewTable.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurance_combi_idColumnNull()
            Me(Me.m_Receipt_output_viewTable.Insurance_combi_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPrimary_patient_insurance_idColumnNull()
            Me(Me.m_Receipt_output_viewTable.Primary_patient_insurance_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_public_money_id1ColumnNull()
            Me(Me.m_Receipt_output_viewTable.Patient_public_money_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_public_money_id2ColumnNull()
            Me(Me.m_Receipt_output_viewTable.Patient_public_money_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_public_money_id3ColumnNull()
            Me(Me.m_Receipt_output_viewTable.Patient_public_money_id3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_public_money_id4ColumnNull()
            Me(Me.m_Receipt_output_viewTable.Patient_public_money_id4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Receipt_output_viewTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_user_nameColumnNull()
            Me(Me.m_Receipt_output_viewTable.Treatment_user_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurance_kindColumnNull()
            Me(Me.m_Receipt_output_viewTable.Insurance_kindColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTotal_scoreColumnNull()
            Me(Me.m_Receipt_output_viewTable.Total_scoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBurden_amountColumnNull()
            Me(Me.m_Receipt_output_viewTable.Burden_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLimit_amount_flgColumnNull()
            Me(Me.m_Receipt_output_viewTable.Limit_amount_flgColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFault_kbnColumnNull()
            Me(Me.m_Receipt_output_viewTable.Fault_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetNissu_count_flgColumnNull()
            Me(Me.m_Receipt_output_viewTable.Nissu_count_flgColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFault_examination_monthColumnNull()
            Me(Me.m_Receipt_output_viewTable.Fault_examination_monthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_monthColumnNull()
            Me(Me.m_Receipt_output_viewTable.Examination_monthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Receipt_output_viewTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Receipt_returningRow
        Inherits Global.System.Data.DataRow
        
        Private m_Receipt_returningTable As Receipt_returningTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Receipt_returningTable = CType(Me.Table,Receipt_returningTable)
        End Sub
        
        Public Property Receipt_returning_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Receipt_returning_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Receipt_returning_idColumn) = value
            End Set
        End Property
        
        Public Property Returning_date() As Date
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Returning_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Returning_dateColumn) = value
            End Set
        End Property
        
        Public Property Traceability_no01() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Traceability_no01Column),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Traceability_no01Column) = value
            End Set
        End Property
        
        Public Property Traceability_no02() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Traceability_no02Column),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Traceability_no02Column) = value
            End Set
        End Property
        
        Public Property Traceability_no03() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Traceability_no03Column),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Traceability_no03Column) = value
            End Set
        End Property
        
        Public Property Record_kbn() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Record_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Record_kbnColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Examination_wareki() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Examination_warekiColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Examination_warekiColumn) = value
            End Set
        End Property
        
        Public Property In_record() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.In_recordColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.In_recordColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Start_dateColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As String
            Get
                Return CType(Me(Me.m_Receipt_returningTable.End_dateColumn),String)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.End_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_Receipt_returningTable.Data_stateColumn),Integer)
            End Get
            Set
                Me(Me.m_Receipt_returningTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsReceipt_returning_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Receipt_returning_idColumn)
        End Function
        
        Public Function IsReturning_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Returning_dateColumn)
        End Function
        
        Public Function IsTraceability_no01ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Traceability_no01Column)
        End Function
        
        Public Function IsTraceability_no02ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Traceability_no02Column)
        End Function
        
        Public Function IsTraceability_no03ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Traceability_no03Column)
        End Function
        
        Public Function IsRecord_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Record_kbnColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Patient_idColumn)
        End Function
        
        Public Function IsExamination_warekiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Examination_warekiColumn)
        End Function
        
        Public Function IsIn_recordColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.In_recordColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.End_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Receipt_returningTable.Data_stateColumn)
        End Function
        
        Public Sub SetReceipt_returning_idColumnNull()
            Me(Me.m_Receipt_returningTable.Receipt_returning_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReturning_dateColumnNull()
            Me(Me.m_Receipt_returningTable.Returning_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTraceability_no01ColumnNull()
            Me(Me.m_Receipt_returningTable.Traceability_no01Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTraceability_no02ColumnNull()
            Me(Me.m_Receipt_returningTable.Traceability_no02Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTraceability_no03ColumnNull()
            Me(Me.m_Receipt_returningTable.Traceability_no03Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRecord_kbnColumnNull()
            Me(Me.m_Receipt_returningTable.Record_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Receipt_returningTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_warekiColumnNull()
            Me(Me.m_Receipt_returningTable.Examination_warekiColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetIn_recordColumnNull()
            Me(Me.m_Receipt_returningTable.In_recordColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Receipt_returningTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Receipt_returningTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Receipt_returningTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Receipt_returningTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Receipt_returningTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Receipt_returningTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Receipt_returningTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Receipt_returningTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
