' Exinfo_option holds one option record, derived from FENDAZA.Common.Model, with its own key, an
' Item_id, a caption, an expiry date, a Seq number, a Base_id, audit stamps and a DataState.
' Item_id has the same name and type as Exinfo_item's key, but the connection is only by value.
' Nothing in the class checks that the item exists, orders options by Seq, or compares the expiry
' date with the current time. Every property reads or writes its field directly. PrimaryID returns
' the option's own key, not the item id.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Exinfo_option
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Shared by Option_id and PrimaryID; 0 on a fresh instance.
    ''' </summary>
    Private m_Option_id As System.Int32
    ''' <summary>
    ''' Holds an Int32 with the same name and type as Exinfo_item's key; this class never checks
    ''' that a matching item exists, so 0 or a missing id is kept as given.
    ''' </summary>
    Private m_Item_id As System.Int32
    Private m_Caption As System.String
    ''' <summary>
    ''' Starts at DateTime.MinValue; no code here acts on this date, so an expired option is still
    ''' returned unchanged.
    ''' </summary>
    Private m_Expire_date As System.DateTime
    ''' <summary>
    ''' Ordering-style number with no sorting or uniqueness enforced here, so options under the same
    ''' Item_id can share a Seq.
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

    Public Sub New(ByVal option_id As System.Int32, _
                       ByVal item_id As System.Int32, _
                       ByVal caption As System.String, _
                       ByVal expire_date As System.DateTime, _
                       ByVal seq As System.Int32, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Marks the key column for data-binding tools as a non-nullable identity primary key; this is
    ''' metadata only.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Option_id() As System.Int32
        Get
            Return m_Option_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Option_id = Value
        End Set
    End Property

    Public Property Item_id() As System.Int32
        Get
            Return m_Item_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Item_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing on a fresh instance; stored as given.
    ''' </summary>
    Public Property Caption() As System.String
        Get
            Return m_Caption
        End Get
        Set(ByVal Value As System.String)
            m_Caption = Value
        End Set
    End Property

    Public Property Expire_date() As System.DateTime
        Get
            Return m_Expire_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Expire_date = Value
        End Set
    End Property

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
    ''' Returns m_Option_id, not m_Item_id, so the base type sees the option's own key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Option_id
        End Get

    End Property

End Class

End Namespace
