' Holds one record made of a string CODE, a short name, the base ID, the creation and update
' columns and a DataState value. Each value sits in its own private m_ field, and its property
' reads and writes that field with no checks. The parameterless constructor leaves every field at
' its type default: Nothing for strings, 0 for integers and DateTime.MinValue for dates. PrimaryID
' reads none of these fields, so code that must tell two records apart has to compare the
' properties themselves.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable lets the private m_ fields be carried along when the runtime serializers write
    ''' the object. DataObject lets design-time data tools offer this class as a data source.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Tool_ProfFoodMst
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' A string field stays Nothing, not an empty string, until its setter runs, so code that
        ''' compares CODE must allow for Nothing.
        ''' </summary>
        Private m_CODE As String
        ''' <summary>
        ''' 診療説明サブ名ID
        ''' </summary>
        Public Property CODE() As String
            Get
                Return m_CODE
            End Get
            Set(ByVal value As String)
                m_CODE = value
            End Set
        End Property
        ''' <summary>
        ''' A_NAME is stored exactly as given, with no length limit and no trimming.
        ''' </summary>
        Private m_A_NAME As String
        ''' <summary>
        ''' 短縮名
        ''' </summary>
        Public Property A_NAME() As String
            Get
                Return m_A_NAME
            End Get
            Set(ByVal value As String)
                m_A_NAME = value
            End Set
        End Property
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
        ''' If the date fields are never assigned they keep DateTime.MinValue, which is earlier than
        ''' any real timestamp.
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
        ''' Until it is set, Data_state holds whichever DataState member has the value zero.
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
        ''' All properties keep their defaults here, and values are filled in through the setters
        ''' afterwards.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal CODE As String,
                      ByVal A_NAME As String,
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
                ' No field feeds this key, so every instance returns 0. No member here has a
                ' DataObjectField key attribute either, so binding tools get no key hint for this
                ' class.
                Return 0
            End Get
        End Property
    End Class

End Namespace
