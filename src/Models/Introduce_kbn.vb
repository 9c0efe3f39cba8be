' Carries one Introduce_kbn record as twelve private fields behind read/write properties that
' store values unchanged. Two Decimal rates, a sort sequence and an expiry date are kept alongside
' the name, but none of them is used in any calculation or comparison in this class. PrimaryID
' returns Introduce_kbn_id, and the class is Serializable and flagged as a DataObject like its
' neighbours.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 紹介区分(Introduce_kbn)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Introduce_kbn
        Inherits Model

#Region "フィールド"

        Private m_Introduce_kbn_id As Integer
        ''' <summary>
        ''' Nothing until assigned; an empty string and an unset name are different values.
        ''' </summary>
        Private m_Introduce_kbn_name As String
        ''' <summary>
        ''' Decimal keeps base-10 fractions exact, so 0.1 assigned here reads back as exactly 0.1;
        ''' no range is enforced, so negatives or values above 1 are stored too.
        ''' </summary>
        Private m_Point_rate_source As Decimal
        ''' <summary>
        ''' Same Decimal handling as the source rate; the two are independent and neither is derived
        ''' from the other.
        ''' </summary>
        Private m_Point_rate_destination As Decimal
        ''' <summary>
        ''' Any Integer is kept; duplicate Seq values across records are not detected here.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Starts at Date.MinValue; the class never compares it with the current date.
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
        ''' Leaves rates at 0D, Seq at 0 and dates at Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal introduce_kbn_id As Integer, ByVal introduce_kbn_name As String, ByVal point_rate_source As Decimal, ByVal point_rate_destination As Decimal, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property Introduce_kbn_id() As Integer
            Get
                Return m_Introduce_kbn_id
            End Get
            Set(ByVal value As Integer)
                m_Introduce_kbn_id = value
            End Set
        End Property

        Public Property Introduce_kbn_name() As String
            Get
                Return m_Introduce_kbn_name
            End Get
            Set(ByVal value As String)
                m_Introduce_kbn_name = value
            End Set
        End Property

        Public Property Point_rate_source() As Decimal
            Get
                Return m_Point_rate_source
            End Get
            Set(ByVal value As Decimal)
                m_Point_rate_source = value
            End Set
        End Property

        Public Property Point_rate_destination() As Decimal
            Get
                Return m_Point_rate_destination
            End Get
            Set(ByVal value As Decimal)
                m_Point_rate_destination = value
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
        ''' Returns the same field as Introduce_kbn_id; read-only.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Introduce_kbn_id
            End Get
        End Property

    End Class

End Namespace
