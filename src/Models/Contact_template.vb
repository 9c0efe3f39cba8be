' Holds one contact template row as a serializable, data-bindable object. Each private field is
' exposed through a get/set property that reads or writes only that field, with no validation or
' change events. The template id is marked as the identity primary key for data-source tools. The
' inherited PrimaryID override returns that same id, so both read one field. Option Strict On
' makes every assignment into these typed properties compile-checked against narrowing
' conversions.
Option Strict On

Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Contact_template
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Contact_template

        Inherits Common.Model

#Region "Private Members"

        ''' <summary>
        ''' Backs both Contact_template_id and PrimaryID, and is 0 until assigned, so a new instance
        ''' reports id 0.
        ''' </summary>
        Private m_Contact_template_id As Integer
        Private m_Contact_template_name As String
        ''' <summary>
        ''' Enum-typed, so an instance that never sets it holds the enum's zero value.
        ''' </summary>
        Private m_Contact_category_kbn As Enums.ContactCategory
        Private m_Content As String
        ''' <summary>
        ''' Kept apart from m_Content: no code here copies or derives one from the other, so setting
        ''' one leaves the other unchanged.
        ''' </summary>
        Private m_Content_text As String
        ''' <summary>
        ''' Plain Integer with no range check, so negative and duplicate values are stored as given.
        ''' </summary>
        Private m_Seq As Integer
        Private m_Base_id As Integer
        ''' <summary>
        ''' Date is a value type, so an unset date reads as Date.MinValue rather than Nothing.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The public parameterless constructor lets data-source controls and serializers create an
        ''' empty instance and then fill it through the properties.
        ''' </summary>
        Public Sub New()
        MyBase.New()
        End Sub

    Public Sub New(ByVal contact_template_id As Integer, ByVal contact_template_name As String, ByVal contact_category_kbn As FENDAZA.Common.Enums.ContactCategory, ByVal content As String, ByVal content_text As String, ByVal seq As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Marks this property as primary key, identity and not nullable for DataObject-aware
    ''' designers; it adds no runtime check to the setter.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Contact_template_id() As Integer
        Get
            Return m_Contact_template_id
        End Get
        Set(ByVal Value As Integer)
            m_Contact_template_id = Value
        End Set
    End Property

    Public Property Contact_template_name() As String
        Get
            Return m_Contact_template_name
        End Get
        Set(ByVal Value As String)
            m_Contact_template_name = Value
        End Set
    End Property

    Public Property Contact_category_kbn() As FENDAZA.Common.Enums.ContactCategory
        Get
            Return m_Contact_category_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.ContactCategory)
            m_Contact_category_kbn = Value
        End Set
    End Property

    Public Property Content() As String
        Get
            Return m_Content
        End Get
        Set(ByVal Value As String)
            m_Content = Value
        End Set
    End Property

    Public Property Content_text() As String
        Get
            Return m_Content_text
        End Get
        Set(ByVal Value As String)
            m_Content_text = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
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

#End Region

#Region " Public Methods"

    ''' <summary>
    ''' Reads m_Contact_template_id on every call, so assigning Contact_template_id = 7 makes
    ''' PrimaryID return 7 immediately.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Contact_template_id
        End Get
    End Property

#End Region

  End Class

End Namespace
