Imports System.Data.SqlClient
Imports System.ComponentModel

Namespace Models
''' <summary>
''' One chart category row. Unlike Medical_exam it has a single Integer key, which PrimaryID
''' returns.
''' </summary>
<Serializable()> _
<DataObject()> _
Public Class Medical_record_category
    Inherits Common.Model

#Region " デフォルトコンストラクタ "
    ''' <summary>
    ''' All fields keep their defaults: the id 0, the name Nothing, flags False and dates
    ''' Date.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region " オーバーロードコンストラクタ "
    Public Sub New(ByVal medical_record_category_id As Integer, ByVal medical_record_category_name As String, ByVal insurance_flag As Boolean, ByVal treatment_user_id As Integer, ByVal default_template As Integer, ByVal seq As Integer, ByVal expire_date As Date, ByVal overlay As Integer, ByVal account_to_title As Boolean, ByVal back_color As Integer, ByVal fore_color As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
    End Sub
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' The key field for data-bound controls. It reads 0 until a value is assigned.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medical_record_category_id() As Integer
        Get
            Return Me.m_Medical_record_category_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Medical_record_category_id = Value
        End Set
    End Property
    ''' <summary>
    ''' The class is marked Serializable, so this and the other private fields below are what gets
    ''' written and restored when an instance is binary-serialized; the properties themselves take
    ''' no part in that.
    ''' </summary>
    Private m_Medical_record_category_id As Integer

    ''' <summary>
    ''' The setter stores the value as given, so Nothing, an empty string or untrimmed text all pass
    ''' through unchanged; a new instance reads Nothing here.
    ''' </summary>
    Public Property Medical_record_category_name() As String
        Get
            Return Me.m_Medical_record_category_name
        End Get
        Set(ByVal Value As String)
            Me.m_Medical_record_category_name = Value
        End Set
    End Property
    Private m_Medical_record_category_name As String

    ''' <summary>
    ''' Defaults to False on a new instance, so an unassigned category reads as not
    ''' insurance-flagged.
    ''' </summary>
    Public Property Insurance_flag() As Boolean
        Get
            Return Me.m_Insurance_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Insurance_flag = Value
        End Set
    End Property
    Private m_Insurance_flag As Boolean

    ''' <summary>
    ''' Holds a user id as a plain Integer; nothing here checks that the id refers to an existing
    ''' user, and an unassigned value reads 0.
    ''' </summary>
    Public Property Treatment_user_id() As Integer
        Get
            Return Me.m_Treatment_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Treatment_user_id = Value
        End Set
    End Property
    Private m_Treatment_user_id As Integer

    ''' <summary>
    ''' Stored as an Integer reference with no lookup or range check, so 0 and negative values are
    ''' kept as they are.
    ''' </summary>
    Public Property Default_template() As Integer
        Get
            Return Me.m_Default_template
        End Get
        Set(ByVal Value As Integer)
            Me.m_Default_template = Value
        End Set
    End Property
    Private m_Default_template As Integer

    ''' <summary>
    ''' No ordering rule is enforced here: duplicate or negative Seq values are accepted, and any
    ''' sorting by this number has to happen in the caller.
    ''' </summary>
    Public Property Seq() As Integer
        Get
            Return Me.m_Seq
        End Get
        Set(ByVal Value As Integer)
            Me.m_Seq = Value
        End Set
    End Property
    Private m_Seq As Integer

    ''' <summary>
    ''' An unset Expire_date is Date.MinValue. It has to be given a real value before it is written
    ''' to a SQL Server datetime column.
    ''' </summary>
    Public Property Expire_date() As Date
        Get
            Return Me.m_Expire_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Expire_date = Value
        End Set
    End Property
    Private m_Expire_date As Date

    ''' <summary>
    ''' Kept as a raw Integer with no validation; its meaning depends entirely on the code that
    ''' reads it.
    ''' </summary>
    Public Property Overlay() As Integer
        Get
            Return Me.m_Overlay
        End Get
        Set(ByVal Value As Integer)
            Me.m_Overlay = Value
        End Set
    End Property
    Private m_Overlay As Integer

    Public Property Account_to_title() As Boolean
        Get
            Return Me.m_Account_to_title
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Account_to_title = Value
        End Set
    End Property
    Private m_Account_to_title As Boolean

    ''' <summary>
    ''' The colours are stored as plain Integers. No conversion or range check is made here.
    ''' </summary>
    Public Property Back_color() As Integer
        Get
            Return Me.m_Back_color
        End Get
        Set(ByVal Value As Integer)
            Me.m_Back_color = Value
        End Set
    End Property
    Private m_Back_color As Integer

    Public Property Fore_color() As Integer
        Get
            Return Me.m_Fore_color
        End Get
        Set(ByVal Value As Integer)
            Me.m_Fore_color = Value
        End Set
    End Property
    Private m_Fore_color As Integer

    ''' <summary>
    ''' Like the other id fields, this reads 0 until it is assigned and is never checked against
    ''' another row.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return Me.m_Base_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Base_id = Value
        End Set
    End Property
    Private m_Base_id As Integer

    ''' <summary>
    ''' The class never fills in Create_date or Update_date itself, so both stay Date.MinValue
    ''' unless the caller sets them, just as Expire_date does.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return Me.m_Create_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Create_date = Value
        End Set
    End Property
    Private m_Create_date As Date

    ''' <summary>
    ''' Create_user_id and Update_user_id default to 0 and are plain assignments; the code that
    ''' saves the row must set them itself.
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Create_user_id = Value
        End Set
    End Property
    Private m_Create_user_id As Integer

    Public Property Update_date() As Date
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Update_date = Value
        End Set
    End Property
    Private m_Update_date As Date

    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Update_user_id = Value
        End Set
    End Property
    Private m_Update_user_id As Integer

    ''' <summary>
    ''' An unassigned Data_state holds the enum value 0, because that is the default for any enum
    ''' field in Visual Basic.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return Me.m_Data_state
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me.m_Data_state = Value
        End Set
    End Property
    Private m_Data_state As Common.Enums.DataState
#End Region

    ''' <summary>
    ''' Returns the category id, so an object whose id was never set reports 0.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' This reads the same backing field as the Medical_record_category_id property, so
            ' setting either one changes what the other returns. The Overrides keyword means the
            ' base class Common.Model declares PrimaryID, which lets code that works with
            ' Common.Model get the key without knowing this type.
            Return Me.m_Medical_record_category_id
        End Get
    End Property

End Class
End Namespace
