' Provides the item names described in the class summary as shared, read-only strings equal to
' their property names. Unlike the record classes beside it, it carries none of Base_id,
' Create_date, Create_user_id, Update_date or Update_user_id, but keeps Data_state, so a caller
' expecting the full trailing set here will find only that one.
Option Strict On

Namespace Columns
''' <summary>
''' レセプト一覧画面表示項目
''' </summary>
Public NotInheritable Class Receipt_list_view
    ''' <summary>
    ''' Division_receipt_sum_id returns the same text as the field of that name in
    ''' Receipt_output_view and Receipt_output_dtl_view.
    ''' </summary>
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Examination_date As String = "Examination_date"
    Private Shared m_Medical_seq As String = "Medical_seq"
    ''' <summary>
    ''' Treatment_user_id and Treatment_user_name are separate names; both also appear with
    ''' identical text in Receipt_out_view and Receipt_output_view.
    ''' </summary>
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    Private Shared m_Master_code As String = "Master_code"
    Private Shared m_Master_kind As String = "Master_kind"
    ''' <summary>
    ''' Suryo and Tensu return the same text as the fields of those names in
    ''' Receipt_output_dtl_view.
    ''' </summary>
    Private Shared m_Suryo As String = "Suryo"
    Private Shared m_Medical_no As String = "Medical_no"
    ''' <summary>
    ''' First_name, Last_name and Patient_name are three independent names; nothing here derives
    ''' Patient_name from the other two, so each must be read under its own key.
    ''' </summary>
    Private Shared m_First_name As String = "First_name"
    Private Shared m_Last_name As String = "Last_name"
    Private Shared m_Patient_name As String = "Patient_name"
    Private Shared m_Medical_name As String = "Medical_name"
    Private Shared m_Tensu As String = "Tensu"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private constructor keeps the class from being instantiated; it exists only for its Shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub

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

    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property

    Public Shared ReadOnly Property Medical_seq() As String
        Get
            Return m_Medical_seq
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

    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    Public Shared ReadOnly Property First_name() As String
        Get
            Return m_First_name
        End Get
    End Property

    Public Shared ReadOnly Property Last_name() As String
        Get
            Return m_Last_name
        End Get
    End Property

    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property

    Public Shared ReadOnly Property Medical_name() As String
        Get
            Return m_Medical_name
        End Get
    End Property

    Public Shared ReadOnly Property Tensu() As String
        Get
            Return m_Tensu
        End Get
    End Property

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
