' Carries one JyukyuNoCity record as eleven private fields behind read/write properties that store
' values unchanged. The record pairs an Integer JyukyuNo with a CityName and carries Seq and
' Expire_date values, none of which is interpreted here. PrimaryID returns JyukyuNoCity_ID, and
' the class is Serializable and a DataObject like the other models.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 受給者番号表示市町村(JyukyuNoCity)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class JyukyuNoCity
        Inherits Model

#Region "フィールド"

        ''' <summary>
        ''' Named with an upper-case ID suffix, unlike the lower-case _id keys elsewhere; bind or
        ''' map it by this exact name.
        ''' </summary>
        Private m_JyukyuNoCity_ID As Integer
        ''' <summary>
        ''' An Integer, so leading zeros cannot be kept: an input of "0123" converted with CInt is
        ''' stored as 123. Option Strict requires that explicit conversion from a String.
        ''' </summary>
        Private m_JyukyuNo As Integer
        ''' <summary>
        ''' Nothing until assigned.
        ''' </summary>
        Private m_CityName As String
        ''' <summary>
        ''' Any Integer is stored; duplicates are not detected.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Starts at Date.MinValue and is never compared with the current date in this class.
        ''' </summary>
        Private m_Expire_date As Date
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal JyukyuNoCity_ID As Integer, ByVal CityName As String, ByVal JyukyuNo As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property JyukyuNoCity_ID() As Integer
            Get
                Return m_JyukyuNoCity_ID
            End Get
            Set(ByVal value As Integer)
                m_JyukyuNoCity_ID = value
            End Set
        End Property

        Public Property CityName() As String
            Get
                Return m_CityName
            End Get
            Set(ByVal value As String)
                m_CityName = value
            End Set
        End Property

        Public Property JyukyuNo() As Integer
            Get
                Return m_JyukyuNo
            End Get
            Set(ByVal value As Integer)
                m_JyukyuNo = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As Date)
                m_Expire_date = value
            End Set
        End Property


        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' Returns m_JyukyuNoCity_ID, so it changes whenever JyukyuNoCity_ID is set.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_JyukyuNoCity_ID
            End Get
        End Property
    End Class

End Namespace
