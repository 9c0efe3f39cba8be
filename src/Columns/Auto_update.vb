Namespace Columns
''' <summary>
''' Column names of the Auto_update table: Auto_update_id, File_name and Update_flag, plus the six
''' shared columns.
''' </summary>
Public NotInheritable Class Auto_update
    ''' <summary>
    ''' The private constructor and NotInheritable together mean no instance or subclass can exist,
    ''' so every member is Shared and read through the class name, e.g.
    ''' Columns.Auto_update.File_name gives "File_name".
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each field holds exactly its own column name, and nothing in the class assigns it after its
    ''' initializer, so the matching property always returns this text.
    ''' </summary>
    Private Shared m_Auto_update_id As String = "Auto_update_id"
    Private Shared m_File_name As String = "File_name"
    ''' <summary>
    ''' Update_flag and Update_date both begin "Update_" but are different columns. Check which
    ''' property a query uses before changing it.
    ''' </summary>
    Private Shared m_Update_flag As String = "Update_flag"
    ''' <summary>
    ''' These six columns are Base_id through Data_state. Bml_inspection_item declares its own
    ''' private fields with the same six strings, so renaming one here leaves the other class
    ''' unchanged.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Each property only returns its field. The property name and the returned string are
    ''' identical, so Auto_update_id yields "Auto_update_id".
    ''' </summary>
    Public Shared ReadOnly Property Auto_update_id() As String
        Get
            Return m_Auto_update_id
        End Get
    End Property
    Public Shared ReadOnly Property File_name() As String
        Get
            Return m_File_name
        End Get
    End Property
    Public Shared ReadOnly Property Update_flag() As String
        Get
            Return m_Update_flag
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
