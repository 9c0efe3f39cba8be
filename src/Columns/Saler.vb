' Supplies nineteen name strings as shared read-only properties, each returning a private shared
' field initialised to the property's own name. The class cannot be instantiated or inherited, so
' callers read, for example, Saler.Phone to get "Phone". The runtime initialises all fields once,
' before the first shared member is used.
Namespace Columns
    Public NotInheritable Class Saler

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Saler_id() As String
            Get
                Return m_Saler_id
            End Get
        End Property
        Private Shared m_Saler_id As String = "Saler_id"

        Public Shared ReadOnly Property Saler_name() As String
            Get
                Return m_Saler_name
            End Get
        End Property
        Private Shared m_Saler_name As String = "Saler_name"

        ''' <summary>
        ''' Zipcode is written as one word, unlike Response_analysis_view.Zip_code_home, so the two
        ''' texts never compare equal.
        ''' </summary>
        Public Shared ReadOnly Property Zipcode() As String
            Get
                Return m_Zipcode
            End Get
        End Property
        Private Shared m_Zipcode As String = "Zipcode"

        ''' <summary>
        ''' Address1 and Address2 differ only by their trailing digit; each is a separate member
        ''' with its own field and text.
        ''' </summary>
        Public Shared ReadOnly Property Address1() As String
            Get
                Return m_Address1
            End Get
        End Property
        Private Shared m_Address1 As String = "Address1"

        Public Shared ReadOnly Property Address2() As String
            Get
                Return m_Address2
            End Get
        End Property
        Private Shared m_Address2 As String = "Address2"

        Public Shared ReadOnly Property Phone() As String
            Get
                Return m_Phone
            End Get
        End Property
        Private Shared m_Phone As String = "Phone"

        Public Shared ReadOnly Property Fax() As String
            Get
                Return m_Fax
            End Get
        End Property
        Private Shared m_Fax As String = "Fax"

        ''' <summary>
        ''' Charge_section and Charge_name share a prefix but not a text, and Charge_name is
        ''' distinct from Saler_name above.
        ''' </summary>
        Public Shared ReadOnly Property Charge_section() As String
            Get
                Return m_Charge_section
            End Get
        End Property
        Private Shared m_Charge_section As String = "Charge_section"

        Public Shared ReadOnly Property Charge_name() As String
            Get
                Return m_Charge_name
            End Get
        End Property
        Private Shared m_Charge_name As String = "Charge_name"

        Public Shared ReadOnly Property Email_address() As String
            Get
                Return m_Email_address
            End Get
        End Property
        Private Shared m_Email_address As String = "Email_address"

        ''' <summary>
        ''' Returns singular "Remark", whereas Reservation_view returns "Remarks". The texts differ
        ''' by one letter, so callers must take the member from the right class.
        ''' </summary>
        Public Shared ReadOnly Property Remark() As String
            Get
                Return m_Remark
            End Get
        End Property
        Private Shared m_Remark As String = "Remark"

        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

        ''' <summary>
        ''' Expire_date returns the same text as Reserve_remark_item.Expire_date, and Seq above
        ''' matches the Seq members of Reserve_remark_item and Reserve_remark_item_user.
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Private Shared m_Expire_date As String = "Expire_date"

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
        ''' <summary>
        ''' Like every other field here, this one is assigned only by its initialiser in this class,
        ''' so the Data_state getter returns "Data_state" on every call.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
