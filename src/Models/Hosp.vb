' Holds one row of this master data. Its key, as declared by DataObjectField attributes, spans
' Group_no, Master_code and Start_date together. Henkou_date and Haishi_date are plain strings,
' while Start_date and End_date are real Date values. Every property passes straight through to
' its field. PrimaryID throws, because no single Integer can carry this composite key, so
' base-class paths that read PrimaryID cannot be used with this type.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Hosp
    Inherits Common.Model
    ''' <summary>
    ''' Henkou_kbn is an opaque string. No allowed values are enforced here.
    ''' </summary>
    Private m_Henkou_kbn As String
    Private m_Group_no As String
    Private m_Master_code As String
    Private m_Master_name As String
    ''' <summary>
    ''' Addition is the one numeric field in the row. It defaults to 0 and has no range check.
    ''' </summary>
    Private m_Addition As Integer
    ''' <summary>
    ''' Other1 is free text stored as given.
    ''' </summary>
    Private m_Other1 As String
    ''' <summary>
    ''' Henkou_date and Haishi_date are Strings, not Dates, and are never parsed here. Comparing
    ''' them compares characters, so "9" sorts after "10".
    ''' </summary>
    Private m_Henkou_date As String
    Private m_Haishi_date As String
    ''' <summary>
    ''' Part of the three-part key. An unset value is Date.MinValue, never Nothing.
    ''' </summary>
    Private m_Start_date As Date
    ''' <summary>
    ''' Nothing here requires End_date to fall on or after Start_date.
    ''' </summary>
    Private m_End_date As Date
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal henkou_kbn As String, ByVal group_no As String, ByVal master_code As String, ByVal master_name As String, ByVal addition As Integer, ByVal other1 As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal start_date As Date, ByVal end_date As Date, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    Public Property Henkou_kbn() As String
        Get
            Return m_Henkou_kbn
        End Get
        Set(ByVal value As String)
            m_Henkou_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' Group_no is one of three properties flagged as primary key, identity and non-nullable.
    ''' Designers therefore see a composite key.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Group_no() As String
        Get
            Return m_Group_no
        End Get
        Set(ByVal value As String)
            m_Group_no = value
        End Set
    End Property

    ''' <summary>
    ''' Master_code is the second part of the composite key.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Master_code() As String
        Get
            Return m_Master_code
        End Get
        Set(ByVal value As String)
            m_Master_code = value
        End Set
    End Property

    Public Property Master_name() As String
        Get
            Return m_Master_name
        End Get
        Set(ByVal value As String)
            m_Master_name = value
        End Set
    End Property

    Public Property Addition() As Integer
        Get
            Return m_Addition
        End Get
        Set(ByVal value As Integer)
            m_Addition = value
        End Set
    End Property

    Public Property Other1() As String
        Get
            Return m_Other1
        End Get
        Set(ByVal value As String)
            m_Other1 = value
        End Set
    End Property

    Public Property Henkou_date() As String
        Get
            Return m_Henkou_date
        End Get
        Set(ByVal value As String)
            m_Henkou_date = value
        End Set
    End Property

    Public Property Haishi_date() As String
        Get
            Return m_Haishi_date
        End Get
        Set(ByVal value As String)
            m_Haishi_date = value
        End Set
    End Property

    ''' <summary>
    ''' Start_date is the third key part, so the same group and code may appear once per start date.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Start_date() As Date
        Get
            Return m_Start_date
        End Get
        Set(ByVal value As Date)
            m_Start_date = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return m_End_date
        End Get
        Set(ByVal value As Date)
            m_End_date = value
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

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Every read of PrimaryID throws a plain Exception. The key is two strings and a date,
            ' which one Integer cannot represent.
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

End Class
End Namespace
