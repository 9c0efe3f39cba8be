' Holds one inspection result row for a patient, identified by a single integer id that PrimaryID
' also returns. Because of that, code written against the base class can identify the row without
' knowing which property holds the key. Properties pass values straight to their backing fields
' with no checks. Result, Tani, Standard and Seq are Strings, so numeric readings and sequence
' values are stored, compared and sorted as text.
Imports System.ComponentModel

Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable copies the private fields when the object is serialized, so field changes alter the
''' stored shape. DataObject exposes the class to designer data sources.
''' </summary>
<Serializable()> _
<DataObject()> _
Public Class Inspection_data
    Inherits Common.Model
#Region "メンバー変数の定義"
    ''' <summary>
    ''' Unassigned fields keep their defaults: Nothing for String, 0 for Integer and Date.MinValue
    ''' for Date.
    ''' </summary>
    Private m_Inspection_data_id As Integer
    Private m_Patient_id As Integer
    Private m_Accept_no As Integer
    Private m_Accept_date As Date
    Private m_Extract_date As Date
    Private m_Doctor As String
    Private m_Inspection As String
    Private m_Result As String
    Private m_Tani As String
    Private m_Standard As String
    Private m_Comment As String
    Private m_Seq As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

#End Region
    ''' <summary>
    ''' Leaves every field at its default, so properties must be assigned after construction.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal inspection_data_id As Integer _
                  , ByVal patient_id As Integer _
                  , ByVal accept_no As Integer _
                  , ByVal accept_date As Date _
                  , ByVal extract_date As Date _
                  , ByVal doctor As String _
                  , ByVal inspection As String _
                  , ByVal result As String _
                  , ByVal tani As String _
                  , ByVal standard As String _
                  , ByVal comment As String _
                  , ByVal seq As String _
                  , ByVal base_id As Integer _
                  , ByVal create_date As Date _
                  , ByVal create_user_id As Integer _
                  , ByVal update_date As Date _
                  , ByVal update_user_id As Integer _
                  , ByVal data_state As Enums.DataState)

    End Sub


#Region "プロパティの定義"
    ''' <summary>
    ''' This is the only property flagged as key: primary key, identity and not nullable. PrimaryID
    ''' reads the same backing field, so the two always report the same id.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Inspection_data_id() As Integer
        Get
            Return m_Inspection_data_id
        End Get
        Set(ByVal value As Integer)
            m_Inspection_data_id = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Public Property Accept_no() As Integer
        Get
            Return m_Accept_no
        End Get
        Set(ByVal value As Integer)
            m_Accept_no = value
        End Set
    End Property

    ''' <summary>
    ''' No ordering between Accept_date and Extract_date is checked; either may be later.
    ''' </summary>
    Public Property Accept_date() As Date
        Get
            Return m_Accept_date
        End Get
        Set(ByVal value As Date)
            m_Accept_date = value
        End Set
    End Property

    Public Property Extract_date() As Date
        Get
            Return m_Extract_date
        End Get
        Set(ByVal value As Date)
            m_Extract_date = value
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

    Public Property Inspection() As String
        Get
            Return m_Inspection
        End Get
        Set(ByVal value As String)
            m_Inspection = value
        End Set
    End Property

    ''' <summary>
    ''' Result is text, so a sort on it puts "10" before "9". Numeric comparisons must parse the
    ''' value first, and a non-numeric result such as a comment word will fail that parse.
    ''' </summary>
    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(ByVal value As String)
            m_Result = value
        End Set
    End Property

    Public Property Tani() As String
        Get
            Return m_Tani
        End Get
        Set(ByVal value As String)
            m_Tani = value
        End Set
    End Property

    Public Property Standard() As String
        Get
            Return m_Standard
        End Get
        Set(ByVal value As String)
            m_Standard = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return m_Comment
        End Get
        Set(ByVal value As String)
            m_Comment = value
        End Set
    End Property

    ''' <summary>
    ''' Seq is also a String, so ordering by it puts "10" ahead of "2" unless it is converted to a
    ''' number first.
    ''' </summary>
    Public Property Seq() As String
        Get
            Return m_Seq
        End Get
        Set(ByVal value As String)
            m_Seq = value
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
    ''' <summary>
    ''' Starts at the enum's zero value until assigned.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the Inspection_data_id backing field, so assigning Inspection_data_id changes
    ''' PrimaryID immediately. For example, setting it to 25 makes PrimaryID return 25.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Inspection_data_id
        End Get
    End Property

#End Region

End Class
End Namespace
