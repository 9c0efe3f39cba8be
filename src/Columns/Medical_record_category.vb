' Publishes seventeen fixed name strings through Shared read-only properties. Each property
' returns a private Shared field initialised to the property's own name, so
' Medical_record_category.Overlay yields "Overlay". With only a private constructor and the
' NotInheritable modifier, the class is reached only through these properties. The shared
' initialiser fills every field before the first read, so no call order matters, and no member
' computes or alters a value at run time.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Medical_record_category 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Medical_record_category

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' The first name is the class name plus "_id". Together with Medical_record_category_name,
        ''' these are the only names here that begin with "Medical_record_category".
        ''' </summary>
        Private Shared m_Medical_record_category_id As String = "Medical_record_category_id"


        Public Shared ReadOnly Property Medical_record_category_id() As String
            Get
                Return m_Medical_record_category_id
            End Get
        End Property

        Private Shared m_Medical_record_category_name As String = "Medical_record_category_name"


        Public Shared ReadOnly Property Medical_record_category_name() As String
            Get
                Return m_Medical_record_category_name
            End Get
        End Property

        ''' <summary>
        ''' Insurance_flag is the only name in this class ending in "_flag".
        ''' </summary>
        Private Shared m_Insurance_flag As String = "Insurance_flag"


        Public Shared ReadOnly Property Insurance_flag() As String
            Get
                Return m_Insurance_flag
            End Get
        End Property

        ''' <summary>
        ''' Three names here end in "_user_id": Treatment_user_id, Create_user_id and
        ''' Update_user_id. An ordinal sort puts Create_user_id first and Update_user_id last.
        ''' </summary>
        Private Shared m_Treatment_user_id As String = "Treatment_user_id"


        Public Shared ReadOnly Property Treatment_user_id() As String
            Get
                Return m_Treatment_user_id
            End Get
        End Property

        Private Shared m_Default_template As String = "Default_template"


        Public Shared ReadOnly Property Default_template() As String
            Get
                Return m_Default_template
            End Get
        End Property

        ''' <summary>
        ''' "Seq" is the shortest name in this class at three characters, and it is the same text as
        ''' Medicalcard.Seq.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"


        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property

        ''' <summary>
        ''' Expire_date is one of three names ending in "_date", along with Create_date and
        ''' Update_date.
        ''' </summary>
        Private Shared m_Expire_date As String = "Expire_date"


        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property

        Private Shared m_Overlay As String = "Overlay"


        Public Shared ReadOnly Property Overlay() As String
            Get
                Return m_Overlay
            End Get
        End Property

        Private Shared m_Account_to_title As String = "Account_to_title"


        Public Shared ReadOnly Property Account_to_title() As String
            Get
                Return m_Account_to_title
            End Get
        End Property

        ''' <summary>
        ''' Back_color and Fore_color are separate literals. In an ordinal sort, "Back_color" comes
        ''' first because 'B' precedes 'F'.
        ''' </summary>
        Private Shared m_Back_color As String = "Back_color"


        Public Shared ReadOnly Property Back_color() As String
            Get
                Return m_Back_color
            End Get
        End Property

        Private Shared m_Fore_color As String = "Fore_color"


        Public Shared ReadOnly Property Fore_color() As String
            Get
                Return m_Fore_color
            End Get
        End Property

        ''' <summary>
        ''' Base_id is the same text returned by the Base_id properties of Mask,
        ''' Medical_amount_other and Medicalcard.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"


        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property

		
        ''' <summary>
        ''' The five trailing names are shared with every other class in this namespace.
        ''' </summary>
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
