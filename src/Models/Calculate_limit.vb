' Holds one calculation-limit master record: each private field has a read/write property that
' only stores or returns it. Master_code, Calculate_code and Start_date carry
' DataObjectField(True, True, False), giving data-binding tools a three-part key that mixes text,
' an Integer and a Date. PrimaryID is overridden to throw on every read, so generic code that asks
' a Common.Model for PrimaryID cannot use this class. Revision and abolition dates are kept as
' text, while the start and end dates of application are typed Date values.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' 算定制限マスタ
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Calculate_limit : Inherits Common.Model

#Region " フィールド "
        ''' <summary>変更区分</summary>
        Private m_Henkou_kbn As String
        ''' <summary>親マスター</summary>
        Private m_Master_code As String
        ''' <summary>親マスター名称</summary>
        Private m_Master_name As String
        ''' <summary>制限コード</summary>
        Private m_Calculate_code As Integer
        ''' <summary>制限名称</summary>
        Private m_Calculate_name As String
        ''' <summary>制限</summary>
        Private m_Calculate_limit As Integer
        ''' <summary>特殊場合</summary>
        Private m_Special_case As String
        ''' <summary>その他</summary>
        Private m_Other1 As Integer
        ''' <summary>その他２</summary>
        Private m_Other2 As Integer
        ''' <summary>その他３</summary>
        Private m_Other3 As String
        ''' <summary>その他４</summary>
        Private m_Other4 As String
        ''' <summary>その他５</summary>
        Private m_Other5 As String
        ''' <summary>改正日</summary>
        Private m_Henkou_date As String
        ''' <summary>廃止日</summary>
        Private m_Haishi_date As String
        ''' <summary>適用開始日</summary>
        Private m_Start_date As Date
        ''' <summary>適用終了日</summary>
        Private m_End_date As Date
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者ID</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者ID</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>変更区分</summary>
        Public Property Henkou_kbn() As String
            Get
                ' The change division is a text code that is returned as stored.
                Return m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                m_Henkou_kbn = Value
            End Set
        End Property

        ''' <summary>親マスター</summary>
        <DataObjectField(True, True, False)> _
        Public Property Master_code() As String
            Get
                ' The parent master code is a key part stored as text, so a value of "001" is a
                ' different key from "1".
                Return m_Master_code
            End Get
            Set(ByVal Value As String)
                m_Master_code = Value
            End Set
        End Property

        ''' <summary>親マスター名称</summary>
        Public Property Master_name() As String
            Get
                Return m_Master_name
            End Get
            Set(ByVal Value As String)
                m_Master_name = Value
            End Set
        End Property

        ''' <summary>制限コード</summary>
        <DataObjectField(True, True, False)> _
        Public Property Calculate_code() As Integer
            Get
                ' The limit code is the Integer part of the three-part key.
                Return m_Calculate_code
            End Get
            Set(ByVal Value As Integer)
                m_Calculate_code = Value
            End Set
        End Property

        ''' <summary>制限名称</summary>
        Public Property Calculate_name() As String
            Get
                ' The limit name is not looked up from Calculate_code.
                Return m_Calculate_name
            End Get
            Set(ByVal Value As String)
                m_Calculate_name = Value
            End Set
        End Property

        ''' <summary>制限</summary>
        Public Property Calculate_limit() As Integer
            Get
                ' The limit itself is an Integer and reads as 0 on a fresh instance; no range is
                ' enforced.
                Return m_Calculate_limit
            End Get
            Set(ByVal Value As Integer)
                m_Calculate_limit = Value
            End Set
        End Property

        ''' <summary>特殊場合</summary>
        Public Property Special_case() As String
            Get
                ' The special case is free text and is not parsed.
                Return m_Special_case
            End Get
            Set(ByVal Value As String)
                m_Special_case = Value
            End Set
        End Property

        ''' <summary>その他</summary>
        Public Property Other1() As Integer
            Get
                ' Other1 and Other2 are Integers, while Other3 to Other5 are Strings, so the
                ' numbered slots are not interchangeable.
                Return m_Other1
            End Get
            Set(ByVal Value As Integer)
                m_Other1 = Value
            End Set
        End Property

        ''' <summary>その他２</summary>
        Public Property Other2() As Integer
            Get
                Return m_Other2
            End Get
            Set(ByVal Value As Integer)
                m_Other2 = Value
            End Set
        End Property

        ''' <summary>その他３</summary>
        Public Property Other3() As String
            Get
                ' Returned as stored; Nothing when unassigned.
                Return m_Other3
            End Get
            Set(ByVal Value As String)
                m_Other3 = Value
            End Set
        End Property

        ''' <summary>その他４</summary>
        Public Property Other4() As String
            Get
                Return m_Other4
            End Get
            Set(ByVal Value As String)
                m_Other4 = Value
            End Set
        End Property

        ''' <summary>その他５</summary>
        Public Property Other5() As String
            Get
                Return m_Other5
            End Get
            Set(ByVal Value As String)
                m_Other5 = Value
            End Set
        End Property

        ''' <summary>改正日</summary>
        Public Property Henkou_date() As String
            Get
                ' The revision date is text, not Date, so sorting or comparing it depends on its
                ' string format; parse it before any date arithmetic.
                Return m_Henkou_date
            End Get
            Set(ByVal Value As String)
                m_Henkou_date = Value
            End Set
        End Property

        ''' <summary>廃止日</summary>
        Public Property Haishi_date() As String
            Get
                ' The abolition date is text as well and is unrelated to End_date by any logic in
                ' this class.
                Return m_Haishi_date
            End Get
            Set(ByVal Value As String)
                m_Haishi_date = Value
            End Set
        End Property

        ''' <summary>適用開始日</summary>
        <DataObjectField(True, True, False)> _
        Public Property Start_date() As Date
            Get
                ' Start_date is a key part, and because Date is a value type an unset start equals
                ' Date.MinValue and would still form a key value.
                Return m_Start_date
            End Get
            Set(ByVal Value As Date)
                m_Start_date = Value
            End Set
        End Property

        ''' <summary>適用終了日</summary>
        Public Property End_date() As Date
            Get
                ' An unset end reads as Date.MinValue, which precedes any real start, so a range
                ' test should check for it first.
                Return m_End_date
            End Get
            Set(ByVal Value As Date)
                m_End_date = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者ID</summary>
        Public Property Create_user_id() As Integer
            Get
                ' The audit ids are plain Integers that this class never fills in itself.
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' The comment above lists new, deleted and changed as the intended states; this
                ' property only stores whichever value it is given.
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Every read throws a plain Exception whose message says the member is not valid
                ' for this class. Use Master_code, Calculate_code and Start_date together to
                ' identify a record.
                Throw New Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal henkou_kbn As String, _
                       ByVal master_code As String, _
                       ByVal master_name As String, _
                       ByVal calculate_code As Integer, _
                       ByVal calculate_name As String, _
                       ByVal calculate_limit As Integer, _
                       ByVal special_case As String, _
                       ByVal other1 As Integer, _
                       ByVal other2 As Integer, _
                       ByVal other3 As String, _
                       ByVal other4 As String, _
                       ByVal other5 As String, _
                       ByVal henkou_date As String, _
                       ByVal haishi_date As String, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

    End Class
End Namespace
