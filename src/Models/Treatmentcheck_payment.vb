' Holds one payment entry: its own key, the Treatmentcheck_id it names, a payment method kind, an
' amount, payment and completion dates, a checking staff key, and base, audit and state columns.
' Each property returns or overwrites its private field directly, and PrimaryID overrides the
' Common.Model member to read the payment key. Create_date and Update_date are declared as
' DateTime while the other dates use Date. In Visual Basic both are the same System.DateTime type,
' so the values interchange without conversion.
Imports System
Imports System.ComponentModel
Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' Treatmentcheck_paymentモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Treatmentcheck_payment
    Inherits Common.Model
    ''' <summary> Treatmentcheck_payment_id </summary>
    Dim m_Treatmentcheck_payment_id As Integer
    ''' <summary> Treatmentcheck_id </summary>
    Dim m_Treatmentcheck_id As Integer
    ''' <summary> Payment_method_kbn </summary>
    Dim m_Payment_method_kbn As Integer
    ''' <summary> Payment_amount </summary>
    Dim m_Payment_amount As Decimal
    ''' <summary> Payment_date </summary>
    Dim m_Payment_date As Date
    ''' <summary> Completion_date </summary>
    Dim m_Completion_date As Date
    ''' <summary> Check_staff_id </summary>
    Dim m_Check_staff_id As Integer
    ''' <summary> Base_id </summary>
    Dim m_Base_id As Integer
    ''' <summary> Create_date </summary>
    Dim m_Create_date As DateTime
    ''' <summary> Create_user_id </summary>
    Dim m_Create_user_id As Integer
    ''' <summary> Update_date </summary>
    Dim m_Update_date As DateTime
    ''' <summary> Update_user_id </summary>
    Dim m_Update_user_id As Integer
    ''' <summary> Data_state </summary>
    Dim m_Data_state As DataState

#Region "【コンストラクタ】"
    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New( _
ByVal treatmentcheck_payment_id As Integer, _
ByVal treatmentcheck_id As Integer, _
ByVal payment_method_kbn As Integer, _
ByVal payment_amount As Decimal, _
ByVal payment_date As Date, _
ByVal completion_date As Date, _
ByVal check_staff_id As Integer, _
ByVal base_id As Integer, _
ByVal create_date As DateTime, _
ByVal create_user_id As Integer, _
ByVal update_date As DateTime, _
ByVal update_user_id As Integer, _
ByVal data_state As DataState         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Treatmentcheck_payment_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Treatmentcheck_payment_id() As Integer
        Get
            ' Marked as primary key, identity and non-nullable for data binding; 0 until assigned.
            Return m_Treatmentcheck_payment_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatmentcheck_payment_id = Value
        End Set
    End Property
    ''' <summary> Treatmentcheck_id </summary>
    Public Property Treatmentcheck_id() As Integer
        Get
            ' Parent key stored as a plain Integer and not checked against any Treatmentcheck
            ' record.
            Return m_Treatmentcheck_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatmentcheck_id = Value
        End Set
    End Property
    ''' <summary> Payment_method_kbn </summary>
    Public Property Payment_method_kbn() As Integer
        Get
            ' The method kind is an Integer, not an enum, so any number is accepted and 0 means
            ' unset.
            Return m_Payment_method_kbn
        End Get
        Set(ByVal Value As Integer)
            m_Payment_method_kbn = Value
        End Set
    End Property
    ''' <summary> Payment_amount </summary>
    Public Property Payment_amount() As Decimal
        Get
            ' Decimal keeps amounts exact in base 10. Zero, negative and very large amounts are
            ' all stored as given.
            Return m_Payment_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Payment_amount = Value
        End Set
    End Property
    ''' <summary> Payment_date </summary>
    Public Property Payment_date() As Date
        Get
            ' Reads as Date.MinValue until set.
            Return m_Payment_date
        End Get
        Set(ByVal Value As Date)
            m_Payment_date = Value
        End Set
    End Property
    ''' <summary> Completion_date </summary>
    Public Property Completion_date() As Date
        Get
            ' Separate from Payment_date; no rule keeps the completion date on or after the
            ' payment date.
            Return m_Completion_date
        End Get
        Set(ByVal Value As Date)
            m_Completion_date = Value
        End Set
    End Property
    ''' <summary> Check_staff_id </summary>
    Public Property Check_staff_id() As Integer
        Get
            ' Staff key, 0 when unset.
            Return m_Check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Check_staff_id = Value
        End Set
    End Property
    ''' <summary> Base_id </summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary> Create_date </summary>
    Public Property Create_date() As DateTime
        Get
            ' DateTime here is the same type as Date in the other models; only the keyword
            ' differs.
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary> Create_user_id </summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary> Update_date </summary>
    Public Property Update_date() As DateTime
        Get
            ' Not updated automatically; it holds the last assigned value.
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary> Update_user_id </summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary> Data_state </summary>
    Public Property Data_state() As DataState
        Get
            ' DataState enum; an unset field holds the underlying value 0.
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns the payment key, so code working through Common.Model can identify this row.
            Return m_Treatmentcheck_payment_id
        End Get
    End Property
#End Region

End Class

End Namespace
