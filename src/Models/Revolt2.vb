' Holds one record as unvalidated get/set properties over private fields: two code/name pairs,
' several string attributes, a start/end date pair, and create/update date and user fields. Unlike
' Revolt1_user it has no integer identifier. Master_code1, Master_code2 and Start_date each carry
' DataObjectField(True, True), so binding tools see those three together as the key. Because no
' single integer identifies a record, PrimaryID throws instead of returning a value. The field
' list and key attributes match Revolt3 and Revolt4 member for member.
Namespace Models
''' <summary>
''' Revolt2
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Revolt2
    Inherits FENDAZA.Common.Model

    Private m_Henkou_kbn As String
    Private m_Master_code1 As String
    Private m_Master_name1 As String
    Private m_Master_code2 As String
    Private m_Master_name2 As String
    Private m_Revolt_kbn As String
    Private m_Special_case As String
    Private m_Other1 As String
    ''' <summary>
    ''' Henkou_date and Haishi_date stay as Strings. No parsing or format check happens, unlike the
    ''' Date-typed Start_date and End_date.
    ''' </summary>
    Private m_Henkou_date As String
    Private m_Haishi_date As String
    ''' <summary>
    ''' Start_date is part of the key, and an unset Date reads as Date.MinValue rather than Nothing.
    ''' A record built with no start date therefore still has a concrete key value.
    ''' </summary>
    Private m_Start_date As Date
    Private m_End_date As Date
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state reads as the enum member with underlying value 0 until it is assigned.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    ''' <summary>
    ''' Leaves all fields at their defaults: Nothing for Strings, 0 for Integers, Date.MinValue for
    ''' Dates.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(henkou_kbn As String, master_code1 As String, master_name1 As String, master_code2 As String, master_name2 As String, revolt_kbn As String, special_case As String, other1 As String, henkou_date As String, haishi_date As String, start_date As Date, end_date As Date, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

    End Sub

    Public Property Henkou_kbn As String
        Set(value As String)
            m_Henkou_kbn = value
        End Set
        Get
            Return m_Henkou_kbn
        End Get
    End Property

    ''' <summary>
    ''' First of the three key-marked properties. A Nothing or empty code is stored as given with no
    ''' rejection.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property Master_code1 As String
        Set(value As String)
            m_Master_code1 = value
        End Set
        Get
            Return m_Master_code1
        End Get
    End Property

    Public Property Master_name1 As String
        Set(value As String)
            m_Master_name1 = value
        End Set
        Get
            Return m_Master_name1
        End Get
    End Property

    ''' <summary>
    ''' Second key part. Each key column carries its own attribute; no single property combines
    ''' them.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property Master_code2 As String
        Set(value As String)
            m_Master_code2 = value
        End Set
        Get
            Return m_Master_code2
        End Get
    End Property

    Public Property Master_name2 As String
        Set(value As String)
            m_Master_name2 = value
        End Set
        Get
            Return m_Master_name2
        End Get
    End Property

    Public Property Revolt_kbn As String
        Set(value As String)
            m_Revolt_kbn = value
        End Set
        Get
            Return m_Revolt_kbn
        End Get
    End Property

    Public Property Special_case As String
        Set(value As String)
            m_Special_case = value
        End Set
        Get
            Return m_Special_case
        End Get
    End Property

    Public Property Other1 As String
        Set(value As String)
            m_Other1 = value
        End Set
        Get
            Return m_Other1
        End Get
    End Property

    Public Property Henkou_date As String
        Set(value As String)
            m_Henkou_date = value
        End Set
        Get
            Return m_Henkou_date
        End Get
    End Property

    Public Property Haishi_date As String
        Set(value As String)
            m_Haishi_date = value
        End Set
        Get
            Return m_Haishi_date
        End Get
    End Property

    ''' <summary>
    ''' Third key part and the only Date-typed one. When never set it holds Date.MinValue, which
    ''' still counts as a value.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property Start_date As Date
        Set(value As Date)
            m_Start_date = value
        End Set
        Get
            Return m_Start_date
        End Get
    End Property

    Public Property End_date As Date
        Set(value As Date)
            m_End_date = value
        End Set
        Get
            Return m_End_date
        End Get
    End Property

    Public Property Create_date As Date
        Set(value As Date)
            m_Create_date = value
        End Set
        Get
            Return m_Create_date
        End Get
    End Property

    Public Property Create_user_id As Integer
        Set(value As Integer)
            m_Create_user_id = value
        End Set
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Property Update_date As Date
        Set(value As Date)
            m_Update_date = value
        End Set
        Get
            Return m_Update_date
        End Get
    End Property

    Public Property Update_user_id As Integer
        Set(value As Integer)
            m_Update_user_id = value
        End Set
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Property Data_state As Common.Enums.DataState
        Set(value As Common.Enums.DataState)
            m_Data_state = value
        End Set
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>
    ''' Any read throws a plain System.Exception whose message says the member is invalid for this
    ''' class. Code that reads PrimaryID through the base Model type must not be handed an instance
    ''' of this class.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property
End Class
End Namespace
