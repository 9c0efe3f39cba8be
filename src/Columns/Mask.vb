' Exposes a fixed set of name strings through Shared read-only properties on a class that cannot
' be instantiated or inherited, so callers write Mask.Clinic_id rather than the literal
' "Clinic_id". Each property returns a private Shared field whose text equals the property's own
' name. The shared initialiser sets every field before the first property is read, so callers need
' no setup and no particular call order. The closing five names are the same, in the same order,
' as the closing five of every other class in this namespace.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Mask 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Mask

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' The text matches the property name character for character. Changing only this literal
        ''' changes what every caller receives while their code still compiles, so the literal and
        ''' the property name should change together.
        ''' </summary>
        Private Shared m_Clinic_id As String = "Clinic_id"


        Public Shared ReadOnly Property Clinic_id() As String
            Get
                Return m_Clinic_id
            End Get
        End Property

        ''' <summary>
        ''' Birthday_flag through Address_flag form a run of seven names that all end in "_flag".
        ''' Each is its own string, so reading one never yields another.
        ''' </summary>
        Private Shared m_Birthday_flag As String = "Birthday_flag"


        Public Shared ReadOnly Property Birthday_flag() As String
            Get
                Return m_Birthday_flag
            End Get
        End Property

        Private Shared m_Home_phone_flag As String = "Home_phone_flag"


        Public Shared ReadOnly Property Home_phone_flag() As String
            Get
                Return m_Home_phone_flag
            End Get
        End Property

        Private Shared m_Mobile_phone_flag As String = "Mobile_phone_flag"


        Public Shared ReadOnly Property Mobile_phone_flag() As String
            Get
                Return m_Mobile_phone_flag
            End Get
        End Property

        Private Shared m_Fax_flag As String = "Fax_flag"


        Public Shared ReadOnly Property Fax_flag() As String
            Get
                Return m_Fax_flag
            End Get
        End Property

        Private Shared m_Mail_personal_flag As String = "Mail_personal_flag"


        Public Shared ReadOnly Property Mail_personal_flag() As String
            Get
                Return m_Mail_personal_flag
            End Get
        End Property

        Private Shared m_Mail_mobile_flag As String = "Mail_mobile_flag"


        Public Shared ReadOnly Property Mail_mobile_flag() As String
            Get
                Return m_Mail_mobile_flag
            End Get
        End Property

        Private Shared m_Address_flag As String = "Address_flag"


        Public Shared ReadOnly Property Address_flag() As String
            Get
                Return m_Address_flag
            End Get
        End Property

        ''' <summary>
        ''' Base_id also appears in Medical_amount_other, Medical_record_category and Medicalcard
        ''' with identical text, so reading it through any of those classes gives the same string.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"


        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property

		
        ''' <summary>
        ''' From here to the end, the five names are the ones shared by each class in this
        ''' namespace.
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
