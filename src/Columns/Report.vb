' Exposes a fixed set of name strings for report records, grouped under the Columns namespace, so
' callers reach each name through a shared property instead of repeating the literal. Each
' read-only shared property returns a private shared field whose initializer holds text identical
' to the property's own name. No member here writes those fields again. The class holds no
' instance state and needs no call order, so any code can read the properties at any time.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor leaves the shared properties as the only
''' way to use this type.
''' </summary>
Public NotInheritable Class Report
    ''' <summary>
    ''' Private so that no instance can be created; every member of the class is Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Every property here follows this pattern: a getter returning its backing field, whose text
    ''' equals the property name. Renaming one without the other makes the property name and the
    ''' string it returns disagree.
    ''' </summary>
    Public Shared ReadOnly Property Report_id As String
        Get
            Return m_Report_id
        End Get
    End Property
    ''' <summary>
    ''' Backing fields are assigned only by their initializers in this class, and Shared
    ''' initialization completes before the first property read returns.
    ''' </summary>
    Private Shared m_Report_id As String = "Report_id"
    
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id"
    
    ''' <summary>
    ''' Created_date and Create_date (further down) are distinct strings that differ by one letter,
    ''' so picking the wrong property yields the other name.
    ''' </summary>
    Public Shared ReadOnly Property Created_date As String
        Get
            Return m_Created_date
        End Get
    End Property
    Private Shared m_Created_date As String = "Created_date"
    
    Public Shared ReadOnly Property Examination_date As String
        Get
            Return m_Examination_date
        End Get
    End Property
    Private Shared m_Examination_date As String = "Examination_date"
    
    Public Shared ReadOnly Property Institution_id As String
        Get
            Return m_Institution_id
        End Get
    End Property
    Private Shared m_Institution_id As String = "Institution_id"
    
    Public Shared ReadOnly Property Zipcode As String
        Get
            Return m_Zipcode
        End Get
    End Property
    Private Shared m_Zipcode As String = "Zipcode"
    
    Public Shared ReadOnly Property Address1 As String
        Get
            Return m_Address1
        End Get
    End Property
    Private Shared m_Address1 As String = "Address1"
    
    Public Shared ReadOnly Property Address2 As String
        Get
            Return m_Address2
        End Get
    End Property
    Private Shared m_Address2 As String = "Address2"
    
    Public Shared ReadOnly Property Doctor As String
        Get
            Return m_Doctor
        End Get
    End Property
    Private Shared m_Doctor As String = "Doctor"
    
    Public Shared ReadOnly Property Name_title_kbn As String
        Get
            Return m_Name_title_kbn
        End Get
    End Property
    Private Shared m_Name_title_kbn As String = "Name_title_kbn"
    
    Public Shared ReadOnly Property Diseasename As String
        Get
            Return m_Diseasename
        End Get
    End Property
    Private Shared m_Diseasename As String = "Diseasename"
    
    Public Shared ReadOnly Property Record As String
        Get
            Return m_Record
        End Get
    End Property
    Private Shared m_Record As String = "Record"
    
    Public Shared ReadOnly Property Remarks As String
        Get
            Return m_Remarks
        End Get
    End Property
    Private Shared m_Remarks As String = "Remarks"
    
    Public Shared ReadOnly Property Services As String
        Get
            Return m_Services
        End Get
    End Property
    Private Shared m_Services As String = "Services"
    
    Public Shared ReadOnly Property Content As String
        Get
            Return m_Content
        End Get
    End Property
    Private Shared m_Content As String = "Content"
    
    Public Shared ReadOnly Property Institution_name As String
        Get
            Return m_Institution_name
        End Get
    End Property
    Private Shared m_Institution_name As String = "Institution_name"
    
    ''' <summary>
    ''' From Base_id through Data_state, the six names match, string for string, the six at the end
    ''' of Reservation_line, so shared code gets the same text from either class's properties for
    ''' these names.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
