Namespace Columns
    ''' <summary>
    ''' Column names for remark options. Each option row carries the Item_id of its item as a
    ''' separate column.
    ''' </summary>
    Public NotInheritable Class Reserve_remark_option

        ''' <summary>
        ''' The private constructor has no body and leaves no way for other code to create an
        ''' instance, so every member is reached through the class name, as in
        ''' Reserve_remark_option.Caption.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Option_id is also a column in Reserve_remark_value, under the same text.
        ''' </summary>
        Public Shared ReadOnly Property Option_id() As String
            Get
                ' Each getter returns its backing field unchanged; the field already holds the
                ' text, so nothing is built or looked up at call time.
                Return m_Option_id
            End Get
        End Property
        ''' <summary>
        ''' Like every backing field here, this one gets its text from its initializer during the
        ''' type's shared initialization, before any getter can read it, and nothing in this class
        ''' assigns it afterwards.
        ''' </summary>
        Private Shared m_Option_id As String = "Option_id"

        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        ''' <summary>
        ''' Item_id holds the text "Item_id", the same as Reserve_remark_value.Item_id, yet each
        ''' class keeps its own literal, so the two stay equal only while both are edited together.
        ''' </summary>
        Private Shared m_Item_id As String = "Item_id"

        Public Shared ReadOnly Property Caption() As String
            Get
                Return m_Caption
            End Get
        End Property
        Private Shared m_Caption As String = "Caption"

        ''' <summary>
        ''' Expire_date and Seq use the same texts as in Reserve_remark_item and Saler.
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Private Shared m_Expire_date As String = "Expire_date"

        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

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
        ''' Data_state is the last of the eleven column names this class exposes.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
