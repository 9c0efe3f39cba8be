' Supplies the column names of a dental formula search result, which carries the dental formula
' columns together with patient details and staff names. As in Columns.Dental_formula, each
' private Shared field holds text equal to its own name without the m_ prefix, and each Shared
' ReadOnly property returns that field unchanged. Each tooth and gum column has a companion whose
' name adds the suffix _code, and the doctor and hygienist ids each come with a _name column.
' Tooth fields are declared in chart order: upper row 18 to 11 then 21 to 28, lower row 48 to 41
' then 31 to 38. Declaration order has no effect on any returned value.
Namespace Columns
''' <summary>
''' NotInheritable with a private constructor, like Dental_formula, so the class is used only
''' through its Shared properties.
''' </summary>
Public NotInheritable Class Dental_formula_search_view
    ''' <summary>
    ''' Same text as Columns.Dental_formula.Dental_formula_id, so a search row's key and the formula
    ''' table's key carry one name.
    ''' </summary>
    Private Shared m_Dental_formula_id As String = "Dental_formula_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Medical_no and Patient_name are patient details; Dental_formula defines neither name.
    ''' </summary>
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Patient_name As String = "Patient_name"
    ''' <summary>
    ''' Same text as Dental_formula.Examination_date.
    ''' </summary>
    Private Shared m_Examination_date As String = "Examination_date"
    ''' <summary>
    ''' Tooth block in chart order, starting at the upper right third molar 18 and moving toward the
    ''' midline. Each tooth name is directly followed by its _code companion, giving 64 fields for
    ''' 32 teeth.
    ''' </summary>
    Private Shared m_Tooth_18 As String = "Tooth_18"
    ''' <summary>
    ''' A companion name is the tooth name plus _code: Tooth_18 pairs with Tooth_18_code.
    ''' Dental_formula has no _code names at all.
    ''' </summary>
    Private Shared m_Tooth_18_code As String = "Tooth_18_code"
    Private Shared m_Tooth_17 As String = "Tooth_17"
    Private Shared m_Tooth_17_code As String = "Tooth_17_code"
    Private Shared m_Tooth_16 As String = "Tooth_16"
    Private Shared m_Tooth_16_code As String = "Tooth_16_code"
    Private Shared m_Tooth_15 As String = "Tooth_15"
    Private Shared m_Tooth_15_code As String = "Tooth_15_code"
    Private Shared m_Tooth_14 As String = "Tooth_14"
    Private Shared m_Tooth_14_code As String = "Tooth_14_code"
    Private Shared m_Tooth_13 As String = "Tooth_13"
    Private Shared m_Tooth_13_code As String = "Tooth_13_code"
    Private Shared m_Tooth_12 As String = "Tooth_12"
    Private Shared m_Tooth_12_code As String = "Tooth_12_code"
    ''' <summary>
    ''' Tooth 11 ends the upper right run at the midline; the next field, tooth 21, starts the upper
    ''' left run beside it.
    ''' </summary>
    Private Shared m_Tooth_11 As String = "Tooth_11"
    Private Shared m_Tooth_11_code As String = "Tooth_11_code"
    ''' <summary>
    ''' Upper left run from 21 outward to 28, mirroring 11 to 18.
    ''' </summary>
    Private Shared m_Tooth_21 As String = "Tooth_21"
    Private Shared m_Tooth_21_code As String = "Tooth_21_code"
    Private Shared m_Tooth_22 As String = "Tooth_22"
    Private Shared m_Tooth_22_code As String = "Tooth_22_code"
    Private Shared m_Tooth_23 As String = "Tooth_23"
    Private Shared m_Tooth_23_code As String = "Tooth_23_code"
    Private Shared m_Tooth_24 As String = "Tooth_24"
    Private Shared m_Tooth_24_code As String = "Tooth_24_code"
    Private Shared m_Tooth_25 As String = "Tooth_25"
    Private Shared m_Tooth_25_code As String = "Tooth_25_code"
    Private Shared m_Tooth_26 As String = "Tooth_26"
    Private Shared m_Tooth_26_code As String = "Tooth_26_code"
    Private Shared m_Tooth_27 As String = "Tooth_27"
    Private Shared m_Tooth_27_code As String = "Tooth_27_code"
    ''' <summary>
    ''' Tooth 28 ends the upper row; the lower row starts at 48 on the patient's right.
    ''' </summary>
    Private Shared m_Tooth_28 As String = "Tooth_28"
    Private Shared m_Tooth_28_code As String = "Tooth_28_code"
    ''' <summary>
    ''' Lower row starts at 48, the lower right third molar under 18, and moves toward the midline
    ''' down to 41.
    ''' </summary>
    Private Shared m_Tooth_48 As String = "Tooth_48"
    Private Shared m_Tooth_48_code As String = "Tooth_48_code"
    Private Shared m_Tooth_47 As String = "Tooth_47"
    Private Shared m_Tooth_47_code As String = "Tooth_47_code"
    Private Shared m_Tooth_46 As String = "Tooth_46"
    Private Shared m_Tooth_46_code As String = "Tooth_46_code"
    Private Shared m_Tooth_45 As String = "Tooth_45"
    Private Shared m_Tooth_45_code As String = "Tooth_45_code"
    Private Shared m_Tooth_44 As String = "Tooth_44"
    Private Shared m_Tooth_44_code As String = "Tooth_44_code"
    Private Shared m_Tooth_43 As String = "Tooth_43"
    Private Shared m_Tooth_43_code As String = "Tooth_43_code"
    Private Shared m_Tooth_42 As String = "Tooth_42"
    Private Shared m_Tooth_42_code As String = "Tooth_42_code"
    ''' <summary>
    ''' Tooth 41 lies at the lower midline, under 11 and beside 31.
    ''' </summary>
    Private Shared m_Tooth_41 As String = "Tooth_41"
    Private Shared m_Tooth_41_code As String = "Tooth_41_code"
    ''' <summary>
    ''' Lower left run from 31 outward to 38, under 21 to 28.
    ''' </summary>
    Private Shared m_Tooth_31 As String = "Tooth_31"
    Private Shared m_Tooth_31_code As String = "Tooth_31_code"
    Private Shared m_Tooth_32 As String = "Tooth_32"
    Private Shared m_Tooth_32_code As String = "Tooth_32_code"
    Private Shared m_Tooth_33 As String = "Tooth_33"
    Private Shared m_Tooth_33_code As String = "Tooth_33_code"
    Private Shared m_Tooth_34 As String = "Tooth_34"
    Private Shared m_Tooth_34_code As String = "Tooth_34_code"
    Private Shared m_Tooth_35 As String = "Tooth_35"
    Private Shared m_Tooth_35_code As String = "Tooth_35_code"
    Private Shared m_Tooth_36 As String = "Tooth_36"
    Private Shared m_Tooth_36_code As String = "Tooth_36_code"
    Private Shared m_Tooth_37 As String = "Tooth_37"
    Private Shared m_Tooth_37_code As String = "Tooth_37_code"
    ''' <summary>
    ''' Tooth 38 and its companion close the tooth block.
    ''' </summary>
    Private Shared m_Tooth_38 As String = "Tooth_38"
    Private Shared m_Tooth_38_code As String = "Tooth_38_code"
    ''' <summary>
    ''' Only one tooth comment, and it has no _code companion.
    ''' </summary>
    Private Shared m_Tooth_comment As String = "Tooth_comment"
    ''' <summary>
    ''' Gum sites follow Dental_formula's order, 17_16, 11, 26_27, 47_46, 31, 36_37, rather than the
    ''' chart order used for the teeth; each is directly followed by its _code companion.
    ''' </summary>
    Private Shared m_Gum_17_16 As String = "Gum_17_16"
    Private Shared m_Gum_17_16_code As String = "Gum_17_16_code"
    Private Shared m_Gum_11 As String = "Gum_11"
    Private Shared m_Gum_11_code As String = "Gum_11_code"
    Private Shared m_Gum_26_27 As String = "Gum_26_27"
    Private Shared m_Gum_26_27_code As String = "Gum_26_27_code"
    Private Shared m_Gum_47_46 As String = "Gum_47_46"
    Private Shared m_Gum_47_46_code As String = "Gum_47_46_code"
    Private Shared m_Gum_31 As String = "Gum_31"
    Private Shared m_Gum_31_code As String = "Gum_31_code"
    Private Shared m_Gum_36_37 As String = "Gum_36_37"
    Private Shared m_Gum_36_37_code As String = "Gum_36_37_code"
    ''' <summary>
    ''' Like Tooth_comment, Gum_comment has no _code companion.
    ''' </summary>
    Private Shared m_Gum_comment As String = "Gum_comment"
    ''' <summary>
    ''' Each staff id is followed by a _name column; Dental_formula holds only the ids.
    ''' </summary>
    Private Shared m_Doctor_id As String = "Doctor_id"
    Private Shared m_Doctor_name As String = "Doctor_name"
    Private Shared m_Hygienist_id As String = "Hygienist_id"
    Private Shared m_Hygienist_name As String = "Hygienist_name"
    ''' <summary>
    ''' From here to Patient_pconnect_create_date every field is a patient detail that
    ''' Dental_formula does not define.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    ''' <summary>
    ''' Names ending in _flag, such as Marriage_flag, are column names only; this class sets no rule
    ''' for their values.
    ''' </summary>
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Receipt_name As String = "Receipt_name"
    ''' <summary>
    ''' Sex_kbn keeps the _kbn ending, shared with Call_by_kbn and the two blood type names.
    ''' </summary>
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    ''' <summary>
    ''' Age is its own column name, separate from Birth_date.
    ''' </summary>
    Private Shared m_Age As String = "Age"
    ''' <summary>
    ''' Home phone, mobile phone and fax each pair with a Contactable_..._flag name placed right
    ''' after them.
    ''' </summary>
    Private Shared m_Home_phone As String = "Home_phone"
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Private Shared m_Fax As String = "Fax"
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    ''' <summary>
    ''' Call_by_kbn and Call_by_memo form a pair, a _kbn name and a free memo name.
    ''' </summary>
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    ''' <summary>
    ''' The two mail addresses pair with names ending in _allowed_flag, not the Contactable_ prefix
    ''' used for phones and fax, so each name must be used exactly as written.
    ''' </summary>
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    ''' <summary>
    ''' Home address block: zip code, two address lines and Dm_home_flag.
    ''' </summary>
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    Private Shared m_Address_home1 As String = "Address_home1"
    Private Shared m_Address_home2 As String = "Address_home2"
    Private Shared m_Dm_home_flag As String = "Dm_home_flag"
    ''' <summary>
    ''' A second address block under Other_name, with its own zip code, two address lines and
    ''' Dm_other_flag.
    ''' </summary>
    Private Shared m_Other_name As String = "Other_name"
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Private Shared m_Address_other1 As String = "Address_other1"
    Private Shared m_Address_other2 As String = "Address_other2"
    Private Shared m_Dm_other_flag As String = "Dm_other_flag"
    ''' <summary>
    ''' First_visit_date is a different column from Examination_date and Reception_date.
    ''' </summary>
    Private Shared m_First_visit_date As String = "First_visit_date"
    Private Shared m_Precautions As String = "Precautions"
    Private Shared m_Occupation_name As String = "Occupation_name"
    ''' <summary>
    ''' Death_flag and Death_date are separate names.
    ''' </summary>
    Private Shared m_Death_flag As String = "Death_flag"
    Private Shared m_Death_date As String = "Death_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Private Shared m_Introduce_name As String = "Introduce_name"
    ''' <summary>
    ''' Three numbered Special_name columns; the digit is part of the text, so Special_name2 returns
    ''' "Special_name2".
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1"
    Private Shared m_Special_name2 As String = "Special_name2"
    Private Shared m_Special_name3 As String = "Special_name3"
    ''' <summary>
    ''' Height and Weight are single-word names with no suffix.
    ''' </summary>
    Private Shared m_Height As String = "Height"
    Private Shared m_Weight As String = "Weight"
    ''' <summary>
    ''' Blood_rhway_kbn and Blood_abway_kbn are separate columns for the Rh and ABO blood type
    ''' systems.
    ''' </summary>
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    ''' <summary>
    ''' Smoking and drinking each pair a _flag name with a _detail name.
    ''' </summary>
    Private Shared m_Smoking_flag As String = "Smoking_flag"
    Private Shared m_Smoking_detail As String = "Smoking_detail"
    Private Shared m_Drinking_flag As String = "Drinking_flag"
    Private Shared m_Drinking_detail As String = "Drinking_detail"
    ''' <summary>
    ''' Infections and allergies get three numbered names each, followed by one shared
    ''' Infection_remarks name.
    ''' </summary>
    Private Shared m_Infection_name1 As String = "Infection_name1"
    Private Shared m_Infection_name2 As String = "Infection_name2"
    Private Shared m_Infection_name3 As String = "Infection_name3"
    Private Shared m_Allergy_name1 As String = "Allergy_name1"
    Private Shared m_Allergy_name2 As String = "Allergy_name2"
    Private Shared m_Allergy_name3 As String = "Allergy_name3"
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Private Shared m_Medical_history As String = "Medical_history"
    ''' <summary>
    ''' Other clinic names end in _1 and _2 with an underscore before the digit, unlike
    ''' Special_name1 or Staff_name1; the text must match exactly.
    ''' </summary>
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    ''' <summary>
    ''' Two staff slots, each a job name and a person name, numbered 1 and 2 with no underscore
    ''' before the digit.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Private Shared m_Staff_name2 As String = "Staff_name2"
    ''' <summary>
    ''' Reception_date is its own column name, distinct from the other date names above.
    ''' </summary>
    Private Shared m_Reception_date As String = "Reception_date"
    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date form a pair and are used as written.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' Base_id and the five audit names after it have the same text as in Dental_formula and
    ''' Deposit.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private, so only the Shared properties are reachable from outside.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' デンタル式ID
    ''' </summary>
    Public Shared ReadOnly Property Dental_formula_id() As String
        Get
            ' Returns "Dental_formula_id", equal to Columns.Dental_formula.Dental_formula_id, so
            ' either class can name the key column.
            Return m_Dental_formula_id
        End Get
    End Property

    ''' <summary>
    ''' 患者ID
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' Same text as Patient_id in Dental_formula and Deposit.
            Return m_Patient_id
        End Get
    End Property

    ''' <summary>
    ''' 診察券№
    ''' </summary>
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    ''' <summary>
    ''' 患者名
    ''' </summary>
    Public Shared ReadOnly Property Patient_name() As String
        Get
            ' Patient_name is distinct from Patient_name_kana, Birth_name, Receipt_name and
            ' Other_name further down; each is its own column name.
            Return m_Patient_name
        End Get
    End Property

    ''' <summary>
    ''' 検診日
    ''' </summary>
    Public Shared ReadOnly Property Examination_date() As String
        Get
            ' Same text as Dental_formula.Examination_date.
            Return m_Examination_date
        End Get
    End Property

    ''' <summary>
    ''' 18歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_18() As String
        Get
            ' Tooth 18: quadrant 1 (upper right), position 8, the third molar, first in chart
            ' order.
            Return m_Tooth_18
        End Get
    End Property

    ''' <summary>
    ''' 18歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_18_code() As String
        Get
            ' Differs from Tooth_18 only by the _code suffix, so passing one in place of the other
            ' selects a different column.
            Return m_Tooth_18_code
        End Get
    End Property

    ''' <summary>
    ''' 17歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_17() As String
        Get
            Return m_Tooth_17
        End Get
    End Property

    ''' <summary>
    ''' 17歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_17_code() As String
        Get
            Return m_Tooth_17_code
        End Get
    End Property

    ''' <summary>
    ''' 16歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_16() As String
        Get
            ' Tooth 16, the upper right first molar, is one of the two teeth named by Gum_17_16.
            Return m_Tooth_16
        End Get
    End Property

    ''' <summary>
    ''' 16歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_16_code() As String
        Get
            Return m_Tooth_16_code
        End Get
    End Property

    ''' <summary>
    ''' 15歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_15() As String
        Get
            Return m_Tooth_15
        End Get
    End Property

    ''' <summary>
    ''' 15歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_15_code() As String
        Get
            Return m_Tooth_15_code
        End Get
    End Property

    ''' <summary>
    ''' 14歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_14() As String
        Get
            Return m_Tooth_14
        End Get
    End Property

    ''' <summary>
    ''' 14歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_14_code() As String
        Get
            Return m_Tooth_14_code
        End Get
    End Property

    ''' <summary>
    ''' 13歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_13() As String
        Get
            Return m_Tooth_13
        End Get
    End Property

    ''' <summary>
    ''' 13歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_13_code() As String
        Get
            Return m_Tooth_13_code
        End Get
    End Property

    ''' <summary>
    ''' 12歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_12() As String
        Get
            Return m_Tooth_12
        End Get
    End Property

    ''' <summary>
    ''' 12歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_12_code() As String
        Get
            Return m_Tooth_12_code
        End Get
    End Property

    ''' <summary>
    ''' 11歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_11() As String
        Get
            ' Tooth 11: quadrant 1, position 1, the upper right central incisor at the midline;
            ' Gum_11 also names it.
            Return m_Tooth_11
        End Get
    End Property

    ''' <summary>
    ''' 11歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_11_code() As String
        Get
            ' Last upper right companion; the upper left pairs follow.
            Return m_Tooth_11_code
        End Get
    End Property

    ''' <summary>
    ''' 21歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_21() As String
        Get
            ' Tooth 21 mirrors tooth 11 across the midline.
            Return m_Tooth_21
        End Get
    End Property

    ''' <summary>
    ''' 21歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_21_code() As String
        Get
            Return m_Tooth_21_code
        End Get
    End Property

    ''' <summary>
    ''' 22歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_22() As String
        Get
            Return m_Tooth_22
        End Get
    End Property

    ''' <summary>
    ''' 22歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_22_code() As String
        Get
            Return m_Tooth_22_code
        End Get
    End Property

    ''' <summary>
    ''' 23歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_23() As String
        Get
            Return m_Tooth_23
        End Get
    End Property

    ''' <summary>
    ''' 23歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_23_code() As String
        Get
            Return m_Tooth_23_code
        End Get
    End Property

    ''' <summary>
    ''' 24歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_24() As String
        Get
            Return m_Tooth_24
        End Get
    End Property

    ''' <summary>
    ''' 24歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_24_code() As String
        Get
            Return m_Tooth_24_code
        End Get
    End Property

    ''' <summary>
    ''' 25歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_25() As String
        Get
            Return m_Tooth_25
        End Get
    End Property

    ''' <summary>
    ''' 25歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_25_code() As String
        Get
            Return m_Tooth_25_code
        End Get
    End Property

    ''' <summary>
    ''' 26歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_26() As String
        Get
            ' Tooth 26, the upper left first molar, is one of the two teeth named by Gum_26_27.
            Return m_Tooth_26
        End Get
    End Property

    ''' <summary>
    ''' 26歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_26_code() As String
        Get
            Return m_Tooth_26_code
        End Get
    End Property

    ''' <summary>
    ''' 27歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_27() As String
        Get
            Return m_Tooth_27
        End Get
    End Property

    ''' <summary>
    ''' 27歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_27_code() As String
        Get
            Return m_Tooth_27_code
        End Get
    End Property

    ''' <summary>
    ''' 28歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_28() As String
        Get
            ' Tooth 28 closes the upper row in chart order.
            Return m_Tooth_28
        End Get
    End Property

    ''' <summary>
    ''' 28歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_28_code() As String
        Get
            Return m_Tooth_28_code
        End Get
    End Property

    ''' <summary>
    ''' 48歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_48() As String
        Get
            ' Tooth 48 opens the lower row, directly below 18.
            Return m_Tooth_48
        End Get
    End Property

    ''' <summary>
    ''' 48歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_48_code() As String
        Get
            Return m_Tooth_48_code
        End Get
    End Property

    ''' <summary>
    ''' 47歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_47() As String
        Get
            Return m_Tooth_47
        End Get
    End Property

    ''' <summary>
    ''' 47歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_47_code() As String
        Get
            Return m_Tooth_47_code
        End Get
    End Property

    ''' <summary>
    ''' 46歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_46() As String
        Get
            ' Tooth 46, the lower right first molar, is one of the two teeth named by Gum_47_46.
            Return m_Tooth_46
        End Get
    End Property

    ''' <summary>
    ''' 46歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_46_code() As String
        Get
            Return m_Tooth_46_code
        End Get
    End Property

    ''' <summary>
    ''' 45歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_45() As String
        Get
            Return m_Tooth_45
        End Get
    End Property

    ''' <summary>
    ''' 45歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_45_code() As String
        Get
            Return m_Tooth_45_code
        End Get
    End Property

    ''' <summary>
    ''' 44歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_44() As String
        Get
            Return m_Tooth_44
        End Get
    End Property

    ''' <summary>
    ''' 44歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_44_code() As String
        Get
            Return m_Tooth_44_code
        End Get
    End Property

    ''' <summary>
    ''' 43歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_43() As String
        Get
            Return m_Tooth_43
        End Get
    End Property

    ''' <summary>
    ''' 43歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_43_code() As String
        Get
            Return m_Tooth_43_code
        End Get
    End Property

    ''' <summary>
    ''' 42歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_42() As String
        Get
            Return m_Tooth_42
        End Get
    End Property

    ''' <summary>
    ''' 42歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_42_code() As String
        Get
            Return m_Tooth_42_code
        End Get
    End Property

    ''' <summary>
    ''' 41歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_41() As String
        Get
            ' Tooth 41 is the lower right central incisor, below 11.
            Return m_Tooth_41
        End Get
    End Property

    ''' <summary>
    ''' 41歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_41_code() As String
        Get
            Return m_Tooth_41_code
        End Get
    End Property

    ''' <summary>
    ''' 31歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_31() As String
        Get
            ' Tooth 31 is the lower left central incisor, below 21; Gum_31 also names it.
            Return m_Tooth_31
        End Get
    End Property

    ''' <summary>
    ''' 31歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_31_code() As String
        Get
            Return m_Tooth_31_code
        End Get
    End Property

    ''' <summary>
    ''' 32歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_32() As String
        Get
            Return m_Tooth_32
        End Get
    End Property

    ''' <summary>
    ''' 32歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_32_code() As String
        Get
            Return m_Tooth_32_code
        End Get
    End Property

    ''' <summary>
    ''' 33歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_33() As String
        Get
            Return m_Tooth_33
        End Get
    End Property

    ''' <summary>
    ''' 33歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_33_code() As String
        Get
            Return m_Tooth_33_code
        End Get
    End Property

    ''' <summary>
    ''' 34歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_34() As String
        Get
            Return m_Tooth_34
        End Get
    End Property

    ''' <summary>
    ''' 34歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_34_code() As String
        Get
            Return m_Tooth_34_code
        End Get
    End Property

    ''' <summary>
    ''' 35歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_35() As String
        Get
            Return m_Tooth_35
        End Get
    End Property

    ''' <summary>
    ''' 35歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_35_code() As String
        Get
            Return m_Tooth_35_code
        End Get
    End Property

    ''' <summary>
    ''' 36歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_36() As String
        Get
            ' Tooth 36, the lower left first molar, is one of the two teeth named by Gum_36_37.
            Return m_Tooth_36
        End Get
    End Property

    ''' <summary>
    ''' 36歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_36_code() As String
        Get
            Return m_Tooth_36_code
        End Get
    End Property

    ''' <summary>
    ''' 37歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_37() As String
        Get
            Return m_Tooth_37
        End Get
    End Property

    ''' <summary>
    ''' 37歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_37_code() As String
        Get
            Return m_Tooth_37_code
        End Get
    End Property

    ''' <summary>
    ''' 38歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_38() As String
        Get
            ' Tooth 38, the lower left third molar, is the last tooth in chart order.
            Return m_Tooth_38
        End Get
    End Property

    ''' <summary>
    ''' 38歯コード
    ''' </summary>
    Public Shared ReadOnly Property Tooth_38_code() As String
        Get
            ' Last tooth name of the view; Tooth_comment follows.
            Return m_Tooth_38_code
        End Get
    End Property

    ''' <summary>
    ''' Tooth_コメント
    ''' </summary>
    Public Shared ReadOnly Property Tooth_comment() As String
        Get
            ' Same text as Columns.Dental_formula.Tooth_comment.
            Return m_Tooth_comment
        End Get
    End Property

    ''' <summary>
    ''' 17-16歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_17_16() As String
        Get
            ' Same text as Dental_formula.Gum_17_16; the underscore joins the two tooth numbers,
            ' high to low.
            Return m_Gum_17_16
        End Get
    End Property

    ''' <summary>
    ''' 17-16歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_17_16_code() As String
        Get
            ' Gum_17_16 plus _code, by the same suffix rule as the teeth.
            Return m_Gum_17_16_code
        End Get
    End Property

    ''' <summary>
    ''' 11歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_11() As String
        Get
            ' Gum_11 names a single tooth, the upper front site.
            Return m_Gum_11
        End Get
    End Property

    ''' <summary>
    ''' 11歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_11_code() As String
        Get
            Return m_Gum_11_code
        End Get
    End Property

    ''' <summary>
    ''' 26-27歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_26_27() As String
        Get
            ' Written low to high, 26 then 27, unlike the upper right site.
            Return m_Gum_26_27
        End Get
    End Property

    ''' <summary>
    ''' 26-27歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_26_27_code() As String
        Get
            Return m_Gum_26_27_code
        End Get
    End Property

    ''' <summary>
    ''' 47-46歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_47_46() As String
        Get
            ' Written high to low, 47 then 46, like Gum_17_16; the name only matches in that
            ' order.
            Return m_Gum_47_46
        End Get
    End Property

    ''' <summary>
    ''' 47-46歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_47_46_code() As String
        Get
            Return m_Gum_47_46_code
        End Get
    End Property

    ''' <summary>
    ''' 31歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_31() As String
        Get
            ' Gum_31 names a single tooth, the lower front site.
            Return m_Gum_31
        End Get
    End Property

    ''' <summary>
    ''' 31歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_31_code() As String
        Get
            Return m_Gum_31_code
        End Get
    End Property

    ''' <summary>
    ''' 36-37歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_36_37() As String
        Get
            ' Written low to high, like Gum_26_27.
            Return m_Gum_36_37
        End Get
    End Property

    ''' <summary>
    ''' 36-37歯肉コード
    ''' </summary>
    Public Shared ReadOnly Property Gum_36_37_code() As String
        Get
            ' Last gum companion; Gum_comment follows without one.
            Return m_Gum_36_37_code
        End Get
    End Property

    ''' <summary>
    ''' 歯肉コメント
    ''' </summary>
    Public Shared ReadOnly Property Gum_comment() As String
        Get
            ' Same text as Dental_formula.Gum_comment.
            Return m_Gum_comment
        End Get
    End Property

    ''' <summary>
    ''' 歯科医師ID
    ''' </summary>
    Public Shared ReadOnly Property Doctor_id() As String
        Get
            ' Same text as Dental_formula.Doctor_id.
            Return m_Doctor_id
        End Get
    End Property

    ''' <summary>
    ''' 歯科医師名
    ''' </summary>
    Public Shared ReadOnly Property Doctor_name() As String
        Get
            ' Doctor_name has no counterpart in Dental_formula.
            Return m_Doctor_name
        End Get
    End Property

    ''' <summary>
    ''' 歯科衛生士ID
    ''' </summary>
    Public Shared ReadOnly Property Hygienist_id() As String
        Get
            ' Same text as Dental_formula.Hygienist_id.
            Return m_Hygienist_id
        End Get
    End Property

    ''' <summary>
    ''' 歯科衛生士名
    ''' </summary>
    Public Shared ReadOnly Property Hygienist_name() As String
        Get
            ' Hygienist_name has no counterpart in Dental_formula.
            Return m_Hygienist_name
        End Get
    End Property

    ''' <summary>
    ''' 患者名カナ
    ''' </summary>
    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            ' Placed after the staff names, apart from Patient_name near the top; declaration
            ' order does not affect the value.
            Return m_Patient_name_kana
        End Get
    End Property

    ''' <summary>
    ''' 既婚フラグ
    ''' </summary>
    Public Shared ReadOnly Property Marriage_flag() As String
        Get
            Return m_Marriage_flag
        End Get
    End Property

    ''' <summary>
    ''' 旧姓名
    ''' </summary>
    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property

    ''' <summary>
    ''' レセプト氏名
    ''' </summary>
    Public Shared ReadOnly Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
    End Property

    ''' <summary>
    ''' 性別区分
    ''' </summary>
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            ' A _kbn name; the values it holds are not set by this class.
            Return m_Sex_kbn
        End Get
    End Property

    ''' <summary>
    ''' 生年月日
    ''' </summary>
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property

    ''' <summary>
    ''' 年齢
    ''' </summary>
    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property

    ''' <summary>
    ''' 自宅TEL
    ''' </summary>
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property

    ''' <summary>
    ''' 自宅TEL連絡可フラグ
    ''' </summary>
    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            ' Flag name for the home phone, in the Contactable_ pattern also used for the mobile
            ' phone and fax.
            Return m_Contactable_home_phone_flag
        End Get
    End Property

    ''' <summary>
    ''' 携帯TEL
    ''' </summary>
    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property

    ''' <summary>
    ''' 携帯TEL連絡可フラグ
    ''' </summary>
    Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
    End Property

    ''' <summary>
    ''' FAX
    ''' </summary>
    Public Shared ReadOnly Property Fax() As String
        Get
            Return m_Fax
        End Get
    End Property

    ''' <summary>
    ''' FAX連絡可フラグ
    ''' </summary>
    Public Shared ReadOnly Property Contactable_fax_flag() As String
        Get
            Return m_Contactable_fax_flag
        End Get
    End Property

    ''' <summary>
    ''' 連絡者区分
    ''' </summary>
    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property

    ''' <summary>
    ''' 連絡者メモ
    ''' </summary>
    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
    End Property

    ''' <summary>
    ''' 個人メールアドレス
    ''' </summary>
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property

    ''' <summary>
    ''' 個人メールアドレス連絡可フラグ
    ''' </summary>
    Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            ' Ends in _allowed_flag, the pattern used only for the two mail addresses.
            Return m_Mail_personal_allowed_flag
        End Get
    End Property

    ''' <summary>
    ''' 携帯メールアドレス
    ''' </summary>
    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property

    ''' <summary>
    ''' 携帯メールアドレス連絡可フラグ
    ''' </summary>
    Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property

    ''' <summary>
    ''' 自宅郵便番号
    ''' </summary>
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
    End Property

    ''' <summary>
    ''' 自宅住所１
    ''' </summary>
    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property

    ''' <summary>
    ''' 自宅住所２
    ''' </summary>
    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property

    ''' <summary>
    ''' DM 自宅フラグ
    ''' </summary>
    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            ' Dm_home_flag goes with the home address; Dm_other_flag goes with the other address.
            Return m_Dm_home_flag
        End Get
    End Property

    ''' <summary>
    ''' その他の氏名
    ''' </summary>
    Public Shared ReadOnly Property Other_name() As String
        Get
            Return m_Other_name
        End Get
    End Property

    ''' <summary>
    ''' その他の郵便番号
    ''' </summary>
    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
    End Property

    ''' <summary>
    ''' その他の住所１
    ''' </summary>
    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property

    ''' <summary>
    ''' その他の住所２
    ''' </summary>
    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property

    ''' <summary>
    ''' その他への郵送フラグ
    ''' </summary>
    Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            ' Same pattern as Dm_home_flag, for the second address block.
            Return m_Dm_other_flag
        End Get
    End Property

    ''' <summary>
    ''' 初診日
    ''' </summary>
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property

    ''' <summary>
    ''' 注意事項
    ''' </summary>
    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property

    ''' <summary>
    ''' 職種
    ''' </summary>
    Public Shared ReadOnly Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
    End Property

    ''' <summary>
    ''' 死亡フラグ
    ''' </summary>
    Public Shared ReadOnly Property Death_flag() As String
        Get
            Return m_Death_flag
        End Get
    End Property

    ''' <summary>
    ''' 死亡日
    ''' </summary>
    Public Shared ReadOnly Property Death_date() As String
        Get
            Return m_Death_date
        End Get
    End Property

    ''' <summary>
    ''' ポイント会員フラグ
    ''' </summary>
    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property

    ''' <summary>
    ''' 紹介者
    ''' </summary>
    Public Shared ReadOnly Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
    End Property

    ''' <summary>
    ''' 特記事項１
    ''' </summary>
    Public Shared ReadOnly Property Special_name1() As String
        Get
            ' The digit is part of the name; there are three such names, 1 to 3.
            Return m_Special_name1
        End Get
    End Property

    ''' <summary>
    ''' 特記事項２
    ''' </summary>
    Public Shared ReadOnly Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
    End Property

    ''' <summary>
    ''' 特記事項３
    ''' </summary>
    Public Shared ReadOnly Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
    End Property

    ''' <summary>
    ''' 身長
    ''' </summary>
    Public Shared ReadOnly Property Height() As String
        Get
            Return m_Height
        End Get
    End Property

    ''' <summary>
    ''' 体重
    ''' </summary>
    Public Shared ReadOnly Property Weight() As String
        Get
            Return m_Weight
        End Get
    End Property

    ''' <summary>
    ''' 血液型ＲＨ区分
    ''' </summary>
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            ' Rh system column; the ABO system has its own name below.
            Return m_Blood_rhway_kbn
        End Get
    End Property

    ''' <summary>
    ''' 血液型ＡＢ区分
    ''' </summary>
    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            Return m_Blood_abway_kbn
        End Get
    End Property

    ''' <summary>
    ''' 喫煙フラグ
    ''' </summary>
    Public Shared ReadOnly Property Smoking_flag() As String
        Get
            Return m_Smoking_flag
        End Get
    End Property

    ''' <summary>
    ''' 喫煙内容
    ''' </summary>
    Public Shared ReadOnly Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
    End Property

    ''' <summary>
    ''' 飲酒フラグ
    ''' </summary>
    Public Shared ReadOnly Property Drinking_flag() As String
        Get
            Return m_Drinking_flag
        End Get
    End Property

    ''' <summary>
    ''' 飲酒内容
    ''' </summary>
    Public Shared ReadOnly Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
    End Property

    ''' <summary>
    ''' 感染症名１
    ''' </summary>
    Public Shared ReadOnly Property Infection_name1() As String
        Get
            ' First of three numbered infection names; allergies follow the same numbering.
            Return m_Infection_name1
        End Get
    End Property

    ''' <summary>
    ''' 感染症名２
    ''' </summary>
    Public Shared ReadOnly Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
    End Property

    ''' <summary>
    ''' 感染症名３
    ''' </summary>
    Public Shared ReadOnly Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
    End Property

    ''' <summary>
    ''' アレルギー名１
    ''' </summary>
    Public Shared ReadOnly Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
    End Property

    ''' <summary>
    ''' アレルギー名２
    ''' </summary>
    Public Shared ReadOnly Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
    End Property

    ''' <summary>
    ''' アレルギー名３
    ''' </summary>
    Public Shared ReadOnly Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
    End Property

    ''' <summary>
    ''' 感染症／アレルギー備考
    ''' </summary>
    Public Shared ReadOnly Property Infection_remarks() As String
        Get
            ' One remarks name follows both the infection and the allergy names.
            Return m_Infection_remarks
        End Get
    End Property

    ''' <summary>
    ''' 病歴
    ''' </summary>
    Public Shared ReadOnly Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
    End Property

    ''' <summary>
    ''' 他科通院時間１
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            ' Underscore before the digit, as in all four other clinic names.
            Return m_Other_clinic_time_1
        End Get
    End Property

    ''' <summary>
    ''' 他科通院内容１
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
    End Property

    ''' <summary>
    ''' 他科通院時間２
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
    End Property

    ''' <summary>
    ''' 他科通院内容２
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
    End Property

    ''' <summary>
    ''' 社内関係職種名１
    ''' </summary>
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            ' No underscore before the digit, unlike the other clinic names.
            Return m_Staff_job_name1
        End Get
    End Property

    ''' <summary>
    ''' 社内関係者名１
    ''' </summary>
    Public Shared ReadOnly Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
    End Property

    ''' <summary>
    ''' 社内関係職種名２
    ''' </summary>
    Public Shared ReadOnly Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
    End Property

    ''' <summary>
    ''' 社内関係者名２
    ''' </summary>
    Public Shared ReadOnly Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
    End Property

    ''' <summary>
    ''' 来院日付
    ''' </summary>
    Public Shared ReadOnly Property Reception_date() As String
        Get
            ' A separate date column from Examination_date and First_visit_date.
            Return m_Reception_date
        End Get
    End Property

    ''' <summary>
    ''' パシコン連携ID
    ''' </summary>
    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            ' Paired with Patient_pconnect_create_date below.
            Return m_Patient_pconnect_id
        End Get
    End Property

    ''' <summary>
    ''' パシコン連携作成日
    ''' </summary>
    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            Return m_Patient_pconnect_create_date
        End Get
    End Property

    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            ' Same text as Base_id in Dental_formula and Deposit.
            Return m_Base_id
        End Get
    End Property

    ''' <summary>
    ''' 作成日
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    ''' <summary>
    ''' 作成者
    ''' </summary>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    ''' <summary>
    ''' 更新日
    ''' </summary>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    ''' <summary>
    ''' 更新者
    ''' </summary>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    ''' <summary>
    ''' 状態
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Ends the shared audit block; identical text in all three Columns classes.
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
