' Exposes nine fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited. Each property returns text matching its own name; for example,
' Item_code returns "Item_code".
Namespace Columns
Public NotInheritable Class Inspection_order_item
    Private Shared m_Inspection_order_item_id As String = "Inspection_order_item_id"
    ''' <summary>
    ''' Holds the same text as Inspection_order.Inspection_order_id, so the two properties yield
    ''' equal strings. They are separate fields, though, and changing one does not change the other.
    ''' </summary>
    Private Shared m_Inspection_order_id As String = "Inspection_order_id"
    Private Shared m_Item_code As String = "Item_code"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so the class is never instantiated; all access goes through the Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Inspection_order_item_id() As String
        Get
            Return m_Inspection_order_item_id
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_order_id() As String
        Get
            Return m_Inspection_order_id
        End Get
    End Property
    Public Shared ReadOnly Property Item_code() As String
        Get
            Return m_Item_code
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
