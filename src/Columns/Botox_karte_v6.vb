' Supplies fourteen string identifiers through shared read-only properties, each returning its own
' name. Patient_no, Row_no and Page_no lead, then two Image_no values, New_flg, Karte_type and
' Doc_type, and the six trailing identifiers common to all the classes here. Nothing changes the
' private fields after initialization, so results are stable across calls.
Namespace Columns
Public NotInheritable Class Botox_karte_v6
    ''' <summary>
    ''' Private constructor: the class is a holder of shared values and is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Patient_no is a different identifier from Patient_id in other classes here; the two texts
    ''' are not interchangeable.
    ''' </summary>
    Private Shared m_Patient_no As String = "Patient_no"
    Private Shared m_Row_no As String = "Row_no"
    Private Shared m_Page_no As String = "Page_no"
    ''' <summary>
    ''' Image_no_pnp and Image_no_jpg differ only in their last three letters, so mistyping one for
    ''' the other would still compile and silently select the other value.
    ''' </summary>
    Private Shared m_Image_no_pnp As String = "Image_no_pnp"
    Private Shared m_Image_no_jpg As String = "Image_no_jpg"
    ''' <summary>
    ''' New_flg keeps a lower-case f, while Arerugi writes Shoku_Flg with a capital F.
    ''' </summary>
    Private Shared m_New_flg As String = "New_flg"
    Private Shared m_Karte_type As String = "Karte_type"
    Private Shared m_Doc_type As String = "Doc_type"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Patient_no() As String
        Get
            Return m_Patient_no
        End Get
    End Property
    Public Shared ReadOnly Property Row_no() As String
        Get
            Return m_Row_no
        End Get
    End Property
    Public Shared ReadOnly Property Page_no() As String
        Get
            Return m_Page_no
        End Get
    End Property
    Public Shared ReadOnly Property Image_no_pnp() As String
        Get
            Return m_Image_no_pnp
        End Get
    End Property
    Public Shared ReadOnly Property Image_no_jpg() As String
        Get
            Return m_Image_no_jpg
        End Get
    End Property
    Public Shared ReadOnly Property New_flg() As String
        Get
            Return m_New_flg
        End Get
    End Property
    Public Shared ReadOnly Property Karte_type() As String
        Get
            Return m_Karte_type
        End Get
    End Property
    Public Shared ReadOnly Property Doc_type() As String
        Get
            Return m_Doc_type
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
