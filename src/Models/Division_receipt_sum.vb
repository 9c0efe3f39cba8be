Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.EnumsReceipt

Namespace Models
''' <summary>
''' Binary serialization writes every private field below by name. Renaming, removing or retyping
''' one breaks reading data serialized before the change. DataObject lets designers offer this class
''' as a data source for binding.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Division_receipt_sum
    Inherits Common.Model

    ''' <summary>
    ''' This is the record's only key. Division_receipt_sum_id and PrimaryID both read this one
    ''' field, so they always agree.
    ''' </summary>
    Private m_Division_receipt_sum_id As Integer
    ''' <summary>
    ''' Patient_id is a bare Integer, not a reference to a patient object, so nothing here checks
    ''' that the number names a real patient. A record built with the parameterless constructor
    ''' reports 0 until this is set.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Date fields hold Date.MinValue until assigned, never Nothing. An unset examination, create
    ''' or update date therefore reads as a real, very early date.
    ''' </summary>
    Private m_Examination_date As Date
    ''' <summary>
    ''' Treatment_user_id, Doctor_id, Create_user_id and Update_user_id are four independent Integer
    ''' fields. None is copied from another, so setting the doctor leaves the treatment user at
    ''' whatever it held, which is 0 by default.
    ''' </summary>
    Private m_Treatment_user_id As Integer
    ''' <summary>
    ''' This class does not generate Medical_seq or keep it unique, and the value is not part of the
    ''' key. Only Division_receipt_sum_id carries the DataObjectField key attribute.
    ''' </summary>
    Private m_Medical_seq As Integer
    ''' <summary>
    ''' Each category carries only the parts it has: some have unit, count and score, some count and
    ''' score, some a score alone. Every part starts at zero, so an unset category looks the same as
    ''' one billed at zero.
    ''' </summary>
    Private m_Firstvisit_count As Integer
    ''' <summary>
    ''' Firstvisit_score pairs with Firstvisit_count and has no unit field, unlike Secondvisit just
    ''' below. Code that handles categories by suffix therefore cannot assume a *_unit field exists
    ''' for every category.
    ''' </summary>
    Private m_Firstvisit_score As Integer
    ''' <summary>
    ''' Secondvisit opens a run of five unit, count and score triples: Secondvisit, Out_management,
    ''' Overtime, Holiday and Midnight. The three fields in a triple are independent. With unit 3
    ''' and count 2, the score returns only what was assigned to it, because nothing multiplies or
    ''' cross-checks them.
    ''' </summary>
    Private m_Secondvisit_unit As Integer
    Private m_Secondvisit_count As Integer
    Private m_Secondvisit_score As Integer
    Private m_Out_management_unit As Integer
    Private m_Out_management_count As Integer
    Private m_Out_management_score As Integer
    Private m_Overtime_unit As Integer
    Private m_Overtime_count As Integer
    Private m_Overtime_score As Integer
    Private m_Holiday_unit As Integer
    Private m_Holiday_count As Integer
    Private m_Holiday_score As Integer
    Private m_Midnight_unit As Integer
    Private m_Midnight_count As Integer
    Private m_Midnight_score As Integer
    ''' <summary>
    ''' Medical_management_score stands alone, with no count or unit, so the score is its only trace
    ''' on the record. A zero here cannot show whether the item was counted.
    ''' </summary>
    Private m_Medical_management_score As Integer
    Private m_House_call_count As Integer
    Private m_House_call_score As Integer
    ''' <summary>
    ''' Nocturnal and Midnight_and_emergency are count-and-score pairs kept apart from the Midnight
    ''' triple above. A value stored in one is not reflected in the others.
    ''' </summary>
    Private m_Nocturnal_count As Integer
    Private m_Nocturnal_score As Integer
    Private m_Midnight_and_emergency_count As Integer
    Private m_Midnight_and_emergency_score As Integer
    Private m_Home_medical_count As Integer
    Private m_Home_medical_score As Integer
    ''' <summary>
    ''' Home_other_score and Home_medicine_score are score-only fields next to the Home_medical
    ''' count and score, so the home group spreads over four fields with a single count among them.
    ''' </summary>
    Private m_Home_other_score As Integer
    Private m_Home_medicine_score As Integer
    ''' <summary>
    ''' Internal_medicine, Potion and External_medicine have a unit and a score but no count, a
    ''' shape beyond the three listed on the category fields. Here the *_medicine_score name is the
    ''' category's own score, not a companion score like Treatment_medicine_score.
    ''' </summary>
    Private m_Internal_medicine_unit As Integer
    Private m_Internal_medicine_score As Integer
    ''' <summary>
    ''' Internal_dispensing, External_dispensing and Prescription are further unit, count and score
    ''' triples, making eight in all with the five above.
    ''' </summary>
    Private m_Internal_dispensing_unit As Integer
    Private m_Internal_dispensing_count As Integer
    Private m_Internal_dispensing_score As Integer
    Private m_Potion_unit As Integer
    Private m_Potion_score As Integer
    Private m_External_medicine_unit As Integer
    Private m_External_medicine_score As Integer
    Private m_External_dispensing_unit As Integer
    Private m_External_dispensing_count As Integer
    Private m_External_dispensing_score As Integer
    ''' <summary>
    ''' Prescription here is separate from Prescription_note further down. The two keep their own
    ''' counts and scores, and neither feeds the other.
    ''' </summary>
    Private m_Prescription_unit As Integer
    Private m_Prescription_count As Integer
    Private m_Prescription_score As Integer
    ''' <summary>
    ''' Toxin_count and Toxin_score form an ordinary count-and-score pair placed among the
    ''' dispensing fields.
    ''' </summary>
    Private m_Toxin_count As Integer
    Private m_Toxin_score As Integer
    ''' <summary>
    ''' Basic_dispensing_score has no unit or count. In this class it is unrelated to the
    ''' Internal_dispensing and External_dispensing triples, and their scores are never added into
    ''' it.
    ''' </summary>
    Private m_Basic_dispensing_score As Integer
    ''' <summary>
    ''' Sc_im, Iv and Injection_other are count-and-score pairs with no *_medicine_score companion,
    ''' unlike the Treatment to Image_examination run that follows.
    ''' </summary>
    Private m_Sc_im_count As Integer
    Private m_Sc_im_score As Integer
    Private m_Iv_count As Integer
    Private m_Iv_score As Integer
    Private m_Injection_other_count As Integer
    Private m_Injection_other_score As Integer
    ''' <summary>
    ''' Six categories from here on carry a count, a score and a medicine score: Treatment,
    ''' Operation, Anesthesia, Inspection, Pathology and Image_examination.
    ''' </summary>
    Private m_Treatment_count As Integer
    Private m_Treatment_score As Integer
    ''' <summary>
    ''' A *_medicine_score field sits beside its category's own score rather than inside it. Adding
    ''' a category means adding both fields, both properties and a constructor parameter.
    ''' </summary>
    Private m_Treatment_medicine_score As Integer
    Private m_Operation_count As Integer
    Private m_Operation_score As Integer
    Private m_Operation_medicine_score As Integer
    Private m_Anesthesia_count As Integer
    Private m_Anesthesia_score As Integer
    Private m_Anesthesia_medicine_score As Integer
    Private m_Inspection_count As Integer
    Private m_Inspection_score As Integer
    Private m_Inspection_medicine_score As Integer
    Private m_Pathology_count As Integer
    Private m_Pathology_score As Integer
    Private m_Pathology_medicine_score As Integer
    Private m_Image_examination_count As Integer
    Private m_Image_examination_score As Integer
    Private m_Image_examination_medicine_score As Integer
    ''' <summary>
    ''' Rehabilitation, Mental, Radiation and Other carry a score and a medicine score but no count.
    ''' For these four, the count that other categories supply simply does not exist.
    ''' </summary>
    Private m_Rehabilitation_score As Integer
    Private m_Rehabilitation_medicine_score As Integer
    Private m_Mental_score As Integer
    Private m_Mental_medicine_score As Integer
    Private m_Radiation_score As Integer
    Private m_Radiation_medicine_score As Integer
    ''' <summary>
    ''' Prescription_note is a count-and-score pair with no medicine score, placed between Radiation
    ''' and Other.
    ''' </summary>
    Private m_Prescription_note_count As Integer
    Private m_Prescription_note_score As Integer
    Private m_Other_score As Integer
    Private m_Other_medicine_score As Integer
    ''' <summary>
    ''' Total_score is Decimal while every part is Integer. Nothing in this class recomputes it when
    ''' a part changes, so whoever sets the parts must also set this to keep them in step.
    ''' </summary>
    Private m_Total_score As Decimal
    ''' <summary>
    ''' An enum-typed field starts at the underlying value 0, whether or not the enum names a member
    ''' for it.
    ''' </summary>
    Private m_Fault_kbn As FaultKbn
    ''' <summary>
    ''' Strings start as Nothing, not as an empty string, and no format is enforced on the month
    ''' text. Readers must handle both.
    ''' </summary>
    Private m_Fault_examination_month As String
    ''' <summary>
    ''' Remarks is free text kept exactly as assigned. Like Fault_examination_month, it starts as
    ''' Nothing.
    ''' </summary>
    Private m_Remarks As String
    ''' <summary>
    ''' Doctor_id uses 0 as its unset value, which cannot be told apart from a real id of 0.
    ''' </summary>
    Private m_Doctor_id As Integer
    ''' <summary>
    ''' Insurance_combi_id is also a plain Integer. Nothing here ties it to Patient_id or checks
    ''' that the two belong together.
    ''' </summary>
    Private m_Insurance_combi_id As Integer
    ''' <summary>
    ''' Unlike Fault_kbn and Nissu_count_flg, this is a plain Integer, so any integer value is
    ''' accepted.
    ''' </summary>
    Private m_Time_kbn As Integer
    ''' <summary>
    ''' Nissu_count_flg is typed by its enum, so an Integer read from storage must be converted
    ''' before it can be assigned. Time_kbn, by contrast, takes the Integer directly.
    ''' </summary>
    Private m_Nissu_count_flg As NissuCountflg
    ''' <summary>
    ''' Base_id is an ordinary data field. PrimaryID returns Division_receipt_sum_id, never this
    ''' value.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' The audit stamps are stored as given; this class never fills them in on create or update.
    ''' </summary>
    Private m_Create_date As Date
    ''' <summary>
    ''' Create_user_id and Update_user_id default to 0. A record whose audit fields were never
    ''' filled in therefore shows user 0 together with Date.MinValue.
    ''' </summary>
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state only records what callers assign. Setting other properties never changes it.
    ''' </summary>
    Private m_Data_state As DataState

    ''' <summary>
    ''' Binding that creates instances by type, such as ObjectDataSource, needs this public
    ''' parameterless constructor. Every field keeps its type default here.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal treatment_user_id As Integer, ByVal medical_seq As Integer, ByVal firstvisit_count As Integer, ByVal firstvisit_score As Integer, ByVal secondvisit_unit As Integer, ByVal secondvisit_count As Integer, ByVal secondvisit_score As Integer, ByVal out_management_unit As Integer, ByVal out_management_count As Integer, ByVal out_management_score As Integer, ByVal overtime_unit As Integer, ByVal overtime_count As Integer, ByVal overtime_score As Integer, ByVal holiday_unit As Integer, ByVal holiday_count As Integer, ByVal holiday_score As Integer, ByVal midnight_unit As Integer, ByVal midnight_count As Integer, ByVal midnight_score As Integer, ByVal medical_management_score As Integer, ByVal house_call_count As Integer, ByVal house_call_score As Integer, ByVal nocturnal_count As Integer, ByVal nocturnal_score As Integer, ByVal midnight_and_emergency_count As Integer, ByVal midnight_and_emergency_score As Integer, ByVal home_medical_count As Integer, ByVal home_medical_score As Integer, ByVal home_other_score As Integer, ByVal home_medicine_score As Integer, ByVal internal_medicine_unit As Integer, ByVal internal_medicine_score As Integer, ByVal internal_dispensing_unit As Integer, ByVal internal_dispensing_count As Integer, ByVal internal_dispensing_score As Integer, ByVal potion_unit As Integer, ByVal potion_score As Integer, ByVal external_medicine_unit As Integer, ByVal external_medicine_score As Integer, ByVal external_dispensing_unit As Integer, ByVal external_dispensing_count As Integer, ByVal external_dispensing_score As Integer, ByVal prescription_unit As Integer, ByVal prescription_count As Integer, ByVal prescription_score As Integer, ByVal toxin_count As Integer, ByVal toxin_score As Integer, ByVal basic_dispensing_score As Integer, ByVal sc_im_count As Integer, ByVal sc_im_score As Integer, ByVal iv_count As Integer, ByVal iv_score As Integer, ByVal injection_other_count As Integer, ByVal injection_other_score As Integer, ByVal treatment_count As Integer, ByVal treatment_score As Integer, ByVal treatment_medicine_score As Integer, ByVal operation_count As Integer, ByVal operation_score As Integer, ByVal operation_medicine_score As Integer, ByVal anesthesia_count As Integer, ByVal anesthesia_score As Integer, ByVal anesthesia_medicine_score As Integer, ByVal inspection_count As Integer, ByVal inspection_score As Integer, ByVal inspection_medicine_score As Integer, ByVal pathology_count As Integer, ByVal pathology_score As Integer, ByVal pathology_medicine_score As Integer, ByVal image_examination_count As Integer, ByVal image_examination_score As Integer, ByVal image_examination_medicine_score As Integer, ByVal rehabilitation_score As Integer, ByVal rehabilitation_medicine_score As Integer, ByVal mental_score As Integer, ByVal mental_medicine_score As Integer, ByVal radiation_score As Integer, ByVal radiation_medicine_score As Integer, ByVal prescription_note_count As Integer, ByVal prescription_note_score As Integer, ByVal other_score As Integer, ByVal other_medicine_score As Integer, ByVal total_score As Decimal, ByVal fault_kbn As FaultKbn, ByVal fault_examination_month As String, ByVal remarks As String, ByVal doctor_id As Integer, ByVal insurance_combi_id As Integer, ByVal time_kbn As Integer, ByVal nissu_count_flg As NissuCountflg, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub


    ''' <summary>
    ''' DataObjectField(True, True, False) marks this property as primary key, identity and not
    ''' nullable. It is the only property carrying the attribute, so binding tools treat it as the
    ''' sole key.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return m_Division_receipt_sum_id
        End Get
        Set(ByVal Value As Integer)
            ' Assigning here also changes what PrimaryID returns, since both use the same field.
            m_Division_receipt_sum_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a different patient leaves every category count and score in place; the record is
    ''' not reset.
    ''' </summary>
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the full Date value, time of day included. Two examination dates on the
    ''' same day compare unequal if their times differ.
    ''' </summary>
    Public Property Examination_date() As Date
        Get
            Return m_Examination_date
        End Get
        Set(ByVal Value As Date)
            m_Examination_date = Value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return m_Treatment_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_user_id = Value
        End Set
    End Property

    Public Property Medical_seq() As Integer
        Get
            Return m_Medical_seq
        End Get
        Set(ByVal Value As Integer)
            m_Medical_seq = Value
        End Set
    End Property

    Public Property Firstvisit_count() As Integer
        Get
            Return m_Firstvisit_count
        End Get
        Set(ByVal Value As Integer)
            ' Like every setter in this class, this stores the value unchecked. Negative or zero
            ' counts and scores are kept exactly as given.
            m_Firstvisit_count = Value
        End Set
    End Property

    Public Property Firstvisit_score() As Integer
        Get
            Return m_Firstvisit_score
        End Get
        Set(ByVal Value As Integer)
            m_Firstvisit_score = Value
        End Set
    End Property

    Public Property Secondvisit_unit() As Integer
        Get
            Return m_Secondvisit_unit
        End Get
        Set(ByVal Value As Integer)
            m_Secondvisit_unit = Value
        End Set
    End Property

    Public Property Secondvisit_count() As Integer
        Get
            Return m_Secondvisit_count
        End Get
        Set(ByVal Value As Integer)
            m_Secondvisit_count = Value
        End Set
    End Property

    ''' <summary>
    ''' The getters in a triple are plain reads. Reading Secondvisit_score right after changing
    ''' Secondvisit_count returns the score set earlier, not one computed from the new count.
    ''' </summary>
    Public Property Secondvisit_score() As Integer
        Get
            Return m_Secondvisit_score
        End Get
        Set(ByVal Value As Integer)
            m_Secondvisit_score = Value
        End Set
    End Property

    Public Property Out_management_unit() As Integer
        Get
            Return m_Out_management_unit
        End Get
        Set(ByVal Value As Integer)
            m_Out_management_unit = Value
        End Set
    End Property

    Public Property Out_management_count() As Integer
        Get
            Return m_Out_management_count
        End Get
        Set(ByVal Value As Integer)
            m_Out_management_count = Value
        End Set
    End Property

    Public Property Out_management_score() As Integer
        Get
            Return m_Out_management_score
        End Get
        Set(ByVal Value As Integer)
            m_Out_management_score = Value
        End Set
    End Property

    Public Property Overtime_unit() As Integer
        Get
            Return m_Overtime_unit
        End Get
        Set(ByVal Value As Integer)
            m_Overtime_unit = Value
        End Set
    End Property

    Public Property Overtime_count() As Integer
        Get
            Return m_Overtime_count
        End Get
        Set(ByVal Value As Integer)
            m_Overtime_count = Value
        End Set
    End Property

    Public Property Overtime_score() As Integer
        Get
            Return m_Overtime_score
        End Get
        Set(ByVal Value As Integer)
            m_Overtime_score = Value
        End Set
    End Property

    Public Property Holiday_unit() As Integer
        Get
            Return m_Holiday_unit
        End Get
        Set(ByVal Value As Integer)
            m_Holiday_unit = Value
        End Set
    End Property

    Public Property Holiday_count() As Integer
        Get
            Return m_Holiday_count
        End Get
        Set(ByVal Value As Integer)
            m_Holiday_count = Value
        End Set
    End Property

    Public Property Holiday_score() As Integer
        Get
            Return m_Holiday_score
        End Get
        Set(ByVal Value As Integer)
            m_Holiday_score = Value
        End Set
    End Property

    Public Property Midnight_unit() As Integer
        Get
            Return m_Midnight_unit
        End Get
        Set(ByVal Value As Integer)
            m_Midnight_unit = Value
        End Set
    End Property

    Public Property Midnight_count() As Integer
        Get
            Return m_Midnight_count
        End Get
        Set(ByVal Value As Integer)
            m_Midnight_count = Value
        End Set
    End Property

    Public Property Midnight_score() As Integer
        Get
            Return m_Midnight_score
        End Get
        Set(ByVal Value As Integer)
            m_Midnight_score = Value
        End Set
    End Property

    Public Property Medical_management_score() As Integer
        Get
            Return m_Medical_management_score
        End Get
        Set(ByVal Value As Integer)
            m_Medical_management_score = Value
        End Set
    End Property

    Public Property House_call_count() As Integer
        Get
            Return m_House_call_count
        End Get
        Set(ByVal Value As Integer)
            m_House_call_count = Value
        End Set
    End Property

    Public Property House_call_score() As Integer
        Get
            Return m_House_call_score
        End Get
        Set(ByVal Value As Integer)
            m_House_call_score = Value
        End Set
    End Property

    Public Property Nocturnal_count() As Integer
        Get
            Return m_Nocturnal_count
        End Get
        Set(ByVal Value As Integer)
            m_Nocturnal_count = Value
        End Set
    End Property

    Public Property Nocturnal_score() As Integer
        Get
            Return m_Nocturnal_score
        End Get
        Set(ByVal Value As Integer)
            m_Nocturnal_score = Value
        End Set
    End Property

    Public Property Midnight_and_emergency_count() As Integer
        Get
            Return m_Midnight_and_emergency_count
        End Get
        Set(ByVal Value As Integer)
            m_Midnight_and_emergency_count = Value
        End Set
    End Property

    Public Property Midnight_and_emergency_score() As Integer
        Get
            Return m_Midnight_and_emergency_score
        End Get
        Set(ByVal Value As Integer)
            m_Midnight_and_emergency_score = Value
        End Set
    End Property

    Public Property Home_medical_count() As Integer
        Get
            Return m_Home_medical_count
        End Get
        Set(ByVal Value As Integer)
            m_Home_medical_count = Value
        End Set
    End Property

    Public Property Home_medical_score() As Integer
        Get
            Return m_Home_medical_score
        End Get
        Set(ByVal Value As Integer)
            m_Home_medical_score = Value
        End Set
    End Property

    Public Property Home_other_score() As Integer
        Get
            Return m_Home_other_score
        End Get
        Set(ByVal Value As Integer)
            m_Home_other_score = Value
        End Set
    End Property

    ''' <summary>
    ''' Home_medicine_score is read and written on its own. No member here folds it into
    ''' Home_medical_score or Home_other_score.
    ''' </summary>
    Public Property Home_medicine_score() As Integer
        Get
            Return m_Home_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Home_medicine_score = Value
        End Set
    End Property

    Public Property Internal_medicine_unit() As Integer
        Get
            Return m_Internal_medicine_unit
        End Get
        Set(ByVal Value As Integer)
            m_Internal_medicine_unit = Value
        End Set
    End Property

    ''' <summary>
    ''' Internal_medicine_score is the score of the Internal_medicine unit-and-score pair, and
    ''' nothing adds it to Internal_dispensing_score.
    ''' </summary>
    Public Property Internal_medicine_score() As Integer
        Get
            Return m_Internal_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Internal_medicine_score = Value
        End Set
    End Property

    Public Property Internal_dispensing_unit() As Integer
        Get
            Return m_Internal_dispensing_unit
        End Get
        Set(ByVal Value As Integer)
            m_Internal_dispensing_unit = Value
        End Set
    End Property

    Public Property Internal_dispensing_count() As Integer
        Get
            Return m_Internal_dispensing_count
        End Get
        Set(ByVal Value As Integer)
            m_Internal_dispensing_count = Value
        End Set
    End Property

    Public Property Internal_dispensing_score() As Integer
        Get
            Return m_Internal_dispensing_score
        End Get
        Set(ByVal Value As Integer)
            m_Internal_dispensing_score = Value
        End Set
    End Property

    Public Property Potion_unit() As Integer
        Get
            Return m_Potion_unit
        End Get
        Set(ByVal Value As Integer)
            m_Potion_unit = Value
        End Set
    End Property

    Public Property Potion_score() As Integer
        Get
            Return m_Potion_score
        End Get
        Set(ByVal Value As Integer)
            m_Potion_score = Value
        End Set
    End Property

    Public Property External_medicine_unit() As Integer
        Get
            Return m_External_medicine_unit
        End Get
        Set(ByVal Value As Integer)
            m_External_medicine_unit = Value
        End Set
    End Property

    Public Property External_medicine_score() As Integer
        Get
            Return m_External_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_External_medicine_score = Value
        End Set
    End Property

    Public Property External_dispensing_unit() As Integer
        Get
            Return m_External_dispensing_unit
        End Get
        Set(ByVal Value As Integer)
            m_External_dispensing_unit = Value
        End Set
    End Property

    Public Property External_dispensing_count() As Integer
        Get
            Return m_External_dispensing_count
        End Get
        Set(ByVal Value As Integer)
            m_External_dispensing_count = Value
        End Set
    End Property

    Public Property External_dispensing_score() As Integer
        Get
            Return m_External_dispensing_score
        End Get
        Set(ByVal Value As Integer)
            m_External_dispensing_score = Value
        End Set
    End Property

    Public Property Prescription_unit() As Integer
        Get
            Return m_Prescription_unit
        End Get
        Set(ByVal Value As Integer)
            m_Prescription_unit = Value
        End Set
    End Property

    Public Property Prescription_count() As Integer
        Get
            Return m_Prescription_count
        End Get
        Set(ByVal Value As Integer)
            m_Prescription_count = Value
        End Set
    End Property

    Public Property Prescription_score() As Integer
        Get
            Return m_Prescription_score
        End Get
        Set(ByVal Value As Integer)
            m_Prescription_score = Value
        End Set
    End Property

    Public Property Toxin_count() As Integer
        Get
            Return m_Toxin_count
        End Get
        Set(ByVal Value As Integer)
            m_Toxin_count = Value
        End Set
    End Property

    Public Property Toxin_score() As Integer
        Get
            Return m_Toxin_score
        End Get
        Set(ByVal Value As Integer)
            m_Toxin_score = Value
        End Set
    End Property

    Public Property Basic_dispensing_score() As Integer
        Get
            Return m_Basic_dispensing_score
        End Get
        Set(ByVal Value As Integer)
            m_Basic_dispensing_score = Value
        End Set
    End Property

    Public Property Sc_im_count() As Integer
        Get
            Return m_Sc_im_count
        End Get
        Set(ByVal Value As Integer)
            m_Sc_im_count = Value
        End Set
    End Property

    Public Property Sc_im_score() As Integer
        Get
            Return m_Sc_im_score
        End Get
        Set(ByVal Value As Integer)
            m_Sc_im_score = Value
        End Set
    End Property

    Public Property Iv_count() As Integer
        Get
            Return m_Iv_count
        End Get
        Set(ByVal Value As Integer)
            m_Iv_count = Value
        End Set
    End Property

    Public Property Iv_score() As Integer
        Get
            Return m_Iv_score
        End Get
        Set(ByVal Value As Integer)
            m_Iv_score = Value
        End Set
    End Property

    Public Property Injection_other_count() As Integer
        Get
            Return m_Injection_other_count
        End Get
        Set(ByVal Value As Integer)
            m_Injection_other_count = Value
        End Set
    End Property

    Public Property Injection_other_score() As Integer
        Get
            Return m_Injection_other_score
        End Get
        Set(ByVal Value As Integer)
            m_Injection_other_score = Value
        End Set
    End Property

    Public Property Treatment_count() As Integer
        Get
            Return m_Treatment_count
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_count = Value
        End Set
    End Property

    Public Property Treatment_score() As Integer
        Get
            Return m_Treatment_score
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_score = Value
        End Set
    End Property

    ''' <summary>
    ''' Treatment_medicine_score is read separately from Treatment_score. A caller that wants the
    ''' two combined has to add them itself.
    ''' </summary>
    Public Property Treatment_medicine_score() As Integer
        Get
            Return m_Treatment_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_medicine_score = Value
        End Set
    End Property

    Public Property Operation_count() As Integer
        Get
            Return m_Operation_count
        End Get
        Set(ByVal Value As Integer)
            m_Operation_count = Value
        End Set
    End Property

    Public Property Operation_score() As Integer
        Get
            Return m_Operation_score
        End Get
        Set(ByVal Value As Integer)
            m_Operation_score = Value
        End Set
    End Property

    Public Property Operation_medicine_score() As Integer
        Get
            Return m_Operation_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Operation_medicine_score = Value
        End Set
    End Property

    Public Property Anesthesia_count() As Integer
        Get
            Return m_Anesthesia_count
        End Get
        Set(ByVal Value As Integer)
            m_Anesthesia_count = Value
        End Set
    End Property

    Public Property Anesthesia_score() As Integer
        Get
            Return m_Anesthesia_score
        End Get
        Set(ByVal Value As Integer)
            m_Anesthesia_score = Value
        End Set
    End Property

    Public Property Anesthesia_medicine_score() As Integer
        Get
            Return m_Anesthesia_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Anesthesia_medicine_score = Value
        End Set
    End Property

    Public Property Inspection_count() As Integer
        Get
            Return m_Inspection_count
        End Get
        Set(ByVal Value As Integer)
            m_Inspection_count = Value
        End Set
    End Property

    Public Property Inspection_score() As Integer
        Get
            Return m_Inspection_score
        End Get
        Set(ByVal Value As Integer)
            m_Inspection_score = Value
        End Set
    End Property

    Public Property Inspection_medicine_score() As Integer
        Get
            Return m_Inspection_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Inspection_medicine_score = Value
        End Set
    End Property

    Public Property Pathology_count() As Integer
        Get
            Return m_Pathology_count
        End Get
        Set(ByVal Value As Integer)
            m_Pathology_count = Value
        End Set
    End Property

    Public Property Pathology_score() As Integer
        Get
            Return m_Pathology_score
        End Get
        Set(ByVal Value As Integer)
            m_Pathology_score = Value
        End Set
    End Property

    Public Property Pathology_medicine_score() As Integer
        Get
            Return m_Pathology_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Pathology_medicine_score = Value
        End Set
    End Property

    Public Property Image_examination_count() As Integer
        Get
            Return m_Image_examination_count
        End Get
        Set(ByVal Value As Integer)
            m_Image_examination_count = Value
        End Set
    End Property

    Public Property Image_examination_score() As Integer
        Get
            Return m_Image_examination_score
        End Get
        Set(ByVal Value As Integer)
            m_Image_examination_score = Value
        End Set
    End Property

    Public Property Image_examination_medicine_score() As Integer
        Get
            Return m_Image_examination_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Image_examination_medicine_score = Value
        End Set
    End Property

    ''' <summary>
    ''' Rehabilitation_score is returned as stored. With no count field, this record gives no way to
    ''' split it into per-item values.
    ''' </summary>
    Public Property Rehabilitation_score() As Integer
        Get
            Return m_Rehabilitation_score
        End Get
        Set(ByVal Value As Integer)
            m_Rehabilitation_score = Value
        End Set
    End Property

    Public Property Rehabilitation_medicine_score() As Integer
        Get
            Return m_Rehabilitation_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Rehabilitation_medicine_score = Value
        End Set
    End Property

    Public Property Mental_score() As Integer
        Get
            Return m_Mental_score
        End Get
        Set(ByVal Value As Integer)
            m_Mental_score = Value
        End Set
    End Property

    Public Property Mental_medicine_score() As Integer
        Get
            Return m_Mental_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Mental_medicine_score = Value
        End Set
    End Property

    Public Property Radiation_score() As Integer
        Get
            Return m_Radiation_score
        End Get
        Set(ByVal Value As Integer)
            m_Radiation_score = Value
        End Set
    End Property

    Public Property Radiation_medicine_score() As Integer
        Get
            Return m_Radiation_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Radiation_medicine_score = Value
        End Set
    End Property

    Public Property Prescription_note_count() As Integer
        Get
            Return m_Prescription_note_count
        End Get
        Set(ByVal Value As Integer)
            m_Prescription_note_count = Value
        End Set
    End Property

    Public Property Prescription_note_score() As Integer
        Get
            Return m_Prescription_note_score
        End Get
        Set(ByVal Value As Integer)
            m_Prescription_note_score = Value
        End Set
    End Property

    Public Property Other_score() As Integer
        Get
            Return m_Other_score
        End Get
        Set(ByVal Value As Integer)
            m_Other_score = Value
        End Set
    End Property

    Public Property Other_medicine_score() As Integer
        Get
            Return m_Other_medicine_score
        End Get
        Set(ByVal Value As Integer)
            m_Other_medicine_score = Value
        End Set
    End Property

    ''' <summary>
    ''' A caller summing the Integer parts can assign the result directly: parts of 120 and 45 widen
    ''' to 165 with no loss. Decimal also keeps a value such as 165.5, which no Integer part can
    ''' hold, so Total_score need not equal any sum of the parts.
    ''' </summary>
    Public Property Total_score() As Decimal
        Get
            Return m_Total_score
        End Get
        Set(ByVal Value As Decimal)
            ' Storing a total here does not touch any category field, and changing a category
            ' never updates this.
            m_Total_score = Value
        End Set
    End Property


    Public Property Fault_kbn() As FaultKbn
        Get
            Return m_Fault_kbn
        End Get
        Set(ByVal Value As FaultKbn)
            ' Any value of the enum's underlying type is stored, including one with no named
            ' member.
            m_Fault_kbn = Value
        End Set
    End Property

    Public Property Fault_examination_month() As String
        Get
            Return m_Fault_examination_month
        End Get
        Set(ByVal Value As String)
            ' Whatever text is assigned, Nothing included, is returned unchanged.
            m_Fault_examination_month = Value
        End Set
    End Property


    ''' <summary>
    ''' No length limit or trimming is applied here, so a long remark is held in full.
    ''' </summary>
    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property

    Public Property Doctor_id() As Integer
        Get
            Return m_Doctor_id
        End Get
        Set(ByVal Value As Integer)
            m_Doctor_id = Value
        End Set
    End Property


    Public Property Insurance_combi_id() As Integer
        Get
            Return m_Insurance_combi_id
        End Get
        Set(ByVal Value As Integer)
            m_Insurance_combi_id = Value
        End Set
    End Property

    Public Property Time_kbn() As Integer
        Get
            Return m_Time_kbn
        End Get
        Set(ByVal Value As Integer)
            ' No range is checked here, so meaning for any value comes only from code that reads
            ' it.
            m_Time_kbn = Value
        End Set
    End Property

    Public Property Nissu_count_flg() As NissuCountflg
        Get
            Return m_Nissu_count_flg
        End Get
        Set(ByVal Value As NissuCountflg)
            m_Nissu_count_flg = Value
        End Set
    End Property


    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property


    ''' <summary>
    ''' The Date is stored with its Kind as given, and nothing converts between local and universal
    ''' time. DateTime comparison ignores Kind, so a local value and a universal value with the same
    ''' ticks compare as equal.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing orders Update_date after Create_date. An update date earlier than the creation date
    ''' is accepted as it stands.
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' A record from the parameterless constructor reports the DataState value whose underlying
    ''' number is 0 until this is assigned.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            ' The setter only stores the state. Keeping it accurate after edits falls to the
            ' caller.
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' This overrides the base class key accessor and is read-only. Changing the key goes through
    ''' Division_receipt_sum_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reading the backing field directly keeps this equal to Division_receipt_sum_id even
            ' if that property's getter is changed later.
            Return m_Division_receipt_sum_id
        End Get
    End Property

End Class
End Namespace
