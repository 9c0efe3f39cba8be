Namespace Columns
    ''' <summary>
    ''' Column names for stored remark values. A row names both Item_id and Option_id, and also has
    ''' the Checked and Text_value columns.
    ''' </summary>
    Public NotInheritable Class Reserve_remark_value

        ''' <summary>
        ''' As in the other column classes, the private empty constructor blocks instances, so the
        ''' thirteen names are used only as shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Value_id() As String
            Get
                ' Returning the field directly means each call yields the same text, "Value_id"
                ' here, with no formatting or lookup.
                Return m_Value_id
            End Get
        End Property
        ''' <summary>
        ''' Value_id is the first name in this class and has no counterpart in
        ''' Reserve_remark_option, which starts with Option_id instead.
        ''' </summary>
        Private Shared m_Value_id As String = "Value_id"

        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        Private Shared m_Item_id As String = "Item_id"

        Public Shared ReadOnly Property Option_id() As String
            Get
                Return m_Option_id
            End Get
        End Property
        ''' <summary>
        ''' This text must stay equal to m_Option_id in Reserve_remark_option, since the summary
        ''' there says the two classes share the Option_id column name; a change made here alone
        ''' would make them differ.
        ''' </summary>
        Private Shared m_Option_id As String = "Option_id"

        ''' <summary>
        ''' Checked and Text_value are two separate columns. Nothing in this class says which one a
        ''' given item fills.
        ''' </summary>
        Public Shared ReadOnly Property Checked() As String
            Get
                Return m_Checked
            End Get
        End Property
        ''' <summary>
        ''' Checked and Text_value hold different texts, so a caller that picks one by name gets
        ''' exactly one of the two columns.
        ''' </summary>
        Private Shared m_Checked As String = "Checked"

        Public Shared ReadOnly Property Text_value() As String
            Get
                Return m_Text_value
            End Get
        End Property
        Private Shared m_Text_value As String = "Text_value"

        ''' <summary>
        ''' Patient_id and Reservation_id repeat the texts in Reserve_remark_item_user, each held in
        ''' its own field.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        Public Shared ReadOnly Property Reservation_id() As String
            Get
                Return m_Reservation_id
            End Get
        End Property
        ''' <summary>
        ''' Reservation_id, like Patient_id, is present here but not among Reserve_remark_option's
        ''' names, so code written for option rows cannot ask that class for it.
        ''' </summary>
        Private Shared m_Reservation_id As String = "Reservation_id"

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' From Base_id on, the six remaining names match the last six in Reserve_remark_option
        ''' text for text, each held in a separate field.
        ''' </summary>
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
