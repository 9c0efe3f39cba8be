Namespace Columns
''' <summary>
''' 診療報酬レセプトデータのカラム値を提供します。
''' </summary>
Public NotInheritable Class Division_receipt_sum_view

#Region " Constructors "

    ''' <summary>
    ''' <c>Division_receipt_sum_view</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Division_receipt_sum_id As String
        Get
            ' The class cannot be created or inherited, so it serves only as a holder for these
            ' Shared names. Each getter returns a field whose text equals the property name.
            ' Callers get the string, not the property, so editing a string changes which column
            ' every caller asks for. Renaming only the property leaves that column unchanged.
            Return m_Division_receipt_sum_id
        End Get
    End Property
    ''' <summary>
    ''' Adding a column takes two steps: a getter here and a field below with the same text. A
    ''' getter with no matching field returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id As String
        Get
            ' Each getter body is a single Return of its field, so reading a name has no side
            ' effect and does no lookup; Division_receipt_sum_view.Patient_id simply evaluates to
            ' "Patient_id".
            Return m_Patient_id
        End Get
    End Property
    ''' <summary>
    ''' Medical_no and Medical_seq are two separate names. Both begin with "Medical_", so code that
    ''' picks columns by that prefix would take both of them, and also Medical_management_score
    ''' further down.
    ''' </summary>
    Public Shared ReadOnly Property Medical_no As String
        Get
            Return m_Medical_no
        End Get
    End Property
    ''' <summary>
    ''' First_name and Last_name are separate columns, and this class has no combined name entry, so
    ''' a caller that needs both must ask for each one.
    ''' </summary>
    Public Shared ReadOnly Property First_name As String
        Get
            Return m_First_name
        End Get
    End Property
    Public Shared ReadOnly Property Last_name As String
        Get
            Return m_Last_name
        End Get
    End Property
    ''' <summary>
    ''' This text is identical to Division_work_sum.Examination_date, so rows from either source can
    ''' be read with one name.
    ''' </summary>
    Public Shared ReadOnly Property Examination_date As String
        Get
            Return m_Examination_date
        End Get
    End Property
    ''' <summary>
    ''' Treatment_user_id, Treatment_user_name, Treatment_count, Treatment_score and
    ''' Treatment_medicine_score all start with "Treatment_". A prefix match on that text therefore
    ''' takes five columns, not just the two user names.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_user_id As String
        Get
            Return m_Treatment_user_id
        End Get
    End Property
    ''' <summary>
    ''' Division_receipt_View.Treatment_user_name holds the same text, so this summary and its lines
    ''' share one name for this column.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_user_name As String
        Get
            Return m_Treatment_user_name
        End Get
    End Property
    Public Shared ReadOnly Property Medical_seq As String
        Get
            Return m_Medical_seq
        End Get
    End Property
    ''' <summary>
    ''' Most categories come as a _count and _score pair, and some add a _unit name. Each member
    ''' stands alone. Nothing in this class groups them, so adding or removing one does not touch
    ''' its partners.
    ''' </summary>
    Public Shared ReadOnly Property Firstvisit_count As String
        Get
            Return m_Firstvisit_count
        End Get
    End Property
    ''' <summary>
    ''' Firstvisit has only _count and _score. Unlike Secondvisit just below, it has no _unit, so
    ''' code that builds "Firstvisit" &amp; "_unit" gets a name this class never returns.
    ''' </summary>
    Public Shared ReadOnly Property Firstvisit_score As String
        Get
            Return m_Firstvisit_score
        End Get
    End Property
    ''' <summary>
    ''' Secondvisit is the first category here with all three names: _unit, _count and _score.
    ''' Out_management, Overtime, Holiday and Midnight, which follow, have the same three-part set.
    ''' </summary>
    Public Shared ReadOnly Property Secondvisit_unit As String
        Get
            Return m_Secondvisit_unit
        End Get
    End Property
    Public Shared ReadOnly Property Secondvisit_count As String
        Get
            Return m_Secondvisit_count
        End Get
    End Property
    Public Shared ReadOnly Property Secondvisit_score As String
        Get
            Return m_Secondvisit_score
        End Get
    End Property
    Public Shared ReadOnly Property Out_management_unit As String
        Get
            Return m_Out_management_unit
        End Get
    End Property
    Public Shared ReadOnly Property Out_management_count As String
        Get
            Return m_Out_management_count
        End Get
    End Property
    Public Shared ReadOnly Property Out_management_score As String
        Get
            Return m_Out_management_score
        End Get
    End Property
    Public Shared ReadOnly Property Overtime_unit As String
        Get
            Return m_Overtime_unit
        End Get
    End Property
    Public Shared ReadOnly Property Overtime_count As String
        Get
            Return m_Overtime_count
        End Get
    End Property
    Public Shared ReadOnly Property Overtime_score As String
        Get
            Return m_Overtime_score
        End Get
    End Property
    Public Shared ReadOnly Property Holiday_unit As String
        Get
            Return m_Holiday_unit
        End Get
    End Property
    Public Shared ReadOnly Property Holiday_count As String
        Get
            Return m_Holiday_count
        End Get
    End Property
    Public Shared ReadOnly Property Holiday_score As String
        Get
            Return m_Holiday_score
        End Get
    End Property
    ''' <summary>
    ''' Midnight_unit, Midnight_count and Midnight_score share the "Midnight_" prefix with
    ''' Midnight_and_emergency_count and Midnight_and_emergency_score. A prefix match on "Midnight_"
    ''' therefore returns five names, not three.
    ''' </summary>
    Public Shared ReadOnly Property Midnight_unit As String
        Get
            Return m_Midnight_unit
        End Get
    End Property
    Public Shared ReadOnly Property Midnight_count As String
        Get
            Return m_Midnight_count
        End Get
    End Property
    Public Shared ReadOnly Property Midnight_score As String
        Get
            Return m_Midnight_score
        End Get
    End Property
    ''' <summary>
    ''' This category has a _score name but no _count or _unit partner. Home_other_score,
    ''' Home_medicine_score, Rehabilitation_score, Mental_score, Radiation_score and Other_score
    ''' follow the same pattern.
    ''' </summary>
    Public Shared ReadOnly Property Medical_management_score As String
        Get
            Return m_Medical_management_score
        End Get
    End Property
    ''' <summary>
    ''' House_call, Nocturnal, Midnight_and_emergency and Home_medical each have a _count and _score
    ''' pair with no _unit name.
    ''' </summary>
    Public Shared ReadOnly Property House_call_count As String
        Get
            Return m_House_call_count
        End Get
    End Property
    Public Shared ReadOnly Property House_call_score As String
        Get
            Return m_House_call_score
        End Get
    End Property
    Public Shared ReadOnly Property Nocturnal_count As String
        Get
            Return m_Nocturnal_count
        End Get
    End Property
    Public Shared ReadOnly Property Nocturnal_score As String
        Get
            Return m_Nocturnal_score
        End Get
    End Property
    ''' <summary>
    ''' Midnight_and_emergency is a category of its own. Its count and score are separate columns
    ''' from Midnight_count and Midnight_score, and it has no _unit partner.
    ''' </summary>
    Public Shared ReadOnly Property Midnight_and_emergency_count As String
        Get
            Return m_Midnight_and_emergency_count
        End Get
    End Property
    Public Shared ReadOnly Property Midnight_and_emergency_score As String
        Get
            Return m_Midnight_and_emergency_score
        End Get
    End Property
    Public Shared ReadOnly Property Home_medical_count As String
        Get
            Return m_Home_medical_count
        End Get
    End Property
    Public Shared ReadOnly Property Home_medical_score As String
        Get
            Return m_Home_medical_score
        End Get
    End Property
    ''' <summary>
    ''' Home_other_score and Home_medicine_score stand alone with no count. Home_medicine_score and
    ''' Home_medical_score differ only in "medicine" against "medical", so a slip between them still
    ''' gives a valid but different column name.
    ''' </summary>
    Public Shared ReadOnly Property Home_other_score As String
        Get
            Return m_Home_other_score
        End Get
    End Property
    Public Shared ReadOnly Property Home_medicine_score As String
        Get
            Return m_Home_medicine_score
        End Get
    End Property
    ''' <summary>
    ''' Internal_medicine has a _unit and a _score but no _count. Internal_dispensing, just below,
    ''' has all three, and both share the "Internal_" prefix.
    ''' </summary>
    Public Shared ReadOnly Property Internal_medicine_unit As String
        Get
            Return m_Internal_medicine_unit
        End Get
    End Property
    Public Shared ReadOnly Property Internal_medicine_score As String
        Get
            Return m_Internal_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Internal_dispensing_unit As String
        Get
            Return m_Internal_dispensing_unit
        End Get
    End Property
    Public Shared ReadOnly Property Internal_dispensing_count As String
        Get
            Return m_Internal_dispensing_count
        End Get
    End Property
    Public Shared ReadOnly Property Internal_dispensing_score As String
        Get
            Return m_Internal_dispensing_score
        End Get
    End Property
    ''' <summary>
    ''' Potion has _unit and _score only, the same shape as Internal_medicine and External_medicine.
    ''' </summary>
    Public Shared ReadOnly Property Potion_unit As String
        Get
            Return m_Potion_unit
        End Get
    End Property
    Public Shared ReadOnly Property Potion_score As String
        Get
            Return m_Potion_score
        End Get
    End Property
    ''' <summary>
    ''' External_medicine and External_dispensing mirror Internal_medicine and Internal_dispensing:
    ''' the medicine pair has _unit and _score, and the dispensing set has _unit, _count and _score.
    ''' </summary>
    Public Shared ReadOnly Property External_medicine_unit As String
        Get
            Return m_External_medicine_unit
        End Get
    End Property
    Public Shared ReadOnly Property External_medicine_score As String
        Get
            Return m_External_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property External_dispensing_unit As String
        Get
            Return m_External_dispensing_unit
        End Get
    End Property
    Public Shared ReadOnly Property External_dispensing_count As String
        Get
            Return m_External_dispensing_count
        End Get
    End Property
    Public Shared ReadOnly Property External_dispensing_score As String
        Get
            Return m_External_dispensing_score
        End Get
    End Property
    ''' <summary>
    ''' Prescription_unit, Prescription_count and Prescription_score form a full three-part set.
    ''' Prescription_note_count and Prescription_note_score, further down, also start with
    ''' "Prescription_", so a prefix match on that text returns five names.
    ''' </summary>
    Public Shared ReadOnly Property Prescription_unit As String
        Get
            Return m_Prescription_unit
        End Get
    End Property
    Public Shared ReadOnly Property Prescription_count As String
        Get
            Return m_Prescription_count
        End Get
    End Property
    Public Shared ReadOnly Property Prescription_score As String
        Get
            Return m_Prescription_score
        End Get
    End Property
    ''' <summary>
    ''' Toxin has a _count and _score pair with no _unit.
    ''' </summary>
    Public Shared ReadOnly Property Toxin_count As String
        Get
            Return m_Toxin_count
        End Get
    End Property
    Public Shared ReadOnly Property Toxin_score As String
        Get
            Return m_Toxin_score
        End Get
    End Property
    ''' <summary>
    ''' Basic_dispensing_score stands alone with no _count or _unit. It is a separate name from
    ''' Internal_dispensing_score and External_dispensing_score, even though all three end in
    ''' "dispensing_score".
    ''' </summary>
    Public Shared ReadOnly Property Basic_dispensing_score As String
        Get
            Return m_Basic_dispensing_score
        End Get
    End Property
    ''' <summary>
    ''' Sc_im, Iv and Injection_other each have a _count and _score pair. Their short forms are used
    ''' exactly as written in both the getter names and the field text.
    ''' </summary>
    Public Shared ReadOnly Property Sc_im_count As String
        Get
            Return m_Sc_im_count
        End Get
    End Property
    Public Shared ReadOnly Property Sc_im_score As String
        Get
            Return m_Sc_im_score
        End Get
    End Property
    Public Shared ReadOnly Property Iv_count As String
        Get
            Return m_Iv_count
        End Get
    End Property
    Public Shared ReadOnly Property Iv_score As String
        Get
            Return m_Iv_score
        End Get
    End Property
    Public Shared ReadOnly Property Injection_other_count As String
        Get
            Return m_Injection_other_count
        End Get
    End Property
    Public Shared ReadOnly Property Injection_other_score As String
        Get
            Return m_Injection_other_score
        End Get
    End Property
    ''' <summary>
    ''' Treatment is the first category with three names: _count, _score and _medicine_score.
    ''' Operation, Anesthesia, Inspection, Pathology and Image_examination, which follow, have the
    ''' same three-name set.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_count As String
        Get
            Return m_Treatment_count
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_score As String
        Get
            Return m_Treatment_score
        End Get
    End Property
    ''' <summary>
    ''' The _medicine_score names sit beside their category's _score name as a separate column. They
    ''' are distinct strings and cannot be used in place of each other.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_medicine_score As String
        Get
            Return m_Treatment_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Operation_count As String
        Get
            Return m_Operation_count
        End Get
    End Property
    Public Shared ReadOnly Property Operation_score As String
        Get
            Return m_Operation_score
        End Get
    End Property
    Public Shared ReadOnly Property Operation_medicine_score As String
        Get
            Return m_Operation_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Anesthesia_count As String
        Get
            Return m_Anesthesia_count
        End Get
    End Property
    Public Shared ReadOnly Property Anesthesia_score As String
        Get
            Return m_Anesthesia_score
        End Get
    End Property
    Public Shared ReadOnly Property Anesthesia_medicine_score As String
        Get
            Return m_Anesthesia_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_count As String
        Get
            Return m_Inspection_count
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_score As String
        Get
            Return m_Inspection_score
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_medicine_score As String
        Get
            Return m_Inspection_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Pathology_count As String
        Get
            Return m_Pathology_count
        End Get
    End Property
    Public Shared ReadOnly Property Pathology_score As String
        Get
            Return m_Pathology_score
        End Get
    End Property
    Public Shared ReadOnly Property Pathology_medicine_score As String
        Get
            Return m_Pathology_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Image_examination_count As String
        Get
            Return m_Image_examination_count
        End Get
    End Property
    Public Shared ReadOnly Property Image_examination_score As String
        Get
            Return m_Image_examination_score
        End Get
    End Property
    Public Shared ReadOnly Property Image_examination_medicine_score As String
        Get
            Return m_Image_examination_medicine_score
        End Get
    End Property
    ''' <summary>
    ''' Rehabilitation, Mental and Radiation have a _score and a _medicine_score but no _count. A
    ''' loop that reads _count for every category that has a _medicine_score would ask for names
    ''' this class does not return.
    ''' </summary>
    Public Shared ReadOnly Property Rehabilitation_score As String
        Get
            Return m_Rehabilitation_score
        End Get
    End Property
    Public Shared ReadOnly Property Rehabilitation_medicine_score As String
        Get
            Return m_Rehabilitation_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Mental_score As String
        Get
            Return m_Mental_score
        End Get
    End Property
    Public Shared ReadOnly Property Mental_medicine_score As String
        Get
            Return m_Mental_medicine_score
        End Get
    End Property
    Public Shared ReadOnly Property Radiation_score As String
        Get
            Return m_Radiation_score
        End Get
    End Property
    Public Shared ReadOnly Property Radiation_medicine_score As String
        Get
            Return m_Radiation_medicine_score
        End Get
    End Property
    ''' <summary>
    ''' Prescription_note has _count and _score only. It sits apart from the Prescription set above,
    ''' though both start with "Prescription_".
    ''' </summary>
    Public Shared ReadOnly Property Prescription_note_count As String
        Get
            Return m_Prescription_note_count
        End Get
    End Property
    Public Shared ReadOnly Property Prescription_note_score As String
        Get
            Return m_Prescription_note_score
        End Get
    End Property
    ''' <summary>
    ''' Other_score and Other_medicine_score have the same shape as Rehabilitation, Mental and
    ''' Radiation: a _score with a _medicine_score and no _count.
    ''' </summary>
    Public Shared ReadOnly Property Other_score As String
        Get
            Return m_Other_score
        End Get
    End Property
    Public Shared ReadOnly Property Other_medicine_score As String
        Get
            Return m_Other_medicine_score
        End Get
    End Property
    ''' <summary>
    ''' Total_score is only a name here. Nothing in this class adds up the other score columns or
    ''' checks them against this one.
    ''' </summary>
    Public Shared ReadOnly Property Total_score As String
        Get
            Return m_Total_score
        End Get
    End Property
    ''' <summary>
    ''' Fault_kbn and Fault_examination_month are plain names. This class does not define what
    ''' values or formats they hold.
    ''' </summary>
    Public Shared ReadOnly Property Fault_kbn As String
        Get
            Return m_Fault_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Fault_examination_month As String
        Get
            Return m_Fault_examination_month
        End Get
    End Property
    ''' <summary>
    ''' Remarks is the only name in this class with no underscore. Code that splits names on "_" to
    ''' find a category and a suffix gets a single part for it.
    ''' </summary>
    Public Shared ReadOnly Property Remarks As String
        Get
            Return m_Remarks
        End Get
    End Property
    ''' <summary>
    ''' Eight names here end in "_id": Division_receipt_sum_id, Patient_id, Treatment_user_id,
    ''' Doctor_id, Primary_patient_insurance_id, Base_id, Create_user_id and Update_user_id. A
    ''' suffix match on "_id" returns all of them.
    ''' </summary>
    Public Shared ReadOnly Property Doctor_id As String
        Get
            Return m_Doctor_id
        End Get
    End Property
    ''' <summary>
    ''' Insurance_kind and Primary_patient_insurance_id are separate names, and only the second ends
    ''' in "_id".
    ''' </summary>
    Public Shared ReadOnly Property Insurance_kind As String
        Get
            Return m_Insurance_kind
        End Get
    End Property
    Public Shared ReadOnly Property Primary_patient_insurance_id As String
        Get
            Return m_Primary_patient_insurance_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id and the audit names below appear with the same text in every class of this
    ''' namespace. Each class keeps its own copy, so editing one leaves the others unchanged.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' Create_date and Update_date end in "_date" like Examination_date, so a suffix match on
    ''' "_date" returns all three, not just the audit pair.
    ''' </summary>
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' Data_state is a plain name as well. This class defines no values or meaning for what the
    ''' column holds.
    ''' </summary>
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>項目名</summary>
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    ''' <summary>
    ''' These fields are set when the type is initialised, before any getter can read them. They are
    ''' private, so code outside the class can read the names only through the getters and cannot
    ''' reassign them.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Each initializer is a plain literal, so the text here is exactly what the matching getter
    ''' returns. For instance, Division_receipt_sum_view.Medical_no yields "Medical_no", ten
    ''' characters, with no prefix, table name or quoting added.
    ''' </summary>
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_First_name As String = "First_name"
    Private Shared m_Last_name As String = "Last_name"
    Private Shared m_Examination_date As String = "Examination_date"
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    Private Shared m_Medical_seq As String = "Medical_seq"
    ''' <summary>
    ''' The fields follow the getters' order, which keeps each category's names together. Reordering
    ''' them changes no value, because each getter reads its own field by name.
    ''' </summary>
    Private Shared m_Firstvisit_count As String = "Firstvisit_count"
    Private Shared m_Firstvisit_score As String = "Firstvisit_score"
    Private Shared m_Secondvisit_unit As String = "Secondvisit_unit"
    Private Shared m_Secondvisit_count As String = "Secondvisit_count"
    Private Shared m_Secondvisit_score As String = "Secondvisit_score"
    Private Shared m_Out_management_unit As String = "Out_management_unit"
    Private Shared m_Out_management_count As String = "Out_management_count"
    Private Shared m_Out_management_score As String = "Out_management_score"
    Private Shared m_Overtime_unit As String = "Overtime_unit"
    Private Shared m_Overtime_count As String = "Overtime_count"
    Private Shared m_Overtime_score As String = "Overtime_score"
    Private Shared m_Holiday_unit As String = "Holiday_unit"
    Private Shared m_Holiday_count As String = "Holiday_count"
    Private Shared m_Holiday_score As String = "Holiday_score"
    Private Shared m_Midnight_unit As String = "Midnight_unit"
    Private Shared m_Midnight_count As String = "Midnight_count"
    Private Shared m_Midnight_score As String = "Midnight_score"
    ''' <summary>
    ''' The fields are Shared but not Const, so these names cannot be used where Visual Basic
    ''' requires a constant expression, such as an attribute argument or a Const declaration.
    ''' </summary>
    Private Shared m_Medical_management_score As String = "Medical_management_score"
    Private Shared m_House_call_count As String = "House_call_count"
    Private Shared m_House_call_score As String = "House_call_score"
    Private Shared m_Nocturnal_count As String = "Nocturnal_count"
    Private Shared m_Nocturnal_score As String = "Nocturnal_score"
    Private Shared m_Midnight_and_emergency_count As String = "Midnight_and_emergency_count"
    Private Shared m_Midnight_and_emergency_score As String = "Midnight_and_emergency_score"
    Private Shared m_Home_medical_count As String = "Home_medical_count"
    Private Shared m_Home_medical_score As String = "Home_medical_score"
    Private Shared m_Home_other_score As String = "Home_other_score"
    Private Shared m_Home_medicine_score As String = "Home_medicine_score"
    Private Shared m_Internal_medicine_unit As String = "Internal_medicine_unit"
    Private Shared m_Internal_medicine_score As String = "Internal_medicine_score"
    Private Shared m_Internal_dispensing_unit As String = "Internal_dispensing_unit"
    Private Shared m_Internal_dispensing_count As String = "Internal_dispensing_count"
    Private Shared m_Internal_dispensing_score As String = "Internal_dispensing_score"
    Private Shared m_Potion_unit As String = "Potion_unit"
    Private Shared m_Potion_score As String = "Potion_score"
    Private Shared m_External_medicine_unit As String = "External_medicine_unit"
    Private Shared m_External_medicine_score As String = "External_medicine_score"
    Private Shared m_External_dispensing_unit As String = "External_dispensing_unit"
    Private Shared m_External_dispensing_count As String = "External_dispensing_count"
    Private Shared m_External_dispensing_score As String = "External_dispensing_score"
    Private Shared m_Prescription_unit As String = "Prescription_unit"
    Private Shared m_Prescription_count As String = "Prescription_count"
    Private Shared m_Prescription_score As String = "Prescription_score"
    Private Shared m_Toxin_count As String = "Toxin_count"
    Private Shared m_Toxin_score As String = "Toxin_score"
    Private Shared m_Basic_dispensing_score As String = "Basic_dispensing_score"
    Private Shared m_Sc_im_count As String = "Sc_im_count"
    Private Shared m_Sc_im_score As String = "Sc_im_score"
    Private Shared m_Iv_count As String = "Iv_count"
    Private Shared m_Iv_score As String = "Iv_score"
    Private Shared m_Injection_other_count As String = "Injection_other_count"
    Private Shared m_Injection_other_score As String = "Injection_other_score"
    Private Shared m_Treatment_count As String = "Treatment_count"
    Private Shared m_Treatment_score As String = "Treatment_score"
    ''' <summary>
    ''' A _medicine_ name is longer than its plain partner: "Treatment_medicine_score" has 24
    ''' characters against 15 for "Treatment_score". Code that sizes or cuts column names must allow
    ''' for the longer form.
    ''' </summary>
    Private Shared m_Treatment_medicine_score As String = "Treatment_medicine_score"
    Private Shared m_Operation_count As String = "Operation_count"
    Private Shared m_Operation_score As String = "Operation_score"
    Private Shared m_Operation_medicine_score As String = "Operation_medicine_score"
    Private Shared m_Anesthesia_count As String = "Anesthesia_count"
    Private Shared m_Anesthesia_score As String = "Anesthesia_score"
    Private Shared m_Anesthesia_medicine_score As String = "Anesthesia_medicine_score"
    Private Shared m_Inspection_count As String = "Inspection_count"
    Private Shared m_Inspection_score As String = "Inspection_score"
    Private Shared m_Inspection_medicine_score As String = "Inspection_medicine_score"
    Private Shared m_Pathology_count As String = "Pathology_count"
    Private Shared m_Pathology_score As String = "Pathology_score"
    Private Shared m_Pathology_medicine_score As String = "Pathology_medicine_score"
    Private Shared m_Image_examination_count As String = "Image_examination_count"
    Private Shared m_Image_examination_score As String = "Image_examination_score"
    ''' <summary>
    ''' Image_examination_medicine_score, at 32 characters, is the longest text in this class.
    ''' Remarks and Base_id, at seven each, are the shortest.
    ''' </summary>
    Private Shared m_Image_examination_medicine_score As String = "Image_examination_medicine_score"
    Private Shared m_Rehabilitation_score As String = "Rehabilitation_score"
    Private Shared m_Rehabilitation_medicine_score As String = "Rehabilitation_medicine_score"
    Private Shared m_Mental_score As String = "Mental_score"
    Private Shared m_Mental_medicine_score As String = "Mental_medicine_score"
    Private Shared m_Radiation_score As String = "Radiation_score"
    Private Shared m_Radiation_medicine_score As String = "Radiation_medicine_score"
    Private Shared m_Prescription_note_count As String = "Prescription_note_count"
    Private Shared m_Prescription_note_score As String = "Prescription_note_score"
    Private Shared m_Other_score As String = "Other_score"
    Private Shared m_Other_medicine_score As String = "Other_medicine_score"
    ''' <summary>
    ''' The field text must stay exactly equal to its getter's name. That one-to-one match is the
    ''' rule every entry here follows.
    ''' </summary>
    Private Shared m_Total_score As String = "Total_score"
    ''' <summary>
    ''' The text keeps "kbn" exactly as written, and the getter name matches that spelling letter
    ''' for letter.
    ''' </summary>
    Private Shared m_Fault_kbn As String = "Fault_kbn"
    Private Shared m_Fault_examination_month As String = "Fault_examination_month"
    Private Shared m_Remarks As String = "Remarks"
    Private Shared m_Doctor_id As String = "Doctor_id"
    Private Shared m_Insurance_kind As String = "Insurance_kind"
    Private Shared m_Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
    ''' <summary>
    ''' Base_id through Data_state are the last six fields. They carry no _count, _score or _unit
    ''' suffix, so code that gathers names by those suffixes never picks them up.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' Data_state is the last field. A new name added after it also needs its own getter above,
    ''' because nothing in the class lists the fields for callers.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
