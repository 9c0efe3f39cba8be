' Carries six Ri_ text values alongside Base_id and audit fields, and each public property reads
' or writes one private field without checks. Unlike the other models here, its PrimaryID is the
' constant 0, and no property is flagged as a key.
Option Explicit On

Imports System.ComponentModel

Namespace Models
#Region "RcpidxModel"
    ''' <summary>
    ''' Serializable lets runtime serializers store the private fields, and DataObject exposes the
    ''' type to design-time data source tools.
    ''' </summary>
    <Serializable(), DataObject()> Public Class Rcpidx
        Inherits FENDAZA.Common.Model

#Region "Constructors"
        ''' <summary>
        ''' This constructor assigns nothing, so every Ri_ value starts as Nothing, the numbers at 0
        ''' and the dates at Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal ri_own_bunsho As String, ByVal ri_bun_cnt As String, ByVal ri_setu_cnt As String, ByVal ri_prm_code As String, ByVal ri_oya_code As String, ByVal ri_grp_code As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub
#End Region

#Region "Private variables"
        Private m_Ri_own_bunsho As String
        ''' <summary>
        ''' Ri_bun_cnt and Ri_setu_cnt are held as strings, so no numeric conversion happens here;
        ''' sorted as text, "10" comes before "9".
        ''' </summary>
        Private m_Ri_bun_cnt As String
        Private m_Ri_setu_cnt As String
        Private m_Ri_prm_code As String
        Private m_Ri_oya_code As String
        Private m_Ri_grp_code As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region "Properties"
        ''' <summary>
        ''' Every Ri_ property stores the given string as is, and Nothing and an empty string are
        ''' both accepted and returned unchanged.
        ''' </summary>
        Public Property Ri_own_bunsho() As String
            Get
                Return m_Ri_own_bunsho
            End Get
            Set(value As String)
                m_Ri_own_bunsho = value
            End Set
        End Property
        Public Property Ri_bun_cnt() As String
            Get
                Return m_Ri_bun_cnt
            End Get
            Set(value As String)
                m_Ri_bun_cnt = value
            End Set
        End Property
        Public Property Ri_setu_cnt() As String
            Get
                Return m_Ri_setu_cnt
            End Get
            Set(value As String)
                m_Ri_setu_cnt = value
            End Set
        End Property
        Public Property Ri_prm_code() As String
            Get
                Return m_Ri_prm_code
            End Get
            Set(value As String)
                m_Ri_prm_code = value
            End Set
        End Property
        Public Property Ri_oya_code() As String
            Get
                Return m_Ri_oya_code
            End Get
            Set(value As String)
                m_Ri_oya_code = value
            End Set
        End Property
        Public Property Ri_grp_code() As String
            Get
                Return m_Ri_grp_code
            End Get
            Set(value As String)
                m_Ri_grp_code = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id is a plain Integer with no check, and a new instance reports 0.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(value As Integer)
                m_Base_id = value
            End Set
        End Property
        ''' <summary>
        ''' This class does not stamp the audit dates or user IDs; they hold only what a caller
        ''' assigns.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(value As Date)
                m_Create_date = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(value As Date)
                m_Update_date = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' Data_state is not updated when other properties change.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property
#End Region

#Region "Interface implementation"
        ''' <summary>
        ''' Always returns 0 and reads no field, so every instance reports the same PrimaryID, and
        ''' code that tells records apart by PrimaryID cannot distinguish two Rcpidx objects.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
