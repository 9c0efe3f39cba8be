' Holds one work row of a division as a flat, bindable record under a Division_work_sum header,
' joined to it only through the integer Division_work_sum_id. It keeps much the same columns as
' Division_set_line. It also has an Integer Suryo next to a Decimal Quantity, and three Bunkatsu
' decimals. Every property simply stores and returns its private field, so the class itself keeps
' no relation among its values. PrimaryID exposes Division_work_id to the Model base.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Marks the class for serialization and for design-time data source discovery.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Division_work
    Inherits Model

    ''' <summary>
    ''' Key field; it is 0 on a new instance and PrimaryID returns it unchanged.
    ''' </summary>
    Private m_Division_work_id As Integer
    ''' <summary>
    ''' Key, identity and non-nullable metadata for binding tools only; it performs no check at
    ''' runtime.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Division_work_id() As Integer
        Get
            Return m_Division_work_id
        End Get
        Set(ByVal value As Integer)
            m_Division_work_id = value
        End Set
    End Property

    ''' <summary>
    ''' Matches the key of Division_work_sum; the value is not validated, so a row can hold an id
    ''' that no header has.
    ''' </summary>
    Private m_Division_work_sum_id As Integer
    Public Property Division_work_sum_id() As Integer
        Get
            Return m_Division_work_sum_id
        End Get
        Set(ByVal value As Integer)
            m_Division_work_sum_id = value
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
    ''' Enum property without range checking: an integer cast to Enums.ShohoKbn outside its defined
    ''' members is stored as is.
    ''' </summary>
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
    ''' Integer, unlike the Decimal Suryo of Division_set_line and the Decimal Quantity below;
    ''' assigning CInt(3.5D) stores 4 and CInt(2.5D) stores 2, since VB rounds halves to even.
    ''' </summary>
    Private m_Suryo As Integer
    Public Property Suryo() As Integer
        Get
            Return m_Suryo
        End Get
        Set(ByVal value As Integer)
            m_Suryo = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal companion to Suryo; the two are set independently, and nothing here derives one from
    ''' the other.
    ''' </summary>
    Private m_Quantity As Decimal
    Public Property Quantity() As Decimal
        Get
            Return m_Quantity
        End Get
        Set(ByVal value As Decimal)
            m_Quantity = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal value kept as given; the property applies no rounding or scale.
    ''' </summary>
    Private m_Tensu As Decimal
    Public Property Tensu() As Decimal
        Get
            Return m_Tensu
        End Get
        Set(ByVal value As Decimal)
            m_Tensu = value
        End Set
    End Property

    Private m_Input_comment As String
    Public Property Input_comment() As String
        Get
            Return m_Input_comment
        End Get
        Set(ByVal value As String)
            m_Input_comment = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text inputs 1 to 4 default to Nothing and are stored without trimming or length checks.
    ''' </summary>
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
    ''' Independent Boolean flags that default to False.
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
    ''' Display quantity and unit code are stored apart from Suryo and Quantity, with no link kept
    ''' between them.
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
    ''' Unset DateTime audit values read as DateTime.MinValue, not Nothing.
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
    ''' Plain Integer state column, so no enum typing limits what is stored here.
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
    ''' Bunkatsu1, Bunkatsu2 and Bunkatsu3 are three separate decimals; the class does not require
    ''' them to sum to Quantity, Suryo or anything else.
    ''' </summary>
    Private m_Bunkatsu1 As Decimal
    Public Property Bunkatsu1() As Decimal
        Get
            Return m_Bunkatsu1
        End Get
        Set(ByVal value As Decimal)
            m_Bunkatsu1 = value
        End Set
    End Property

    Private m_Bunkatsu2 As Decimal
    Public Property Bunkatsu2() As Decimal
        Get
            Return m_Bunkatsu2
        End Get
        Set(ByVal value As Decimal)
            m_Bunkatsu2 = value
        End Set
    End Property

    Private m_Bunkatsu3 As Decimal
    Public Property Bunkatsu3() As Decimal
        Get
            Return m_Bunkatsu3
        End Get
        Set(ByVal value As Decimal)
            m_Bunkatsu3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the work row id, so shared Model code can treat this type by a single integer key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Division_work_id
        End Get
    End Property

    ''' <summary>
    ''' Creates an empty row with type defaults, ready to be filled through the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal division_work_id As Integer, ByVal division_work_sum_id As Integer, ByVal rennum As Integer, ByVal syoho_kbn As Enums.ShohoKbn, ByVal division_code As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Integer, ByVal quantity As Decimal, ByVal tensu As Decimal, ByVal input_comment As String, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal generic_flg As Boolean, ByVal mix_flg As Boolean, ByVal disp_suryo As Decimal, ByVal disp_unit_code As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Integer, ByVal bunkatsu1 As Decimal, ByVal bunkatsu2 As Decimal, ByVal bunkatsu3 As Decimal)


    End Sub
End Class
End Namespace
