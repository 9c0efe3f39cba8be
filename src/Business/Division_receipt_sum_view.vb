' Holds a summarised receipt record as a business object built over
' Models.Division_receipt_sum_view. The fields run from identifying and patient data, through
' unit, count and score values for each category, to a total and then fault, insurance and audit
' fields. There are three constructors: a parameterless one that keeps base defaults, one that
' takes every value as a parameter, and one that copies a Schema.Division_receipt_sum_viewRow. The
' two filled constructors assign the same properties in the same order and end with
' InitializeClass. No value in the class is computed, summed or validated, and every figure is
' stored exactly as supplied.
Namespace Business
    Public Class Division_receipt_sum_view
        Inherits Models.Division_receipt_sum_view

#Region "Constructors"

        ''' <summary>
        ''' This constructor is marked Public explicitly, unlike its siblings, but a class Sub New
        ''' with no modifier is Public in VB as well, so all of them are reachable the same way.
        ''' </summary>
        Public Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        ''' <summary>
        ''' The parameters map one to one onto properties and are positional, so a caller who swaps
        ''' two Integer arguments, such as a count and a score, still compiles and stores each value
        ''' in the other's place.
        ''' </summary>
        Public Sub New(division_receipt_sum_id As Integer, patient_id As Integer, medical_no As String, first_name As String, last_name As String, examination_date As Date, treatment_user_id As Integer, treatment_user_name As String, medical_seq As Integer, firstvisit_count As Integer, firstvisit_score As Integer, secondvisit_unit As Integer, secondvisit_count As Integer, secondvisit_score As Integer, out_management_unit As Integer, out_management_count As Integer, out_management_score As Integer, overtime_unit As Integer, overtime_count As Integer, overtime_score As Integer, holiday_unit As Integer, holiday_count As Integer, holiday_score As Integer, midnight_unit As Integer, midnight_count As Integer, midnight_score As Integer, medical_management_score As Integer, house_call_count As Integer, house_call_score As Integer, nocturnal_count As Integer, nocturnal_score As Integer, midnight_and_emergency_count As Integer, midnight_and_emergency_score As Integer, home_medical_count As Integer, home_medical_score As Integer, home_other_score As Integer, home_medicine_score As Integer, internal_medicine_unit As Integer, internal_medicine_score As Integer, internal_dispensing_unit As Integer, internal_dispensing_count As Integer, internal_dispensing_score As Integer, potion_unit As Integer, potion_score As Integer, external_medicine_unit As Integer, external_medicine_score As Integer, external_dispensing_unit As Integer, external_dispensing_count As Integer, external_dispensing_score As Integer, prescription_unit As Integer, prescription_count As Integer, prescription_score As Integer, toxin_count As Integer, toxin_score As Integer, basic_dispensing_score As Integer, sc_im_count As Integer, sc_im_score As Integer, iv_count As Integer, iv_score As Integer, injection_other_count As Integer, injection_other_score As Integer, treatment_count As Integer, treatment_score As Integer, treatment_medicine_score As Integer, operation_count As Integer, operation_score As Integer, operation_medicine_score As Integer, anesthesia_count As Integer, anesthesia_score As Integer, anesthesia_medicine_score As Integer, inspection_count As Integer, inspection_score As Integer, inspection_medicine_score As Integer, pathology_count As Integer, pathology_score As Integer, pathology_medicine_score As Integer, image_examination_count As Integer, image_examination_score As Integer, image_examination_medicine_score As Integer, rehabilitation_score As Integer, rehabilitation_medicine_score As Integer, mental_score As Integer, mental_medicine_score As Integer, radiation_score As Integer, radiation_medicine_score As Integer, prescription_note_count As Integer, prescription_note_score As Integer, other_score As Integer, other_medicine_score As Integer, total_score As Decimal, fault_kbn As Common.EnumsReceipt.FaultKbn, fault_examination_month As String, remarks As String, doctor_id As Integer, insurance_kind As Common.EnumsReceipt.InsuranceKind, primary_patient_insurance_id As Integer, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            ' Each property is written through Me. because its parameter shares the name, and in
            ' case-insensitive VB the bare name would mean the parameter.
            Me.Division_receipt_sum_id = division_receipt_sum_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.First_name = first_name
            Me.Last_name = last_name
            ' Examination_date is a non-nullable Date, so passing Nothing stores Date's default
            ' value rather than an empty marker.
            Me.Examination_date = examination_date
            Me.Treatment_user_id = treatment_user_id
            Me.Treatment_user_name = treatment_user_name
            ' Medical_seq is copied as given and is not derived here from Medical_no or
            ' Examination_date.
            Me.Medical_seq = medical_seq
            ' Firstvisit has only a count and a score, while Secondvisit below also carries a
            ' unit.
            Me.Firstvisit_count = firstvisit_count
            Me.Firstvisit_score = firstvisit_score
            ' From here, many categories come as a unit, count and score, each stored separately.
            ' With Secondvisit_unit 2, Secondvisit_count 3 and Secondvisit_score 150, the object
            ' holds exactly 2, 3 and 150, and nothing multiplies or cross-checks them.
            Me.Secondvisit_unit = secondvisit_unit
            Me.Secondvisit_count = secondvisit_count
            Me.Secondvisit_score = secondvisit_score
            Me.Out_management_unit = out_management_unit
            Me.Out_management_count = out_management_count
            Me.Out_management_score = out_management_score
            ' Overtime, Holiday and Midnight each repeat the unit, count and score triple. Integer
            ' is not nullable, so Nothing passed for any of them becomes 0.
            Me.Overtime_unit = overtime_unit
            Me.Overtime_count = overtime_count
            Me.Overtime_score = overtime_score
            Me.Holiday_unit = holiday_unit
            Me.Holiday_count = holiday_count
            Me.Holiday_score = holiday_score
            Me.Midnight_unit = midnight_unit
            Me.Midnight_count = midnight_count
            Me.Midnight_score = midnight_score
            ' Medical_management_score stands alone, with no unit or count.
            Me.Medical_management_score = medical_management_score
            Me.House_call_count = house_call_count
            Me.House_call_score = house_call_score
            Me.Nocturnal_count = nocturnal_count
            Me.Nocturnal_score = nocturnal_score
            ' Midnight_and_emergency is a count and score pair kept apart from the Midnight triple
            ' above, and the two are not combined.
            Me.Midnight_and_emergency_count = midnight_and_emergency_count
            Me.Midnight_and_emergency_score = midnight_and_emergency_score
            Me.Home_medical_count = home_medical_count
            Me.Home_medical_score = home_medical_score
            ' Home_other_score and Home_medicine_score have no count of their own.
            Me.Home_other_score = home_other_score
            Me.Home_medicine_score = home_medicine_score
            ' The medication figures start here: internal medicine and dispensing, potion,
            ' external medicine and dispensing, then prescription. Each carries only the subset of
            ' unit, count and score that its parameters list.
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
            ' Toxin and Basic_dispensing sit between the prescription and injection groups, and
            ' Basic_dispensing_score has no count.
            Me.Toxin_count = toxin_count
            Me.Toxin_score = toxin_score
            Me.Basic_dispensing_score = basic_dispensing_score
            ' The injection group is three count and score pairs: Sc_im, Iv and Injection_other.
            Me.Sc_im_count = sc_im_count
            Me.Sc_im_score = sc_im_score
            Me.Iv_count = iv_count
            Me.Iv_score = iv_score
            Me.Injection_other_count = injection_other_count
            Me.Injection_other_score = injection_other_score
            ' From Treatment through Image_examination, each category has a count, a score and a
            ' separate medicine score, so the medicine figure is kept apart rather than folded
            ' into the category score.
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
            ' Rehabilitation, Mental and Radiation have a score and a medicine score but no count.
            Me.Rehabilitation_score = rehabilitation_score
            Me.Rehabilitation_medicine_score = rehabilitation_medicine_score
            Me.Mental_score = mental_score
            Me.Mental_medicine_score = mental_medicine_score
            Me.Radiation_score = radiation_score
            Me.Radiation_medicine_score = radiation_medicine_score
            ' Prescription_note is its own count and score pair, distinct from the Prescription
            ' triple above.
            Me.Prescription_note_count = prescription_note_count
            Me.Prescription_note_score = prescription_note_score
            Me.Other_score = other_score
            Me.Other_medicine_score = other_medicine_score
            ' Total_score is the only Decimal figure. The Integer scores widen to Decimal without
            ' loss, but the total is copied rather than summed, so a caller who changes a
            ' component must update it too.
            Me.Total_score = total_score
            ' Fault_kbn is a Common.EnumsReceipt.FaultKbn, and VB enums accept any value of their
            ' underlying type, not only the named members.
            Me.Fault_kbn = fault_kbn
            ' Fault_examination_month is a String and is stored without parsing or format checks.
            Me.Fault_examination_month = fault_examination_month
            Me.Remarks = remarks
            ' Doctor_id is kept apart from Treatment_user_id; the two may differ, and neither is
            ' derived from the other.
            Me.Doctor_id = doctor_id
            ' Insurance_kind and Primary_patient_insurance_id are copied separately, and nothing
            ' checks that the id matches the kind.
            Me.Insurance_kind = insurance_kind
            Me.Primary_patient_insurance_id = primary_patient_insurance_id
            Me.Base_id = base_id
            ' The create and update fields are copied verbatim, so building from stored data keeps
            ' the existing audit values instead of stamping new ones.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Schema is not qualified with FENDAZA as it is in the other files, so the name is
        ''' resolved from the enclosing namespace and the project imports.
        ''' </summary>
        Public Sub New(ByVal row As Schema.Division_receipt_sum_viewRow)

            ' A Nothing row throws NullReferenceException at the first read below, after
            ' MyBase.New has already run.
            MyBase.New()
            ' The assignments follow the same order as the value constructor, which keeps the two
            ' easy to compare when a column is added or removed.
            Me.Division_receipt_sum_id = row.Division_receipt_sum_id
            Me.Patient_id = row.Patient_id
            Me.Medical_no = row.Medical_no
            Me.First_name = row.First_name
            Me.Last_name = row.Last_name
            Me.Examination_date = row.Examination_date
            Me.Treatment_user_id = row.Treatment_user_id
            Me.Treatment_user_name = row.Treatment_user_name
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
            ' Total_score is taken from the row as stored, not recomputed from the component
            ' scores read above.
            Me.Total_score = row.Total_score
            Me.Fault_kbn = row.Fault_kbn
            Me.Fault_examination_month = row.Fault_examination_month
            Me.Remarks = row.Remarks
            Me.Doctor_id = row.Doctor_id
            Me.Insurance_kind = row.Insurance_kind
            Me.Primary_patient_insurance_id = row.Primary_patient_insurance_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            ' InitializeClass runs after the last assignment, so anything placed in it sees the
            ' copied values.
            InitializeClass()

        End Sub

#End Region '"Constructors"
        ''' <summary>
        ''' The body is empty, so construction does nothing beyond the property assignments.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
