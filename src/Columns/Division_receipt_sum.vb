' Holds the column names of a receipt summary record as shared read-only strings, each equal to
' its own property name, so code can refer to those columns without literal strings. Like
' Columns.Division_receipt_search_view, the class has only shared members and cannot be created or
' inherited. Most categories appear as name_unit, name_count and name_score groups, while some
' carry only count and score, score and medicine score, or a single score. These are followed by
' Total_score, several classification columns and the common audit block.
Namespace Columns
''' <summary>
''' NotInheritable plus the private constructor below make the shared properties the only usable
''' members.
''' </summary>
Public NotInheritable Class Division_receipt_sum
    ''' <summary>
    ''' Private so no instance can be created; every property is Shared and needs no object.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spelled identically to the name in Columns.Division_receipt_search_view; the two literals
    ''' must stay equal for both classes to name the same column.
    ''' </summary>
    Public Shared ReadOnly Property Division_receipt_sum_id As String = "Division_receipt_sum_id"
    Public Shared ReadOnly Property Patient_id As String = "Patient_id"
    Public Shared ReadOnly Property Examination_date As String = "Examination_date"
    Public Shared ReadOnly Property Treatment_user_id As String = "Treatment_user_id"
    ''' <summary>
    ''' Shared ReadOnly auto-properties are fixed when the type initializes and cannot be
    ''' reassigned, so these names cannot drift at run time; they are read at run time rather than
    ''' inlined like Const values.
    ''' </summary>
    Public Shared ReadOnly Property Medical_seq As String = "Medical_seq"
    ''' <summary>
    ''' First visit has count and score but no unit column, unlike Secondvisit just below, which has
    ''' all three.
    ''' </summary>
    Public Shared ReadOnly Property Firstvisit_count As String = "Firstvisit_count"
    Public Shared ReadOnly Property Firstvisit_score As String = "Firstvisit_score"
    ''' <summary>
    ''' The unit, count and score triplet starting here repeats for out management, overtime,
    ''' holiday and midnight; adding another time category means adding all three names.
    ''' </summary>
    Public Shared ReadOnly Property Secondvisit_unit As String = "Secondvisit_unit"
    Public Shared ReadOnly Property Secondvisit_count As String = "Secondvisit_count"
    Public Shared ReadOnly Property Secondvisit_score As String = "Secondvisit_score"
    Public Shared ReadOnly Property Out_management_unit As String = "Out_management_unit"
    Public Shared ReadOnly Property Out_management_count As String = "Out_management_count"
    Public Shared ReadOnly Property Out_management_score As String = "Out_management_score"
    Public Shared ReadOnly Property Overtime_unit As String = "Overtime_unit"
    Public Shared ReadOnly Property Overtime_count As String = "Overtime_count"
    Public Shared ReadOnly Property Overtime_score As String = "Overtime_score"
    Public Shared ReadOnly Property Holiday_unit As String = "Holiday_unit"
    Public Shared ReadOnly Property Holiday_count As String = "Holiday_count"
    Public Shared ReadOnly Property Holiday_score As String = "Holiday_score"
    Public Shared ReadOnly Property Midnight_unit As String = "Midnight_unit"
    Public Shared ReadOnly Property Midnight_count As String = "Midnight_count"
    Public Shared ReadOnly Property Midnight_score As String = "Midnight_score"
    ''' <summary>
    ''' A single score column with no count or unit beside it; code that loops over count and score
    ''' pairs cannot assume every category has both.
    ''' </summary>
    Public Shared ReadOnly Property Medical_management_score As String = "Medical_management_score"
    Public Shared ReadOnly Property House_call_count As String = "House_call_count"
    Public Shared ReadOnly Property House_call_score As String = "House_call_score"
    Public Shared ReadOnly Property Nocturnal_count As String = "Nocturnal_count"
    Public Shared ReadOnly Property Nocturnal_score As String = "Nocturnal_score"
    Public Shared ReadOnly Property Midnight_and_emergency_count As String = "Midnight_and_emergency_count"
    Public Shared ReadOnly Property Midnight_and_emergency_score As String = "Midnight_and_emergency_score"
    Public Shared ReadOnly Property Home_medical_count As String = "Home_medical_count"
    Public Shared ReadOnly Property Home_medical_score As String = "Home_medical_score"
    ''' <summary>
    ''' Home_other_score and Home_medicine_score stand alone after the home medical count and score
    ''' pair.
    ''' </summary>
    Public Shared ReadOnly Property Home_other_score As String = "Home_other_score"
    Public Shared ReadOnly Property Home_medicine_score As String = "Home_medicine_score"
    Public Shared ReadOnly Property Internal_medicine_unit As String = "Internal_medicine_unit"
    Public Shared ReadOnly Property Internal_medicine_score As String = "Internal_medicine_score"
    Public Shared ReadOnly Property Internal_dispensing_unit As String = "Internal_dispensing_unit"
    Public Shared ReadOnly Property Internal_dispensing_count As String = "Internal_dispensing_count"
    Public Shared ReadOnly Property Internal_dispensing_score As String = "Internal_dispensing_score"
    ''' <summary>
    ''' Potion has unit and score but no count, breaking the unit, count and score pattern of the
    ''' neighbouring dispensing columns.
    ''' </summary>
    Public Shared ReadOnly Property Potion_unit As String = "Potion_unit"
    Public Shared ReadOnly Property Potion_score As String = "Potion_score"
    Public Shared ReadOnly Property External_medicine_unit As String = "External_medicine_unit"
    Public Shared ReadOnly Property External_medicine_score As String = "External_medicine_score"
    Public Shared ReadOnly Property External_dispensing_unit As String = "External_dispensing_unit"
    Public Shared ReadOnly Property External_dispensing_count As String = "External_dispensing_count"
    Public Shared ReadOnly Property External_dispensing_score As String = "External_dispensing_score"
    Public Shared ReadOnly Property Prescription_unit As String = "Prescription_unit"
    Public Shared ReadOnly Property Prescription_count As String = "Prescription_count"
    Public Shared ReadOnly Property Prescription_score As String = "Prescription_score"
    Public Shared ReadOnly Property Toxin_count As String = "Toxin_count"
    Public Shared ReadOnly Property Toxin_score As String = "Toxin_score"
    ''' <summary>
    ''' Score only, with no unit or count companion.
    ''' </summary>
    Public Shared ReadOnly Property Basic_dispensing_score As String = "Basic_dispensing_score"
    Public Shared ReadOnly Property Sc_im_count As String = "Sc_im_count"
    Public Shared ReadOnly Property Sc_im_score As String = "Sc_im_score"
    Public Shared ReadOnly Property Iv_count As String = "Iv_count"
    Public Shared ReadOnly Property Iv_score As String = "Iv_score"
    Public Shared ReadOnly Property Injection_other_count As String = "Injection_other_count"
    Public Shared ReadOnly Property Injection_other_score As String = "Injection_other_score"
    Public Shared ReadOnly Property Treatment_count As String = "Treatment_count"
    Public Shared ReadOnly Property Treatment_score As String = "Treatment_score"
    ''' <summary>
    ''' From treatment onward many categories add a separate medicine score after the category
    ''' score; keep that pair together when adding a category of the same kind.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_medicine_score As String = "Treatment_medicine_score"
    Public Shared ReadOnly Property Operation_count As String = "Operation_count"
    Public Shared ReadOnly Property Operation_score As String = "Operation_score"
    Public Shared ReadOnly Property Operation_medicine_score As String = "Operation_medicine_score"
    Public Shared ReadOnly Property Anesthesia_count As String = "Anesthesia_count"
    Public Shared ReadOnly Property Anesthesia_score As String = "Anesthesia_score"
    Public Shared ReadOnly Property Anesthesia_medicine_score As String = "Anesthesia_medicine_score"
    Public Shared ReadOnly Property Inspection_count As String = "Inspection_count"
    Public Shared ReadOnly Property Inspection_score As String = "Inspection_score"
    Public Shared ReadOnly Property Inspection_medicine_score As String = "Inspection_medicine_score"
    Public Shared ReadOnly Property Pathology_count As String = "Pathology_count"
    Public Shared ReadOnly Property Pathology_score As String = "Pathology_score"
    Public Shared ReadOnly Property Pathology_medicine_score As String = "Pathology_medicine_score"
    Public Shared ReadOnly Property Image_examination_count As String = "Image_examination_count"
    Public Shared ReadOnly Property Image_examination_score As String = "Image_examination_score"
    Public Shared ReadOnly Property Image_examination_medicine_score As String = "Image_examination_medicine_score"
    ''' <summary>
    ''' Rehabilitation, mental and radiation carry a score and a medicine score but no count column.
    ''' </summary>
    Public Shared ReadOnly Property Rehabilitation_score As String = "Rehabilitation_score"
    Public Shared ReadOnly Property Rehabilitation_medicine_score As String = "Rehabilitation_medicine_score"
    Public Shared ReadOnly Property Mental_score As String = "Mental_score"
    Public Shared ReadOnly Property Mental_medicine_score As String = "Mental_medicine_score"
    Public Shared ReadOnly Property Radiation_score As String = "Radiation_score"
    Public Shared ReadOnly Property Radiation_medicine_score As String = "Radiation_medicine_score"
    Public Shared ReadOnly Property Prescription_note_count As String = "Prescription_note_count"
    Public Shared ReadOnly Property Prescription_note_score As String = "Prescription_note_score"
    Public Shared ReadOnly Property Other_score As String = "Other_score"
    Public Shared ReadOnly Property Other_medicine_score As String = "Other_medicine_score"
    ''' <summary>
    ''' Only a column name; nothing in this class computes Total_score or checks it against the
    ''' category scores above.
    ''' </summary>
    Public Shared ReadOnly Property Total_score As String = "Total_score"
    ''' <summary>
    ''' Fault_kbn and Fault_examination_month sit together as two separate columns.
    ''' </summary>
    Public Shared ReadOnly Property Fault_kbn As String = "Fault_kbn"
    Public Shared ReadOnly Property Fault_examination_month As String = "Fault_examination_month"
    Public Shared ReadOnly Property Remarks As String = "Remarks"
    Public Shared ReadOnly Property Doctor_id As String = "Doctor_id"
    Public Shared ReadOnly Property Insurance_combi_id As String = "Insurance_combi_id"
    Public Shared ReadOnly Property Time_kbn As String = "Time_kbn"
    ''' <summary>
    ''' Spelled flg, not flag as in the search view class's flag columns; the literal must keep that
    ''' spelling to match the column.
    ''' </summary>
    Public Shared ReadOnly Property Nissu_count_flg As String = "Nissu_count_flg"
    ''' <summary>
    ''' Base_id through Data_state match the closing audit block of
    ''' Columns.Division_receipt_search_view name for name.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String = "Base_id"
    Public Shared ReadOnly Property Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Data_state As String = "Data_state"
End Class
End Namespace
