' Holds one accounting unit record as a plain property bag: each public property reads and writes
' its own private backing field with no checks, conversion or side effects. An instance gets its
' values by assigning the property setters one at a time. The key lives in m_Accounting_unit_id,
' which both Accounting_unit_id and the overridden PrimaryID return, so the two never disagree.
' The class inherits Common.Model and carries the Serializable and DataObject attributes, so it
' can be serialized and offered to data-bound components.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models


#Region "経理単位"
    ''' <summary>
    ''' 経理単位のデータモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Accounting_unit : Inherits Common.Model

        ''' <summary>
        ''' Declared explicitly because the class also has a parameterized constructor, and Visual
        ''' Basic supplies no implicit parameterless constructor once any constructor is written;
        ''' code such as New Accounting_unit() relies on this one existing.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' The parameter order matches the order of the properties declared below, from the key
        ''' through Data_state, so a new column added later keeps both lists in step.
        ''' </summary>
        Public Sub New(ByVal accounting_unit_id As Integer, _
                            ByVal accounting_unit_name As String, _
                            ByVal representative_position As String, _
                            ByVal representative_name As String, _
                            ByVal zipcode As String, _
                            ByVal address1 As String, _
                            ByVal address2 As String, _
                            ByVal phone As String, _
                            ByVal bank_name As String, _
                            ByVal branch_name As String, _
                            ByVal account_kbn As Common.Enums.AccountKbn, _
                            ByVal account_number As String, _
                            ByVal account_name As String, _
                            ByVal seq As Integer, _
                            ByVal expire_date As Date, _
                            ByVal short_name As String, _
                            ByVal medical_no_header As String, _
                            ByVal sales_target As Decimal, _
                            ByVal base_id As Integer, _
                            ByVal create_date As Date, _
                            ByVal create_user_id As Integer, _
                            ByVal update_date As Date, _
                            ByVal update_user_id As Integer, _
                            ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Backing field for the key; as an Integer it starts at 0 on a new instance, so PrimaryID
        ''' also reports 0 until a value is assigned.
        ''' </summary>
        Private m_Accounting_unit_id As Integer
        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property as primary key, identity and not
        ''' nullable for components that read the metadata; the attribute itself neither generates
        ''' nor enforces any value.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Accounting_unit_id() As Integer
            Get
                Return m_Accounting_unit_id
            End Get
            Set(ByVal value As Integer)
                m_Accounting_unit_id = value
            End Set
        End Property

        ''' <summary>
        ''' String fields in this class start as Nothing, and each setter stores what it receives
        ''' unchanged, whether that is Nothing or text of any length.
        ''' </summary>
        Private m_Accounting_unit_name As String
        Public Property Accounting_unit_name() As String
            Get
                Return m_Accounting_unit_name
            End Get
            Set(ByVal value As String)
                m_Accounting_unit_name = value
            End Set
        End Property

        Private m_Representative_position As String
        Public Property Representative_position() As String
            Get
                Return m_Representative_position
            End Get
            Set(ByVal value As String)
                m_Representative_position = value
            End Set
        End Property

        Private m_Representative_name As String
        Public Property Representative_name() As String
            Get
                Return m_Representative_name
            End Get
            Set(ByVal value As String)
                m_Representative_name = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so leading zeros and separators survive as entered; no format check is
        ''' made here.
        ''' </summary>
        Private m_Zipcode As String
        Public Property Zipcode() As String
            Get
                Return m_Zipcode
            End Get
            Set(ByVal value As String)
                m_Zipcode = value
            End Set
        End Property

        Private m_Address1 As String
        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                m_Address1 = value
            End Set
        End Property

        Private m_Address2 As String
        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                m_Address2 = value
            End Set
        End Property

        Private m_Phone As String
        Public Property Phone() As String
            Get
                Return m_Phone
            End Get
            Set(ByVal value As String)
                m_Phone = value
            End Set
        End Property

        Private m_Bank_name As String
        Public Property Bank_name() As String
            Get
                Return m_Bank_name
            End Get
            Set(ByVal value As String)
                m_Bank_name = value
            End Set
        End Property

        Private m_Branch_name As String
        Public Property Branch_name() As String
            Get
                Return m_Branch_name
            End Get
            Set(ByVal value As String)
                m_Branch_name = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the enum value as given; a new instance starts at the enum's underlying zero
        ''' value, and the setter does not check that an assigned value is a defined member.
        ''' </summary>
        Private m_Account_kbn As Common.Enums.AccountKbn
        Public Property Account_kbn() As Common.Enums.AccountKbn
            Get
                Return m_Account_kbn
            End Get
            Set(ByVal value As Common.Enums.AccountKbn)
                m_Account_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' Account number is text rather than a number, so leading zeros are kept and no digit
        ''' check is applied.
        ''' </summary>
        Private m_Account_number As String
        Public Property Account_number() As String
            Get
                Return m_Account_number
            End Get
            Set(ByVal value As String)
                m_Account_number = value
            End Set
        End Property

        Private m_Account_name As String
        Public Property Account_name() As String
            Get
                Return m_Account_name
            End Get
            Set(ByVal value As String)
                m_Account_name = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer with no range or uniqueness check; negative values and equal values on
        ''' several instances are all accepted.
        ''' </summary>
        Private m_Seq As Integer
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type and cannot hold Nothing, so a never-set date reads back as
        ''' Date.MinValue; callers that need an unset state must treat that value as such.
        ''' </summary>
        Private m_Expire_date As Date
        Public Property Expire_date() As Date
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As Date)
                m_Expire_date = value
            End Set
        End Property

        Private m_Short_name As String
        Public Property Short_name() As String
            Get
                Return m_Short_name
            End Get
            Set(ByVal value As String)
                m_Short_name = value
            End Set
        End Property

        Private m_Medical_no_header As String
        Public Property Medical_no_header() As String
            Get
                Return m_Medical_no_header
            End Get
            Set(ByVal value As String)
                m_Medical_no_header = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal stores the figure without binary rounding, so for example 0.1 plus 0.2 gives
        ''' exactly 0.3; no sign or range check is applied.
        ''' </summary>
        Private m_Sales_target As Decimal
        Public Property Sales_target() As Decimal
            Get
                Return m_Sales_target
            End Get
            Set(ByVal value As Decimal)
                m_Sales_target = value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' Audit fields hold only what the caller assigns; nothing in this class stamps the current
        ''' time or user when another property changes.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Data_state touches no other field, and no other setter updates it, so callers
        ''' must keep it in step with their edits themselves.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides the Common.Model member so code typed as Model can read this record's key
        ''' without knowing the concrete class; it returns the same field as Accounting_unit_id,
        ''' e.g. after Accounting_unit_id = 12 it returns 12.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Accounting_unit_id
            End Get
        End Property

    End Class
#End Region

End Namespace
