' Holds one Deposit as plain in-memory state. Each private field backs exactly one read/write
' property: the getter returns the field and the setter stores the argument with no check.
' PrimaryID hands Deposit_id to the Model base class as the record key. Instances are marked
' serializable, and marked as data objects so binding tools can list them. Nothing here computes,
' validates or looks up values, so what each ID refers to depends entirely on the code that fills
' the object.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 入金 "
    ''' <summary>
    ''' Serializable makes binary serialization write every private field below, so adding, renaming
    ''' or retyping one changes the serialized shape that existing streams were written with.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Deposit
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>入金ID</summary>
        Private m_Deposit_id As Integer
        '''' <summary>入金区分</summary>
        Private m_Deposit_pay_kbn As DepositPay
        '''' <summary>患者ID</summary>
        Private m_Patient_id As Integer
        '''' <summary>会計ID</summary>
        Private m_Account_id As Integer
        '''' <summary>入金年月日</summary>
        Private m_Deposit_date As Date
        '''' <summary>入金時刻</summary>
        Private m_Deposit_time As String
        '''' <summary>入金額</summary>
        Private m_Amount_deposit As Decimal
        '''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        '''' <summary>作成日時</summary>
        Private m_Create_date As Date
        '''' <summary>作成スタッフID</summary>
        Private m_Create_user_id As Integer
        '''' <summary>更新日時</summary>
        Private m_Update_date As Date
        '''' <summary>更新スタッフID</summary>
        Private m_Update_user_id As Integer
        '''' <summary>データ状態区分</summary>
        Private m_Data_state As DataState
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Leaves every field at its type default: 0 for the IDs and Amount_deposit, Nothing for
        ''' Deposit_time, Date.MinValue for the dates, and the zero value of each enum, so a fresh
        ''' object reports key 0 until Deposit_id is set.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal deposit_id As Integer, ByVal deposit_pay_kbn As DepositPay, ByVal patient_id As Integer, ByVal account_id As Integer, ByVal deposit_date As Date, ByVal deposit_time As String, ByVal amount_deposit As Decimal, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>入金ID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Deposit_id() As Integer
            Get
                ' The DataObjectField flags above mark this as primary key, identity and
                ' non-nullable for designer tools, but they are metadata only: nothing stops code
                ' from assigning 0 or a negative number.
                Return m_Deposit_id
            End Get
            Set(ByVal Value As Integer)
                m_Deposit_id = Value
            End Set
        End Property
        '''' <summary>入金区分</summary>
        Public Property Deposit_pay_kbn() As DepositPay
            Get
                ' An unset object returns the enum's zero value whether or not DepositPay names a
                ' member for it, so code that branches on this value needs a default case.
                Return m_Deposit_pay_kbn
            End Get
            Set(ByVal Value As DepositPay)
                m_Deposit_pay_kbn = Value
            End Set
        End Property
        '''' <summary>患者ID</summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property
        '''' <summary>会計ID</summary>
        Public Property Account_id() As Integer
            Get
                Return m_Account_id
            End Get
            Set(ByVal Value As Integer)
                m_Account_id = Value
            End Set
        End Property
        '''' <summary>入金年月日</summary>
        Public Property Deposit_date() As Date
            Get
                Return m_Deposit_date
            End Get
            Set(ByVal Value As Date)
                m_Deposit_date = Value
            End Set
        End Property
        '''' <summary>入金時刻</summary>
        Public Property Deposit_time() As String
            Get
                ' Free text kept apart from the Date in Deposit_date: no parsing or format check
                ' happens here, so Nothing, an empty string or any layout is stored unchanged.
                Return m_Deposit_time
            End Get
            Set(ByVal Value As String)
                m_Deposit_time = Value
            End Set
        End Property
        '''' <summary>入金額</summary>
        Public Property Amount_deposit() As Decimal
            Get
                ' Decimal holds the amount in base ten, so a value such as 1234.5 is stored
                ' exactly; the setter accepts zero and negative amounts alike.
                Return m_Amount_deposit
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit = Value
            End Set
        End Property
        '''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        '''' <summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                ' The Create_* and Update_* audit fields are never stamped by this class, so
                ' unless the caller assigns them, the dates stay at Date.MinValue and the staff
                ' IDs at 0.
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        '''' <summary>作成スタッフID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        '''' <summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        '''' <summary>更新スタッフID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        '''' <summary>データ状態区分</summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the same field as Deposit_id, so assigning Deposit_id changes the key the
                ' Model base sees; a new object reports 0.
                Return Me.m_Deposit_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
