' Carries one Interview_choice record as twelve private fields behind pass-through read/write
' properties, marked Serializable so its fields can be serialized and DataObject so design-time
' data sources list it. Interview_question_id has the same name and type as the key of
' Interview_question, so a caller can match choices to a question by comparing the two, and
' Interview_choice_seq is a plain Integer that a caller can sort on. The class itself neither
' sorts nor checks either value. PrimaryID returns the choice's own key.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 問診選択(Interview_choice)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Interview_choice
        Inherits Model

#Region "フィールド"

        Private m_Interview_choice_id As Integer
        ''' <summary>
        ''' Starts as Nothing, not an empty string, until Interview_choice_text is assigned.
        ''' </summary>
        Private m_Interview_choice_text As String
        ''' <summary>
        ''' Any Integer is stored; duplicate or missing sequence values among choices that share a
        ''' question id are not detected here.
        ''' </summary>
        Private m_Interview_choice_seq As Integer
        ''' <summary>
        ''' Hidden and m_With_memo are Integer rather than Boolean, so under Option Strict a Boolean
        ''' cannot be assigned without an explicit conversion, and values other than 0 and 1 are
        ''' stored unchanged.
        ''' </summary>
        Private m_Hidden As Integer
        Private m_With_memo As Integer
        Private m_Interview_question_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default: Integers 0, Strings Nothing, Dates
        ''' Date.MinValue, and Data_state at its 0-valued member.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal interview_choice_id As Integer, ByVal interview_choice_text As String, ByVal interview_choice_seq As Integer, ByVal hidden As Integer, ByVal with_memo As Integer, ByVal interview_question_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False: this is the property that
        ''' data-binding tools read as the identity key.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property Interview_choice_id() As Integer
            Get
                Return m_Interview_choice_id
            End Get
            Set(ByVal value As Integer)
                m_Interview_choice_id = value
            End Set
        End Property

        Public Property Interview_choice_text() As String
            Get
                Return m_Interview_choice_text
            End Get
            Set(ByVal value As String)
                m_Interview_choice_text = value
            End Set
        End Property

        Public Property Interview_choice_seq() As Integer
            Get
                Return m_Interview_choice_seq
            End Get
            Set(ByVal value As Integer)
                m_Interview_choice_seq = value
            End Set
        End Property

        Public Property Hidden() As Integer
            Get
                Return m_Hidden
            End Get
            Set(ByVal value As Integer)
                m_Hidden = value
            End Set
        End Property

        Public Property With_memo() As Integer
            Get
                Return m_With_memo
            End Get
            Set(ByVal value As Integer)
                m_With_memo = value
            End Set
        End Property

        Public Property Interview_question_id() As Integer
            Get
                Return m_Interview_question_id
            End Get
            Set(ByVal value As Integer)
                m_Interview_question_id = value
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
        ''' Returns m_Interview_choice_id, the same field Interview_choice_id reads and writes, so
        ''' assigning the key also changes PrimaryID.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Interview_choice_id
            End Get
        End Property

    End Class

End Namespace
