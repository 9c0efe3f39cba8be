' Holds one advertising media cost record as a property bag: each public property reads and writes
' one private backing field with no validation or side effects. Values are set property by
' property, and the key stored in m_Advertise_cost_id is returned both by Advertise_cost_id and by
' the overridden PrimaryID. The class inherits Common.Model and is marked Serializable and
' DataObject.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region "媒体コスト管理"
    ''' <summary>
    ''' 媒体コストのデータモデルとDBモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Advertise_cost : Inherits Common.Model

        ''' <summary>
        ''' Required explicitly because the parameterized constructor below removes the implicit
        ''' parameterless one, and New Advertise_cost() needs it.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Parameters follow the property order from Advertise_cost_id through Data_state.
        ''' </summary>
        Public Sub New(ByVal advertise_cost_id As Integer, _
        ByVal advertise_id As Integer, _
        ByVal month As String, _
        ByVal server_info_id As Integer, _
        ByVal amount As Decimal, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Key field; it is 0 on a new instance, so PrimaryID also reads 0 until a value is
        ''' assigned.
        ''' </summary>
        Private m_Advertise_cost_id As Integer
        ''' <summary>
        ''' Flags the key as primary key, identity and not nullable for components that read the
        ''' metadata; no value is generated here.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Advertise_cost_id() As Integer
            Get
                Return m_Advertise_cost_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_cost_id = value
            End Set
        End Property

        Private m_Advertise_id As Integer
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_id = value
            End Set
        End Property

        ''' <summary>
        ''' Month is held as text with no parsing or format check, so any string including Nothing
        ''' is stored as given.
        ''' </summary>
        Private m_Month As String
        Public Property Month() As String
            Get
                Return m_Month
            End Get
            Set(ByVal value As String)
                m_Month = value
            End Set
        End Property

        Private m_Server_info_id As Integer
        Public Property Server_info_id() As Integer
            Get
                Return m_Server_info_id
            End Get
            Set(ByVal value As Integer)
                m_Server_info_id = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps the cost exact without binary rounding; negative amounts and zero are
        ''' accepted unchanged.
        ''' </summary>
        Private m_Amount As Decimal
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' A new instance starts at the enum's underlying zero value; changing it alters no other
        ''' field.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides the Common.Model member and returns m_Advertise_cost_id directly, e.g. after
        ''' Advertise_cost_id = 3 it returns 3.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Advertise_cost_id
            End Get
        End Property

    End Class
#End Region

End Namespace
