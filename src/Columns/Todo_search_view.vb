Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Todo_search_view からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Todo_search_view
        ''' <summary>
        ''' Todo_id
        ''' </summary>
        Public Shared ReadOnly Property Todo_id As String
            Get
                ' The text matches the property name exactly, underscore and casing included;
                ' renaming the property without editing this literal breaks that one-to-one match.
                Return "Todo_id"
            End Get
        End Property
        ''' <summary>
        ''' Patient_id
        ''' </summary>
        Public Shared ReadOnly Property Patient_id As String
            Get
                ' Patient_id and Patient_pconnect_id further down are separate keys; the shared
                ' prefix does not tie one value to the other.
                Return "Patient_id"
            End Get
        End Property
        ''' <summary>
        ''' Medical_no
        ''' </summary>
        Public Shared ReadOnly Property Medical_no As String
            Get
                ' Like every getter here it has no setter and no backing field, so nothing can
                ' reassign the value at run time.
                Return "Medical_no"
            End Get
        End Property
        ''' <summary>
        ''' Patient_name
        ''' </summary>
        Public Shared ReadOnly Property Patient_name As String
            Get
                ' Patient_name, Patient_name_kana, Birth_name and Receipt_name are four distinct
                ' keys, chosen only by exact name.
                Return "Patient_name"
            End Get
        End Property
        ''' <summary>
        ''' Todo_date
        ''' </summary>
        Public Shared ReadOnly Property Todo_date As String
            Get
                ' Only the name is supplied; this class says nothing about the type or format of
                ' the data stored under it.
                Return "Todo_date"
            End Get
        End Property
        ''' <summary>
        ''' Staff_id
        ''' </summary>
        Public Shared ReadOnly Property Staff_id As String
            Get
                ' Staff_id stands alone here; the numbered Staff_name1 and Staff_name2 below have
                ' no matching numbered id keys.
                Return "Staff_id"
            End Get
        End Property
        ''' <summary>
        ''' Staff_name
        ''' </summary>
        Public Shared ReadOnly Property Staff_name As String
            Get
                ' Carries no digit; Staff_name1 and Staff_name2 differ from it only by a trailing
                ' number, so adding or dropping one digit selects another key.
                Return "Staff_name"
            End Get
        End Property
        ''' <summary>
        ''' Content
        ''' </summary>
        Public Shared ReadOnly Property Content As String
            Get
                ' Content and Content_text are separate keys even though one text is a prefix of
                ' the other, so matching must be exact.
                Return "Content"
            End Get
        End Property
        ''' <summary>
        ''' Content_text
        ''' </summary>
        Public Shared ReadOnly Property Content_text As String
            Get
                ' Twelve characters long, differing from Content only by the _text suffix.
                Return "Content_text"
            End Get
        End Property
        ''' <summary>
        ''' Priority_kbn
        ''' </summary>
        Public Shared ReadOnly Property Priority_kbn As String
            Get
                ' The kbn suffix is kept verbatim; the getter names the key and does no mapping of
                ' code values.
                Return "Priority_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Completion_flag
        ''' </summary>
        Public Shared ReadOnly Property Completion_flag As String
            Get
                ' One of several *_flag keys; the class holds only names, never the values a flag
                ' may take.
                Return "Completion_flag"
            End Get
        End Property
        ''' <summary>
        ''' Patient_name_kana
        ''' </summary>
        Public Shared ReadOnly Property Patient_name_kana As String
            Get
                ' Kept apart from Patient_name; both texts stay in use as separate keys.
                Return "Patient_name_kana"
            End Get
        End Property
        ''' <summary>
        ''' Marriage_flag
        ''' </summary>
        Public Shared ReadOnly Property Marriage_flag As String
            Get
                ' Named flag key; its allowed values are defined nowhere in this class.
                Return "Marriage_flag"
            End Get
        End Property
        ''' <summary>
        ''' Birth_name
        ''' </summary>
        Public Shared ReadOnly Property Birth_name As String
            Get
                ' Distinct from Patient_name and Receipt_name despite the shared _name ending.
                Return "Birth_name"
            End Get
        End Property
        ''' <summary>
        ''' Receipt_name
        ''' </summary>
        Public Shared ReadOnly Property Receipt_name As String
            Get
                ' Another _name key; it does not share text with any other property here.
                Return "Receipt_name"
            End Get
        End Property
        ''' <summary>
        ''' Sex_kbn
        ''' </summary>
        Public Shared ReadOnly Property Sex_kbn As String
            Get
                ' Uses the same kbn suffix as Priority_kbn and Call_by_kbn, spelt the same way.
                Return "Sex_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Birth_date
        ''' </summary>
        Public Shared ReadOnly Property Birth_date As String
            Get
                ' Date key; any age figure is a separate key, not computed from this one.
                Return "Birth_date"
            End Get
        End Property
        ''' <summary>
        ''' Age
        ''' </summary>
        Public Shared ReadOnly Property Age As String
            Get
                ' At three characters, Age ties with Fax as the shortest name in this class; it is
                ' returned as is, not derived from Birth_date.
                Return "Age"
            End Get
        End Property
        ''' <summary>
        ''' Home_phone
        ''' </summary>
        Public Shared ReadOnly Property Home_phone As String
            Get
                ' Pairs by name with Contactable_home_phone_flag below; the two remain independent
                ' keys.
                Return "Home_phone"
            End Get
        End Property
        ''' <summary>
        ''' Contactable_home_phone_flag
        ''' </summary>
        Public Shared ReadOnly Property Contactable_home_phone_flag As String
            Get
                ' 27 characters long; the home variant of the three Contactable_*_flag keys.
                Return "Contactable_home_phone_flag"
            End Get
        End Property
        ''' <summary>
        ''' Mobile_phone
        ''' </summary>
        Public Shared ReadOnly Property Mobile_phone As String
            Get
                ' Pairs by name with Contactable_mobile_phone_flag below.
                Return "Mobile_phone"
            End Get
        End Property
        ''' <summary>
        ''' Contactable_mobile_phone_flag
        ''' </summary>
        Public Shared ReadOnly Property Contactable_mobile_phone_flag As String
            Get
                ' At 29 characters this is the longest name in the class, two longer than
                ' Contactable_home_phone_flag.
                Return "Contactable_mobile_phone_flag"
            End Get
        End Property
        ''' <summary>
        ''' Fax
        ''' </summary>
        Public Shared ReadOnly Property Fax As String
            Get
                ' Three characters, the same length as Age; pairs by name with
                ' Contactable_fax_flag.
                Return "Fax"
            End Get
        End Property
        ''' <summary>
        ''' Contactable_fax_flag
        ''' </summary>
        Public Shared ReadOnly Property Contactable_fax_flag As String
            Get
                ' 20 characters; the shortest of the three Contactable_*_flag keys.
                Return "Contactable_fax_flag"
            End Get
        End Property
        ''' <summary>
        ''' Call_by_kbn
        ''' </summary>
        Public Shared ReadOnly Property Call_by_kbn As String
            Get
                ' Shares the Call_by_ prefix with Call_by_memo; only the suffix tells them apart.
                Return "Call_by_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Call_by_memo
        ''' </summary>
        Public Shared ReadOnly Property Call_by_memo As String
            Get
                ' Ends in memo rather than kbn, so it and Call_by_kbn are different keys.
                Return "Call_by_memo"
            End Get
        End Property
        ''' <summary>
        ''' Mail_personal
        ''' </summary>
        Public Shared ReadOnly Property Mail_personal As String
            Get
                ' Pairs by name with Mail_personal_allowed_flag; each must be requested
                ' separately.
                Return "Mail_personal"
            End Get
        End Property
        ''' <summary>
        ''' Mail_personal_allowed_flag
        ''' </summary>
        Public Shared ReadOnly Property Mail_personal_allowed_flag As String
            Get
                ' Uses an allowed_flag suffix, unlike the Contactable_ prefix of the phone and fax
                ' keys.
                Return "Mail_personal_allowed_flag"
            End Get
        End Property
        ''' <summary>
        ''' Mail_mobile
        ''' </summary>
        Public Shared ReadOnly Property Mail_mobile As String
            Get
                ' Pairs by name with Mail_mobile_allowed_flag; Mobile_phone is a separate key.
                Return "Mail_mobile"
            End Get
        End Property
        ''' <summary>
        ''' Mail_mobile_allowed_flag
        ''' </summary>
        Public Shared ReadOnly Property Mail_mobile_allowed_flag As String
            Get
                ' 24 characters, two fewer than Mail_personal_allowed_flag.
                Return "Mail_mobile_allowed_flag"
            End Get
        End Property
        ''' <summary>
        ''' Zip_code_home
        ''' </summary>
        Public Shared ReadOnly Property Zip_code_home As String
            Get
                ' The place suffix comes last here (Zip_code_home), while Address_home1 puts the
                ' digit after it.
                Return "Zip_code_home"
            End Get
        End Property
        ''' <summary>
        ''' Address_home1
        ''' </summary>
        Public Shared ReadOnly Property Address_home1 As String
            Get
                ' First of two numbered home address keys; the digit has no underscore before it.
                Return "Address_home1"
            End Get
        End Property
        ''' <summary>
        ''' Address_home2
        ''' </summary>
        Public Shared ReadOnly Property Address_home2 As String
            Get
                ' Differs from Address_home1 only in its final digit.
                Return "Address_home2"
            End Get
        End Property
        ''' <summary>
        ''' Dm_home_flag
        ''' </summary>
        Public Shared ReadOnly Property Dm_home_flag As String
            Get
                ' Home-side counterpart of Dm_other_flag; both keep the Dm spelling as written.
                Return "Dm_home_flag"
            End Get
        End Property
        ''' <summary>
        ''' Other_name
        ''' </summary>
        Public Shared ReadOnly Property Other_name As String
            Get
                ' Begins the other group of keys, which mirrors the home group one for one.
                Return "Other_name"
            End Get
        End Property
        ''' <summary>
        ''' Zip_code_other
        ''' </summary>
        Public Shared ReadOnly Property Zip_code_other As String
            Get
                ' Mirrors Zip_code_home with the other suffix.
                Return "Zip_code_other"
            End Get
        End Property
        ''' <summary>
        ''' Address_other1
        ''' </summary>
        Public Shared ReadOnly Property Address_other1 As String
            Get
                ' Mirrors Address_home1; the digit again follows directly with no underscore.
                Return "Address_other1"
            End Get
        End Property
        ''' <summary>
        ''' Address_other2
        ''' </summary>
        Public Shared ReadOnly Property Address_other2 As String
            Get
                ' Differs from Address_other1 only in its final digit.
                Return "Address_other2"
            End Get
        End Property
        ''' <summary>
        ''' Dm_other_flag
        ''' </summary>
        Public Shared ReadOnly Property Dm_other_flag As String
            Get
                ' Ends the other group, mirroring Dm_home_flag.
                Return "Dm_other_flag"
            End Get
        End Property
        ''' <summary>
        ''' First_visit_date
        ''' </summary>
        Public Shared ReadOnly Property First_visit_date As String
            Get
                ' Date key, independent of Reception_date and the other date keys in this class.
                Return "First_visit_date"
            End Get
        End Property
        ''' <summary>
        ''' Precautions
        ''' </summary>
        Public Shared ReadOnly Property Precautions As String
            Get
                ' Single-word name with no suffix; returned unchanged.
                Return "Precautions"
            End Get
        End Property
        ''' <summary>
        ''' Occupation_name
        ''' </summary>
        Public Shared ReadOnly Property Occupation_name As String
            Get
                ' Name key only; the class holds no list of occupations.
                Return "Occupation_name"
            End Get
        End Property
        ''' <summary>
        ''' Death_flag
        ''' </summary>
        Public Shared ReadOnly Property Death_flag As String
            Get
                ' Pairs by name with Death_date; they remain two independent keys.
                Return "Death_flag"
            End Get
        End Property
        ''' <summary>
        ''' Death_date
        ''' </summary>
        Public Shared ReadOnly Property Death_date As String
            Get
                ' Date counterpart of Death_flag.
                Return "Death_date"
            End Get
        End Property
        ''' <summary>
        ''' Point_member_flag
        ''' </summary>
        Public Shared ReadOnly Property Point_member_flag As String
            Get
                ' Flag key; its value range is not defined here.
                Return "Point_member_flag"
            End Get
        End Property
        ''' <summary>
        ''' Introduce_name
        ''' </summary>
        Public Shared ReadOnly Property Introduce_name As String
            Get
                ' Ends in _name like many others but matches none of them in full.
                Return "Introduce_name"
            End Get
        End Property
        ''' <summary>
        ''' Special_name1
        ''' </summary>
        Public Shared ReadOnly Property Special_name1 As String
            Get
                ' First of three numbered special keys; digits follow with no underscore.
                Return "Special_name1"
            End Get
        End Property
        ''' <summary>
        ''' Special_name2
        ''' </summary>
        Public Shared ReadOnly Property Special_name2 As String
            Get
                ' Differs from Special_name1 only in the final digit.
                Return "Special_name2"
            End Get
        End Property
        ''' <summary>
        ''' Special_name3
        ''' </summary>
        Public Shared ReadOnly Property Special_name3 As String
            Get
                ' Last of the three; there is no Special_name4 in this class.
                Return "Special_name3"
            End Get
        End Property
        ''' <summary>
        ''' Height
        ''' </summary>
        Public Shared ReadOnly Property Height As String
            Get
                ' Six characters, the same as Weight; the class carries no unit for it.
                Return "Height"
            End Get
        End Property
        ''' <summary>
        ''' Weight
        ''' </summary>
        Public Shared ReadOnly Property Weight As String
            Get
                ' No unit is attached to the name; any unit lives with the caller.
                Return "Weight"
            End Get
        End Property
        ''' <summary>
        ''' Blood_rhway_kbn
        ''' </summary>
        Public Shared ReadOnly Property Blood_rhway_kbn As String
            Get
                ' The rhway and abway parts are kept exactly as spelt; one letter separates the
                ' two keys.
                Return "Blood_rhway_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Blood_abway_kbn
        ''' </summary>
        Public Shared ReadOnly Property Blood_abway_kbn As String
            Get
                ' Differs from Blood_rhway_kbn only in the ab/rh part of the name.
                Return "Blood_abway_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Smoking_flag
        ''' </summary>
        Public Shared ReadOnly Property Smoking_flag As String
            Get
                ' Pairs with Smoking_detail; flag and detail are separate keys.
                Return "Smoking_flag"
            End Get
        End Property
        ''' <summary>
        ''' Smoking_detail
        ''' </summary>
        Public Shared ReadOnly Property Smoking_detail As String
            Get
                ' Detail counterpart of Smoking_flag.
                Return "Smoking_detail"
            End Get
        End Property
        ''' <summary>
        ''' Drinking_flag
        ''' </summary>
        Public Shared ReadOnly Property Drinking_flag As String
            Get
                ' Same flag/detail pattern as the smoking keys.
                Return "Drinking_flag"
            End Get
        End Property
        ''' <summary>
        ''' Drinking_detail
        ''' </summary>
        Public Shared ReadOnly Property Drinking_detail As String
            Get
                ' Detail counterpart of Drinking_flag.
                Return "Drinking_detail"
            End Get
        End Property
        ''' <summary>
        ''' Infection_name1
        ''' </summary>
        Public Shared ReadOnly Property Infection_name1 As String
            Get
                ' First of three numbered infection keys, followed by Infection_remarks.
                Return "Infection_name1"
            End Get
        End Property
        ''' <summary>
        ''' Infection_name2
        ''' </summary>
        Public Shared ReadOnly Property Infection_name2 As String
            Get
                ' Differs from Infection_name1 only in its digit.
                Return "Infection_name2"
            End Get
        End Property
        ''' <summary>
        ''' Infection_name3
        ''' </summary>
        Public Shared ReadOnly Property Infection_name3 As String
            Get
                ' Third and last numbered infection key here.
                Return "Infection_name3"
            End Get
        End Property
        ''' <summary>
        ''' Allergy_name1
        ''' </summary>
        Public Shared ReadOnly Property Allergy_name1 As String
            Get
                ' First of three numbered allergy keys, numbered like the infection keys.
                Return "Allergy_name1"
            End Get
        End Property
        ''' <summary>
        ''' Allergy_name2
        ''' </summary>
        Public Shared ReadOnly Property Allergy_name2 As String
            Get
                ' Differs from Allergy_name1 only in its digit.
                Return "Allergy_name2"
            End Get
        End Property
        ''' <summary>
        ''' Allergy_name3
        ''' </summary>
        Public Shared ReadOnly Property Allergy_name3 As String
            Get
                ' Third and last allergy key; there is no allergy remarks key in this class.
                Return "Allergy_name3"
            End Get
        End Property
        ''' <summary>
        ''' Infection_remarks
        ''' </summary>
        Public Shared ReadOnly Property Infection_remarks As String
            Get
                ' Single remarks key for the infection group, placed after the allergy keys.
                Return "Infection_remarks"
            End Get
        End Property
        ''' <summary>
        ''' Medical_history
        ''' </summary>
        Public Shared ReadOnly Property Medical_history As String
            Get
                ' Unnumbered free-standing key.
                Return "Medical_history"
            End Get
        End Property
        ''' <summary>
        ''' Other_clinic_time_1
        ''' </summary>
        Public Shared ReadOnly Property Other_clinic_time_1 As String
            Get
                ' Here the digit comes after an underscore (_1), unlike Special_name1, so the
                ' exact form must be copied.
                Return "Other_clinic_time_1"
            End Get
        End Property
        ''' <summary>
        ''' Other_clinic_content_1
        ''' </summary>
        Public Shared ReadOnly Property Other_clinic_content_1 As String
            Get
                ' Paired with Other_clinic_time_1 by the shared _1 suffix.
                Return "Other_clinic_content_1"
            End Get
        End Property
        ''' <summary>
        ''' Other_clinic_time_2
        ''' </summary>
        Public Shared ReadOnly Property Other_clinic_time_2 As String
            Get
                ' Second time key, with the same underscore-digit form.
                Return "Other_clinic_time_2"
            End Get
        End Property
        ''' <summary>
        ''' Other_clinic_content_2
        ''' </summary>
        Public Shared ReadOnly Property Other_clinic_content_2 As String
            Get
                ' Paired with Other_clinic_time_2 by the shared _2 suffix.
                Return "Other_clinic_content_2"
            End Get
        End Property
        ''' <summary>
        ''' Staff_job_name1
        ''' </summary>
        Public Shared ReadOnly Property Staff_job_name1 As String
            Get
                ' Numbered without underscore, matching Staff_name1 rather than
                ' Other_clinic_time_1.
                Return "Staff_job_name1"
            End Get
        End Property
        ''' <summary>
        ''' Staff_name1
        ''' </summary>
        Public Shared ReadOnly Property Staff_name1 As String
            Get
                ' Differs from Staff_name only by the trailing 1.
                Return "Staff_name1"
            End Get
        End Property
        ''' <summary>
        ''' Staff_job_name2
        ''' </summary>
        Public Shared ReadOnly Property Staff_job_name2 As String
            Get
                ' Second job key, paired with Staff_name2 by its digit.
                Return "Staff_job_name2"
            End Get
        End Property
        ''' <summary>
        ''' Staff_name2
        ''' </summary>
        Public Shared ReadOnly Property Staff_name2 As String
            Get
                ' Differs from Staff_name1 only in its digit.
                Return "Staff_name2"
            End Get
        End Property
        ''' <summary>
        ''' Reception_date
        ''' </summary>
        Public Shared ReadOnly Property Reception_date As String
            Get
                ' Another date key, independent of First_visit_date.
                Return "Reception_date"
            End Get
        End Property
        ''' <summary>
        ''' Patient_pconnect_id
        ''' </summary>
        Public Shared ReadOnly Property Patient_pconnect_id As String
            Get
                ' Shares the pconnect part with Patient_pconnect_create_date; the two stay
                ' separate keys.
                Return "Patient_pconnect_id"
            End Get
        End Property
        ''' <summary>
        ''' Patient_pconnect_create_date
        ''' </summary>
        Public Shared ReadOnly Property Patient_pconnect_create_date As String
            Get
                ' 28 characters, one less than Contactable_mobile_phone_flag.
                Return "Patient_pconnect_create_date"
            End Get
        End Property
        ''' <summary>
        ''' Base_id
        ''' </summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                ' Base_id and the five keys after it appear with identical text in nearly every
                ' column class shown; only Treatment_unit has no Base_id.
                Return "Base_id"
            End Get
        End Property
        ''' <summary>
        ''' Create_date
        ''' </summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                ' Same text as Create_date in the other column classes shown.
                Return "Create_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                ' Same text as Create_user_id in the other column classes shown.
                Return "Create_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Update_date
        ''' </summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                ' Same text as Update_date in the other column classes shown.
                Return "Update_date"
            End Get
        End Property
        ''' <summary>
        ''' Update_user_id
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                ' Same text as Update_user_id in the other column classes shown.
                Return "Update_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Data_state
        ''' </summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Last key of the class; Data_state ends every column class shown here.
                Return "Data_state"
            End Get
        End Property
        ''' <summary>
        ''' Private and empty, so no code outside the class can create an instance; with
        ''' NotInheritable, the members are reached only through the class name.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
