' Expression stores one expression text as a record derived from FENDAZA.Common.Model, together
' with a Group_id, a Seq number, a Base_id, audit stamps and a DataState. The text is held
' verbatim; nothing in the class parses, evaluates or validates it. Group_id has the same name and
' type as Expression_group's key, so an expression links to a group only by that shared value. Seq
' is stored without any ordering being applied here. PrimaryID returns Expression_id.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Expression
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Backing field for Expression_id and PrimaryID; 0 on a new instance.
    ''' </summary>
    Private m_Expression_id As System.Int32
    ''' <summary>
    ''' Nothing until assigned; the string is never parsed or evaluated in this class.
    ''' </summary>
    Private m_Expression As System.String
    ''' <summary>
    ''' Holds an Int32 of the same name and type as Expression_group's key; no check ties it to an
    ''' existing group, so 0 is accepted.
    ''' </summary>
    Private m_Group_id As System.Int32
    ''' <summary>
    ''' Ordering-style number with no uniqueness enforced, so expressions in one group can share a
    ''' Seq.
    ''' </summary>
    Private m_Seq As System.Int32
    Private m_Base_id As System.Int32
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal expression_id As System.Int32, _
                       ByVal expression As System.String, _
                       ByVal group_id As System.Int32, _
                       ByVal seq As System.Int32, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Design-time metadata marking the non-nullable identity primary key; assignment is not
    ''' restricted by it.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Expression_id() As System.Int32
        Get
            Return m_Expression_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Expression_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes m_Expression.
    ''' </summary>
    Public Property Expression() As System.String
        Get
            ' The property shares its name with the class; VB allows this, and inside the class an
            ' unqualified Expression resolves to this member.
            Return m_Expression
        End Get
        Set(ByVal Value As System.String)
            m_Expression = Value
        End Set
    End Property

    Public Property Group_id() As System.Int32
        Get
            Return m_Group_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Group_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as given; nothing here sorts expressions by it.
    ''' </summary>
    Public Property Seq() As System.Int32
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As System.Int32)
            m_Seq = Value
        End Set
    End Property

    Public Property Base_id() As System.Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Base_id = Value
        End Set
    End Property

    Public Property Create_date() As System.DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As System.Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As System.DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As System.Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Update_user_id = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base key accessor with m_Expression_id, not m_Group_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Expression_id
        End Get

    End Property

End Class

End Namespace
