' Exposes twelve fixed name strings through shared read-only properties, each returning text
' identical to its own property name, so Order_state returns "Order_state". The class cannot be
' instantiated or inherited, so callers read the values directly off the type name.
Namespace Columns
Public NotInheritable Class Inspection_order
    ''' <summary>
    ''' The backing fields are Shared but not ReadOnly. Only code inside this class could reassign
    ''' them, and none does, so each property keeps returning its initial text.
    ''' </summary>
    Private Shared m_Inspection_order_id As String = "Inspection_order_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Extract_date As String = "Extract_date"
    Private Shared m_Doctor_id As String = "Doctor_id"
    Private Shared m_Order_state As String = "Order_state"
    Private Shared m_Order_date As String = "Order_date"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so no code outside the class can create an instance; with NotInheritable it also
    ''' cannot be subclassed, leaving the type as a pure holder of shared values.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Inspection_order_id() As String
        Get
            Return m_Inspection_order_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Extract_date() As String
        Get
            Return m_Extract_date
        End Get
    End Property
    Public Shared ReadOnly Property Doctor_id() As String
        Get
            Return m_Doctor_id
        End Get
    End Property
    Public Shared ReadOnly Property Order_state() As String
        Get
            Return m_Order_state
        End Get
    End Property
    Public Shared ReadOnly Property Order_date() As String
        Get
            Return m_Order_date
        End Get
    End Property
    ''' <summary>
    ''' The six properties from Base_id through Data_state return the same texts as the like-named
    ''' properties of sibling classes, but each class has its own fields, so editing a value here
    ''' leaves the others unchanged.
    ''' </summary>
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
