Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models


    ''' <summary>
    ''' 来院間隔告知メールログのデータモデルとDBモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Announce_mail_log : Inherits Common.Model

        ''' <summary>
        ''' Keeps New Announce_mail_log() available after the parameterized constructor is declared.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' The parameters follow the property order below.
        ''' </summary>
        Public Sub New(ByVal announce_mail_log_id As Integer, _
                       ByVal announce_time As Integer, _
                       ByVal send_reservation_date_from As Date, _
                       ByVal send_reservation_date_to As Date, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As DataState)

        End Sub

        ''' <summary>
        ''' m_Announce_mail_log_id backs both Announce_mail_log_id and PrimaryID, so the two always
        ''' agree.
        ''' </summary>
        Private m_Announce_mail_log_id As Integer
        ''' <summary>
        ''' Primary key, identity and not nullable for data-bound designers. It is 0 until assigned.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Announce_mail_log_id() As Integer
            Get
                Return m_Announce_mail_log_id
            End Get
            Set(ByVal value As Integer)
                ' The identity flag does not restrict this setter. Any Integer, including 0, is
                ' stored.
                m_Announce_mail_log_id = value
            End Set
        End Property

        Private m_Announce_time As Integer
        ''' <summary>
        ''' Announce_time has no unit or range enforced here. 0 is both its default and a value it
        ''' can store.
        ''' </summary>
        Public Property Announce_time() As Integer
            Get
                Return m_Announce_time
            End Get
            Set(ByVal value As Integer)
                m_Announce_time = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing here checks that Send_reservation_date_from is not later than
        ''' Send_reservation_date_to. Either one may also be Date.MinValue when unset.
        ''' </summary>
        Private m_Send_reservation_date_from As Date
        Public Property Send_reservation_date_from() As Date
            Get
                Return m_Send_reservation_date_from
            End Get
            Set(ByVal value As Date)
                ' Any order check falls to the caller. With the from date set and the to date left
                ' at Date.MinValue, from <= to is False.
                m_Send_reservation_date_from = value
            End Set
        End Property

        Private m_Send_reservation_date_to As Date
        ''' <summary>
        ''' Send_reservation_date_to is a full Date with a time of day. A comparison against a value
        ''' at midnight leaves out later times on that same day.
        ''' </summary>
        Public Property Send_reservation_date_to() As Date
            Get
                Return m_Send_reservation_date_to
            End Get
            Set(ByVal value As Date)
                m_Send_reservation_date_to = value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                ' Base_id uses 0 as its unset value, like the other Integer fields here.
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                ' Create_date and Update_date read as Date.MinValue until assigned. This class
                ' never sets them itself.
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

        Private m_Data_state As DataState
        Public Property Data_state() As DataState
            Get
                ' Data_state starts at the DataState enum's zero value and changes only through
                ' this setter.
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property


        ''' <summary>
        ''' Returns the keyed field. Keep it aligned with the DataObjectField attribute.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Assigning Announce_mail_log_id = 7 makes PrimaryID read 7, because both read the
                ' same field.
                Return m_Announce_mail_log_id
            End Get
        End Property
    End Class

End Namespace
