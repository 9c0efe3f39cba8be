' Holds one record as plain get/set properties: a string code, a string name, a Base_id, and
' create/update date and user fields. No property carries a DataObjectField key attribute.
' PrimaryID returns Nothing, which Visual Basic converts to 0 for an Integer, so every instance
' reports 0. The string code never reaches PrimaryID.
Namespace Models
''' <summary>
''' Ryoho
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Ryoho
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Ryoho_code is a String, so text such as "007" keeps its leading zeros and is not turned into
    ''' a number anywhere in this class.
    ''' </summary>
    Private m_Ryoho_code As String
    Private m_Ryoho_mei As String
    ''' <summary>
    ''' Base_id is an Integer that defaults to 0 and is not checked.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Holds the enum member with underlying value 0 until assigned.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ryoho_code As String, ryoho_mei As String, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

    End Sub

    Public Property Ryoho_code As String
        Set(value As String)
            m_Ryoho_code = value
        End Set
        Get
            Return m_Ryoho_code
        End Get
    End Property

    Public Property Ryoho_mei As String
        Set(value As String)
            m_Ryoho_mei = value
        End Set
        Get
            Return m_Ryoho_mei
        End Get
    End Property

    Public Property Base_id As Integer
        Set(value As Integer)
            m_Base_id = value
        End Set
        Get
            Return m_Base_id
        End Get
    End Property

    Public Property Create_date As Date
        Set(value As Date)
            m_Create_date = value
        End Set
        Get
            Return m_Create_date
        End Get
    End Property

    Public Property Create_user_id As Integer
        Set(value As Integer)
            m_Create_user_id = value
        End Set
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Property Update_date As Date
        Set(value As Date)
            m_Update_date = value
        End Set
        Get
            Return m_Update_date
        End Get
    End Property

    Public Property Update_user_id As Integer
        Set(value As Integer)
            m_Update_user_id = value
        End Set
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Property Data_state As Common.Enums.DataState
        Set(value As Common.Enums.DataState)
            m_Data_state = value
        End Set
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>
    ''' Nothing in an Integer context becomes 0, so two instances with different Ryoho_code values
    ''' both return 0 here.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Nothing
        End Get
    End Property
End Class
End Namespace
