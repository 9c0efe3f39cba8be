' Holds one deposit's figures side by side as plain state: Amount_deposit,
' Amount_deposit_appropriation and Amount_deposit_balance, plus the Deposit_id, patient, account
' and date fields. PrimaryID returns Deposit_id. Unlike Deposit, it has no time, Base_id, audit or
' Data_state fields. The three amounts are independent: the class never derives one from the
' others and reports whatever was assigned to each.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 入金残高 "
    <Serializable()> _
    <DataObject()> _
    Public Class Deposit_balance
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
        '''' <summary>入金額</summary>
        Private m_Amount_deposit As Decimal
        '''' <summary>入金消込額</summary>
        Private m_Amount_deposit_appropriation As Decimal
        '''' <summary>入金残額</summary>
        Private m_Amount_deposit_balance As Decimal
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Every amount starts at 0 and Deposit_date at Date.MinValue, so an unfilled object shows
        ''' zero for all three amounts.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal deposit_id As Integer, ByVal deposit_pay_kbn As DepositPay, ByVal patient_id As Integer, ByVal account_id As Integer, ByVal deposit_date As Date, ByVal amount_deposit As Decimal, ByVal amount_deposit_appropriation As Decimal, ByVal amount_deposit_balance As Decimal)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>入金ID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Deposit_id() As Integer
            Get
                ' DataObjectField marks Deposit_id as key and identity, yet here it is set by the
                ' caller like any other field.
                Return m_Deposit_id
            End Get
            Set(ByVal Value As Integer)
                m_Deposit_id = Value
            End Set
        End Property
        '''' <summary>入金区分</summary>
        Public Property Deposit_pay_kbn() As DepositPay
            Get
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
        '''' <summary>入金額</summary>
        Public Property Amount_deposit() As Decimal
            Get
                Return m_Amount_deposit
            End Get
            Set(ByVal Value As Decimal)
                ' Stores any Decimal, including negatives, without rounding, and Decimal keeps the
                ' scale it was given, so 100.50 stays 100.50 rather than becoming 100.5.
                m_Amount_deposit = Value
            End Set
        End Property
        '''' <summary>入金消込額</summary>
        Public Property Amount_deposit_appropriation() As Decimal
            Get
                Return m_Amount_deposit_appropriation
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit_appropriation = Value
            End Set
        End Property
        '''' <summary>入金残額</summary>
        Public Property Amount_deposit_balance() As Decimal
            Get
                ' Not computed: even with Amount_deposit at 10000 and Amount_deposit_appropriation
                ' at 3000, this returns 0 until a value is assigned to it explicitly.
                Return m_Amount_deposit_balance
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit_balance = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Deposit also returns Deposit_id from its PrimaryID, so a Deposit_balance and a
                ' Deposit with the same Deposit_id report the same key; code that mixes both types
                ' in one keyed collection must also compare types.
                Return Me.m_Deposit_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
