' Exposes sixteen fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited, and each property returns text identical to its name. It follows the
' same pattern as its sibling classes: private backing fields set once at declaration, a blocked
' constructor, and trailing Base_id through Data_state entries that repeat the sibling texts.
Namespace Columns
Public NotInheritable Class Institution
    Private Shared m_Institution_id As String = "Institution_id"
    Private Shared m_Institution_name As String = "Institution_name"
    Private Shared m_Zipcode As String = "Zipcode"
    ''' <summary>
    ''' Address1 and Address2 are separate fields with numbered texts, and each property returns
    ''' only its own number, so Address2 gives "Address2".
    ''' </summary>
    Private Shared m_Address1 As String = "Address1"
    Private Shared m_Address2 As String = "Address2"
    Private Shared m_Phone As String = "Phone"
    Private Shared m_Doctor As String = "Doctor"
    Private Shared m_Seq As String = "Seq"
    ''' <summary>
    ''' Returns the same text as Inspection_order_set.Expire_date; the values match but live in
    ''' separate fields.
    ''' </summary>
    Private Shared m_Expire_date As String = "Expire_date"
    Private Shared m_Services As String = "Services"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private constructor, so the Shared properties are the only way in.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Institution_id() As String
        Get
            Return m_Institution_id
        End Get
    End Property
    Public Shared ReadOnly Property Institution_name() As String
        Get
            Return m_Institution_name
        End Get
    End Property
    Public Shared ReadOnly Property Zipcode() As String
        Get
            Return m_Zipcode
        End Get
    End Property
    Public Shared ReadOnly Property Address1() As String
        Get
            Return m_Address1
        End Get
    End Property
    Public Shared ReadOnly Property Address2() As String
        Get
            Return m_Address2
        End Get
    End Property
    Public Shared ReadOnly Property Phone() As String
        Get
            Return m_Phone
        End Get
    End Property
    Public Shared ReadOnly Property Doctor() As String
        Get
            Return m_Doctor
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
    ''' <summary>
    ''' Returns "Services" exactly, in plural form, matching the property name letter for letter.
    ''' </summary>
    Public Shared ReadOnly Property Services() As String
        Get
            Return m_Services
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
