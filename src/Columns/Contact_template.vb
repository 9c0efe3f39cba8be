' Publishes a fixed set of name strings through shared read-only properties, each returning a
' private field whose text equals the property name, so Contact_template.Seq yields "Seq". The
' class cannot be instantiated or inherited and holds no per-instance state.
Namespace Columns
    Public NotInheritable Class Contact_template

        ''' <summary>
        ''' Private so that the Shared properties are the only way to use the class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Contact_template_id and Contact_template_name are an id and name pair that appear in no
        ''' other class in these files.
        ''' </summary>
        Public Shared ReadOnly Property Contact_template_id() As String
            Get
                Return m_Contact_template_id
            End Get
        End Property
        Private Shared m_Contact_template_id As String = "Contact_template_id"

        Public Shared ReadOnly Property Contact_template_name() As String
            Get
                Return m_Contact_template_name
            End Get
        End Property
        Private Shared m_Contact_template_name As String = "Contact_template_name"

        ''' <summary>
        ''' Contact_category_kbn, Content and Content_text return the same text as the identically
        ''' named properties of Contact_search_view. Either class's member can therefore refer to
        ''' those three names.
        ''' </summary>
        Public Shared ReadOnly Property Contact_category_kbn() As String
            Get
                Return m_Contact_category_kbn
            End Get
        End Property
        Private Shared m_Contact_category_kbn As String = "Contact_category_kbn"

        Public Shared ReadOnly Property Content() As String
            Get
                Return m_Content
            End Get
        End Property
        Private Shared m_Content As String = "Content"

        Public Shared ReadOnly Property Content_text() As String
            Get
                Return m_Content_text
            End Get
        End Property
        Private Shared m_Content_text As String = "Content_text"

        ''' <summary>
        ''' Seq is a bare three-letter name returned as "Seq", with nothing computed.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

        ''' <summary>
        ''' The closing six names match those of the other classes in these files.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Base_id As String = "Base_id"

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
