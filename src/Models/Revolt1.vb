' Holds one row of a master record made of Henkou_kbn, two code and name pairs, Revolt_kbn,
' special and other text items, Henkou_date and Haishi_date kept as text, start and end dates as
' Date values, and audit fields with a DataState marker. Three properties, Master_code1,
' Master_code2 and Start_date, carry DataObjectField primary-key marks, so the marked key spans
' all three. PrimaryID throws on every read, so callers identify rows by those three properties.
' The constructor copies its seventeen arguments through the setters.
Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
    ''' <summary>傷病コンピュータ管理Modelクラス</summary>
    <Serializable> <DataObject()> Public Class Revolt1
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>変更区分</summary>
        Private m_Henkou_kbn As String

        ''' <summary>マスターコード1</summary>
        Private m_Master_code1 As String

        ''' <summary>マスター名1</summary>
        Private m_Master_name1 As String

        ''' <summary>マスターコード2</summary>
        Private m_Master_code2 As String

        ''' <summary>マスター名2</summary>
        Private m_Master_name2 As String

        ''' <summary>柔的基本コード</summary>
        Private m_Revolt_kbn As String

        ''' <summary>特殊項目</summary>
        Private m_Special_case As String

        ''' <summary>その他項目</summary>
        Private m_Other1 As String

        ''' <summary>変更日付</summary>
        Private m_Henkou_date As String

        ''' <summary>廃止日付</summary>
        Private m_Haishi_date As String

        ''' <summary>開始日付</summary>
        Private m_Start_date As Date

        ''' <summary>終了日付</summary>
        Private m_End_date As Date

        ''' <summary>作成日時</summary>
        Private m_Create_date As Date

        ''' <summary>作成者id</summary>
        Private m_Create_user_id As Integer

        ''' <summary>更新日時</summary>
        Private m_Update_date As Date

        ''' <summary>更新者id</summary>
        Private m_Update_user_id As Integer

        ''' <summary>データの状態</summary>
        Private m_Data_state As Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>傷病コンピュータ管理Modelクラス定義</summary>
        ''' <param name="henkou_kbn">変更区分</param>
        ''' <param name="master_code1">マスターコード1</param>
        ''' <param name="master_name1">マスター名1</param>
        ''' <param name="master_code2">マスターコード2</param>
        ''' <param name="master_name2">マスター名2</param>
        ''' <param name="revolt_kbn">柔的基本コード</param>
        ''' <param name="special_case">特殊項目</param>
        ''' <param name="other1">その他項目</param>
        ''' <param name="henkou_date">変更日付</param>
        ''' <param name="haishi_date">廃止日付</param>
        ''' <param name="start_date">開始日付</param>
        ''' <param name="end_date">終了日付</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal henkou_kbn As String, _
                       ByVal master_code1 As String, _
                       ByVal master_name1 As String, _
                       ByVal master_code2 As String, _
                       ByVal master_name2 As String, _
                       ByVal revolt_kbn As String, _
                       ByVal special_case As String, _
                       ByVal other1 As String, _
                       ByVal henkou_date As String, _
                       ByVal haishi_date As String, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' VB ignores case, so each parameter shadows its property; without Me these lines
            ' would assign the parameters to themselves and leave every field at its default.
            Me.Henkou_kbn = henkou_kbn
            ' Master_code1 and Master_code2 are Strings, so padding and leading characters survive
            ' exactly as passed, and no trimming or format check happens.
            Me.Master_code1 = master_code1
            Me.Master_name1 = master_name1
            Me.Master_code2 = master_code2
            Me.Master_name2 = master_name2
            Me.Revolt_kbn = revolt_kbn
            Me.Special_case = special_case
            Me.Other1 = other1
            ' Henkou_date and Haishi_date are kept as strings, while Start_date and End_date are
            ' Date values; no parsing or conversion happens in this class, so an empty or
            ' malformed text is stored as is.
            Me.Henkou_date = henkou_date
            Me.Haishi_date = haishi_date
            ' Start_date is one of the marked key parts, so on an empty instance that is never
            ' assigned it holds Date.MinValue.
            Me.Start_date = start_date
            ' End_date is not required to be on or after Start_date.
            Me.End_date = end_date
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
#End Region

#Region "プロパティ定義"

        ''' <summary>変更区分</summary>
        Public Property Henkou_kbn As String
            Get
                Return m_Henkou_kbn
            End Get
            Set(ByVal value As String)
                m_Henkou_kbn = value
            End Set
        End Property

        ''' <summary>マスターコード1</summary>
        <DataObjectField(True, True, False)>
        Public Property Master_code1 As String
            Get
                ' The DataObjectField(True, True, False) mark appears on Master_code1,
                ' Master_code2 and Start_date, declaring each one primary key, identity and not
                ' nullable for System.ComponentModel consumers.
                Return m_Master_code1
            End Get
            Set(ByVal value As String)
                m_Master_code1 = value
            End Set
        End Property

        ''' <summary>マスター名1</summary>
        Public Property Master_name1 As String
            Get
                ' Master_name1 goes with Master_code1 only by position, and nothing checks that
                ' they match.
                Return m_Master_name1
            End Get
            Set(ByVal value As String)
                m_Master_name1 = value
            End Set
        End Property

        ''' <summary>マスターコード2</summary>
        <DataObjectField(True, True, False)>
        Public Property Master_code2 As String
            Get
                ' Master_code2 is the second key part, so changing it on an existing instance
                ' changes the row's identity as far as the key marks go.
                Return m_Master_code2
            End Get
            Set(ByVal value As String)
                m_Master_code2 = value
            End Set
        End Property

        ''' <summary>マスター名2</summary>
        Public Property Master_name2 As String
            Get
                Return m_Master_name2
            End Get
            Set(ByVal value As String)
                m_Master_name2 = value
            End Set
        End Property

        ''' <summary>柔的基本コード</summary>
        Public Property Revolt_kbn As String
            Get
                ' Revolt_kbn is a String, not an enum, so any text is accepted.
                Return m_Revolt_kbn
            End Get
            Set(ByVal value As String)
                m_Revolt_kbn = value
            End Set
        End Property

        ''' <summary>特殊項目</summary>
        Public Property Special_case As String
            Get
                Return m_Special_case
            End Get
            Set(ByVal value As String)
                m_Special_case = value
            End Set
        End Property

        ''' <summary>その他項目</summary>
        Public Property Other1 As String
            Get
                Return m_Other1
            End Get
            Set(ByVal value As String)
                m_Other1 = value
            End Set
        End Property

        ''' <summary>変更日付</summary>
        Public Property Henkou_date As String
            Get
                ' Returns the stored text unchanged, so comparing these values as dates requires
                ' parsing them first.
                Return m_Henkou_date
            End Get
            Set(ByVal value As String)
                m_Henkou_date = value
            End Set
        End Property

        ''' <summary>廃止日付</summary>
        Public Property Haishi_date As String
            Get
                Return m_Haishi_date
            End Get
            Set(ByVal value As String)
                m_Haishi_date = value
            End Set
        End Property

        ''' <summary>開始日付</summary>
        <DataObjectField(True, True, False)>
        Public Property Start_date As Date
            Get
                ' Because Start_date is a Date, it compares by full date and time; a value with a
                ' time part differs from the same day at midnight.
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                m_Start_date = value
            End Set
        End Property

        ''' <summary>終了日付</summary>
        Public Property End_date As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property

        ''' <summary>データ登録日時</summary>
        Public Property Create_date As Date
            Get
                ' The audit fields are not stamped here; an empty instance holds Date.MinValue and
                ' 0 until they are set.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        ''' <summary>データ登録者id</summary>
        Public Property Create_user_id As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>データ更新日時</summary>
        Public Property Update_date As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>データ更新者id</summary>
        Public Property Update_user_id As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>データの状態</summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                ' Data_state is only recorded; no setter in this class changes it.
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' Every read of PrimaryID throws System.Exception, so any code that reads it on a
                ' Revolt1, including through a Common.Model reference, fails at run time rather
                ' than at compile time.
                Throw New System.Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property

#End Region
    End Class
End Namespace
