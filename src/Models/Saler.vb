' Holds one record as plain get/set properties: an integer id, a name, a postal code, two address
' lines, phone, fax, section and contact name, an e-mail address and a remark, plus an integer
' Seq, an expiry date, a Base_id, and create/update date and user fields. Every contact detail is
' a free String that is stored exactly as given, with no format check. Saler_id is marked as the
' key for binding tools, and PrimaryID returns the same value.
Namespace Models
''' <summary>
''' Saler
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Saler
    Inherits FENDAZA.Common.Model

    Private m_Saler_id As Integer
    Private m_Saler_name As String
    ''' <summary>
    ''' A String, so separators such as hyphens are kept as typed, and no length or digit check is
    ''' made.
    ''' </summary>
    Private m_Zipcode As String
    ''' <summary>
    ''' The two address lines are independent fields. Nothing joins or splits them.
    ''' </summary>
    Private m_Address1 As String
    Private m_Address2 As String
    ''' <summary>
    ''' Phone and Fax are Strings, so any characters are accepted and kept unchanged.
    ''' </summary>
    Private m_Phone As String
    Private m_Fax As String
    Private m_Charge_section As String
    Private m_Charge_name As String
    ''' <summary>
    ''' Stored without any address-format validation. An empty or Nothing value is accepted.
    ''' </summary>
    Private m_Email_address As String
    Private m_Remark As String
    ''' <summary>
    ''' Seq defaults to 0 and is not checked for uniqueness.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' Unset, Expire_date reads as Date.MinValue, because Date cannot be Nothing.
    ''' </summary>
    Private m_Expire_date As Date
    ''' <summary>
    ''' Base_id is an Integer, 0 until assigned, with no link check here.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState

    ''' <summary>
    ''' Leaves Strings as Nothing, Integers as 0, Dates as Date.MinValue and the enum at its 0
    ''' member.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(saler_id As Integer, saler_name As String, zipcode As String, address1 As String, address2 As String, phone As String, fax As String, charge_section As String, charge_name As String, email_address As String, remark As String, seq As Integer, expire_date As Date, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' DataObjectField(True, True) marks Saler_id as primary key and identity for binding tools.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property Saler_id As Integer
        Set(value As Integer)
            m_Saler_id = value
        End Set
        Get
            Return m_Saler_id
        End Get
    End Property

    Public Property Saler_name As String
        Set(value As String)
            m_Saler_name = value
        End Set
        Get
            Return m_Saler_name
        End Get
    End Property

    Public Property Zipcode As String
        Set(value As String)
            m_Zipcode = value
        End Set
        Get
            Return m_Zipcode
        End Get
    End Property

    Public Property Address1 As String
        Set(value As String)
            m_Address1 = value
        End Set
        Get
            Return m_Address1
        End Get
    End Property

    Public Property Address2 As String
        Set(value As String)
            m_Address2 = value
        End Set
        Get
            Return m_Address2
        End Get
    End Property

    Public Property Phone As String
        Set(value As String)
            m_Phone = value
        End Set
        Get
            Return m_Phone
        End Get
    End Property

    Public Property Fax As String
        Set(value As String)
            m_Fax = value
        End Set
        Get
            Return m_Fax
        End Get
    End Property

    Public Property Charge_section As String
        Set(value As String)
            m_Charge_section = value
        End Set
        Get
            Return m_Charge_section
        End Get
    End Property

    Public Property Charge_name As String
        Set(value As String)
            m_Charge_name = value
        End Set
        Get
            Return m_Charge_name
        End Get
    End Property

    Public Property Email_address As String
        Set(value As String)
            m_Email_address = value
        End Set
        Get
            Return m_Email_address
        End Get
    End Property

    Public Property Remark As String
        Set(value As String)
            m_Remark = value
        End Set
        Get
            Return m_Remark
        End Get
    End Property

    Public Property Seq As Integer
        Set(value As Integer)
            m_Seq = value
        End Set
        Get
            Return m_Seq
        End Get
    End Property

    Public Property Expire_date As Date
        Set(value As Date)
            m_Expire_date = value
        End Set
        Get
            Return m_Expire_date
        End Get
    End Property

    Public Property Base_id As Integer
        Set(value As Integer)
            m_Base_id = value
        End Set
        Get
            Return m_Base_id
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
    ''' Reads the field behind Saler_id, so setting Saler_id to 12 makes PrimaryID return 12.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Saler_id
        End Get
    End Property
End Class
End Namespace
