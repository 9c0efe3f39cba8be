' Business wrapper for a per-patient check record. It holds a reservation, a payment remark, five
' exam groups of four values each and six model dates, plus the shared audit values. The value
' constructor and the Schema.TreatmentcheckRow constructor copy the same 40 values in the same
' order through the inherited setters, with no checks or derived values. Only the empty
' constructor calls InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatmentcheck
    Inherits FENDAZA.Models.Treatmentcheck

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' All but two of the 40 parameters (the two remarks strings) are Date or Integer, and many
    ''' same-typed ones sit next to each other. Swapping two arguments therefore compiles without
    ''' complaint and stores the values under the wrong properties.
    ''' </summary>
    Public Sub New(ByVal treatmentcheck_id As Integer, _
                 ByVal patient_id As Integer, _
                 ByVal reservation_date As Date, _
                 ByVal reservation_time As Date, _
                 ByVal check_date As Date, _
                 ByVal check_staff_id As Integer, _
                 ByVal remarks_payment As [String], _
                 ByVal exam_blood_reservation_date As Date, _
                 ByVal exam_blood_reservation_time As Date, _
                 ByVal exam_blood_bring_date As Date, _
                 ByVal exam_blood_check_staff_id As Integer, _
                 ByVal exam_ns_reservation_date As Date, _
                 ByVal exam_ns_reservation_time As Date, _
                 ByVal exam_ns_bring_date As Date, _
                 ByVal exam_ns_check_staff_id As Integer, _
                 ByVal exam_ecg_reservation_date As Date, _
                 ByVal exam_ecg_reservation_time As Date, _
                 ByVal exam_ecg_bring_date As Date, _
                 ByVal exam_ecg_check_staff_id As Integer, _
                 ByVal exam_xp_reservation_date As Date, _
                 ByVal exam_xp_reservation_time As Date, _
                 ByVal exam_xp_bring_date As Date, _
                 ByVal exam_xp_check_staff_id As Integer, _
                 ByVal exam_ct_reservation_date As Date, _
                 ByVal exam_ct_reservation_time As Date, _
                 ByVal exam_ct_bring_date As Date, _
                 ByVal exam_ct_check_staff_id As Integer, _
                 ByVal model_requested_date As Date, _
                 ByVal model_estimated_arrival_date As Date, _
                 ByVal model_arrival_date As Date, _
                 ByVal model_create_date As Date, _
                 ByVal model_korea_requested_date As Date, _
                 ByVal model_arrival_date_2 As Date, _
                 ByVal remarks As [String], _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As Integer)
        MyBase.New()

        Me.Treatmentcheck_id = treatmentcheck_id
        Me.Patient_id = patient_id
        Me.Reservation_date = reservation_date
        ' Reservation_time is a Date kept separately from Reservation_date. The date part of the
        ' time value and the time part of the date value are both stored as passed and never
        ' merged here.
        Me.Reservation_time = reservation_time
        Me.Check_date = check_date
        Me.Check_staff_id = check_staff_id
        Me.Remarks_payment = remarks_payment
        ' Each exam group (blood, ns, ecg, xp, ct) copies four values in the same pattern:
        ' reservation date, reservation time, bring date and checking staff id. An unused date
        ' passed as Nothing becomes Date.MinValue, and an unused staff id becomes 0, so a value is
        ' still stored rather than left empty.
        Me.Exam_blood_reservation_date = exam_blood_reservation_date
        Me.Exam_blood_reservation_time = exam_blood_reservation_time
        Me.Exam_blood_bring_date = exam_blood_bring_date
        Me.Exam_blood_check_staff_id = exam_blood_check_staff_id
        Me.Exam_ns_reservation_date = exam_ns_reservation_date
        Me.Exam_ns_reservation_time = exam_ns_reservation_time
        Me.Exam_ns_bring_date = exam_ns_bring_date
        Me.Exam_ns_check_staff_id = exam_ns_check_staff_id
        Me.Exam_ecg_reservation_date = exam_ecg_reservation_date
        Me.Exam_ecg_reservation_time = exam_ecg_reservation_time
        Me.Exam_ecg_bring_date = exam_ecg_bring_date
        Me.Exam_ecg_check_staff_id = exam_ecg_check_staff_id
        Me.Exam_xp_reservation_date = exam_xp_reservation_date
        Me.Exam_xp_reservation_time = exam_xp_reservation_time
        Me.Exam_xp_bring_date = exam_xp_bring_date
        Me.Exam_xp_check_staff_id = exam_xp_check_staff_id
        Me.Exam_ct_reservation_date = exam_ct_reservation_date
        Me.Exam_ct_reservation_time = exam_ct_reservation_time
        Me.Exam_ct_bring_date = exam_ct_bring_date
        Me.Exam_ct_check_staff_id = exam_ct_check_staff_id
        ' The six model dates, including Model_arrival_date_2, are copied independently. No order,
        ' such as requested before arrival, is enforced.
        Me.Model_requested_date = model_requested_date
        Me.Model_estimated_arrival_date = model_estimated_arrival_date
        Me.Model_arrival_date = model_arrival_date
        Me.Model_create_date = model_create_date
        Me.Model_korea_requested_date = model_korea_requested_date
        Me.Model_arrival_date_2 = model_arrival_date_2
        Me.Remarks = remarks
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.TreatmentcheckRow)
        MyBase.New()

        ' The row constructor mirrors the value constructor line for line. A new column must be
        ' added in both places, in the same order, to keep the two paths equal.
        Me.Treatmentcheck_id = row.Treatmentcheck_id
        Me.Patient_id = row.Patient_id
        Me.Reservation_date = row.Reservation_date
        Me.Reservation_time = row.Reservation_time
        Me.Check_date = row.Check_date
        Me.Check_staff_id = row.Check_staff_id
        Me.Remarks_payment = row.Remarks_payment
        Me.Exam_blood_reservation_date = row.Exam_blood_reservation_date
        Me.Exam_blood_reservation_time = row.Exam_blood_reservation_time
        Me.Exam_blood_bring_date = row.Exam_blood_bring_date
        Me.Exam_blood_check_staff_id = row.Exam_blood_check_staff_id
        Me.Exam_ns_reservation_date = row.Exam_ns_reservation_date
        Me.Exam_ns_reservation_time = row.Exam_ns_reservation_time
        Me.Exam_ns_bring_date = row.Exam_ns_bring_date
        Me.Exam_ns_check_staff_id = row.Exam_ns_check_staff_id
        Me.Exam_ecg_reservation_date = row.Exam_ecg_reservation_date
        Me.Exam_ecg_reservation_time = row.Exam_ecg_reservation_time
        Me.Exam_ecg_bring_date = row.Exam_ecg_bring_date
        Me.Exam_ecg_check_staff_id = row.Exam_ecg_check_staff_id
        Me.Exam_xp_reservation_date = row.Exam_xp_reservation_date
        Me.Exam_xp_reservation_time = row.Exam_xp_reservation_time
        Me.Exam_xp_bring_date = row.Exam_xp_bring_date
        Me.Exam_xp_check_staff_id = row.Exam_xp_check_staff_id
        Me.Exam_ct_reservation_date = row.Exam_ct_reservation_date
        Me.Exam_ct_reservation_time = row.Exam_ct_reservation_time
        Me.Exam_ct_bring_date = row.Exam_ct_bring_date
        Me.Exam_ct_check_staff_id = row.Exam_ct_check_staff_id
        Me.Model_requested_date = row.Model_requested_date
        Me.Model_estimated_arrival_date = row.Model_estimated_arrival_date
        Me.Model_arrival_date = row.Model_arrival_date
        Me.Model_create_date = row.Model_create_date
        Me.Model_korea_requested_date = row.Model_korea_requested_date
        Me.Model_arrival_date_2 = row.Model_arrival_date_2
        Me.Remarks = row.Remarks
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub
#End Region


    ''' <summary>
    ''' Reached only from the parameterless constructor, and its body is empty.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
