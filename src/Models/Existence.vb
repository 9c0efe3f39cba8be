' Existence stores one record, derived from FENDAZA.Common.Model, made up of a key, a Henkou_kbn
' text, paired master and check code/name strings, an Other1 text, two text-typed dates, a
' Start_date and End_date range, audit stamps and a DataState. Unlike the neighboring models, it
' has no Base_id. It also keeps Henkou_date and Haishi_date as strings while the range dates are
' DateTime. Every property stores and returns its field unchanged, so no text is parsed and no
' range is checked here. PrimaryID exposes Existence_id.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Existence
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Shared by Existence_id and PrimaryID; 0 on a fresh instance.
    ''' </summary>
    Private m_Existence_id As System.Int32
    ''' <summary>
    ''' Kept as free text rather than an enum, so any string, including Nothing or empty, is
    ''' accepted.
    ''' </summary>
    Private m_Henkou_kbn As System.String
    ''' <summary>
    ''' Code and name are separate fields that are never cross-checked, so a code can be stored with
    ''' an unrelated name.
    ''' </summary>
    Private m_Master_code1 As System.String
    Private m_Master_name1 As System.String
    ''' <summary>
    ''' Same arrangement as the master pair: two independent strings with no lookup or validation.
    ''' </summary>
    Private m_Check_code As System.String
    Private m_Check_name As System.String
    ''' <summary>
    ''' Free-form text with no format rule in this class.
    ''' </summary>
    Private m_Other1 As System.String
    ''' <summary>
    ''' Held as String rather than DateTime, so nothing here parses or validates it; whatever text
    ''' is assigned, including an empty string, comes back unchanged.
    ''' </summary>
    Private m_Henkou_date As System.String
    Private m_Haishi_date As System.String
    ''' <summary>
    ''' Start_date and End_date default to DateTime.MinValue, and nothing here ensures Start_date is
    ''' not later than End_date.
    ''' </summary>
    Private m_Start_date As System.DateTime
    Private m_End_date As System.DateTime
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal existence_id As System.Int32, _
                       ByVal henkou_kbn As System.String, _
                       ByVal master_code1 As System.String, _
                       ByVal master_name1 As System.String, _
                       ByVal check_code As System.String, _
                       ByVal check_name As System.String, _
                       ByVal other1 As System.String, _
                       ByVal henkou_date As System.String, _
                       ByVal haishi_date As System.String, _
                       ByVal start_date As System.DateTime, _
                       ByVal end_date As System.DateTime, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Metadata describing a non-nullable identity primary key to data tools; the setter still
    ''' accepts any Int32.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Existence_id() As System.Int32
        Get
            Return m_Existence_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Existence_id = Value
        End Set
    End Property

    Public Property Henkou_kbn() As System.String
        Get
            Return m_Henkou_kbn
        End Get
        Set(ByVal Value As System.String)
            m_Henkou_kbn = Value
        End Set
    End Property

    Public Property Master_code1() As System.String
        Get
            Return m_Master_code1
        End Get
        Set(ByVal Value As System.String)
            m_Master_code1 = Value
        End Set
    End Property

    Public Property Master_name1() As System.String
        Get
            Return m_Master_name1
        End Get
        Set(ByVal Value As System.String)
            m_Master_name1 = Value
        End Set
    End Property

    Public Property Check_code() As System.String
        Get
            Return m_Check_code
        End Get
        Set(ByVal Value As System.String)
            m_Check_code = Value
        End Set
    End Property

    Public Property Check_name() As System.String
        Get
            Return m_Check_name
        End Get
        Set(ByVal Value As System.String)
            m_Check_name = Value
        End Set
    End Property

    Public Property Other1() As System.String
        Get
            Return m_Other1
        End Get
        Set(ByVal Value As System.String)
            m_Other1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the exact string last assigned, without any date conversion.
    ''' </summary>
    Public Property Henkou_date() As System.String
        Get
            Return m_Henkou_date
        End Get
        Set(ByVal Value As System.String)
            m_Henkou_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Like Henkou_date, this is text only and is not checked against the DateTime range fields.
    ''' </summary>
    Public Property Haishi_date() As System.String
        Get
            Return m_Haishi_date
        End Get
        Set(ByVal Value As System.String)
            m_Haishi_date = Value
        End Set
    End Property

    Public Property Start_date() As System.DateTime
        Get
            Return m_Start_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Start_date = Value
        End Set
    End Property

    ''' <summary>
    ''' No check against Start_date on assignment, so an inverted range can be stored.
    ''' </summary>
    Public Property End_date() As System.DateTime
        Get
            Return m_End_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_End_date = Value
        End Set
    End Property

    Public Property Create_date() As System.DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As System.Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As System.DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As System.Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Update_user_id = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base member by returning m_Existence_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Existence_id
        End Get

    End Property

End Class

End Namespace
