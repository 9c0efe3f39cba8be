' Holds one row keyed by a string code. The row has a name, a grouping code and a grouping name
' stored side by side, plus the base ID, the audit columns and a DataState value. Each value lives
' in a private m_ field behind a property with no checks. No setter touches another field, so
' keeping the grouping name in step with the grouping code is up to whoever sets them. PrimaryID
' returns the constant 0 and so gives no usable key for this type.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable writes out every m_ field below, and DataObject exposes the class to
    ''' data-source designers.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Toyokeiro
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' This code property has no DataObjectField attribute, unlike the classes here whose
        ''' PrimaryID returns an ID.
        ''' </summary>
        Private m_Toyokeiro_code As String
        ''' <summary>
        ''' 投与経路区分
        ''' </summary>
        Public Property Toyokeiro_code() As String
            Get
                Return m_Toyokeiro_code
            End Get
            Set(ByVal value As String)
                m_Toyokeiro_code = value
            End Set
        End Property
        ''' <summary>
        ''' The name is stored as given, and it stays Nothing until it is set.
        ''' </summary>
        Private m_Toyokeiro_mei As String
        ''' <summary>
        ''' 投与経路名称
        ''' </summary>
        Public Property Toyokeiro_mei() As String
            Get
                Return m_Toyokeiro_mei
            End Get
            Set(ByVal value As String)
                m_Toyokeiro_mei = value
            End Set
        End Property
        ''' <summary>
        ''' The grouping code and its name are two separate fields. Setting Toyokeiro_daibunrui_code
        ''' does not update Toyokeiro_daibunrui_mei, so the two can disagree.
        ''' </summary>
        Private m_Toyokeiro_daibunrui_code As String
        ''' <summary>
        ''' 投与経路大分類
        ''' </summary>
        Public Property Toyokeiro_daibunrui_code() As String
            Get
                Return m_Toyokeiro_daibunrui_code
            End Get
            Set(ByVal value As String)
                m_Toyokeiro_daibunrui_code = value
            End Set
        End Property
        Private m_Toyokeiro_daibunrui_mei As String
        ''' <summary>
        ''' 投与経路大分類名
        ''' </summary>
        Public Property Toyokeiro_daibunrui_mei() As String
            Get
                Return m_Toyokeiro_daibunrui_mei
            End Get
            Set(ByVal value As String)
                m_Toyokeiro_daibunrui_mei = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id defaults to 0 when it is not assigned.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property
        ''' <summary>
        ''' Dates that are never set stay DateTime.MinValue.
        ''' </summary>
        Private m_Create_date As DateTime
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Private m_Update_date As DateTime
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' An unset Data_state holds the zero-valued DataState member.
        ''' </summary>
        Private m_Data_state As DataState
        ''' <summary>
        ''' データ状態区分
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' All fields keep their type defaults here, and callers assign values through the setters.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal toyokeiro_code As String,
                      ByVal toyokeiro_mei As String,
                      ByVal toyokeiro_daibunrui_code As String,
                      ByVal toyokeiro_daibunrui_mei As String,
                      ByVal base_id As Integer,
                      ByVal create_date As DateTime,
                      ByVal create_user_id As Integer,
                      ByVal update_date As DateTime,
                      ByVal update_user_id As Integer,
                      ByVal data_state As DataState)
        End Sub
        ''' <summary>
        ''' プライマリキーを取得する(クラス内で単一のキーの場合)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Every instance returns 0, whatever its code, so the base Model key cannot
                ' separate two rows of this type.
                Return 0
            End Get
        End Property
    End Class

End Namespace
