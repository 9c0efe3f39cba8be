' Carries one KinkiReceLink record as ten private fields: four String Wrd_ values plus the usual
' base and audit fields, each behind a pass-through read/write property. No property carries a
' DataObjectField attribute and no field is an Integer key, and PrimaryID returns 0 for every
' instance. Anything that needs to tell two records apart has to compare the string fields itself.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 近畿関連機能(KinkiReceLink)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class KinkiReceLink
        Inherits Model

#Region "フィールド"

        ''' <summary>
        ''' All four Wrd_ fields are Strings that start as Nothing and are stored exactly as
        ''' assigned, with no trimming or format check.
        ''' </summary>
        Private m_Wrd_wrd_code As String
        Private m_Wrd_name As String
        Private m_Wrd_rece_code As String
        Private m_Wrd_rece_matching As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region
#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default, so all four codes are Nothing.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal wrd_wrd_code As String, ByVal wrd_name As String, ByVal wrd_rece_code As String, ByVal wrd_rece_matching As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' No DataObjectField attribute here, unlike the key properties of the other models, so
        ''' design-time tools see no primary key on this class.
        ''' </summary>
        Public Property Wrd_wrd_code() As String
            Get
                Return m_Wrd_wrd_code
            End Get
            Set(ByVal value As String)
                m_Wrd_wrd_code = value
            End Set
        End Property

        Public Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
            Set(ByVal value As String)
                m_Wrd_name = value
            End Set
        End Property

        Public Property Wrd_rece_code() As String
            Get
                Return m_Wrd_rece_code
            End Get
            Set(ByVal value As String)
                m_Wrd_rece_code = value
            End Set
        End Property

        Public Property Wrd_rece_matching() As String
            Get
                Return m_Wrd_rece_matching
            End Get
            Set(ByVal value As String)
                m_Wrd_rece_matching = value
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
        ''' Returns the literal 0 whatever the field values are, so every instance reports the same
        ''' PrimaryID.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

    End Class

End Namespace
