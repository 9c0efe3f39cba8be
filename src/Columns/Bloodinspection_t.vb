' Holds nineteen string identifiers, each exposed as a shared read-only property that returns its
' own name as text. Bloodinspection_id, Patient_id, Examination_date and Seq come first, then
' Nyubi and Yoketsu, and then the inspection code, name and result. Two numbered Komento values,
' Standard and Unit follow, and the six trailing identifiers shared by every class here come last.
' There is no instance state and no logic beyond returning each field.
Namespace Columns
Public NotInheritable Class Bloodinspection_t
    ''' <summary>
    ''' Private so no Bloodinspection_t object is ever made; all access goes through the Shared
    ''' properties.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The first identifier is Bloodinspection_id, without the _t that ends the class name, so code
    ''' building the text from the class name would not reach it.
    ''' </summary>
    Private Shared m_Bloodinspection_id As String = "Bloodinspection_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Examination_date As String = "Examination_date"
    ''' <summary>
    ''' Seq sits between Examination_date and Nyubi in declaration order; order has no effect on the
    ''' values, since each property reads only its own field.
    ''' </summary>
    Private Shared m_Seq As String = "Seq"
    Private Shared m_Nyubi As String = "Nyubi"
    Private Shared m_Yoketsu As String = "Yoketsu"
    ''' <summary>
    ''' The three Inspection_ identifiers share a prefix, so a prefix search would match all three;
    ''' each still returns its full distinct text.
    ''' </summary>
    Private Shared m_Inspection_code As String = "Inspection_code"
    Private Shared m_Inspection_name As String = "Inspection_name"
    Private Shared m_Inspection_result As String = "Inspection_result"
    ''' <summary>
    ''' Komento1 and Komento2 end in a digit without an underscore, matching the style of
    ''' Send_condition1 rather than Check_1.
    ''' </summary>
    Private Shared m_Komento1 As String = "Komento1"
    Private Shared m_Komento2 As String = "Komento2"
    Private Shared m_Standard As String = "Standard"
    Private Shared m_Unit As String = "Unit"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Bloodinspection_id() As String
        Get
            Return m_Bloodinspection_id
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
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Nyubi() As String
        Get
            Return m_Nyubi
        End Get
    End Property
    Public Shared ReadOnly Property Yoketsu() As String
        Get
            Return m_Yoketsu
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_code() As String
        Get
            Return m_Inspection_code
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_name() As String
        Get
            Return m_Inspection_name
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_result() As String
        Get
            Return m_Inspection_result
        End Get
    End Property
    Public Shared ReadOnly Property Komento1() As String
        Get
            Return m_Komento1
        End Get
    End Property
    Public Shared ReadOnly Property Komento2() As String
        Get
            Return m_Komento2
        End Get
    End Property
    Public Shared ReadOnly Property Standard() As String
        Get
            Return m_Standard
        End Get
    End Property
    Public Shared ReadOnly Property Unit() As String
        Get
            Return m_Unit
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
