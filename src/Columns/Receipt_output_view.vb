' Supplies a set of names as shared, read-only strings equal to their property names, in a type
' that cannot be created, inherited or changed from outside. It shares Division_receipt_sum_id,
' the insurance and public-money identifiers, Fault_kbn, Fault_examination_month and
' Examination_date with Receipt_output_dtl_view, and Treatment_user_id, Treatment_user_name,
' Insurance_kind, Fault_kbn and Examination_month with Receipt_out_view, so equal fields return
' equal text. It declares no Base_id, Create_date, Create_user_id, Update_date, Update_user_id or
' Data_state.
Option Strict On

Namespace Columns
Public NotInheritable Class Receipt_output_view
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    ''' <summary>
    ''' Insurer_first_name and Insurer_last_name are different strings from the First_name and
    ''' Last_name of Receipt_list_view and Receipt_out_view, so those keys never collide.
    ''' </summary>
    Private Shared m_Insurer_first_name As String = "Insurer_first_name"
    Private Shared m_Insurer_last_name As String = "Insurer_last_name"
    Private Shared m_Insurer_no As String = "Insurer_no"
    ''' <summary>
    ''' Rate occurs in no other class of this namespace.
    ''' </summary>
    Private Shared m_Rate As String = "Rate"
    Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"
    Private Shared m_Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
    ''' <summary>
    ''' The public-money names end in a bare digit, 1 to 4; a loop over n = 1 To 4 building
    ''' "Patient_public_money_id" &amp; n reproduces all four strings exactly.
    ''' </summary>
    Private Shared m_Patient_public_money_id1 As String = "Patient_public_money_id1"
    Private Shared m_Patient_public_money_id2 As String = "Patient_public_money_id2"
    Private Shared m_Patient_public_money_id3 As String = "Patient_public_money_id3"
    Private Shared m_Patient_public_money_id4 As String = "Patient_public_money_id4"
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    Private Shared m_Insurance_kind As String = "Insurance_kind"
    ''' <summary>
    ''' Total_score is not Receipt_out_view's Total_score_month; the two properties return different
    ''' strings.
    ''' </summary>
    Private Shared m_Total_score As String = "Total_score"
    Private Shared m_Burden_amount As String = "Burden_amount"
    ''' <summary>
    ''' Limit_amount_flg and Nissu_count_flg end in _flg, while Print_settings spells its names with
    ''' _flag, so a suffix-based search must allow for both spellings.
    ''' </summary>
    Private Shared m_Limit_amount_flg As String = "Limit_amount_flg"
    Private Shared m_Fault_kbn As String = "Fault_kbn"
    Private Shared m_Nissu_count_flg As String = "Nissu_count_flg"
    ''' <summary>
    ''' Fault_examination_month, Examination_month and Examination_date are three separate names;
    ''' each return value is its own name and none is derived from another.
    ''' </summary>
    Private Shared m_Fault_examination_month As String = "Fault_examination_month"
    Private Shared m_Examination_month As String = "Examination_month"
    Private Shared m_Examination_date As String = "Examination_date"

    ''' <summary>
    ''' Prevents construction; the class exists only for its Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Every getter returns its backing field and has no setter, so the value callers see is the
    ''' initializer's text.
    ''' </summary>
    Public Shared ReadOnly Property Division_receipt_sum_id() As String
        Get
            Return m_Division_receipt_sum_id
        End Get
    End Property

    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    Public Shared ReadOnly Property Insurer_first_name() As String
        Get
            Return m_Insurer_first_name
        End Get
    End Property

    Public Shared ReadOnly Property Insurer_last_name() As String
        Get
            Return m_Insurer_last_name
        End Get
    End Property

    Public Shared ReadOnly Property Insurer_no() As String
        Get
            Return m_Insurer_no
        End Get
    End Property

    Public Shared ReadOnly Property Rate() As String
        Get
            Return m_Rate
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

    Public Shared ReadOnly Property Treatment_user_id() As String
        Get
            Return m_Treatment_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Treatment_user_name() As String
        Get
            Return m_Treatment_user_name
        End Get
    End Property

    Public Shared ReadOnly Property Insurance_kind() As String
        Get
            Return m_Insurance_kind
        End Get
    End Property

    Public Shared ReadOnly Property Total_score() As String
        Get
            Return m_Total_score
        End Get
    End Property

    Public Shared ReadOnly Property Burden_amount() As String
        Get
            Return m_Burden_amount
        End Get
    End Property

    Public Shared ReadOnly Property Limit_amount_flg() As String
        Get
            Return m_Limit_amount_flg
        End Get
    End Property

    Public Shared ReadOnly Property Fault_kbn() As String
        Get
            Return m_Fault_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Nissu_count_flg() As String
        Get
            Return m_Nissu_count_flg
        End Get
    End Property

    Public Shared ReadOnly Property Fault_examination_month() As String
        Get
            Return m_Fault_examination_month
        End Get
    End Property

    Public Shared ReadOnly Property Examination_month() As String
        Get
            Return m_Examination_month
        End Get
    End Property

    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
End Class
End Namespace
