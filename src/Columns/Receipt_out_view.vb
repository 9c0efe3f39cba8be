' Lists a set of names as shared, read-only strings identical to their property names, with
' instantiation blocked by the private constructor and inheritance by NotInheritable. It declares
' none of the trailing six names found in most classes here, not even Data_state.
Option Strict On

Namespace Columns
Public NotInheritable Class Receipt_out_view
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_First_name As String = "First_name"
    Private Shared m_Last_name As String = "Last_name"
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    Private Shared m_Insurance_kind As String = "Insurance_kind"
    ''' <summary>
    ''' Total_score_month is not the same string as Receipt_output_view's Total_score, and neither
    ''' it nor Receipt_daycount has an equal-text counterpart in the other classes here.
    ''' </summary>
    Private Shared m_Total_score_month As String = "Total_score_month"
    Private Shared m_Receipt_daycount As String = "Receipt_daycount"
    ''' <summary>
    ''' Fault_kbn and Examination_month give the same strings as in Receipt_output_view, so either
    ''' class can supply those keys.
    ''' </summary>
    Private Shared m_Fault_kbn As String = "Fault_kbn"
    Private Shared m_Examination_month As String = "Examination_month"

    ''' <summary>
    ''' Blocks creation of instances; the type is used only through its Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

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

    Public Shared ReadOnly Property Total_score_month() As String
        Get
            Return m_Total_score_month
        End Get
    End Property

    Public Shared ReadOnly Property Receipt_daycount() As String
        Get
            Return m_Receipt_daycount
        End Get
    End Property

    Public Shared ReadOnly Property Fault_kbn() As String
        Get
            Return m_Fault_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Examination_month() As String
        Get
            Return m_Examination_month
        End Get
    End Property
End Class
End Namespace
