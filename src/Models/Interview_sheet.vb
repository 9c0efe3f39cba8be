' Carries one Interview_sheet record as ten private fields, each exposed by a read/write property
' that passes the value through untouched. The sheet key is what Interview_answer records hold in
' their Interview_sheet_id property, and Patient_no has the same name and type as the field on
' Interview_answer, but neither link is enforced here. PrimaryID returns the sheet key.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 問診票(Interview_sheet)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Interview_sheet
        Inherits Model

#Region "フィールド"

        Private m_Interview_sheet_id As Integer
        ''' <summary>
        ''' Any Integer is accepted; 0 is also the value after New(), so an unassigned patient
        ''' number looks the same as a stored 0.
        ''' </summary>
        Private m_Patient_no As Integer
        ''' <summary>
        ''' Kept separately from m_Create_date; both start at Date.MinValue, and setting one never
        ''' changes the other.
        ''' </summary>
        Private m_Recording_date As Date
        ''' <summary>
        ''' Nothing until assigned, as with every String field here.
        ''' </summary>
        Private m_Memo As String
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

        Public Sub New(ByVal interview_sheet_id As Integer, ByVal patient_no As Integer, ByVal recording_date As Date, ByVal memo As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False for design-time data tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property Interview_sheet_id() As Integer
            Get
                Return m_Interview_sheet_id
            End Get
            Set(ByVal value As Integer)
                m_Interview_sheet_id = value
            End Set
        End Property

        Public Property Patient_no() As Integer
            Get
                Return m_Patient_no
            End Get
            Set(ByVal value As Integer)
                m_Patient_no = value
            End Set
        End Property

        Public Property Recording_date() As Date
            Get
                Return m_Recording_date
            End Get
            Set(ByVal value As Date)
                m_Recording_date = value
            End Set
        End Property

        Public Property Memo() As String
            Get
                Return m_Memo
            End Get
            Set(ByVal value As String)
                m_Memo = value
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
        ''' Returns m_Interview_sheet_id, so it tracks every assignment to Interview_sheet_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Interview_sheet_id
            End Get
        End Property


    End Class

End Namespace
