Namespace Schema
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class TreatmentcheckRow
        Inherits Global.System.Data.DataRow

        Private m_TreatmentcheckTable As TreatmentcheckTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_TreatmentcheckTable = CType(Me.Table, TreatmentcheckTable)
        End Sub

        Public Property Treatmentcheck_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Treatmentcheck_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Treatmentcheck_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Patient_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Reservation_dateColumn) = value
            End Set
        End Property

        Public Property Reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Reservation_timeColumn) = value
            End Set
        End Property

        Public Property Check_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Check_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Check_dateColumn) = value
            End Set
        End Property

        Public Property Check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Check_staff_idColumn) = value
            End Set
        End Property

        Public Property Remarks_payment() As String
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Remarks_paymentColumn), String)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Remarks_paymentColumn) = value
            End Set
        End Property

        Public Property Exam_blood_reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_dateColumn) = value
            End Set
        End Property

        Public Property Exam_blood_reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_timeColumn) = value
            End Set
        End Property

        Public Property Exam_blood_bring_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_blood_bring_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_blood_bring_dateColumn) = value
            End Set
        End Property

        Public Property Exam_blood_check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_blood_check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_blood_check_staff_idColumn) = value
            End Set
        End Property

        Public Property Exam_ns_reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ns_reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_timeColumn) = value
            End Set
        End Property

        Public Property Exam_ns_bring_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ns_bring_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ns_bring_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ns_check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ns_check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ns_check_staff_idColumn) = value
            End Set
        End Property

        Public Property Exam_ecg_reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ecg_reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_timeColumn) = value
            End Set
        End Property

        Public Property Exam_ecg_bring_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ecg_bring_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ecg_bring_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ecg_check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ecg_check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ecg_check_staff_idColumn) = value
            End Set
        End Property

        Public Property Exam_xp_reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_dateColumn) = value
            End Set
        End Property

        Public Property Exam_xp_reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_timeColumn) = value
            End Set
        End Property

        Public Property Exam_xp_bring_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_xp_bring_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_xp_bring_dateColumn) = value
            End Set
        End Property

        Public Property Exam_xp_check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_xp_check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_xp_check_staff_idColumn) = value
            End Set
        End Property

        Public Property Exam_ct_reservation_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ct_reservation_time() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_timeColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_timeColumn) = value
            End Set
        End Property

        Public Property Exam_ct_bring_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ct_bring_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ct_bring_dateColumn) = value
            End Set
        End Property

        Public Property Exam_ct_check_staff_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Exam_ct_check_staff_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Exam_ct_check_staff_idColumn) = value
            End Set
        End Property

        Public Property Model_requested_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_requested_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_requested_dateColumn) = value
            End Set
        End Property

        Public Property Model_estimated_arrival_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_estimated_arrival_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_estimated_arrival_dateColumn) = value
            End Set
        End Property

        Public Property Model_arrival_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_arrival_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_arrival_dateColumn) = value
            End Set
        End Property

        Public Property Model_create_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_create_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_create_dateColumn) = value
            End Set
        End Property

        Public Property Model_korea_requested_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_korea_requested_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_korea_requested_dateColumn) = value
            End Set
        End Property

        Public Property Model_arrival_date_2() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Model_arrival_date_2Column), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Model_arrival_date_2Column) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.RemarksColumn), String)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Base_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Create_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Create_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Update_dateColumn), Date)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Update_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_TreatmentcheckTable.Data_stateColumn), Integer)
            End Get
            Set
                Me(Me.m_TreatmentcheckTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsTreatmentcheck_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Treatmentcheck_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Patient_idColumn)
        End Function

        Public Function IsReservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Reservation_dateColumn)
        End Function

        Public Function IsReservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Reservation_timeColumn)
        End Function

        Public Function IsCheck_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Check_dateColumn)
        End Function

        Public Function IsCheck_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Check_staff_idColumn)
        End Function

        Public Function IsRemarks_paymentColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Remarks_paymentColumn)
        End Function

        Public Function IsExam_blood_reservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_blood_reservation_dateColumn)
        End Function

        Public Function IsExam_blood_reservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_blood_reservation_timeColumn)
        End Function

        Public Function IsExam_blood_bring_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_blood_bring_dateColumn)
        End Function

        Public Function IsExam_blood_check_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_blood_check_staff_idColumn)
        End Function

        Public Function IsExam_ns_reservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ns_reservation_dateColumn)
        End Function

        Public Function IsExam_ns_reservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ns_reservation_timeColumn)
        End Function

        Public Function IsExam_ns_bring_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ns_bring_dateColumn)
        End Function

        Public Function IsExam_ns_check_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ns_check_staff_idColumn)
        End Function

        Public Function IsExam_ecg_reservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ecg_reservation_dateColumn)
        End Function

        Public Function IsExam_ecg_reservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ecg_reservation_timeColumn)
        End Function

        Public Function IsExam_ecg_bring_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ecg_bring_dateColumn)
        End Function

        Public Function IsExam_ecg_check_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ecg_check_staff_idColumn)
        End Function

        Public Function IsExam_xp_reservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_xp_reservation_dateColumn)
        End Function

        Public Function IsExam_xp_reservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_xp_reservation_timeColumn)
        End Function

        Public Function IsExam_xp_bring_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_xp_bring_dateColumn)
        End Function

        Public Function IsExam_xp_check_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_xp_check_staff_idColumn)
        End Function

        Public Function IsExam_ct_reservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ct_reservation_dateColumn)
        End Function

        Public Function IsExam_ct_reservation_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ct_reservation_timeColumn)
        End Function

        Public Function IsExam_ct_bring_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ct_bring_dateColumn)
        End Function

        Public Function IsExam_ct_check_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Exam_ct_check_staff_idColumn)
        End Function

        Public Function IsModel_requested_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_requested_dateColumn)
        End Function

        Public Function IsModel_estimated_arrival_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_estimated_arrival_dateColumn)
        End Function

        Public Function IsModel_arrival_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_arrival_dateColumn)
        End Function

        Public Function IsModel_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_create_dateColumn)
        End Function

        Public Function IsModel_korea_requested_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_korea_requested_dateColumn)
        End Function

        Public Function IsModel_arrival_date_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Model_arrival_date_2Column)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.RemarksColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentcheckTable.Data_stateColumn)
        End Function

        Public Sub SetTreatmentcheck_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Treatmentcheck_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCheck_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Check_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCheck_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRemarks_paymentColumnNull()
            Me(Me.m_TreatmentcheckTable.Remarks_paymentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_blood_reservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_blood_reservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_blood_reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_blood_bring_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_blood_bring_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_blood_check_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_blood_check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ns_reservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ns_reservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ns_reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ns_bring_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ns_bring_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ns_check_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ns_check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ecg_reservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ecg_reservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ecg_reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ecg_bring_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ecg_bring_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ecg_check_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ecg_check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_xp_reservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_xp_reservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_xp_reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_xp_bring_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_xp_bring_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_xp_check_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_xp_check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ct_reservation_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ct_reservation_timeColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ct_reservation_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ct_bring_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ct_bring_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExam_ct_check_staff_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Exam_ct_check_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_requested_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_requested_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_estimated_arrival_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_estimated_arrival_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_arrival_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_arrival_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_create_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_korea_requested_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_korea_requested_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetModel_arrival_date_2ColumnNull()
            Me(Me.m_TreatmentcheckTable.Model_arrival_date_2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_TreatmentcheckTable.RemarksColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_TreatmentcheckTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_TreatmentcheckTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_TreatmentcheckTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
