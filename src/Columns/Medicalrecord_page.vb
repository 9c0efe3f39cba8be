' Gives the field names for the Medicalrecord_page set as Shared read-only properties that each
' return their own name. It carries Medicalrecord_id with the same text as in Medicalrecord, plus
' Page, Object_id and Thumbnail_id. Unlike most other classes here, it has neither Patient_id nor
' Seq.
Namespace Columns
    Public NotInheritable Class Medicalrecord_page
        ''' <summary>
        ''' Keeps callers from creating instances; the class exists only for its Shared name
        ''' properties.
        ''' </summary>
        Private Sub New()
        End Sub
        Private Shared m_Medicalrecord_page_id As String = "Medicalrecord_page_id"
        Public Shared ReadOnly Property Medicalrecord_page_id() As String
            Get
                Return m_Medicalrecord_page_id
            End Get
        End Property
        Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
        Public Shared ReadOnly Property Medicalrecord_id() As String
            Get
                Return m_Medicalrecord_id
            End Get
        End Property
        ''' <summary>
        ''' Page is the bare string "Page", separate from the Active_page name in Medicalrecord.
        ''' </summary>
        Private Shared m_Page As String = "Page"
        Public Shared ReadOnly Property Page() As String
            Get
                Return m_Page
            End Get
        End Property
        ''' <summary>
        ''' Object_id and Thumbnail_id appear in no other class under Columns.
        ''' </summary>
        Private Shared m_Object_id As String = "Object_id"
        Public Shared ReadOnly Property Object_id() As String
            Get
                Return m_Object_id
            End Get
        End Property
        Private Shared m_Thumbnail_id As String = "Thumbnail_id"
        Public Shared ReadOnly Property Thumbnail_id() As String
            Get
                Return m_Thumbnail_id
            End Get
        End Property
        ''' <summary>
        ''' From here on, the six closing names match the other classes exactly, each backed by its
        ''' own private field in this class.
        ''' </summary>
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
        ''' <summary>
        ''' Data_state closes the class. No property in it takes arguments or does any work beyond
        ''' returning its field.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
