' Holds one input-set record as a serializable object keyed by the combination of set code, set id
' and input code. Every property reads or writes its private backing field directly, with no
' validation. Any check on amounts, dates or codes therefore has to happen in calling code. No
' single integer identifies a row here, so the inherited PrimaryID throws, and callers must locate
' rows by the three key properties instead.
Imports System.ComponentModel

Imports FENDAZA.Common

Namespace Models

''' <summary>
''' Serializable makes the binary serializer copy the private fields below, so renaming, adding or
''' removing a field changes the serialized shape. DataObject lets designer data sources such as
''' ObjectDataSource list this class.
''' </summary>
<Serializable()> _
<DataObject()> _
Public Class Inputset
    Inherits Common.Model

#Region "メンバー変数宣言部"
    ''' <summary>
    ''' Until assigned, String fields are Nothing, Integer and Decimal fields are 0, and Date fields
    ''' are Date.MinValue (0001-01-01). Code that saves an unfilled object writes those values.
    ''' </summary>
    Private m_Set_code As String
    Private m_Set_id As Integer
    Private m_Input_code As String
    Private m_Amount1 As Decimal
    Private m_Amount2 As Decimal
    Private m_Count_number As Integer
    Private m_Comment As String
    Private m_Input_value1 As String
    Private m_Input_value2 As String
    Private m_Input_value3 As String
    Private m_Input_value4 As String
    Private m_Input_division As String
    Private m_Convert As Decimal
    Private m_Start_date As Date
    Private m_End_date As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' With no initializer this starts at the enum's zero value.
    ''' </summary>
    Private m_Data_state As Enums.DataState
#End Region

    ''' <summary>
    ''' Creates an object with every field at its default, for callers that build the object first
    ''' and assign properties afterwards.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal set_code As String _
                  , ByVal set_id As Integer _
                  , ByVal input_code As String _
                  , ByVal amount1 As Decimal _
                  , ByVal amount2 As Decimal _
                  , ByVal count_number As Integer _
                  , ByVal comment As String _
                  , ByVal input_value1 As String _
                  , ByVal input_value2 As String _
                  , ByVal input_value3 As String _
                  , ByVal input_value4 As String _
                  , ByVal input_division As String _
                  , ByVal convert As Decimal _
                  , ByVal start_date As Date _
                  , ByVal end_date As Date _
                  , ByVal base_id As Integer _
                  , ByVal create_date As Date _
                  , ByVal create_user_id As Integer _
                  , ByVal update_date As Date _
                  , ByVal update_user_id As Integer _
                  , ByVal data_state As Enums.DataState)

    End Sub

#Region "プロパティ定義部"
    ''' <summary>
    ''' DataObjectField(True, True, False) flags the column as primary key, identity and not
    ''' nullable. Set_id and Input_code carry the same flags, so a data source treats all three
    ''' together as the key, and changing one attribute alone changes that key.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Set_code() As String
        Get
            Return m_Set_code
        End Get
        Set(ByVal value As String)
            m_Set_code = value
        End Set
    End Property
    <DataObjectField(True, True, False)> _
    Public Property Set_id() As Integer
        Get
            Return m_Set_id
        End Get
        Set(ByVal value As Integer)
            m_Set_id = value
        End Set
    End Property
    <DataObjectField(True, True, False)> _
    Public Property Input_code() As String
        Get
            Return m_Input_code
        End Get
        Set(ByVal value As String)
            m_Input_code = value
        End Set
    End Property
    ''' <summary>
    ''' Amount1 and Amount2 are Decimal, so assigned values are stored exactly in base 10 and the
    ''' setters apply no rounding or range check.
    ''' </summary>
    Public Property Amount1() As Decimal
        Get
            Return m_Amount1
        End Get
        Set(ByVal value As Decimal)
            m_Amount1 = value
        End Set
    End Property
    Public Property Amount2() As Decimal
        Get
            Return m_Amount2
        End Get
        Set(ByVal value As Decimal)
            m_Amount2 = value
        End Set
    End Property
    Public Property Count_number() As Integer
        Get
            Return m_Count_number
        End Get
        Set(ByVal value As Integer)
            m_Count_number = value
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
    Public Property Input_value1() As String
        Get
            Return m_Input_value1
        End Get
        Set(ByVal value As String)
            m_Input_value1 = value
        End Set
    End Property
    Public Property Input_value2() As String
        Get
            Return m_Input_value2
        End Get
        Set(ByVal value As String)
            m_Input_value2 = value
        End Set
    End Property
    Public Property Input_value3() As String
        Get
            Return m_Input_value3
        End Get
        Set(ByVal value As String)
            m_Input_value3 = value
        End Set
    End Property
    Public Property Input_value4() As String
        Get
            Return m_Input_value4
        End Get
        Set(ByVal value As String)
            m_Input_value4 = value
        End Set
    End Property
    Public Property Input_division() As String
        Get
            Return m_Input_division
        End Get
        Set(ByVal value As String)
            m_Input_division = value
        End Set
    End Property
    ''' <summary>
    ''' Inside this class an unqualified Convert resolves to this property, not to System.Convert,
    ''' so conversion helpers used here need the full System.Convert name.
    ''' </summary>
    Public Property Convert() As Decimal
        Get
            Return m_Convert
        End Get
        Set(ByVal value As Decimal)
            m_Convert = value
        End Set
    End Property
    ''' <summary>
    ''' No ordering between Start_date and End_date is enforced; an End_date earlier than Start_date
    ''' is stored as given.
    ''' </summary>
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
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property
    ''' <summary>
    ''' The create and update audit fields are not filled automatically; whoever saves the object
    ''' must set the dates and user ids.
    ''' </summary>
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
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Reading this on an Inputset throws on every call, because the key spans three properties and
    ''' cannot be reduced to one Integer. Base-class or caller code that relies on PrimaryID cannot
    ''' be used with this type.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

#End Region

End Class

End Namespace
