Namespace Columns
''' <summary>
''' Column names of the report template table. Report_id, Patient_id, Created_date and
''' Examination_date from Report have no entry here. Every other Report column has the same string
''' here.
''' </summary>
Public NotInheritable Class Report_template
    ''' <summary>
    ''' Private so that no instance can be made; all members are Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Each property here is a getter with no setter that returns the private Shared field declared
    ''' right after it, so callers can read a column name but cannot replace it through the
    ''' property.
    ''' </summary>
    Public Shared ReadOnly Property Report_template_id As String
        Get
            Return m_Report_template_id
        End Get
    End Property
    ''' <summary>
    ''' The initializer fills this field during type initialization, which finishes before any
    ''' Shared member of the class is read, so the getter never returns Nothing; no code in this
    ''' class assigns the field again.
    ''' </summary>
    Private Shared m_Report_template_id As String = "Report_template_id"
    
    Public Shared ReadOnly Property Report_template_name As String
        Get
            Return m_Report_template_name
        End Get
    End Property
    Private Shared m_Report_template_name As String = "Report_template_name"
    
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
    
    ''' <summary>
    ''' Name_title_kbn is passed on exactly as spelled: the getter adds no prefix, suffix or case
    ''' change, so the column must carry this same text.
    ''' </summary>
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
    
    ''' <summary>
    ''' Seq is the one column here, apart from the template id and name, with no counterpart in
    ''' Report. The same string is also used by Reservation_layout.
    ''' </summary>
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    ''' <summary>
    ''' This Seq field and the Seq field in Reservation_layout are separate Shared strings with
    ''' equal text. Editing one leaves the other unchanged, so a rename has to be made in both to
    ''' keep them equal.
    ''' </summary>
    Private Shared m_Seq As String = "Seq"
    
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
    ''' Base_id and the five audit names after it have the same text as the members of those names
    ''' in every reservation class here. Each class still keeps its own field for each name.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    
    ''' <summary>
    ''' The audit columns use Create_date, not Report's separate Created_date.
    ''' </summary>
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
    ''' <summary>
    ''' The class keeps no collection of its names, so a new column needs its own property and field
    ''' pair like this one. It shows up nowhere else on its own, and the getter for Data_state
    ''' returns "Data_state" unchanged.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
