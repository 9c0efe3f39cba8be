' Carries one line of a division set as a flat, bindable record that the shared Model base
' identifies through PrimaryID. Each property reads and writes its private field directly, with no
' validation or conversion. Whatever a caller assigns is kept as given, including Nothing strings,
' negative numbers and undefined enum values. An instance can be built empty and filled property
' by property. The line refers to its set only through the integer Division_set_id, not through an
' object reference.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable lets runtime formatters handle instances, and DataObject offers the class to
''' design-time data source tools; neither attribute changes how the properties behave.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Division_set_line
    Inherits Model

    ''' <summary>
    ''' Starts at 0 until assigned; PrimaryID reads this same field, so the key property and
    ''' PrimaryID can never disagree.
    ''' </summary>
    Private m_Division_set_line_id As Integer
    ''' <summary>
    ''' Describes the property to data-binding tools as primary key, identity and not nullable; the
    ''' attribute is metadata only and does not stop a caller from assigning any integer.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Division_set_line_id() As Integer
        Get
            Return m_Division_set_line_id
        End Get
        Set(ByVal value As Integer)
            m_Division_set_line_id = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the owning set's id as a bare integer; nothing here checks that the set exists or that
    ''' the value is non-zero.
    ''' </summary>
    Private m_Division_set_id As Integer
    Public Property Division_set_id() As Integer
        Get
            Return m_Division_set_id
        End Get
        Set(ByVal value As Integer)
            m_Division_set_id = value
        End Set
    End Property

    ''' <summary>
    ''' Zainum and Rennum are plain integers; this class enforces no ordering or uniqueness between
    ''' lines that share a Division_set_id.
    ''' </summary>
    Private m_Zainum As Integer
    Public Property Zainum() As Integer
        Get
            Return m_Zainum
        End Get
        Set(ByVal value As Integer)
            m_Zainum = value
        End Set
    End Property

    Private m_Rennum As Integer
    Public Property Rennum() As Integer
        Get
            Return m_Rennum
        End Get
        Set(ByVal value As Integer)
            m_Rennum = value
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed, but a value cast from any integer is accepted, since the setter does not check
    ''' it against the defined members.
    ''' </summary>
    Private m_Division_category As EnumsReceipt.divisionCategory
    Public Property Division_category() As EnumsReceipt.divisionCategory
        Get
            Return m_Division_category
        End Get
        Set(ByVal value As EnumsReceipt.divisionCategory)
            m_Division_category = value
        End Set
    End Property

    Private m_Syoho_kbn As Enums.ShohoKbn
    Public Property Syoho_kbn() As Enums.ShohoKbn
        Get
            Return m_Syoho_kbn
        End Get
        Set(ByVal value As Enums.ShohoKbn)
            m_Syoho_kbn = value
        End Set
    End Property

    Private m_Division_code As String
    Public Property Division_code() As String
        Get
            Return m_Division_code
        End Get
        Set(ByVal value As String)
            m_Division_code = value
        End Set
    End Property

    Private m_Master_code As String
    Public Property Master_code() As String
        Get
            Return m_Master_code
        End Get
        Set(ByVal value As String)
            m_Master_code = value
        End Set
    End Property

    Private m_Master_kind As String
    Public Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
        Set(ByVal value As String)
            m_Master_kind = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal here, while Division_work.Suryo is Integer: copying 2.5 into that property through
    ''' CInt gives 2, because VB rounds halves to the nearest even number.
    ''' </summary>
    Private m_Suryo As Decimal
    Public Property Suryo() As Decimal
        Get
            Return m_Suryo
        End Get
        Set(ByVal value As Decimal)
            m_Suryo = value
        End Set
    End Property

    Private m_Tensu As Decimal
    Public Property Tensu() As Decimal
        Get
            Return m_Tensu
        End Get
        Set(ByVal value As Decimal)
            m_Tensu = value
        End Set
    End Property

    ''' <summary>
    ''' The input text fields hold Nothing until set and carry no length limit in this class.
    ''' </summary>
    Private m_Input_comment As String
    Public Property Input_comment() As String
        Get
            Return m_Input_comment
        End Get
        Set(ByVal value As String)
            m_Input_comment = value
        End Set
    End Property

    Private m_Input_1 As String
    Public Property Input_1() As String
        Get
            Return m_Input_1
        End Get
        Set(ByVal value As String)
            m_Input_1 = value
        End Set
    End Property

    Private m_Input_2 As String
    Public Property Input_2() As String
        Get
            Return m_Input_2
        End Get
        Set(ByVal value As String)
            m_Input_2 = value
        End Set
    End Property

    Private m_Input_3 As String
    Public Property Input_3() As String
        Get
            Return m_Input_3
        End Get
        Set(ByVal value As String)
            m_Input_3 = value
        End Set
    End Property

    Private m_Input_4 As String
    Public Property Input_4() As String
        Get
            Return m_Input_4
        End Get
        Set(ByVal value As String)
            m_Input_4 = value
        End Set
    End Property

    ''' <summary>
    ''' Generic_flg and Mix_flg default to False and are independent; setting one does not affect
    ''' the other or any quantity.
    ''' </summary>
    Private m_Generic_flg As Boolean
    Public Property Generic_flg() As Boolean
        Get
            Return m_Generic_flg
        End Get
        Set(ByVal value As Boolean)
            m_Generic_flg = value
        End Set
    End Property

    Private m_Mix_flg As Boolean
    Public Property Mix_flg() As Boolean
        Get
            Return m_Mix_flg
        End Get
        Set(ByVal value As Boolean)
            m_Mix_flg = value
        End Set
    End Property

    ''' <summary>
    ''' Disp_suryo and Disp_unit_code are stored separately from Suryo, and nothing here keeps the
    ''' display quantity in step with Suryo.
    ''' </summary>
    Private m_Disp_suryo As Decimal
    Public Property Disp_suryo() As Decimal
        Get
            Return m_Disp_suryo
        End Get
        Set(ByVal value As Decimal)
            m_Disp_suryo = value
        End Set
    End Property

    Private m_Disp_unit_code As Integer
    Public Property Disp_unit_code() As Integer
        Get
            Return m_Disp_unit_code
        End Get
        Set(ByVal value As Integer)
            m_Disp_unit_code = value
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

    ''' <summary>
    ''' DateTime is a value type, so an unset date reads as DateTime.MinValue rather than Nothing; a
    ''' check for a missing date must compare against that value.
    ''' </summary>
    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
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

    Private m_Update_date As DateTime
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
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
    ''' A plain Integer here, unlike the Enums.DataState typing used by Dm_control and Document, so
    ''' any number can be stored and comparisons are against raw values.
    ''' </summary>
    Private m_Data_state As Integer
    Public Property Data_state() As Integer
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Integer)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Meets the Model base contract by returning the line id, which gives shared code a single
    ''' integer key for this type.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Division_set_line_id
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its type default: 0, False, Nothing for strings, DateTime.MinValue for
    ''' dates and the zero value for enums.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal division_set_line_id As Integer, ByVal division_set_id As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As EnumsReceipt.divisionCategory, ByVal syoho_kbn As Enums.ShohoKbn, ByVal division_code As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Decimal, ByVal tensu As Decimal, ByVal input_comment As String, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal generic_flg As Boolean, ByVal mix_flg As Boolean, ByVal disp_suryo As Decimal, ByVal disp_unit_code As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Integer)


    End Sub
End Class
End Namespace
