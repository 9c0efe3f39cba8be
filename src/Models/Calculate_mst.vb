' Holds one Calculate_mst record as a serializable data object whose properties pass values
' straight to and from private fields. Two properties, Calculate_id and Start_date, carry the key
' attribute, so a record is identified by the pair. PrimaryID therefore returns nothing and throws
' on every read, which means callers must read both key properties instead. Data_state is managed
' by the caller, since no setter here changes it.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers all private fields, including the Decimal values, so they round-trip
    ''' without loss. DataObject marks the class for design-time data binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Calculate_mst
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Henkou_kbn starts as Nothing and is stored as given.
        ''' </summary>
        Private m_Henkou_kbn As String
        ''' <summary>
        ''' Calculate_id starts at 0. It is half of the two-part key, with Start_date as the other
        ''' half.
        ''' </summary>
        Private m_Calculate_id As Integer
        ''' <summary>
        ''' Low_count and High_count are Decimal, so a bound such as 0.5 is kept exactly. Nothing
        ''' here requires Low_count to be at most High_count.
        ''' </summary>
        Private m_Low_count As Decimal
        Private m_High_count As Decimal
        ''' <summary>
        ''' Houkatu_kbn is free text with no list of allowed values enforced here.
        ''' </summary>
        Private m_Houkatu_kbn As String
        ''' <summary>
        ''' Tensu is a Decimal. Under Option Strict, a Double must be converted explicitly before it
        ''' can be stored here.
        ''' </summary>
        Private m_Tensu As Decimal
        ''' <summary>
        ''' Start_date defaults to the earliest Date value. Because it is part of the key, an unset
        ''' Start_date still combines with Calculate_id into a key using that default.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' Base_id starts at 0 until set.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date '作成年月日
        Private m_Create_user_id As Integer '作成ユーザー
        Private m_Update_date As Date '更新年月日
        Private m_Update_user_id As Integer '更新ユーザー
        ''' <summary>
        ''' Starts at the enum's zero member until the caller sets it.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves every field at its default, including both key parts, so the caller has to set
        ''' Calculate_id and Start_date before the object identifies any record.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal henkou_kbn As String, ByVal calculate_id As Integer, ByVal low_count As Decimal, ByVal high_count As Decimal, _
                    ByVal houkatu_kbn As String, ByVal tensu As Decimal, ByVal start_date As Date, ByVal end_date As Date, _
                    ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"

        ''' <summary>
        ''' 変更区分
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Henkou_kbn() As String
            Get
                Return Me.m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Henkou_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 計算対象ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Calculate_id() As Integer
            Get
                ' Returns 0 until the key part is assigned.
                Return Me.m_Calculate_id
            End Get
            Set(ByVal Value As Integer)
                ' Setting Calculate_id alone does not identify a record, because Start_date is
                ' also marked as a key field.
                Me.m_Calculate_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 検査結果下限値
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Low_count() As Decimal
            Get
                Return Me.m_Low_count
            End Get
            Set(ByVal Value As Decimal)
                ' Stored as given; a value above High_count is accepted.
                Me.m_Low_count = Value
            End Set
        End Property

        ''' <summary>
        ''' 検査結果上限値
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property High_count() As Decimal
            Get
                Return Me.m_High_count
            End Get
            Set(ByVal Value As Decimal)
                ' Stored as given; a negative value or one below Low_count is accepted.
                Me.m_High_count = Value
            End Set
        End Property

        ''' <summary>
        ''' 包括対象区分
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Houkatu_kbn() As String
            Get
                Return Me.m_Houkatu_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Houkatu_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 点数
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Tensu() As Decimal
            Get
                Return Me.m_Tensu
            End Get
            Set(ByVal Value As Decimal)
                ' The Decimal value is stored exactly, with no rounding.
                Me.m_Tensu = Value
            End Set
        End Property

        ''' <summary>
        ''' 期間開始
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Start_date() As Date
            Get
                ' Returns the earliest Date value if the key part was never set.
                Return Me.m_Start_date
            End Get
            Set(ByVal Value As Date)
                ' Changing Start_date changes the object's two-part key, just as changing
                ' Calculate_id does.
                Me.m_Start_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 期間終了
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property End_date() As Date
            Get
                Return Me.m_End_date
            End Get
            Set(ByVal Value As Date)
                ' No check keeps End_date at or after Start_date.
                Me.m_End_date = Value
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
                ' The state is only what a caller last stored. Editing Low_count, High_count or
                ' Tensu does not change it.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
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
                ' Every read throws a general Exception, so any caller that reads PrimaryID on a
                ' Calculate_mst fails at that point. The message says the member is not valid for
                ' this class, and the record has to be identified by Calculate_id together with
                ' Start_date.
                Throw New Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property

#End Region

#Region "メソッド"

#End Region

#Region "イベント"
#End Region

    End Class

End Namespace
