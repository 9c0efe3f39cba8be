' Holds the name strings for an item record as shared read-only properties, each getter returning
' a private shared field initialised to the same text as its property name. The private
' constructor and NotInheritable leave the class usable only through its shared members, and the
' runtime fills the fields before the first one is read.
Namespace Columns
    Public NotInheritable Class Reserve_remark_item

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns "Item_id", the same text as Reserve_remark_item_user.Item_id, so a name read
        ''' here equals the one read there.
        ''' </summary>
        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        Private Shared m_Item_id As String = "Item_id"

        Public Shared ReadOnly Property Caption() As String
            Get
                Return m_Caption
            End Get
        End Property
        Private Shared m_Caption As String = "Caption"

        Public Shared ReadOnly Property Itemtype() As String
            Get
                Return m_Itemtype
            End Get
        End Property
        Private Shared m_Itemtype As String = "Itemtype"

        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Private Shared m_Expire_date As String = "Expire_date"

        ''' <summary>
        ''' Plain "Seq", the same text as the Seq members of Reserve_remark_item_user and Saler, and
        ''' different from Reservation_view.Accept_seq.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

        Public Shared ReadOnly Property Height() As String
            Get
                Return m_Height
            End Get
        End Property
        Private Shared m_Height As String = "Height"

        ''' <summary>
        ''' Treatment_id and the Actions_id member below return the same texts as the like-named
        ''' members of Reservation_view.
        ''' </summary>
        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        Private Shared m_Treatment_id As String = "Treatment_id"

        Public Shared ReadOnly Property Actions_id() As String
            Get
                Return m_Actions_id
            End Get
        End Property
        Private Shared m_Actions_id As String = "Actions_id"

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' Nothing in the class assigns the fields after initialisation, and that alone keeps each
        ''' getter's result fixed; the fields carry no ReadOnly modifier to enforce it.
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
