' Carries one Interview_question record as eleven private fields, each behind a read/write
' property that stores and returns the value unchanged with no checks. Besides its key the record
' keeps a separate display number, an Integer Hidden value and a Selection_type enum; none of
' these is interpreted here. Interview_question_id is the value that Interview_choice and
' Interview_answer records hold in their own Interview_question_id properties, and PrimaryID
' returns it.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 問診設問(Interview_question)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Interview_question
        Inherits Model

#Region "フィールド"

        Private m_Interview_question_id As Integer
        Private m_Interview_question_text As String
        ''' <summary>
        ''' Independent of the key, so renumbering a question through Interview_question_no leaves
        ''' PrimaryID and any stored references unchanged.
        ''' </summary>
        Private m_Interview_question_no As Integer
        ''' <summary>
        ''' An Integer, not a Boolean, so any value is kept as given; under Option Strict a Boolean
        ''' needs an explicit conversion before assignment.
        ''' </summary>
        Private m_Hidden As Integer
        ''' <summary>
        ''' Under Option Strict an Integer must be explicitly converted to Enums.SelectionType
        ''' before assignment; an unassigned field holds the enum's 0-valued member.
        ''' </summary>
        Private m_Selection_type As Enums.SelectionType
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default, so the text is Nothing and the dates are
        ''' Date.MinValue until assigned.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal interview_question_id As Integer, ByVal interview_question_text As String, ByVal interview_question_no As Integer, ByVal hidden As Integer, ByVal selection_type As Enums.SelectionType, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False, marking Interview_question_id as the
        ''' identity key for design-time data tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property Interview_question_id() As Integer
            Get
                Return m_Interview_question_id
            End Get
            Set(ByVal value As Integer)
                m_Interview_question_id = value
            End Set
        End Property

        Public Property Interview_question_text() As String
            Get
                Return m_Interview_question_text
            End Get
            Set(ByVal value As String)
                m_Interview_question_text = value
            End Set
        End Property

        Public Property Interview_question_no() As Integer
            Get
                Return m_Interview_question_no
            End Get
            Set(ByVal value As Integer)
                m_Interview_question_no = value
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

        Public Property Selection_type() As Enums.SelectionType
            Get
                Return m_Selection_type
            End Get
            Set(ByVal value As Enums.SelectionType)
                m_Selection_type = value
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
        ''' Returns the same field Interview_question_id uses; read-only, so the key is changed only
        ''' through that property.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Interview_question_id
            End Get
        End Property

    End Class

End Namespace
