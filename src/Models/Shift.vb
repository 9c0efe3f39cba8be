' Describes one shift definition: a name and short name, start and end times held as strings,
' background and foreground colors held as Integers, a sequence number, an expiry date, an
' accounting unit and Ex_base_id, plus base, audit and state fields. It is a FENDAZA.Common.Model
' subclass whose properties only read and write private fields, so no time parsing, color
' conversion or expiry check happens here. PrimaryID reports Shift_id as the record's identity.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Shift

Inherits FENDAZA.Common.Model

    Private m_Shift_id As Integer
    Private m_Shift_name As String
    Private m_Short_name As String
    ''' <summary>
    ''' Start_time and End_time are text; nothing here parses or orders them, so an end earlier than
    ''' the start, or a malformed time, is stored as given.
    ''' </summary>
    Private m_Start_time As String
    Private m_End_time As String
    ''' <summary>
    ''' Colors are kept as bare Integers; converting them to a drawing color is left to the code
    ''' that displays the shift.
    ''' </summary>
    Private m_Back_color As Integer
    Private m_Fore_color As Integer
    ''' <summary>
    ''' Only stored; equal or gapped values are accepted, and any sorting uses it outside this
    ''' class.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' Non-nullable Date; a shift with no expiry still holds a value, Date.MinValue unless set, and
    ''' nothing here compares it with today.
    ''' </summary>
    Private m_Expire_date As Date
    Private m_Accounting_unit_id As Integer
    ''' <summary>
    ''' Ex_base_id and Base_id are separate fields; setting one leaves the other unchanged.
    ''' </summary>
    Private m_Ex_base_id As Integer
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' All fields start at type defaults: Integers 0, strings Nothing, dates Date.MinValue and
    ''' Data_state the zero enum member.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal shift_id As Integer, _
                   ByVal shift_name As String, _
                   ByVal short_name As String, _
                   ByVal start_time As String, _
                   ByVal end_time As String, _
                   ByVal back_color As Integer, _
                   ByVal fore_color As Integer, _
                   ByVal seq As Integer, _
                   ByVal expire_date As Date, _
                   ByVal accounting_unit_id As Integer, _
                   ByVal ex_base_id As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' DataObjectField flags Shift_id as primary key, store identity and not nullable for binding
    ''' tools; these flags are not checked at run time.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Shift_id() As Integer
        Get
            Return m_Shift_id
        End Get
        Set(ByVal Value As Integer)
            m_Shift_id = Value
        End Set
    End Property

    Public Property Shift_name() As String
        Get
            Return m_Shift_name
        End Get
        Set(ByVal Value As String)
            m_Shift_name = Value
        End Set
    End Property

    Public Property Short_name() As String
        Get
            Return m_Short_name
        End Get
        Set(ByVal Value As String)
            m_Short_name = Value
        End Set
    End Property

    Public Property Start_time() As String
        Get
            Return m_Start_time
        End Get
        Set(ByVal Value As String)
            m_Start_time = Value
        End Set
    End Property

    Public Property End_time() As String
        Get
            Return m_End_time
        End Get
        Set(ByVal Value As String)
            m_End_time = Value
        End Set
    End Property

    Public Property Back_color() As Integer
        Get
            Return m_Back_color
        End Get
        Set(ByVal Value As Integer)
            m_Back_color = Value
        End Set
    End Property

    Public Property Fore_color() As Integer
        Get
            Return m_Fore_color
        End Get
        Set(ByVal Value As Integer)
            m_Fore_color = Value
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

    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal Value As Date)
            m_Expire_date = Value
        End Set
    End Property

    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal Value As Integer)
            m_Accounting_unit_id = Value
        End Set
    End Property

    Public Property Ex_base_id() As Integer
        Get
            Return m_Ex_base_id
        End Get
        Set(ByVal Value As Integer)
            m_Ex_base_id = Value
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

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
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
    ''' Other setters leave Data_state alone, so edits to a shift must be reflected here by the
    ''' caller.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns m_Shift_id, the field behind Shift_id, so both always match; 0 on a fresh instance.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Shift_id
        End Get
    End Property

End Class
End Namespace
