' Wraps the model type for a receipt summary record, which holds unit, count and score figures for
' many categories together with a grand total, fault details and audit fields. As with the search
' view class, objects are built empty, from one argument per property, or from a schema row, and
' both filled constructors write the inherited properties directly in the same order. No score is
' computed here: every count, score and the total arrive ready-made and are stored unchanged. The
' argument constructor and the row constructor list the same properties, so a field added to the
' model needs a line in each.
Namespace Business
''' <summary>
''' Business-side subclass of FENDAZA.Models.Division_receipt_sum. Like the search view, it adds
''' only constructors over the model's properties and holds no logic of its own.
''' </summary>
Public Class Division_receipt_sum
    Inherits FENDAZA.Models.Division_receipt_sum
    ''' <summary>
    ''' Empty hook called only by the parameterless constructor; objects built from arguments or a
    ''' row skip it, so anything placed here would not run for them.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub
#Region "Constructors"
    ''' <summary>
    ''' Leaves every inherited property at whatever the model base class gives it; the base's
    ''' parameterless constructor runs first because no other base constructor is named.
    ''' </summary>
    Public Sub New()
        Call Me.InitializeClass()
        Return
    End Sub

    ''' <summary>
    ''' Stores every argument in the like-named inherited property without checks or conversion.
    ''' Nearly all arguments are Integer, so a wrong order among the unit, count and score groups
    ''' compiles without complaint; named arguments at the call make each one visible.
    ''' </summary>
    Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal examination_date As DateTime, ByVal treatment_user_id As Integer, ByVal medical_seq As Integer, ByVal firstvisit_count As Integer, ByVal firstvisit_score As Integer, ByVal secondvisit_unit As Integer, ByVal secondvisit_count As Integer, ByVal secondvisit_score As Integer, ByVal out_management_unit As Integer, ByVal out_management_count As Integer, ByVal out_management_score As Integer, ByVal overtime_unit As Integer, ByVal overtime_count As Integer, ByVal overtime_score As Integer, ByVal holiday_unit As Integer, ByVal holiday_count As Integer, ByVal holiday_score As Integer, ByVal midnight_unit As Integer, ByVal midnight_count As Integer, ByVal midnight_score As Integer, ByVal medical_management_score As Integer, ByVal house_call_count As Integer, ByVal house_call_score As Integer, ByVal nocturnal_count As Integer, ByVal nocturnal_score As Integer, ByVal midnight_and_emergency_count As Integer, ByVal midnight_and_emergency_score As Integer, ByVal home_medical_count As Integer, ByVal home_medical_score As Integer, ByVal home_other_score As Integer, ByVal home_medicine_score As Integer, ByVal internal_medicine_unit As Integer, ByVal internal_medicine_score As Integer, ByVal internal_dispensing_unit As Integer, ByVal internal_dispensing_count As Integer, ByVal internal_dispensing_score As Integer, ByVal potion_unit As Integer, ByVal potion_score As Integer, ByVal external_medicine_unit As Integer, ByVal external_medicine_score As Integer, ByVal external_dispensing_unit As Integer, ByVal external_dispensing_count As Integer, ByVal external_dispensing_score As Integer, ByVal prescription_unit As Integer, ByVal prescription_count As Integer, ByVal prescription_score As Integer, ByVal toxin_count As Integer, ByVal toxin_score As Integer, ByVal basic_dispensing_score As Integer, ByVal sc_im_count As Integer, ByVal sc_im_score As Integer, ByVal iv_count As Integer, ByVal iv_score As Integer, ByVal injection_other_count As Integer, ByVal injection_other_score As Integer, ByVal treatment_count As Integer, ByVal treatment_score As Integer, ByVal treatment_medicine_score As Integer, ByVal operation_count As Integer, ByVal operation_score As Integer, ByVal operation_medicine_score As Integer, ByVal anesthesia_count As Integer, ByVal anesthesia_score As Integer, ByVal anesthesia_medicine_score As Integer, ByVal inspection_count As Integer, ByVal inspection_score As Integer, ByVal inspection_medicine_score As Integer, ByVal pathology_count As Integer, ByVal pathology_score As Integer, ByVal pathology_medicine_score As Integer, ByVal image_examination_count As Integer, ByVal image_examination_score As Integer, ByVal image_examination_medicine_score As Integer, ByVal rehabilitation_score As Integer, ByVal rehabilitation_medicine_score As Integer, ByVal mental_score As Integer, ByVal mental_medicine_score As Integer, ByVal radiation_score As Integer, ByVal radiation_medicine_score As Integer, ByVal prescription_note_count As Integer, ByVal prescription_note_score As Integer, ByVal other_score As Integer, ByVal other_medicine_score As Integer, ByVal total_score As Decimal, ByVal fault_kbn As FENDAZA.Common.EnumsReceipt.FaultKbn, ByVal fault_examination_month As String, ByVal remarks As String, ByVal doctor_id As Integer, ByVal insurance_combi_id As Integer, ByVal time_kbn As Integer, ByVal nissu_count_flg As FENDAZA.Common.EnumsReceipt.NissuCountflg, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        ' Names are case-insensitive in Visual Basic, so each parameter hides the property of the
        ' same name inside this body. The Me. qualifier makes the left side the property; without
        ' it the parameter would be assigned to itself and the property would stay unset.
        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Treatment_user_id = treatment_user_id
        ' Medical_seq is kept as passed; nothing here checks it against other records or derives
        ' it from the date.
        Me.Medical_seq = medical_seq
        ' Figures come in groups such as count and score or unit, count and score. The score is
        ' not recomputed from the others, so Secondvisit_unit 2, Secondvisit_count 3 and
        ' Secondvisit_score 0 are stored exactly as 2, 3 and 0.
        Me.Firstvisit_count = firstvisit_count
        Me.Firstvisit_score = firstvisit_score
        Me.Secondvisit_unit = secondvisit_unit
        Me.Secondvisit_count = secondvisit_count
        Me.Secondvisit_score = secondvisit_score
        Me.Out_management_unit = out_management_unit
        Me.Out_management_count = out_management_count
        Me.Out_management_score = out_management_score
        Me.Overtime_unit = overtime_unit
        Me.Overtime_count = overtime_count
        Me.Overtime_score = overtime_score
        Me.Holiday_unit = holiday_unit
        Me.Holiday_count = holiday_count
        Me.Holiday_score = holiday_score
        Me.Midnight_unit = midnight_unit
        Me.Midnight_count = midnight_count
        Me.Midnight_score = midnight_score
        ' Some categories carry a score only, with no unit or count, such as
        ' Medical_management_score here and Home_other_score and Home_medicine_score below; their
        ' groups are shorter than their neighbours'.
        Me.Medical_management_score = medical_management_score
        Me.House_call_count = house_call_count
        Me.House_call_score = house_call_score
        Me.Nocturnal_count = nocturnal_count
        Me.Nocturnal_score = nocturnal_score
        Me.Midnight_and_emergency_count = midnight_and_emergency_count
        Me.Midnight_and_emergency_score = midnight_and_emergency_score
        Me.Home_medical_count = home_medical_count
        Me.Home_medical_score = home_medical_score
        Me.Home_other_score = home_other_score
        Me.Home_medicine_score = home_medicine_score
        Me.Internal_medicine_unit = internal_medicine_unit
        Me.Internal_medicine_score = internal_medicine_score
        Me.Internal_dispensing_unit = internal_dispensing_unit
        Me.Internal_dispensing_count = internal_dispensing_count
        Me.Internal_dispensing_score = internal_dispensing_score
        Me.Potion_unit = potion_unit
        Me.Potion_score = potion_score
        Me.External_medicine_unit = external_medicine_unit
        Me.External_medicine_score = external_medicine_score
        Me.External_dispensing_unit = external_dispensing_unit
        Me.External_dispensing_count = external_dispensing_count
        Me.External_dispensing_score = external_dispensing_score
        Me.Prescription_unit = prescription_unit
        Me.Prescription_count = prescription_count
        Me.Prescription_score = prescription_score
        Me.Toxin_count = toxin_count
        Me.Toxin_score = toxin_score
        ' Basic_dispensing_score is another score-only field sitting between the toxin pair and
        ' the injection pairs; keep its position when editing this sequence.
        Me.Basic_dispensing_score = basic_dispensing_score
        Me.Sc_im_count = sc_im_count
        Me.Sc_im_score = sc_im_score
        Me.Iv_count = iv_count
        Me.Iv_score = iv_score
        Me.Injection_other_count = injection_other_count
        Me.Injection_other_score = injection_other_score
        Me.Treatment_count = treatment_count
        Me.Treatment_score = treatment_score
        Me.Treatment_medicine_score = treatment_medicine_score
        Me.Operation_count = operation_count
        Me.Operation_score = operation_score
        Me.Operation_medicine_score = operation_medicine_score
        Me.Anesthesia_count = anesthesia_count
        Me.Anesthesia_score = anesthesia_score
        Me.Anesthesia_medicine_score = anesthesia_medicine_score
        Me.Inspection_count = inspection_count
        Me.Inspection_score = inspection_score
        Me.Inspection_medicine_score = inspection_medicine_score
        Me.Pathology_count = pathology_count
        Me.Pathology_score = pathology_score
        Me.Pathology_medicine_score = pathology_medicine_score
        Me.Image_examination_count = image_examination_count
        Me.Image_examination_score = image_examination_score
        Me.Image_examination_medicine_score = image_examination_medicine_score
        ' Rehabilitation, mental and radiation figures have a score and a medicine score but no
        ' count, unlike the treatment through image examination groups above.
        Me.Rehabilitation_score = rehabilitation_score
        Me.Rehabilitation_medicine_score = rehabilitation_medicine_score
        Me.Mental_score = mental_score
        Me.Mental_medicine_score = mental_medicine_score
        Me.Radiation_score = radiation_score
        Me.Radiation_medicine_score = radiation_medicine_score
        Me.Prescription_note_count = prescription_note_count
        Me.Prescription_note_score = prescription_note_score
        Me.Other_score = other_score
        Me.Other_medicine_score = other_medicine_score
        ' Total_score is Decimal while every category score is Integer, and it is stored as passed
        ' rather than summed; with Firstvisit_score 100 and every other score 0, a caller may
        ' still pass Total_score 120 and 120 is kept.
        Me.Total_score = total_score
        ' Fault_kbn is an enum, but Fault_examination_month is a plain String, so no date format
        ' is enforced here.
        Me.Fault_kbn = fault_kbn
        Me.Fault_examination_month = fault_examination_month
        Me.Remarks = remarks
        Me.Doctor_id = doctor_id
        Me.Insurance_combi_id = insurance_combi_id
        ' Time_kbn is a plain Integer rather than an enum, so any integer is accepted and stored.
        Me.Time_kbn = time_kbn
        ' Nissu_count_flg takes an enum value as passed; an integer cast to it that matches no
        ' declared member is still stored.
        Me.Nissu_count_flg = nissu_count_flg
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is set last. If any earlier setter throws, the properties already assigned
        ' keep their values and nothing is rolled back.
        Me.Data_state = data_state
        Return
    End Sub

    ''' <summary>
    ''' Builds the object from a schema row, reading each row member of the same name in the same
    ''' order as the argument constructor. A row of Nothing throws a NullReferenceException on the
    ''' first read, before any property is set.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Division_receipt_sumRow)
        ' Members are read one at a time; if reading one throws, the properties assigned before it
        ' stay changed.
        Me.Division_receipt_sum_id = row.Division_receipt_sum_id
        Me.Patient_id = row.Patient_id
        Me.Examination_date = row.Examination_date
        Me.Treatment_user_id = row.Treatment_user_id
        Me.Medical_seq = row.Medical_seq
        Me.Firstvisit_count = row.Firstvisit_count
        Me.Firstvisit_score = row.Firstvisit_score
        Me.Secondvisit_unit = row.Secondvisit_unit
        Me.Secondvisit_count = row.Secondvisit_count
        Me.Secondvisit_score = row.Secondvisit_score
        Me.Out_management_unit = row.Out_management_unit
        Me.Out_management_count = row.Out_management_count
        Me.Out_management_score = row.Out_management_score
        Me.Overtime_unit = row.Overtime_unit
        Me.Overtime_count = row.Overtime_count
        Me.Overtime_score = row.Overtime_score
        Me.Holiday_unit = row.Holiday_unit
        Me.Holiday_count = row.Holiday_count
        Me.Holiday_score = row.Holiday_score
        Me.Midnight_unit = row.Midnight_unit
        Me.Midnight_count = row.Midnight_count
        Me.Midnight_score = row.Midnight_score
        Me.Medical_management_score = row.Medical_management_score
        Me.House_call_count = row.House_call_count
        Me.House_call_score = row.House_call_score
        Me.Nocturnal_count = row.Nocturnal_count
        Me.Nocturnal_score = row.Nocturnal_score
        Me.Midnight_and_emergency_count = row.Midnight_and_emergency_count
        Me.Midnight_and_emergency_score = row.Midnight_and_emergency_score
        Me.Home_medical_count = row.Home_medical_count
        Me.Home_medical_score = row.Home_medical_score
        Me.Home_other_score = row.Home_other_score
        Me.Home_medicine_score = row.Home_medicine_score
        Me.Internal_medicine_unit = row.Internal_medicine_unit
        Me.Internal_medicine_score = row.Internal_medicine_score
        Me.Internal_dispensing_unit = row.Internal_dispensing_unit
        Me.Internal_dispensing_count = row.Internal_dispensing_count
        Me.Internal_dispensing_score = row.Internal_dispensing_score
        Me.Potion_unit = row.Potion_unit
        Me.Potion_score = row.Potion_score
        Me.External_medicine_unit = row.External_medicine_unit
        Me.External_medicine_score = row.External_medicine_score
        Me.External_dispensing_unit = row.External_dispensing_unit
        Me.External_dispensing_count = row.External_dispensing_count
        Me.External_dispensing_score = row.External_dispensing_score
        Me.Prescription_unit = row.Prescription_unit
        Me.Prescription_count = row.Prescription_count
        Me.Prescription_score = row.Prescription_score
        Me.Toxin_count = row.Toxin_count
        Me.Toxin_score = row.Toxin_score
        Me.Basic_dispensing_score = row.Basic_dispensing_score
        Me.Sc_im_count = row.Sc_im_count
        Me.Sc_im_score = row.Sc_im_score
        Me.Iv_count = row.Iv_count
        Me.Iv_score = row.Iv_score
        Me.Injection_other_count = row.Injection_other_count
        Me.Injection_other_score = row.Injection_other_score
        Me.Treatment_count = row.Treatment_count
        Me.Treatment_score = row.Treatment_score
        Me.Treatment_medicine_score = row.Treatment_medicine_score
        Me.Operation_count = row.Operation_count
        Me.Operation_score = row.Operation_score
        Me.Operation_medicine_score = row.Operation_medicine_score
        Me.Anesthesia_count = row.Anesthesia_count
        Me.Anesthesia_score = row.Anesthesia_score
        Me.Anesthesia_medicine_score = row.Anesthesia_medicine_score
        Me.Inspection_count = row.Inspection_count
        Me.Inspection_score = row.Inspection_score
        Me.Inspection_medicine_score = row.Inspection_medicine_score
        Me.Pathology_count = row.Pathology_count
        Me.Pathology_score = row.Pathology_score
        Me.Pathology_medicine_score = row.Pathology_medicine_score
        Me.Image_examination_count = row.Image_examination_count
        Me.Image_examination_score = row.Image_examination_score
        Me.Image_examination_medicine_score = row.Image_examination_medicine_score
        Me.Rehabilitation_score = row.Rehabilitation_score
        Me.Rehabilitation_medicine_score = row.Rehabilitation_medicine_score
        Me.Mental_score = row.Mental_score
        Me.Mental_medicine_score = row.Mental_medicine_score
        Me.Radiation_score = row.Radiation_score
        Me.Radiation_medicine_score = row.Radiation_medicine_score
        Me.Prescription_note_count = row.Prescription_note_count
        Me.Prescription_note_score = row.Prescription_note_score
        Me.Other_score = row.Other_score
        Me.Other_medicine_score = row.Other_medicine_score
        ' Total_score is taken from the row as stored, not summed from the category scores read
        ' above.
        Me.Total_score = row.Total_score
        Me.Fault_kbn = row.Fault_kbn
        Me.Fault_examination_month = row.Fault_examination_month
        Me.Remarks = row.Remarks
        Me.Doctor_id = row.Doctor_id
        Me.Insurance_combi_id = row.Insurance_combi_id
        Me.Time_kbn = row.Time_kbn
        Me.Nissu_count_flg = row.Nissu_count_flg
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        ' Data_state is copied last, after every figure, fault field and audit field.
        Me.Data_state = row.Data_state
        Return
    End Sub
#End Region
End Class
End Namespace
