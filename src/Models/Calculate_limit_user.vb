' Holds one Calculate_limit_user record as a plain serializable data object. Every property reads
' and writes its own private field directly, with no validation, conversion or side effects.
' Callers fill the properties, mark the record's state through Data_state, and identify it through
' PrimaryID, which returns the same field as Calculate_limit_user_id. Option Strict On means each
' value must be assigned with its declared type or an explicit conversion. For example, a Date
' cannot be stored into Henkou_date, which is a String.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable lets the whole object, private fields included, be serialized. DataObject marks
    ''' the class for design-time data binding. Inheriting the shared Model base class supplies the
    ''' PrimaryID member overridden below.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Calculate_limit_user
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' An Integer field starts at 0 until set, so a freshly built object reports a PrimaryID of
        ''' 0 before its key is assigned.
        ''' </summary>
        Private m_Calculate_limit_user_id As Integer
        ''' <summary>
        ''' String fields start as Nothing until assigned, so code that reads Henkou_kbn,
        ''' Master_code or the other text properties on a new object must allow for Nothing.
        ''' </summary>
        Private m_Henkou_kbn As String
        Private m_Master_code As String
        Private m_Master_name As String
        ''' <summary>
        ''' Calculate_code is an Integer while Master_code is a String. Under Option Strict the two
        ''' codes cannot be compared or swapped without an explicit conversion.
        ''' </summary>
        Private m_Calculate_code As Integer
        Private m_Calculate_name As String
        ''' <summary>
        ''' Nothing here bounds Calculate_limit. Zero and negative numbers are stored exactly as
        ''' given.
        ''' </summary>
        Private m_Calculate_limit As Integer
        Private m_Special_case As String
        ''' <summary>
        ''' Other1 and Other2 are Integers and Other3 to Other5 are Strings, so the five extra slots
        ''' are not interchangeable when values are moved between them.
        ''' </summary>
        Private m_Other1 As Integer
        Private m_Other2 As Integer
        Private m_Other3 As String
        Private m_Other4 As String
        Private m_Other5 As String
        ''' <summary>
        ''' Henkou_date and Haishi_date are Strings, unlike Start_date and End_date, which are
        ''' Dates. They are kept exactly as given, with no parsing or format check.
        ''' </summary>
        Private m_Henkou_date As String
        Private m_Haishi_date As String
        ''' <summary>
        ''' Date fields default to the earliest Date value, midnight on 1 January of year 1, until
        ''' set. No check keeps Start_date at or before End_date.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' The create and update fields are ordinary values written by whoever fills the object; no
        ''' member of this class stamps them automatically.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Starts at the enum's zero member until a caller sets it. No other property setter here
        ''' touches this field.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves every field at its type's default, so a caller using this constructor has to set
        ''' each property afterward to give the object content.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal calculate_limit_user_id As Integer, ByVal henkou_kbn As String, ByVal master_code As String, ByVal master_name As String, ByVal calculate_code As Integer, _
                    ByVal calculate_name As String, ByVal calculate_limit As Integer, ByVal special_case As String, ByVal other1 As Integer, ByVal other2 As Integer, _
                    ByVal other3 As String, ByVal other4 As String, ByVal other5 As String, ByVal henkou_date As String, ByVal haishi_date As String, _
                    ByVal start_date As Date, ByVal end_date As Date, ByVal create_date As Date, ByVal create_user_id As Integer, _
                    ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' 調整限度ユーザーID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Calculate_limit_user_id() As Integer
            Get
                ' The key getter and PrimaryID both read this one field, so the two always return
                ' the same number.
                Return Me.m_Calculate_limit_user_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted, including 0 and negatives. The DataObjectField
                ' attribute marks this property as a primary-key identity column that is not
                ' nullable, but it only describes the property to binding tools and enforces
                ' nothing at run time.
                Me.m_Calculate_limit_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 変更区分
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Henkou_kbn() As String
            Get
                ' Returns Nothing if the value was never assigned.
                Return Me.m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Henkou_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' マスターコード
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Master_code() As String
            Get
                Return Me.m_Master_code
            End Get
            Set(ByVal Value As String)
                ' The text is stored as given; no trimming, length limit or check against
                ' Master_name is applied.
                Me.m_Master_code = Value
            End Set
        End Property

        ''' <summary>
        ''' マスター名
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Master_name() As String
            Get
                Return Me.m_Master_name
            End Get
            Set(ByVal Value As String)
                Me.m_Master_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 計算対象コード
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Calculate_code() As Integer
            Get
                ' Returns 0 until a code is assigned, which cannot be told apart from a code that
                ' really is 0.
                Return Me.m_Calculate_code
            End Get
            Set(ByVal Value As Integer)
                Me.m_Calculate_code = Value
            End Set
        End Property

        ''' <summary>
        ''' 計算対象名称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Calculate_name() As String
            Get
                Return Me.m_Calculate_name
            End Get
            Set(ByVal Value As String)
                Me.m_Calculate_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 計算限度
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Calculate_limit() As Integer
            Get
                ' Returns the stored number unchanged; nothing here compares it with a count or
                ' applies it.
                Return Me.m_Calculate_limit
            End Get
            Set(ByVal Value As Integer)
                Me.m_Calculate_limit = Value
            End Set
        End Property

        ''' <summary>
        ''' 特例区分
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Special_case() As String
            Get
                Return Me.m_Special_case
            End Get
            Set(ByVal Value As String)
                ' Special_case is kept as free text; any set of allowed values is up to the code
                ' that reads it.
                Me.m_Special_case = Value
            End Set
        End Property

        ''' <summary>
        ''' その他1
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Other1() As Integer
            Get
                Return Me.m_Other1
            End Get
            Set(ByVal Value As Integer)
                ' Other1 accepts any Integer without interpretation, and the same holds for
                ' Other2.
                Me.m_Other1 = Value
            End Set
        End Property

        ''' <summary>
        ''' その他2
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Other2() As Integer
            Get
                Return Me.m_Other2
            End Get
            Set(ByVal Value As Integer)
                Me.m_Other2 = Value
            End Set
        End Property

        ''' <summary>
        ''' その他3
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Other3() As String
            Get
                Return Me.m_Other3
            End Get
            Set(ByVal Value As String)
                ' Other3 to Other5 store any string, Nothing included, without interpretation.
                Me.m_Other3 = Value
            End Set
        End Property

        ''' <summary>
        ''' その他4
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Other4() As String
            Get
                Return Me.m_Other4
            End Get
            Set(ByVal Value As String)
                Me.m_Other4 = Value
            End Set
        End Property

        ''' <summary>
        ''' その他5
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Other5() As String
            Get
                Return Me.m_Other5
            End Get
            Set(ByVal Value As String)
                Me.m_Other5 = Value
            End Set
        End Property

        ''' <summary>
        ''' 変更日コード
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Henkou_date() As String
            Get
                Return Me.m_Henkou_date
            End Get
            Set(ByVal Value As String)
                ' The string is stored without being parsed, so a value that is not a valid date
                ' is kept as it is.
                Me.m_Henkou_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 廃止日コード
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Haishi_date() As String
            Get
                Return Me.m_Haishi_date
            End Get
            Set(ByVal Value As String)
                ' Like Henkou_date, Haishi_date is stored as raw text.
                Me.m_Haishi_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 適用開始年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Start_date() As Date
            Get
                Return Me.m_Start_date
            End Get
            Set(ByVal Value As Date)
                ' Storing a Start_date later than End_date is allowed; nothing here compares the
                ' two.
                Me.m_Start_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 適用終了年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property End_date() As Date
            Get
                Return Me.m_End_date
            End Get
            Set(ByVal Value As Date)
                ' Reads back the earliest Date value if End_date was never set.
                Me.m_End_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 作成年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' Create_date and Create_user_id stay exactly as assigned; assigning them again
                ' simply overwrites them.
                Me.m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 作成ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                ' Update_date is overwritten on each assignment, and only the last value is kept.
                Me.m_Update_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property


        ''' <summary>
        ''' データ状態
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>取得してきたデータの状態をしめす、変更し適応する場合はこのステータスをNEWからUPDATEへ</remarks>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Reading the state never changes it. Because no other setter in this class
                ' updates m_Data_state, editing any property leaves the state unchanged until the
                ' caller moves it as the remarks describe.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' Any member of the DataState enum is stored without a transition check, so a move
                ' back to an earlier state is also accepted.
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' プライマリID（パラメータが１つの場合）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' PrimaryID is read-only and mirrors Calculate_limit_user_id. To change the
                ' identity, set that property; this value follows at once.
                Return Me.m_Calculate_limit_user_id
            End Get
        End Property

#End Region

#Region "メソッド"

#End Region


#Region "イベント"
#End Region


    End Class

End Namespace
