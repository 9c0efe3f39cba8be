' Provides fixed name strings through shared read-only properties, each returning a private shared
' field whose text equals the property name. Several of its texts, such as "Item_id", "Seq",
' "Patient_id" and "Reservation_id", match members of Reserve_remark_item and Reservation_view
' exactly, so names from these classes can be compared directly.
Namespace Columns
    Public NotInheritable Class Reserve_remark_item_user

        ''' <summary>
        ''' Private, so no instance can be made; every member is shared, and there is no
        ''' per-instance state.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' No other class here returns "Item_user_id". Item_id follows it and repeats the text of
        ''' Reserve_remark_item.Item_id.
        ''' </summary>
        Public Shared ReadOnly Property Item_user_id() As String
            Get
                Return m_Item_user_id
            End Get
        End Property
        Private Shared m_Item_user_id As String = "Item_user_id"

        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        Private Shared m_Item_id As String = "Item_id"

        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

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
        Private Shared m_Reservation_id As String = "Reservation_id"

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

        ''' <summary>
        ''' As in the other classes, the runtime initialises the field before the first shared
        ''' access, and nothing else in this class writes it, so Data_state always yields
        ''' "Data_state".
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
