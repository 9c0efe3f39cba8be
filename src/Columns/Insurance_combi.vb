' Exposes nineteen fixed name strings through shared read-only properties on a class that cannot
' be instantiated or inherited. Each property returns text identical to its own name, so
' Application_end_date returns "Application_end_date". The fields are assigned once at declaration
' and nothing in the class reassigns them. The last six names, Base_id through Data_state, repeat
' the texts used by the sibling classes.
Namespace Columns
Public NotInheritable Class Insurance_combi
    Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"
    ''' <summary>
    ''' Same text as Inspection_order.Patient_id, held in this class's own field.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Returns "Insurance_combi_seq", not "Seq", unlike the Seq properties of the sibling classes.
    ''' </summary>
    Private Shared m_Insurance_combi_seq As String = "Insurance_combi_seq"
    Private Shared m_Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
    ''' <summary>
    ''' Four numbered fields, 1 to 4, each with its own property and no indexed access. A caller
    ''' choosing by number must name the property explicitly; for example, Patient_public_money_id3
    ''' returns "Patient_public_money_id3".
    ''' </summary>
    Private Shared m_Patient_public_money_id1 As String = "Patient_public_money_id1"
    Private Shared m_Patient_public_money_id2 As String = "Patient_public_money_id2"
    Private Shared m_Patient_public_money_id3 As String = "Patient_public_money_id3"
    Private Shared m_Patient_public_money_id4 As String = "Patient_public_money_id4"
    ''' <summary>
    ''' The start and end texts form a pair, "Application_start_date" and "Application_end_date",
    ''' and differ only in the middle word.
    ''' </summary>
    Private Shared m_Application_start_date As String = "Application_start_date"
    Private Shared m_Application_end_date As String = "Application_end_date"
    Private Shared m_Display As String = "Display"
    ''' <summary>
    ''' Returns "Delete_kbn" exactly, suffix included, matching the property name.
    ''' </summary>
    Private Shared m_Delete_kbn As String = "Delete_kbn"
    Private Shared m_Insurance_kind As String = "Insurance_kind"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so no instance is ever created; callers use the Shared properties on the type.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Insurance_combi_id() As String
        Get
            Return m_Insurance_combi_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Insurance_combi_seq() As String
        Get
            Return m_Insurance_combi_seq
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
    Public Shared ReadOnly Property Application_start_date() As String
        Get
            Return m_Application_start_date
        End Get
    End Property
    Public Shared ReadOnly Property Application_end_date() As String
        Get
            Return m_Application_end_date
        End Get
    End Property
    Public Shared ReadOnly Property Display() As String
        Get
            Return m_Display
        End Get
    End Property
    Public Shared ReadOnly Property Delete_kbn() As String
        Get
            Return m_Delete_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Insurance_kind() As String
        Get
            Return m_Insurance_kind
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
    ''' <summary>
    ''' Last property; like the others it simply returns its field, here "Data_state".
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
