' Gathers a set of names as shared, read-only strings, each equal to its property name, in a class
' that cannot be created or inherited. Division_receipt_sum_id, Insurance_combi_id,
' Primary_patient_insurance_id, the four Patient_public_money_id names, Fault_kbn,
' Fault_examination_month and Examination_date carry the same text as in Receipt_output_view, so
' both classes yield equal keys for them. Like that class it declares none of the trailing six
' names, including Data_state.
Option Strict On

Namespace Columns
Public NotInheritable Class Receipt_output_dtl_view
    ''' <summary>
    ''' Division_receipt_id and Division_receipt_sum_id differ only in the _sum part; they are
    ''' separate names and return different strings.
    ''' </summary>
    Private Shared m_Division_receipt_id As String = "Division_receipt_id"
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    ''' <summary>
    ''' Zainum and Rennum are kept as spelled; they appear in no other class here.
    ''' </summary>
    Private Shared m_Zainum As String = "Zainum"
    Private Shared m_Rennum As String = "Rennum"
    Private Shared m_Division_category As String = "Division_category"
    ''' <summary>
    ''' Syoho_kbn, Division_code and Division_category are three independent names; none is derived
    ''' from another here.
    ''' </summary>
    Private Shared m_Syoho_kbn As String = "Syoho_kbn"
    Private Shared m_Division_code As String = "Division_code"
    Private Shared m_Master_code As String = "Master_code"
    Private Shared m_Master_kind As String = "Master_kind"
    Private Shared m_Suryo As String = "Suryo"
    ''' <summary>
    ''' AUTO_KBN is the only all-capital name in these classes and its string keeps that casing, so
    ''' an ordinal comparison matches "AUTO_KBN" but not "Auto_kbn"; the string is set separately
    ''' from the property name, so changing the casing of one does not change the other.
    ''' </summary>
    Private Shared m_AUTO_KBN As String = "AUTO_KBN"
    ''' <summary>
    ''' Tensu_discrimination and Tensu are distinct keys, and only Tensu has an equal-text field in
    ''' Receipt_list_view.
    ''' </summary>
    Private Shared m_Tensu_discrimination As String = "Tensu_discrimination"
    Private Shared m_Tensu As String = "Tensu"
    Private Shared m_Input_comment As String = "Input_comment"
    ''' <summary>
    ''' Input_1 to Input_4 put an underscore before the digit, so a name built as "Input_" &amp; n
    ''' for n = 3 gives "Input_3", matching this set; Input_comment is a separate name outside that
    ''' numbering.
    ''' </summary>
    Private Shared m_Input_1 As String = "Input_1"
    Private Shared m_Input_2 As String = "Input_2"
    Private Shared m_Input_3 As String = "Input_3"
    Private Shared m_Input_4 As String = "Input_4"
    Private Shared m_Disp_unit_code As String = "Disp_unit_code"
    Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"
    Private Shared m_Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
    ''' <summary>
    ''' The four public-money names have no underscore before the digit: "Patient_public_money_id"
    ''' &amp; 2 gives "Patient_public_money_id2", which matches, whereas "Patient_public_money_id_"
    ''' &amp; 2 would not; valid suffixes here run 1 to 4.
    ''' </summary>
    Private Shared m_Patient_public_money_id1 As String = "Patient_public_money_id1"
    Private Shared m_Patient_public_money_id2 As String = "Patient_public_money_id2"
    Private Shared m_Patient_public_money_id3 As String = "Patient_public_money_id3"
    Private Shared m_Patient_public_money_id4 As String = "Patient_public_money_id4"
    Private Shared m_Fault_kbn As String = "Fault_kbn"
    ''' <summary>
    ''' Fault_examination_month and Examination_date are distinct from each other and from
    ''' Fault_kbn; each returns its own name.
    ''' </summary>
    Private Shared m_Fault_examination_month As String = "Fault_examination_month"
    Private Shared m_Examination_date As String = "Examination_date"

    ''' <summary>
    ''' Private constructor: no instances, only Shared access through the type name.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Division_receipt_id() As String
        Get
            Return m_Division_receipt_id
        End Get
    End Property

    Public Shared ReadOnly Property Division_receipt_sum_id() As String
        Get
            Return m_Division_receipt_sum_id
        End Get
    End Property

    Public Shared ReadOnly Property Zainum() As String
        Get
            Return m_Zainum
        End Get
    End Property

    Public Shared ReadOnly Property Rennum() As String
        Get
            Return m_Rennum
        End Get
    End Property

    Public Shared ReadOnly Property Division_category() As String
        Get
            Return m_Division_category
        End Get
    End Property

    Public Shared ReadOnly Property Syoho_kbn() As String
        Get
            Return m_Syoho_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Division_code() As String
        Get
            Return m_Division_code
        End Get
    End Property

    Public Shared ReadOnly Property Master_code() As String
        Get
            Return m_Master_code
        End Get
    End Property

    Public Shared ReadOnly Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
    End Property

    Public Shared ReadOnly Property Suryo() As String
        Get
            Return m_Suryo
        End Get
    End Property

    Public Shared ReadOnly Property AUTO_KBN() As String
        Get
            Return m_AUTO_KBN
        End Get
    End Property

    Public Shared ReadOnly Property Tensu_discrimination() As String
        Get
            Return m_Tensu_discrimination
        End Get
    End Property

    Public Shared ReadOnly Property Tensu() As String
        Get
            Return m_Tensu
        End Get
    End Property

    Public Shared ReadOnly Property Input_comment() As String
        Get
            Return m_Input_comment
        End Get
    End Property

    Public Shared ReadOnly Property Input_1() As String
        Get
            Return m_Input_1
        End Get
    End Property

    Public Shared ReadOnly Property Input_2() As String
        Get
            Return m_Input_2
        End Get
    End Property

    Public Shared ReadOnly Property Input_3() As String
        Get
            Return m_Input_3
        End Get
    End Property

    Public Shared ReadOnly Property Input_4() As String
        Get
            Return m_Input_4
        End Get
    End Property

    Public Shared ReadOnly Property Disp_unit_code() As String
        Get
            Return m_Disp_unit_code
        End Get
    End Property

    Public Shared ReadOnly Property Insurance_combi_id() As String
        Get
            Return m_Insurance_combi_id
        End Get
    End Property

    Public Shared ReadOnly Property Primary_patient_insurance_id() As String
        Get
            Return m_Primary_patient_insurance_id
        End Get
    End Property

    Public Shared ReadOnly Property Patient_public_money_id1() As String
        Get
            Return m_Patient_public_money_id1
        End Get
    End Property

    Public Shared ReadOnly Property Patient_public_money_id2() As String
        Get
            Return m_Patient_public_money_id2
        End Get
    End Property

    Public Shared ReadOnly Property Patient_public_money_id3() As String
        Get
            Return m_Patient_public_money_id3
        End Get
    End Property

    Public Shared ReadOnly Property Patient_public_money_id4() As String
        Get
            Return m_Patient_public_money_id4
        End Get
    End Property

    Public Shared ReadOnly Property Fault_kbn() As String
        Get
            Return m_Fault_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Fault_examination_month() As String
        Get
            Return m_Fault_examination_month
        End Get
    End Property

    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
End Class
End Namespace
