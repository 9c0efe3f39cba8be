' Holds one course row as a serializable, data-bindable object. It carries patient, accounting
' unit and treatment ids, amounts, counts, contract, start and expire dates, two flags, remarks,
' discount details and audit fields. Each private field is exposed through a get/set property that
' reads or writes only that field, with no validation, defaulting or computation between them.
' Course_id is marked as the identity primary key for data-source tools. The inherited PrimaryID
' override returns that same id, so the two agree.
Option Strict On

Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Course
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Course

        Inherits Common.Model

#Region "Private Members"

        ''' <summary>
        ''' Backs both Course_id and PrimaryID.
        ''' </summary>
        Private m_Course_id As Integer
        ''' <summary>
        ''' Patient, accounting unit and treatment ids are plain Integers with no existence check,
        ''' and are 0 when unset.
        ''' </summary>
        Private m_Patient_id As Integer
        Private m_Accounting_unit_id As Integer
        Private m_Treatment_id As Integer
        ''' <summary>
        ''' Decimal keeps money values exact: 1000.10 minus 0.10 is exactly 1000.00, which Double
        ''' does not guarantee.
        ''' </summary>
        Private m_Amount As Decimal
        ''' <summary>
        ''' Counts are Decimal, so fractional values such as 2.5 are stored as given; nothing
        ''' compares Contract_count with All_count.
        ''' </summary>
        Private m_Contract_count As Decimal
        Private m_All_count As Decimal
        ''' <summary>
        ''' No order is enforced between the contract, start and expire dates. An Expire_date before
        ''' Start_date is stored as given, and unset dates read as Date.MinValue.
        ''' </summary>
        Private m_Contract_date As Date
        Private m_Start_date As Date
        Private m_Expire_date As Date
        ''' <summary>
        ''' Both flags default to False, and setting Cancel_flag changes no other field.
        ''' </summary>
        Private m_Tempreg_flag As Boolean
        Private m_Cancel_flag As Boolean
        ''' <summary>
        ''' A String reference that is Nothing until assigned, so callers need to test for Nothing
        ''' before using its length.
        ''' </summary>
        Private m_Remarks As String
        ''' <summary>
        ''' The discount fields are stored independently of Amount. Setting Amount_before to 1000
        ''' and Discount_rate to 0.1 leaves Amount and Discount_amount unchanged, so any relation
        ''' among them is up to the caller.
        ''' </summary>
        Private m_Amount_before As Decimal
        Private m_Discount_rate As Decimal
        Private m_Discount_amount As Decimal
        ''' <summary>
        ''' Is 0 until a discount id is assigned.
        ''' </summary>
        Private m_Discount_id As Integer
        Private m_Base_id As Integer
        ''' <summary>
        ''' The audit dates and user ids are never stamped here; the caller sets them.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The parameterless constructor is used when data-source controls or serializers create an
        ''' empty course before setting its properties.
        ''' </summary>
        Public Sub New()
        MyBase.New()
        End Sub

    Public Sub New(ByVal course_id As Integer, ByVal patient_id As Integer, ByVal accounting_unit_id As Integer, ByVal treatment_id As Integer, ByVal amount As Decimal, ByVal contract_count As Decimal, ByVal all_count As Decimal, ByVal contract_date As Date, ByVal start_date As Date, ByVal expire_date As Date, ByVal tempreg_flag As Boolean, ByVal cancel_flag As Boolean, ByVal remarks As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal discount_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Primary key, identity and not nullable metadata for DataObject-aware designers; the setter
    ''' still accepts any Integer.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Course_id() As Integer
        Get
            Return m_Course_id
        End Get
        Set(ByVal Value As Integer)
            m_Course_id = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal Value As Integer)
            m_Accounting_unit_id = Value
        End Set
    End Property

    Public Property Treatment_id() As Integer
        Get
            Return m_Treatment_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_id = Value
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal Value As Decimal)
            m_Amount = Value
        End Set
    End Property

    Public Property Contract_count() As Decimal
        Get
            Return m_Contract_count
        End Get
        Set(ByVal Value As Decimal)
            m_Contract_count = Value
        End Set
    End Property

    Public Property All_count() As Decimal
        Get
            Return m_All_count
        End Get
        Set(ByVal Value As Decimal)
            m_All_count = Value
        End Set
    End Property

    Public Property Contract_date() As Date
        Get
            Return m_Contract_date
        End Get
        Set(ByVal Value As Date)
            m_Contract_date = Value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            Return m_Start_date
        End Get
        Set(ByVal Value As Date)
            m_Start_date = Value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal Value As Date)
            m_Expire_date = Value
        End Set
    End Property

    Public Property Tempreg_flag() As Boolean
        Get
            Return m_Tempreg_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Tempreg_flag = Value
        End Set
    End Property

    Public Property Cancel_flag() As Boolean
        Get
            Return m_Cancel_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Cancel_flag = Value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property

    Public Property Amount_before() As Decimal
        Get
            Return m_Amount_before
        End Get
        Set(ByVal Value As Decimal)
            m_Amount_before = Value
        End Set
    End Property

    Public Property Discount_rate() As Decimal
        Get
            Return m_Discount_rate
        End Get
        Set(ByVal Value As Decimal)
            m_Discount_rate = Value
        End Set
    End Property

    Public Property Discount_amount() As Decimal
        Get
            Return m_Discount_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Discount_amount = Value
        End Set
    End Property

    Public Property Discount_id() As Integer
        Get
            Return m_Discount_id
        End Get
        Set(ByVal Value As Integer)
            m_Discount_id = Value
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

    ''' <summary>
    ''' An enum value returned as last set; nothing here changes it when other properties are
    ''' assigned.
    ''' </summary>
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
    ''' Reads m_Course_id on every call, so after Course_id = 42 PrimaryID returns 42, and a later
    ''' Course_id = 43 makes it return 43.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Course_id
        End Get
    End Property

#End Region

  End Class

End Namespace
