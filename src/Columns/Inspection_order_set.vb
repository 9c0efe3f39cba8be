' Exposes twelve fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited, each returning text equal to its own name. Besides the six names from
' Base_id to Data_state shared with sibling classes, it carries Level, Seq, Expire_date, a name
' and a pair of set identifiers.
Namespace Columns
Public NotInheritable Class Inspection_order_set
    ''' <summary>
    ''' Level is declared ahead of the identifier here, unlike in the sibling classes. Field order
    ''' has no effect on the values returned.
    ''' </summary>
    Private Shared m_Level As String = "Level"
    Private Shared m_Inspection_order_set_id As String = "Inspection_order_set_id"
    ''' <summary>
    ''' This text differs from Inspection_order_set_id only by the "Parent_" prefix, so swapping the
    ''' two properties at a call site would silently yield the other name.
    ''' </summary>
    Private Shared m_Parent_inspection_order_set_id As String = "Parent_inspection_order_set_id"
    Private Shared m_Inspection_order_set_name As String = "Inspection_order_set_name"
    ''' <summary>
    ''' Returns "Seq", the same text as Inspection_data_seq_view.Seq and Institution.Seq, though
    ''' each class keeps its own field.
    ''' </summary>
    Private Shared m_Seq As String = "Seq"
    Private Shared m_Expire_date As String = "Expire_date"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Level() As String
        Get
            Return m_Level
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_order_set_id() As String
        Get
            Return m_Inspection_order_set_id
        End Get
    End Property
    Public Shared ReadOnly Property Parent_inspection_order_set_id() As String
        Get
            Return m_Parent_inspection_order_set_id
        End Get
    End Property
    Public Shared ReadOnly Property Inspection_order_set_name() As String
        Get
            Return m_Inspection_order_set_name
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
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
