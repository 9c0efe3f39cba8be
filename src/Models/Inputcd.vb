' Holds one input-code row. Its declared key is the pair Code_category and Set_code, both strings.
' It also carries an input code, a medical division, a display number and name, a validity period,
' base and audit data, and Dosage_flag. Dosage_flag is declared after Data_state and is also the
' last constructor parameter. Properties pass straight through to fields. PrimaryID throws, so
' this type's identity is available only through its two key strings.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Inputcd
    Inherits Common.Model
    ''' <summary>
    ''' First key part. It is a String, so codes with leading zeros or letters are kept exactly.
    ''' </summary>
    Private m_Code_category As String
    ''' <summary>
    ''' Input_code is not marked as key. Nothing here makes it unique.
    ''' </summary>
    Private m_Input_code As String
    ''' <summary>
    ''' Medical_division is an opaque string stored as given.
    ''' </summary>
    Private m_Medical_division As String
    Private m_Set_code As String
    ''' <summary>
    ''' Disp_no takes any Integer without a uniqueness check. Disp_name is a separate free string.
    ''' </summary>
    Private m_Disp_no As Integer
    Private m_Disp_name As String
    ''' <summary>
    ''' Start_date and End_date read as Date.MinValue when unset. Nothing checks that End_date is on
    ''' or after Start_date.
    ''' </summary>
    Private m_Start_date As Date
    Private m_End_date As Date
    ''' <summary>
    ''' Base_id defaults to 0 until assigned.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
    ''' <summary>
    ''' Dosage_flag is an Integer, not a Boolean, so it can hold values other than 0 and 1. Nothing
    ''' limits it, and it is 0 when unset.
    ''' </summary>
    Private m_Dosage_flag As Integer

    Public Sub New()

    End Sub

    Public Sub New(ByVal code_category As String, ByVal input_code As String, ByVal medical_division As String, ByVal set_code As String, ByVal disp_no As Integer, ByVal disp_name As String, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState, ByVal dosage_flag As Integer)

    End Sub

    ''' <summary>
    ''' Code_category is flagged as primary key, identity and non-nullable.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Code_category() As String
        Get
            Return m_Code_category
        End Get
        Set(ByVal value As String)
            m_Code_category = value
        End Set
    End Property

    Public Property Input_code() As String
        Get
            Return m_Input_code
        End Get
        Set(ByVal value As String)
            m_Input_code = value
        End Set
    End Property

    Public Property Medical_division() As String
        Get
            Return m_Medical_division
        End Get
        Set(ByVal value As String)
            m_Medical_division = value
        End Set
    End Property

    ''' <summary>
    ''' Set_code is the second key part. Together with Code_category it forms the composite key.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Set_code() As String
        Get
            Return m_Set_code
        End Get
        Set(ByVal value As String)
            m_Set_code = value
        End Set
    End Property

    Public Property Disp_no() As Integer
        Get
            Return m_Disp_no
        End Get
        Set(ByVal value As Integer)
            m_Disp_no = value
        End Set
    End Property

    Public Property Disp_name() As String
        Get
            Return m_Disp_name
        End Get
        Set(ByVal value As String)
            m_Disp_name = value
        End Set
    End Property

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

    Public Property Dosage_flag() As Integer
        Get
            Return m_Dosage_flag
        End Get
        Set(ByVal value As Integer)
            m_Dosage_flag = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Every read throws a plain Exception. The two-string key cannot be returned as a
            ' single Integer.
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

End Class
End Namespace
