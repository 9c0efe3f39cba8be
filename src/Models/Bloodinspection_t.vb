' Models one Bloodinspection_t row. It holds a patient id, examination date and Seq, then the
' Nyubi, Yoketsu, inspection code, name and result, two Komento fields, a Standard and a Unit, all
' as strings, plus a base id and audit fields. Each value sits in a private field behind a
' property that stores it without checks. Bloodinspection_id is the data-binding key and is also
' returned by PrimaryID. Because Inspection_result, Standard and Unit are text, numbers in them
' are never parsed or compared here.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable includes all the string result fields, and DataObject exposes the class to
''' design-time data source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class Bloodinspection_t
    Inherits Common.Model

#Region " Property Declarations "
    Private m_Bloodinspection_id As Integer
    ''' <summary>
    ''' Patient_id is a bare integer with no reference check, and it holds 0 until assigned.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Declared as Date, which in Visual Basic is the same type as the DateTime used by the audit
    ''' fields, so it can carry a time part as well.
    ''' </summary>
    Private m_Examination_date As Date
    ''' <summary>
    ''' Seq is a plain Integer with no uniqueness or ordering rule enforced, and it defaults to 0.
    ''' </summary>
    Private m_Seq As Integer
    Private m_Nyubi As String
    Private m_Yoketsu As String
    Private m_Inspection_code As String
    ''' <summary>
    ''' Code and name are stored independently, so changing one does not update the other.
    ''' </summary>
    Private m_Inspection_name As String
    ''' <summary>
    ''' Kept as text, so a result of 12.5 stays the string "12.5". Comparing results this way puts
    ''' "9" after "12", because string order goes character by character.
    ''' </summary>
    Private m_Inspection_result As String
    ''' <summary>
    ''' Komento1 and Komento2 are two separate strings, each Nothing until assigned.
    ''' </summary>
    Private m_Komento1 As String
    Private m_Komento2 As String
    ''' <summary>
    ''' Standard and Unit are free text; nothing here checks Inspection_result against Standard or
    ''' attaches Unit to it.
    ''' </summary>
    Private m_Standard As String
    Private m_Unit As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal bloodinspection_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal seq As Integer, ByVal nyubi As String, ByVal yoketsu As String, ByVal inspection_code As String, ByVal inspection_name As String, ByVal inspection_result As String, ByVal komento1 As String, ByVal komento2 As String, ByVal standard As String, ByVal unit As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region


#Region " Property Definitions "
    ''' <summary>
    ''' Reported to data binding as primary key, identity and non-nullable.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Bloodinspection_id() As Integer
        Get
            Return m_Bloodinspection_id
        End Get
        Set(ByVal Value As Integer)
            m_Bloodinspection_id = Value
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

    Public Property Examination_date() As Date
        Get
            Return m_Examination_date
        End Get
        Set(ByVal Value As Date)
            m_Examination_date = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Public Property Nyubi() As String
        Get
            Return m_Nyubi
        End Get
        Set(ByVal Value As String)
            m_Nyubi = Value
        End Set
    End Property

    Public Property Yoketsu() As String
        Get
            Return m_Yoketsu
        End Get
        Set(ByVal Value As String)
            m_Yoketsu = Value
        End Set
    End Property

    Public Property Inspection_code() As String
        Get
            Return m_Inspection_code
        End Get
        Set(ByVal Value As String)
            m_Inspection_code = Value
        End Set
    End Property

    Public Property Inspection_name() As String
        Get
            Return m_Inspection_name
        End Get
        Set(ByVal Value As String)
            m_Inspection_name = Value
        End Set
    End Property

    Public Property Inspection_result() As String
        Get
            Return m_Inspection_result
        End Get
        Set(ByVal Value As String)
            m_Inspection_result = Value
        End Set
    End Property

    Public Property Komento1() As String
        Get
            Return m_Komento1
        End Get
        Set(ByVal Value As String)
            m_Komento1 = Value
        End Set
    End Property

    Public Property Komento2() As String
        Get
            Return m_Komento2
        End Get
        Set(ByVal Value As String)
            m_Komento2 = Value
        End Set
    End Property

    Public Property Standard() As String
        Get
            Return m_Standard
        End Get
        Set(ByVal Value As String)
            m_Standard = Value
        End Set
    End Property

    Public Property Unit() As String
        Get
            Return m_Unit
        End Get
        Set(ByVal Value As String)
            m_Unit = Value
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

    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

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
    ''' Returns m_Bloodinspection_id, so PrimaryID and Bloodinspection_id always agree.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_Bloodinspection_id
        End Get
    End Property
#End Region
End Class
End Namespace
