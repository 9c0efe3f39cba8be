' Exposes fixed name strings for a set of fields, with one Shared read-only property per field,
' and each property returns a string equal to its own name. Callers write
' Columns.Medicalcard_image.Seq and the like instead of typing literals, so a misspelled member
' fails at compile time where a misspelled literal would not. Each string lives in a private
' Shared field, and the matching property is the only way to read it from outside the class.
Namespace Columns
    ''' <summary>
    ''' NotInheritable and the private constructor below together mean the class can only be used
    ''' through its Shared members: it cannot be subclassed or created with New from outside.
    ''' </summary>
    Public NotInheritable Class Medicalcard_image
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Each backing field is set once by its initializer, and nothing in the class assigns it
        ''' afterwards, so the matching property always returns this literal. Editing the literal
        ''' changes the name every caller receives, while renaming the property breaks callers at
        ''' compile time instead.
        ''' </summary>
        Private Shared m_Medicalcard_image_id As String = "Medicalcard_image_id"
        Public Shared ReadOnly Property Medicalcard_image_id() As String
            Get
                Return m_Medicalcard_image_id
            End Get
        End Property
        Private Shared m_Medicalcard_id As String = "Medicalcard_id"
        Public Shared ReadOnly Property Medicalcard_id() As String
            Get
                Return m_Medicalcard_id
            End Get
        End Property
        ''' <summary>
        ''' This class spells its patient field Patient_no, whereas the other classes in Columns use
        ''' Patient_id, so code written against another class cannot just switch to this class name
        ''' and keep the same member.
        ''' </summary>
        Private Shared m_Patient_no As String = "Patient_no"
        Public Shared ReadOnly Property Patient_no() As String
            Get
                Return m_Patient_no
            End Get
        End Property
        Private Shared m_Document_type As String = "Document_type"
        Public Shared ReadOnly Property Document_type() As String
            Get
                Return m_Document_type
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Addupdate_date As String = "Addupdate_date"
        Public Shared ReadOnly Property Addupdate_date() As String
            Get
                Return m_Addupdate_date
            End Get
        End Property
        Private Shared m_Examination_date As String = "Examination_date"
        Public Shared ReadOnly Property Examination_date() As String
            Get
                Return m_Examination_date
            End Get
        End Property
        Private Shared m_Page_no As String = "Page_no"
        Public Shared ReadOnly Property Page_no() As String
            Get
                Return m_Page_no
            End Get
        End Property
        Private Shared m_Image_no As String = "Image_no"
        Public Shared ReadOnly Property Image_no() As String
            Get
                Return m_Image_no
            End Get
        End Property
        Private Shared m_Base_id As String = "Base_id"
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
