' Holds one Deposit_appropriation row as plain state. Each property is backed by a private field:
' the getter returns it and the setter stores the argument unchecked. PrimaryID returns
' Deposit_appropriation_id as the record key. The row carries both Deposit_id and Account_id, the
' same field names Deposit uses, but this class looks neither up. It also never compares
' Amount_deposit_appropriation with any deposit's amount.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 入金消込処理 "
    ''' <summary>
    ''' DataObject lets design-time data-source tools offer this class as a bindable object; it has
    ''' no effect on how instances behave at run time.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Deposit_appropriation
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>入金消込ID</summary>
        Private m_Deposit_appropriation_id As Integer
        '''' <summary>入金ID</summary>
        Private m_Deposit_id As Integer
        '''' <summary>会計ID</summary>
        Private m_Account_id As Integer
        '''' <summary>入金消込年月日</summary>
        Private m_Appropriation_date As Date
        '''' <summary>入金消込時刻</summary>
        Private m_Appropriation_time As String
        '''' <summary>入金消込額</summary>
        Private m_Amount_deposit_appropriation As Decimal
        '''' <summary>入金消込区分</summary>
        Private m_Appropriation_kbn As AppropriationKbn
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
        ''' Leaves the IDs and Amount_deposit_appropriation at 0, Appropriation_time at Nothing,
        ''' both dates at Date.MinValue, and Appropriation_kbn and Data_state at their enum zero
        ''' values.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal deposit_appropriation_id As Integer, ByVal deposit_id As Integer, ByVal account_id As Integer, ByVal appropriation_date As Date, ByVal appropriation_time As String, ByVal amount_deposit_appropriation As Decimal, ByVal appropriation_kbn As AppropriationKbn, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>入金消込ID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Deposit_appropriation_id() As Integer
            Get
                ' DataObjectField marks this as key, identity and non-nullable, but the identity
                ' flag is only metadata: no number is generated here, and a new object holds 0
                ' until one is assigned.
                Return m_Deposit_appropriation_id
            End Get
            Set(ByVal Value As Integer)
                m_Deposit_appropriation_id = Value
            End Set
        End Property
        '''' <summary>入金ID</summary>
        Public Property Deposit_id() As Integer
            Get
                Return m_Deposit_id
            End Get
            Set(ByVal Value As Integer)
                ' A plain Integer with no reference to a Deposit object, so changing it here does
                ' not affect any Deposit instance, and the reverse holds too.
                m_Deposit_id = Value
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
        '''' <summary>入金消込年月日</summary>
        Public Property Appropriation_date() As Date
            Get
                Return m_Appropriation_date
            End Get
            Set(ByVal Value As Date)
                m_Appropriation_date = Value
            End Set
        End Property
        '''' <summary>入金消込時刻</summary>
        Public Property Appropriation_time() As String
            Get
                Return m_Appropriation_time
            End Get
            Set(ByVal Value As String)
                ' Text kept beside the Date in Appropriation_date; any format, an empty string or
                ' Nothing is stored as given, and combining the two is left to readers.
                m_Appropriation_time = Value
            End Set
        End Property
        '''' <summary>入金消込額</summary>
        Public Property Amount_deposit_appropriation() As Decimal
            Get
                Return m_Amount_deposit_appropriation
            End Get
            Set(ByVal Value As Decimal)
                ' Decimal keeps base-ten amounts exact, e.g. 0.1 + 0.2 gives exactly 0.3 where
                ' Double would not; negatives are accepted, so any meaning of the sign is set by
                ' the caller.
                m_Amount_deposit_appropriation = Value
            End Set
        End Property
        '''' <summary>入金消込区分</summary>
        Public Property Appropriation_kbn() As AppropriationKbn
            Get
                Return m_Appropriation_kbn
            End Get
            Set(ByVal Value As AppropriationKbn)
                ' Stores any AppropriationKbn value, including an Integer cast to the enum that
                ' matches no declared member, because VB performs no range check on enum
                ' assignment.
                m_Appropriation_kbn = Value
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
                ' DataState is held exactly as assigned; the other setters do not touch it, so
                ' marking the object as changed is up to the caller.
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The key is the row's own ID, not Deposit_id, so several rows with the same
                ' Deposit_id still report different keys when their own IDs differ.
                Return Me.m_Deposit_appropriation_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
