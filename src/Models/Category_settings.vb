' Holds one Category_settings record, which pairs a Staff_id with a Medical_record_category_id
' under a Base_id. Each property stores its value directly in a private field with no checks.
' PrimaryID returns Category_settings_id. Data_state is set by the caller, since no setter here
' changes it.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field below, and DataObject marks the class for design-time data
    ''' binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Category_settings
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Category_settings_id starts at 0, which is what PrimaryID reports until it is set.
        ''' </summary>
        Private m_Category_settings_id As Integer
        ''' <summary>
        ''' Staff_id and Medical_record_category_id are stored independently. Nothing here stops two
        ''' objects from holding the same pair.
        ''' </summary>
        Private m_Staff_id As Integer
        Private m_Medical_record_category_id As Integer
        ''' <summary>
        ''' Base_id defaults to 0 until assigned.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date '作成年月日
        Private m_Create_user_id As Integer '作成ユーザー
        Private m_Update_date As Date '更新年月日
        Private m_Update_user_id As Integer '更新ユーザー
        ''' <summary>
        ''' Starts at the enum's zero member until a caller sets it.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves all ids at 0, so the object links nothing until its properties are set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal category_settings_id As Integer, ByVal staff_id As Integer, ByVal medical_record_category_id As Integer, _
                    ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' 記録種類別表示項目設定ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Category_settings_id() As Integer
            Get
                Return Me.m_Category_settings_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The DataObjectField attribute describes this as the
                ' primary-key identity column but enforces nothing.
                Me.m_Category_settings_id = Value
            End Set
        End Property


        ''' <summary>
        ''' スタッフID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Staff_id() As Integer
            Get
                Return Me.m_Staff_id
            End Get
            Set(ByVal Value As Integer)
                ' A staff id of 0 or a negative number is stored as given.
                Me.m_Staff_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 記録カテゴリーID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Medical_record_category_id() As Integer
            Get
                Return Me.m_Medical_record_category_id
            End Get
            Set(ByVal Value As Integer)
                ' Changing the category does not touch Staff_id; the two values change separately.
                Me.m_Medical_record_category_id = Value
            End Set
        End Property


        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                ' Base_id is stored without a check.
                Me.m_Base_id = Value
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
                ' The state changes only when this setter is called, never as a side effect of the
                ' id setters.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' プライマリID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the same field as Category_settings_id, so the two never disagree.
                Return Me.m_Category_settings_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
