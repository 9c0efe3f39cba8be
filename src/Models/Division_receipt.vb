' Represents one line of division receipt data as a binary-serializable data object. It has
' thirty-two private fields, each behind a read/write property that stores and returns its value
' unchanged. Quantities, points and split counts are Decimal values kept independently of one
' another. Nothing here multiplies, sums or rounds them, so every derived number must be computed
' and assigned by the caller. Division_receipt_id is flagged for designers as primary key and
' identity, and it is what PrimaryID returns to the base model.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' 診療科別レセプトデータ
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Division_receipt
    Inherits FENDAZA.Common.Model

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>ID</summary>
    Private m_Division_receipt_id As Integer
    ''' <summary>診療科別合計ID</summary>
    Private m_Division_receipt_sum_id As Integer
    ''' <summary>在カウント値</summary>
    Private m_Zainum As Integer
    ''' <summary>連カウント値</summary>
    Private m_Rennum As Integer
    ''' <summary>診療科別区分</summary>
    Private m_Division_category As EnumsReceipt.divisionCategory
    ''' <summary>処方区分</summary>
    Private m_Syoho_kbn As Enums.ShohoKbn
    ''' <summary>診療科コード</summary>
    Private m_Division_code As String
    ''' <summary>名称コード</summary>
    Private m_Master_code As String
    ''' <summary>名称種別区分</summary>
    Private m_Master_kind As String
    ''' <summary>数量</summary>
    Private m_Suryo As Decimal
    ''' <summary>自動算定区分</summary>
    Private m_AUTO_KBN As String
    ''' <summary>点数識別</summary>
    Private m_Tensu_discrimination As String
    ''' <summary>単点数</summary>
    Private m_Tensu As Decimal = 0
    ''' <summary>計点数</summary>
    Private m_Amount As Decimal = 0
    ''' <summary>自由コメント</summary>
    Private m_Input_comment As String
    ''' <summary>入力1</summary>
    Private m_Input_1 As String
    ''' <summary>入力2</summary>
    Private m_Input_2 As String
    ''' <summary>入力3</summary>
    Private m_Input_3 As String
    ''' <summary>入力4</summary>
    Private m_Input_4 As String
    ''' <summary>後発品使用時コメントフラグ</summary>
    Private m_Generic_flg As Boolean
    ''' <summary>配合変化フラグ</summary>
    Private m_Mix_flg As Boolean
    ''' <summary>表示用数量</summary>
    Private m_Disp_suryo As Decimal
    ''' <summary>表示用単位コード</summary>
    Private m_Disp_unit_code As Integer
    ''' <summary>医療機関ID</summary>
    Private m_Base_id As Integer
    ''' <summary>作成日</summary>
    Private m_Create_date As DateTime
    ''' <summary>作成者ID</summary>
    Private m_Create_user_id As Integer
    ''' <summary>更新日</summary>
    Private m_Update_date As DateTime
    ''' <summary>更新者ID</summary>
    Private m_Update_user_id As Integer
    ''' <summary>データ状態</summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState
    ''' <summary>分割数1</summary>
    Private m_Bunkatsu1 As Decimal = 0
    ''' <summary>分割数2</summary>
    Private m_Bunkatsu2 As Decimal = 0
    ''' <summary>分割数3</summary>
    Private m_Bunkatsu3 As Decimal = 0
#End Region

#Region "初期化処理"
    ''' <summary>
    ''' Field initializers run after the MyBase.New call. m_Tensu, m_Amount and the three Bunkatsu
    ''' fields are set to 0 explicitly, which matches the Decimal default. A new instance therefore
    ''' has every number at 0, every string Nothing, both flags False and both dates at
    ''' DateTime.MinValue.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As EnumsReceipt.divisionCategory, ByVal syoho_kbn As Enums.ShohoKbn, ByVal division_code As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Decimal, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal _
                  , ByVal amount As Decimal, ByVal input_comment As String, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal generic_flg As Boolean, ByVal mix_flg As Boolean, ByVal disp_suryo As Decimal, ByVal disp_unit_code As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal bunkatsu1 As Decimal, ByVal bunkatsu2 As Decimal, ByVal bunkatsu3 As Decimal)
        MyBase.New()
    End Sub
#End Region

#Region "公開プロパティー"
    ''' <summary>ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
     Public Property Division_receipt_id() As Integer
        Get
            ' The DataObjectField attribute only describes this property to designers. The getter
            ' returns the value as last assigned.
            Return m_Division_receipt_id
        End Get
        Set(ByVal value As Integer)
            m_Division_receipt_id = value
        End Set
    End Property
    ''' <summary>診療科別合計ID</summary>
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return m_Division_receipt_sum_id
        End Get
        Set(ByVal value As Integer)
            ' Stored as a bare integer; nothing in this class groups or totals lines by it.
            m_Division_receipt_sum_id = value
        End Set
    End Property
    ''' <summary>在カウント値</summary>
    Public Property Zainum() As Integer
        Get
            Return m_Zainum
        End Get
        Set(ByVal value As Integer)
            ' Zainum and Rennum are plain integers with no range or relation enforced between
            ' them.
            m_Zainum = value
        End Set
    End Property
    ''' <summary>連カウント値</summary>
    Public Property Rennum() As Integer
        Get
            Return m_Rennum
        End Get
        Set(ByVal value As Integer)
            m_Rennum = value
        End Set
    End Property
    ''' <summary>診療科別区分</summary>
    Public Property Division_category() As EnumsReceipt.divisionCategory
        Get
            Return m_Division_category
        End Get
        Set(ByVal value As EnumsReceipt.divisionCategory)
            ' Any value of the enum type is stored without being compared to Syoho_kbn or
            ' Division_code.
            m_Division_category = value
        End Set
    End Property
    ''' <summary>処方区分</summary>
    Public Property Syoho_kbn() As Enums.ShohoKbn
        Get
            Return m_Syoho_kbn
        End Get
        Set(ByVal value As Enums.ShohoKbn)
            ' Stored as given; it does not change how any other field is kept.
            m_Syoho_kbn = value
        End Set
    End Property
    ''' <summary>診療科コード</summary>
    Public Property Division_code() As String
        Get
            Return m_Division_code
        End Get
        Set(ByVal value As String)
            m_Division_code = value
        End Set
    End Property
    ''' <summary>名称コード</summary>
    Public Property Master_code() As String
        Get
            Return m_Master_code
        End Get
        Set(ByVal value As String)
            ' Master_code and Master_kind are independent strings, so this class never checks that
            ' they match.
            m_Master_code = value
        End Set
    End Property
    ''' <summary>名称種別区分</summary>
    Public Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
        Set(ByVal value As String)
            m_Master_kind = value
        End Set
    End Property
    ''' <summary>数量</summary>
    Public Property Suryo() As Decimal
        Get
            Return m_Suryo
        End Get
        Set(ByVal value As Decimal)
            ' Because Suryo is Decimal, fractional quantities such as 0.5 are kept exactly.
            ' Disp_suryo is a separate field and is not derived from this one.
            m_Suryo = value
        End Set
    End Property
    ''' <summary>自動算定区分</summary>
    Public Property AUTO_KBN() As String
        Get
            Return m_AUTO_KBN
        End Get
        Set(ByVal value As String)
            ' AUTO_KBN is free text stored as given, Nothing included.
            m_AUTO_KBN = value
        End Set
    End Property
    ''' <summary>点数識別</summary>
    Public Property Tensu_discrimination() As String
        Get
            Return m_Tensu_discrimination
        End Get
        Set(ByVal value As String)
            ' Setting this does not alter Tensu or Amount.
            m_Tensu_discrimination = value
        End Set
    End Property
    ''' <summary>単点数</summary>
    Public Property Tensu() As Decimal
        Get
            Return m_Tensu
        End Get
        Set(ByVal value As Decimal)
            ' Tensu and Amount are not linked. With Suryo 3 and Tensu 10, Amount stays 0 from its
            ' initializer until a caller assigns 30 or whatever total it computes.
            m_Tensu = value
        End Set
    End Property
    ''' <summary>計点数</summary>
    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, including negatives, and it is never checked against Tensu
            ' times Suryo.
            m_Amount = value
        End Set
    End Property
    ''' <summary>自由コメント</summary>
    Public Property Input_comment() As String
        Get
            Return m_Input_comment
        End Get
        Set(ByVal value As String)
            ' Input_comment and the four Input fields are independent free-text slots, none of
            ' them trimmed or length-limited.
            m_Input_comment = value
        End Set
    End Property
    ''' <summary>入力1</summary>
    Public Property Input_1() As String
        Get
            Return m_Input_1
        End Get
        Set(ByVal value As String)
            m_Input_1 = value
        End Set
    End Property
    ''' <summary>入力2</summary>
    Public Property Input_2() As String
        Get
            Return m_Input_2
        End Get
        Set(ByVal value As String)
            m_Input_2 = value
        End Set
    End Property
    ''' <summary>入力3</summary>
    Public Property Input_3() As String
        Get
            Return m_Input_3
        End Get
        Set(ByVal value As String)
            m_Input_3 = value
        End Set
    End Property
    ''' <summary>入力4</summary>
    Public Property Input_4() As String
        Get
            Return m_Input_4
        End Get
        Set(ByVal value As String)
            ' Like the other Input fields, this accepts Nothing and empty strings unchanged.
            m_Input_4 = value
        End Set
    End Property
    ''' <summary>後発品使用時コメントフラグ</summary>
    Public Property Generic_flg() As Boolean
        Get
            Return m_Generic_flg
        End Get
        Set(ByVal value As Boolean)
            ' Generic_flg and Mix_flg are independent booleans, both False until set.
            m_Generic_flg = value
        End Set
    End Property
    ''' <summary>配合変化フラグ</summary>
    Public Property Mix_flg() As Boolean
        Get
            Return m_Mix_flg
        End Get
        Set(ByVal value As Boolean)
            m_Mix_flg = value
        End Set
    End Property
    ''' <summary>表示用数量</summary>
    Public Property Disp_suryo() As Decimal
        Get
            Return m_Disp_suryo
        End Get
        Set(ByVal value As Decimal)
            ' Disp_suryo is separate from Suryo. After setting Suryo to 2, Disp_suryo still reads
            ' 0 or its last value, so code that reads Disp_suryo needs it assigned explicitly.
            m_Disp_suryo = value
        End Set
    End Property
    ''' <summary>表示用単位コード</summary>
    Public Property Disp_unit_code() As Integer
        Get
            Return m_Disp_unit_code
        End Get
        Set(ByVal value As Integer)
            ' A bare integer code with no lookup or range check.
            m_Disp_unit_code = value
        End Set
    End Property
    ''' <summary>医療機関ID</summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            ' No range check applies to this integer.
            m_Base_id = value
        End Set
    End Property
    ''' <summary>作成日</summary>
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property
    ''' <summary>作成者ID</summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property
    ''' <summary>更新日</summary>
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            ' Update_date and Update_user_id are set independently; neither setter touches the
            ' create fields.
            m_Update_date = value
        End Set
    End Property
    ''' <summary>更新者ID</summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property
    ''' <summary>データ状態</summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            ' The enum value is stored without checking it against the defined members.
            m_Data_state = value
        End Set
    End Property
    ''' <summary>分割数1</summary>
    Public Property Bunkatsu1() As Decimal
        Get
            Return m_Bunkatsu1
        End Get
        Set(ByVal value As Decimal)
            ' Bunkatsu1 to Bunkatsu3 start at 0 through their initializers. The setters accept any
            ' Decimal, and nothing checks that the three add up to Suryo or Amount.
            m_Bunkatsu1 = value
        End Set
    End Property
    ''' <summary>分割数2</summary>
    Public Property Bunkatsu2() As Decimal
        Get
            Return m_Bunkatsu2
        End Get
        Set(ByVal value As Decimal)
            m_Bunkatsu2 = value
        End Set
    End Property
    ''' <summary>分割数3</summary>
    Public Property Bunkatsu3() As Decimal
        Get
            Return m_Bunkatsu3
        End Get
        Set(ByVal value As Decimal)
            ' Same rule as the other split fields: the value is stored as given, independently of
            ' them.
            m_Bunkatsu3 = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reads the same field as Division_receipt_id, so the key seen by the base model
            ' changes only through that property.
            Return m_Division_receipt_id
        End Get
    End Property
#End Region
End Class

End Namespace
