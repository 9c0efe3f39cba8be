' Holds one card-payment row as stored fields, each exposed through a pass-through property with
' no validation. The Account_insurance_card_id key is marked for data-binding designers and
' returned by the PrimaryID override. The Account_insurance_id field has the same name and type as
' the key of Account_insurance, but nothing in this class checks that a matching record exists.
' Nothing here adds Amount_card into any total either.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable carries all private fields through .NET serialization. DataObject exposes the class
''' to data-binding designers.
''' </summary>
<Serializable(), DataObject()> Public Class Account_insurance_card
    Inherits Model

#Region "フィールド定義"
    ''' <summary>
    ''' Backing field shared by Account_insurance_card_id and PrimaryID.
    ''' </summary>
    Private m_Account_insurance_card_id As Integer
    ''' <summary>
    ''' Holds an Account_insurance key value as a plain Integer. The default 0 is indistinguishable
    ''' from an explicitly stored 0.
    ''' </summary>
    Private m_Account_insurance_id As Integer
    Private m_Pay_date As Date
    Private m_Card_category_id As Integer
    Private m_Payment_type_id As Integer
    ''' <summary>
    ''' Decimal keeps card amounts exact. Negative values are accepted, since the setter does no
    ''' check.
    ''' </summary>
    Private m_Amount_card As Decimal
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region 'フィールド定義終わり


#Region "コンストラクタ"
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Takes one parameter per field, twelve in all, in the order the fields are declared.
    ''' </summary>
    Public Sub New(account_insurance_card_id As Integer, account_insurance_id As Integer, pay_date As Date, _
                   card_category_id As Integer, payment_type_id As Integer, amount_card As Decimal, _
                   base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, _
                   update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
    End Sub
#End Region 'コンストラクタ終わり


#Region "プロパティ"
    ''' <summary>
    ''' Primary key, identity and not nullable, as read by data-binding designers. This is metadata
    ''' only.
    ''' </summary>
    <DataObjectFieldAttribute(True, True, False)> _
    Public Property Account_insurance_card_id() As Integer
        Get
            Return m_Account_insurance_card_id
        End Get
        Set(value As Integer)
            m_Account_insurance_card_id = value
        End Set
    End Property

    Public Property Account_insurance_id() As Integer
        Get
            Return m_Account_insurance_id
        End Get
        Set(value As Integer)
            m_Account_insurance_id = value
        End Set
    End Property

    Public Property Pay_date() As Date
        Get
            Return m_Pay_date
        End Get
        Set(value As Date)
            m_Pay_date = value
        End Set
    End Property

    Public Property Card_category_id() As Integer
        Get
            Return m_Card_category_id
        End Get
        Set(value As Integer)
            m_Card_category_id = value
        End Set
    End Property

    Public Property Payment_type_id() As Integer
        Get
            Return m_Payment_type_id
        End Get
        Set(value As Integer)
            m_Payment_type_id = value
        End Set
    End Property

    Public Property Amount_card() As Decimal
        Get
            Return m_Amount_card
        End Get
        Set(value As Decimal)
            m_Amount_card = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(value As Integer)
            m_Base_id = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Follows Account_insurance_card_id. Because it is read-only, the value is changed through
    ''' that property.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Account_insurance_card_id
        End Get
    End Property
#End Region 'プロパティ終わり

End Class
End Namespace
