' Holds one institution record: its name, contact strings, a doctor string, an ordering number, an
' expiry date, a services string, and the audit and state values shared with the other models.
' Each property reads and writes its own private field with no validation, trimming or formatting.
' Institution_id is marked as the non-null identity primary key for binding tools, and PrimaryID
' hands that same value to Model.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' Serializable forces every field to be serializable; DataObject lets design-time data-source
    ''' tools list the class.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Institution
        Inherits Model

#Region " Declares "
        ''' <summary>
        ''' Key value, 0 until assigned. Both Institution_id and PrimaryID read this one field.
        ''' </summary>
        Private m_Institution_id As Integer
        Private m_Institution_name As String
        ''' <summary>
        ''' Like every String field here, it reads Nothing until set, and no format rule is applied.
        ''' Zipcode, phone and address text are stored exactly as given.
        ''' </summary>
        Private m_Zipcode As String
        Private m_Address1 As String
        Private m_Address2 As String
        Private m_Phone As String
        Private m_Doctor As String
        ''' <summary>
        ''' A plain integer with no uniqueness or range rule applied in this class.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' An unassigned expiry reads DateTime.MinValue, so a raw comparison against the current
        ''' date treats it as already past.
        ''' </summary>
        Private m_Expire_date As DateTime
        ''' <summary>
        ''' A single String stored as given. Nothing here splits, parses or validates its contents.
        ''' </summary>
        Private m_Services As String
        ''' <summary>
        ''' An integer carried with the record; this class gives it no meaning beyond storing it.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region
#Region " Properties "
        ''' <summary>
        ''' The arguments are primaryKey, isIdentity and isNullable, in that order.
        ''' </summary>
        <DataObjectField(True, True, False)>
        Public Property Institution_id() As Integer
            Get
                Return m_Institution_id
            End Get
            Set(ByVal value As Integer)
                m_Institution_id = value
            End Set
        End Property

        Public Property Institution_name() As String
            Get
                Return m_Institution_name
            End Get
            Set(ByVal value As String)
                m_Institution_name = value
            End Set
        End Property

        Public Property Zipcode() As String
            Get
                Return m_Zipcode
            End Get
            Set(ByVal value As String)
                m_Zipcode = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                m_Address1 = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                m_Address2 = value
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return m_Phone
            End Get
            Set(ByVal value As String)
                m_Phone = value
            End Set
        End Property

        Public Property Doctor() As String
            Get
                Return m_Doctor
            End Get
            Set(ByVal value As String)
                m_Doctor = value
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

        Public Property Expire_date() As DateTime
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As DateTime)
                m_Expire_date = value
            End Set
        End Property

        Public Property Services() As String
            Get
                Return m_Services
            End Get
            Set(ByVal value As String)
                m_Services = value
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

        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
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

        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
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
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only alias of m_Institution_id, so changing Institution_id changes this too.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Institution_id
            End Get
        End Property
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves integers at 0, strings at Nothing, dates at DateTime.MinValue and Data_state at
        ''' the DataState member with underlying value 0.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 新しいインスタンスを生成します。
        ''' </summary>
        Public Sub New( _
            ByVal institution_id As Integer, _
            ByVal institution_name As String, _
            ByVal zipcode As String, _
            ByVal address1 As String, _
            ByVal address2 As String, _
            ByVal phone As String, _
            ByVal doctor As String, _
            ByVal seq As Integer, _
            ByVal expire_date As DateTime, _
            ByVal services As String, _
            ByVal base_id As Integer, _
            ByVal create_date As DateTime, _
            ByVal create_user_id As Integer, _
            ByVal update_date As DateTime, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)
        End Sub
#End Region

    End Class
End Namespace
