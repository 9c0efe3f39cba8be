' Holds one clinic shift record as a plain data object. Each public property reads and writes its
' own private backing field with no validation or conversion, so callers get back exactly what
' they assign. The class derives from FENDAZA.Common.Model and supplies PrimaryID from the same
' field as Clinic_shift_id, so both always report the same key. Start and end times are kept as
' raw strings, and Data_state carries a value of the shared DataState enum alongside the create
' and update audit fields.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Serializable lets the runtime serialize the private fields, so every m_ field, including
''' m_Data_state, becomes part of the serialized form.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Clinic_shift
    Inherits FENDAZA.Common.Model

#Region "　Declare　"
    Private m_Clinic_shift_id As Integer
    Private m_Clinic_id As Integer
    ''' <summary>
    ''' As a Date, this holds the type's default value until assigned, never Nothing, so code cannot
    ''' tell an unset shift date from a real one.
    ''' </summary>
    Private m_Shift_date As Date
    ''' <summary>
    ''' Start and end times are free text here, and no format or start-before-end check is applied
    ''' on assignment.
    ''' </summary>
    Private m_Start_time As String
    Private m_End_time As String
    Private m_Memo As String
    Private m_Dr_dayoff_flg As Boolean
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' The data state travels with the record, so code that persists or serializes it sees whatever
    ''' state was last assigned.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState
    Private m_Accounting_unit_id As Integer
#End Region

#Region "　Constructor　"
    Public Sub New()
    End Sub
    Public Sub New(ByVal clinic_shift_id As Integer, ByVal clinic_id As Integer, ByVal shift_date As Date, ByVal start_time As String, ByVal end_time As String, ByVal memo As String, ByVal dr_dayoff_flg As Boolean, ByVal accounting_unit_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
    End Sub
#End Region

#Region "　Properties　"
    ''' <summary>
    ''' The attribute flags this property to data-binding tools as primary key, identity and not
    ''' nullable. It is metadata only and does not stop the setter from taking any value.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Clinic_shift_id() As Integer
        Get
            Return m_Clinic_shift_id
        End Get
        Set(ByVal value As Integer)
            m_Clinic_shift_id = value
        End Set
    End Property
    Public Property Clinic_id() As Integer
        Get
            Return m_Clinic_id
        End Get
        Set(ByVal value As Integer)
            m_Clinic_id = value
        End Set
    End Property
    Public Property Shift_date() As Date
        Get
            Return m_Shift_date
        End Get
        Set(ByVal value As Date)
            m_Shift_date = value
        End Set
    End Property
    Public Property Start_time() As String
        Get
            Return m_Start_time
        End Get
        Set(ByVal value As String)
            m_Start_time = value
        End Set
    End Property
    Public Property End_time() As String
        Get
            Return m_End_time
        End Get
        Set(ByVal value As String)
            m_End_time = value
        End Set
    End Property
    Public Property Memo() As String
        Get
            Return m_Memo
        End Get
        Set(ByVal value As String)
            m_Memo = value
        End Set
    End Property
    Public Property Dr_dayoff_flg() As Boolean
        Get
            Return m_Dr_dayoff_flg
        End Get
        Set(ByVal value As Boolean)
            m_Dr_dayoff_flg = value
        End Set
    End Property
    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal value As Integer)
            m_Accounting_unit_id = value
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
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' The base-class key is read-only here, so changing a record's key goes through
    ''' Clinic_shift_id, which writes the same field.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Clinic_shift_id
        End Get
    End Property
#End Region

End Class
End Namespace
