' Holds one code entry: an id, a name, a category from the GPCodeCategory enum, three free extra
' strings, ordering, expiry, base id and audit data. Properties pass values straight through to
' private fields without checks. Gpcode_id is the declared key and the value PrimaryID returns.
' The extra items have no meaning fixed by this class; Gpcode_category_definition carries fields
' of the same three names.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Gpcode
    Inherits Common.Model
    ''' <summary>
    ''' Key field. It is 0 on a new instance until set.
    ''' </summary>
    Private m_Gpcode_id As Integer
    Private m_Gpcode_name As String
    ''' <summary>
    ''' Typed as the GPCodeCategory enum. Visual Basic does not check enum ranges, so a cast integer
    ''' with no named member is stored as is. A new instance holds the enum's zero value.
    ''' </summary>
    Private m_Category_id As Common.Enums.GPCodeCategory
    ''' <summary>
    ''' Ex_item1 through Ex_item3 are free-form strings. No format is applied, and each stays
    ''' Nothing until set.
    ''' </summary>
    Private m_Ex_item1 As String
    Private m_Ex_item2 As String
    Private m_Ex_item3 As String
    ''' <summary>
    ''' Seq is stored without any uniqueness or range check.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' An expiry never set reads as Date.MinValue, which compares earlier than any real date.
    ''' </summary>
    Private m_Expire_date As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state is not changed by the other setters, so callers keep it in step with their edits.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal gpcode_id As Integer, ByVal gpcode_name As String, ByVal category_id As Common.Enums.GPCodeCategory, ByVal ex_item1 As String, ByVal ex_item2 As String, ByVal ex_item3 As String, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Declares Gpcode_id as primary key, identity and non-nullable for data-binding designers.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Gpcode_id() As Integer
        Get
            Return m_Gpcode_id
        End Get
        Set(ByVal value As Integer)
            m_Gpcode_id = value
        End Set
    End Property

    Public Property Gpcode_name() As String
        Get
            Return m_Gpcode_name
        End Get
        Set(ByVal value As String)
            m_Gpcode_name = value
        End Set
    End Property

    Public Property Category_id() As Common.Enums.GPCodeCategory
        Get
            Return m_Category_id
        End Get
        Set(ByVal value As Common.Enums.GPCodeCategory)
            m_Category_id = value
        End Set
    End Property

    Public Property Ex_item1() As String
        Get
            Return m_Ex_item1
        End Get
        Set(ByVal value As String)
            m_Ex_item1 = value
        End Set
    End Property

    Public Property Ex_item2() As String
        Get
            Return m_Ex_item2
        End Get
        Set(ByVal value As String)
            m_Ex_item2 = value
        End Set
    End Property

    Public Property Ex_item3() As String
        Get
            Return m_Ex_item3
        End Get
        Set(ByVal value As String)
            m_Ex_item3 = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal value As Date)
            m_Expire_date = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Two codes with the same id report the same PrimaryID, whatever their category.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Me.Gpcode_id
        End Get
    End Property

End Class
End Namespace
