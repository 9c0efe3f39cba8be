' Exinfo_value records one entered value as a record derived from FENDAZA.Common.Model. It holds
' an Item_id and an Option_id, an integer Checked flag, free text, a Patient_id, a Base_id, audit
' stamps and a DataState. Item_id and Option_id carry the same names as the keys of Exinfo_item
' and Exinfo_option, but the class never checks that they exist or belong together. Checked and
' Text_value are independent, so a record can hold both, either or neither. PrimaryID returns
' Value_id.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Exinfo_value
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Backing field for Value_id and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Value_id As System.Int32
    Private m_Item_id As System.Int32
    ''' <summary>
    ''' Stored independently of m_Item_id; this class does not check that the option belongs to that
    ''' item, and 0 is accepted.
    ''' </summary>
    Private m_Option_id As System.Int32
    ''' <summary>
    ''' Integer rather than Boolean, so any Int32 is kept, not only 0 and 1; code reading it decides
    ''' what counts as checked.
    ''' </summary>
    Private m_Checked As System.Int32
    ''' <summary>
    ''' Nothing on a fresh instance, and it can be set alongside m_Checked without either clearing
    ''' the other.
    ''' </summary>
    Private m_Text_value As System.String
    ''' <summary>
    ''' Stored as given with no lookup; a new instance reports 0.
    ''' </summary>
    Private m_Patient_id As System.Int32
    Private m_Base_id As System.Int32
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal value_id As System.Int32, _
                       ByVal item_id As System.Int32, _
                       ByVal option_id As System.Int32, _
                       ByVal checked As System.Int32, _
                       ByVal text_value As System.String, _
                       ByVal patient_id As System.Int32, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Design-time metadata marking a non-nullable identity primary key; it does not stop any Int32
    ''' being assigned.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Value_id() As System.Int32
        Get
            Return m_Value_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Value_id = Value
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

    Public Property Option_id() As System.Int32
        Get
            Return m_Option_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Option_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores whatever integer is passed; for example, assigning 2 keeps 2 rather than normalizing
    ''' it to 1.
    ''' </summary>
    Public Property Checked() As System.Int32
        Get
            Return m_Checked
        End Get
        Set(ByVal Value As System.Int32)
            m_Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' Empty strings and Nothing are both kept as given; no trimming happens here.
    ''' </summary>
    Public Property Text_value() As System.String
        Get
            Return m_Text_value
        End Get
        Set(ByVal Value As System.String)
            m_Text_value = Value
        End Set
    End Property

    Public Property Patient_id() As System.Int32
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Patient_id = Value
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
    ''' Overrides the base key accessor with m_Value_id, so it stays equal to Value_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Value_id
        End Get

    End Property

End Class

End Namespace
