' Exinfo_item describes one item as a record derived from FENDAZA.Common.Model: a caption, an
' ItemTypeEnum value, an expiry date, a Seq number, a Height, a Base_id, audit stamps and a
' DataState. The class only stores these values. It does not order items by Seq, does not compare
' Expire_date with the current time, and does not validate Height. Its key, Item_id, is also
' returned by PrimaryID. The same Int32 name appears as a plain field on Exinfo_option and
' Exinfo_value, but nothing here enforces that link.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Exinfo_item
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Backing field for both Item_id and PrimaryID; 0 on a new instance.
    ''' </summary>
    Private m_Item_id As System.Int32
    Private m_Caption As System.String
    ''' <summary>
    ''' A new instance carries the ItemTypeEnum member with underlying value 0, because enum fields
    ''' start at zero.
    ''' </summary>
    Private m_Itemtype As FENDAZA.Common.Enums.ItemTypeEnum
    ''' <summary>
    ''' Defaults to DateTime.MinValue. No code here compares it with the current date, so an item
    ''' past this date is still stored and returned unchanged.
    ''' </summary>
    Private m_Expire_date As System.DateTime
    ''' <summary>
    ''' Plain number with no sorting or uniqueness enforced, so two items can share the same Seq.
    ''' </summary>
    Private m_Seq As System.Int32
    ''' <summary>
    ''' Accepts any Int32, including 0 or negative values; nothing here interprets the number.
    ''' </summary>
    Private m_Height As System.Int32
    Private m_Base_id As System.Int32
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal item_id As System.Int32, _
                       ByVal caption As System.String, _
                       ByVal itemtype As FENDAZA.Common.Enums.ItemTypeEnum, _
                       ByVal expire_date As System.DateTime, _
                       ByVal seq As System.Int32, _
                       ByVal Height As System.Int32, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Metadata describing the column to design-time data tools as a non-nullable identity primary
    ''' key; it does not restrict the setter.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Item_id() As System.Int32
        Get
            Return m_Item_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Item_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; empty strings are stored as given.
    ''' </summary>
    Public Property Caption() As System.String
        Get
            Return m_Caption
        End Get
        Set(ByVal Value As System.String)
            m_Caption = Value
        End Set
    End Property

    ''' <summary>
    ''' Setter takes any ItemTypeEnum value, including an integer cast to the enum that matches no
    ''' named member.
    ''' </summary>
    Public Property Itemtype() As FENDAZA.Common.Enums.ItemTypeEnum
        Get
            Return m_Itemtype
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.ItemTypeEnum)
            m_Itemtype = Value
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

    Public Property Height() As System.Int32
        Get
            Return m_Height
        End Get
        Set(ByVal Value As System.Int32)
            m_Height = Value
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
    ''' Overrides the base member by reading m_Item_id, so it always matches Item_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Item_id
        End Get

    End Property

End Class

End Namespace
