' Describes one code category: its GPCodeCategory value, a name, a Boolean flag named
' User_mente_flag and three extra strings. It has no audit fields or Data_state. The enum-typed
' key is also handed to the base as an Integer through PrimaryID.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Gpcode_category_definition
    Inherits Common.Model
    ''' <summary>
    ''' The key is typed as the GPCodeCategory enum. An unset instance holds the enum's zero value.
    ''' </summary>
    Private m_Gpcode_category_id As Common.Enums.GPCodeCategory
    Private m_Gpcode_category_name As String
    ''' <summary>
    ''' User_mente_flag starts False and is only stored here; no rule in this class reads it.
    ''' </summary>
    Private m_User_mente_flag As Boolean
    ''' <summary>
    ''' Ex_item1 through Ex_item3 are free strings, stored verbatim and Nothing when unset.
    ''' </summary>
    Private m_Ex_item1 As String
    Private m_Ex_item2 As String
    Private m_Ex_item3 As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal gpcode_category_id As Common.Enums.GPCodeCategory, ByVal gpcode_category_name As String, ByVal user_mente_flag As Boolean, ByVal ex_item1 As String, ByVal ex_item2 As String, ByVal ex_item3 As String)

    End Sub

    ''' <summary>
    ''' Marks the enum property as primary key, identity and non-nullable for DataObjectField-aware
    ''' binding.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Gpcode_category_id() As Common.Enums.GPCodeCategory
        Get
            Return m_Gpcode_category_id
        End Get
        Set(ByVal value As Common.Enums.GPCodeCategory)
            m_Gpcode_category_id = value
        End Set
    End Property

    Public Property Gpcode_category_name() As String
        Get
            Return m_Gpcode_category_name
        End Get
        Set(ByVal value As String)
            m_Gpcode_category_name = value
        End Set
    End Property

    Public Property User_mente_flag() As Boolean
        Get
            Return m_User_mente_flag
        End Get
        Set(ByVal value As Boolean)
            m_User_mente_flag = value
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

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' CType returns the enum member's underlying value. For example, a category declared
            ' as 5 in the enum gives PrimaryID 5, and a never-assigned instance gives 0.
            Return CType(Me.Gpcode_category_id, Integer)
        End Get
    End Property

End Class
End Namespace
