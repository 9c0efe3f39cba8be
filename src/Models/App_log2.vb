Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable and DataObject. It is a separate class from App_log, though it uses the same
''' App_log_id name for its key.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class App_log2
    Inherits Common.Model

#Region " Property Declarations "
    ''' <summary>
    ''' Backing field for both App_log_id and PrimaryID, so a value written through App_log_id is
    ''' exactly what PrimaryID later reports.
    ''' </summary>
    Private m_App_log_id As Integer
    ''' <summary>
    ''' Holds an AppKbn enum value and starts at that enum's zero value until something assigns it.
    ''' </summary>
    Private m_App_kbn As AppKbn
    Private m_App_function_kbn As AppFunctionKbn
    ''' <summary>
    ''' A plain Integer that nothing here checks, so any value, including 0 or a negative number, is
    ''' stored as given.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' The nine checks are independent Booleans that all default to False. This class enforces no
    ''' relation between them.
    ''' </summary>
    Private m_Check_1 As Boolean
    Private m_Check_2 As Boolean
    Private m_Check_3 As Boolean
    Private m_Check_4 As Boolean
    Private m_Check_5 As Boolean
    Private m_Check_6 As Boolean
    Private m_Check_7 As Boolean
    Private m_Check_8 As Boolean
    Private m_Check_9 As Boolean
    ''' <summary>
    ''' Updatepatient_date and Updatepatient_user_id are a pair separate from Update_date and
    ''' Update_user_id. Setting one pair never changes the other.
    ''' </summary>
    Private m_Updatepatient_date As Date
    Private m_Updatepatient_user_id As Integer
    ''' <summary>
    ''' Stored and returned unchanged, with no range check and no link to the patient or log fields.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' Date and DateTime are the same .NET type, so these stamps and Updatepatient_date can be
    ''' compared or copied into one another without any conversion.
    ''' </summary>
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' No setter in this class touches this field, so the state it reports changes only when a
    ''' caller assigns Data_state directly.
    ''' </summary>
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    ''' <summary>
    ''' Needed for create-then-set code, since the parameterized constructor would otherwise be the
    ''' only one.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As AppKbn, ByVal app_function_kbn As AppFunctionKbn, ByVal patient_id As Integer, ByVal check_1 As Boolean, ByVal check_2 As Boolean, ByVal check_3 As Boolean, ByVal check_4 As Boolean, ByVal check_5 As Boolean, ByVal check_6 As Boolean, ByVal check_7 As Boolean, ByVal check_8 As Boolean, ByVal check_9 As Boolean, ByVal updatepatient_date As Date, ByVal updatepatient_user_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub
#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Data-binding tools treat this as primary key, identity and not nullable. PrimaryID returns
    ''' the same field.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property App_log_id() As Integer
        Get
            Return m_App_log_id
        End Get
        Set(ByVal Value As Integer)
            ' Writing a new key here also changes what PrimaryID returns. For example, setting 42
            ' makes PrimaryID return 42 on its next read.
            m_App_log_id = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any AppKbn value without checking it. In VB an integer can be cast to an
    ''' enum type, so a value the enum does not name is also kept as given.
    ''' </summary>
    Public Property App_kbn() As AppKbn
        Get
            Return m_App_kbn
        End Get
        Set(ByVal Value As AppKbn)
            m_App_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Like App_kbn, this stores the AppFunctionKbn value without checking it and starts at the
    ''' enum's zero value.
    ''' </summary>
    Public Property App_function_kbn() As AppFunctionKbn
        Get
            Return m_App_function_kbn
        End Get
        Set(ByVal Value As AppFunctionKbn)
            m_App_function_kbn = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Check property is a bare get/set over its own field: no validation, no change
    ''' notification, and no effect on Data_state.
    ''' </summary>
    Public Property Check_1() As Boolean
        Get
            Return m_Check_1
        End Get
        Set(ByVal Value As Boolean)
            m_Check_1 = Value
        End Set
    End Property

    Public Property Check_2() As Boolean
        Get
            Return m_Check_2
        End Get
        Set(ByVal Value As Boolean)
            m_Check_2 = Value
        End Set
    End Property

    Public Property Check_3() As Boolean
        Get
            Return m_Check_3
        End Get
        Set(ByVal Value As Boolean)
            m_Check_3 = Value
        End Set
    End Property

    Public Property Check_4() As Boolean
        Get
            Return m_Check_4
        End Get
        Set(ByVal Value As Boolean)
            m_Check_4 = Value
        End Set
    End Property

    Public Property Check_5() As Boolean
        Get
            Return m_Check_5
        End Get
        Set(ByVal Value As Boolean)
            m_Check_5 = Value
        End Set
    End Property

    Public Property Check_6() As Boolean
        Get
            Return m_Check_6
        End Get
        Set(ByVal Value As Boolean)
            m_Check_6 = Value
        End Set
    End Property

    Public Property Check_7() As Boolean
        Get
            Return m_Check_7
        End Get
        Set(ByVal Value As Boolean)
            m_Check_7 = Value
        End Set
    End Property

    Public Property Check_8() As Boolean
        Get
            Return m_Check_8
        End Get
        Set(ByVal Value As Boolean)
            m_Check_8 = Value
        End Set
    End Property

    Public Property Check_9() As Boolean
        Get
            Return m_Check_9
        End Get
        Set(ByVal Value As Boolean)
            m_Check_9 = Value
        End Set
    End Property

    ''' <summary>
    ''' Until it is set, this returns DateTime.MinValue, the default for a Date. Callers that need
    ''' to tell "never set" apart from a real stamp have to test for that value.
    ''' </summary>
    Public Property Updatepatient_date() As Date
        Get
            Return m_Updatepatient_date
        End Get
        Set(ByVal Value As Date)
            m_Updatepatient_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 and is changed only by its own setter, independently of Create_user_id and
    ''' Update_user_id.
    ''' </summary>
    Public Property Updatepatient_user_id() As Integer
        Get
            Return m_Updatepatient_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Updatepatient_user_id = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores whatever it is given and never stamps the current time itself. Whoever
    ''' creates the record has to supply the value.
    ''' </summary>
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here ties it to Create_date, so one can be set without the other.
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Like Create_date, this is never refreshed automatically when other properties change.
    ''' Keeping it current is left to the caller.
    ''' </summary>
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' The value read here is the last one assigned, or the DataState enum's zero value if nothing
    ''' was assigned.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region "Model List is Supported. "
    ''' <summary>
    ''' Unassigned entries report 0, so new logs in a list share that key until saved.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' The value is returned by assigning to the property name, which in VB sets the return
            ' value of the Get. The result is the same m_App_log_id field that App_log_id reads.
            PrimaryID = m_App_log_id
        End Get
    End Property
#End Region
End Class
End Namespace
