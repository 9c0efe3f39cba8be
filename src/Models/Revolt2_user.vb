' Holds one record as plain get/set properties: an integer key, a group id with its group name,
' one code/name pair, an integer count field, and create/update date and user fields. No setter
' validates or converts its input. The group name is stored beside the group id with nothing
' linking them, so the code that fills the object decides both. PrimaryID reports the same integer
' as Revolt2_user_id.
Namespace Models
''' <summary>
''' Revolt2_user
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Revolt2_user
    Inherits FENDAZA.Common.Model

    Private m_Revolt2_user_id As Integer
    ''' <summary>
    ''' Revolt2_user_group_id and Revolt2_user_group_name are independent fields. Changing one
    ''' leaves the other as it was.
    ''' </summary>
    Private m_Revolt2_user_group_id As Integer
    Private m_Revolt2_user_group_name As String
    Private m_Master_code As String
    Private m_Master_name As String
    ''' <summary>
    ''' Santeikanousuu is an Integer that defaults to 0. An unset value and an explicit 0 look the
    ''' same, and no range check is made.
    ''' </summary>
    Private m_Santeikanousuu As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Holds the enum member with underlying value 0 until Data_state is assigned.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(revolt2_user_id As Integer, revolt2_user_group_id As Integer, revolt2_user_group_name As String, master_code As String, master_name As String, santeikanousuu As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' DataObjectField(True, True) marks this as the primary key and identity for binding tools. It
    ''' is the only property in this class marked that way.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property Revolt2_user_id As Integer
        Set(value As Integer)
            m_Revolt2_user_id = value
        End Set
        Get
            Return m_Revolt2_user_id
        End Get
    End Property

    Public Property Revolt2_user_group_id As Integer
        Set(value As Integer)
            m_Revolt2_user_group_id = value
        End Set
        Get
            Return m_Revolt2_user_group_id
        End Get
    End Property

    Public Property Revolt2_user_group_name As String
        Set(value As String)
            m_Revolt2_user_group_name = value
        End Set
        Get
            Return m_Revolt2_user_group_name
        End Get
    End Property

    Public Property Master_code As String
        Set(value As String)
            m_Master_code = value
        End Set
        Get
            Return m_Master_code
        End Get
    End Property

    Public Property Master_name As String
        Set(value As String)
            m_Master_name = value
        End Set
        Get
            Return m_Master_name
        End Get
    End Property

    Public Property Santeikanousuu As Integer
        Set(value As Integer)
            m_Santeikanousuu = value
        End Set
        Get
            Return m_Santeikanousuu
        End Get
    End Property

    Public Property Create_date As Date
        Set(value As Date)
            m_Create_date = value
        End Set
        Get
            Return m_Create_date
        End Get
    End Property

    Public Property Create_user_id As Integer
        Set(value As Integer)
            m_Create_user_id = value
        End Set
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Property Update_date As Date
        Set(value As Date)
            m_Update_date = value
        End Set
        Get
            Return m_Update_date
        End Get
    End Property

    Public Property Update_user_id As Integer
        Set(value As Integer)
            m_Update_user_id = value
        End Set
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Property Data_state As Common.Enums.DataState
        Set(value As Common.Enums.DataState)
            m_Data_state = value
        End Set
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>
    ''' Returns the field behind Revolt2_user_id, so setting that property to 7 makes PrimaryID
    ''' return 7.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Revolt2_user_id
        End Get
    End Property
End Class
End Namespace
