' Links a Dm_control by id to a patient, with an Enums.DmReactKbn value. Nothing in the class
' prevents two rows with the same control and patient. Each property is a plain field accessor,
' and PrimaryID reports Dm_react_id.
Imports FENDAZA.Common

Namespace Models
<Serializable(), ComponentModel.DataObject()> _
Public Class Dm_react
    Inherits Model

    ''' <summary>
    ''' Row key, 0 on a new instance; PrimaryID returns it.
    ''' </summary>
    Private m_Dm_react_id As Integer
    ''' <summary>
    ''' Key, identity and non-nullable metadata only; assignment is not restricted.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dm_react_id() As Integer
        Get
            Return m_Dm_react_id
        End Get
        Set(ByVal value As Integer)
            m_Dm_react_id = value
        End Set
    End Property

    ''' <summary>
    ''' Refers to Dm_control.Dm_control_id by value; nothing checks that the control exists.
    ''' </summary>
    Private m_Dm_control_id As Integer
    Public Property Dm_control_id() As Integer
        Get
            Return m_Dm_control_id
        End Get
        Set(ByVal value As Integer)
            m_Dm_control_id = value
        End Set
    End Property

    ''' <summary>
    ''' Integer patient id, not checked against any patient record.
    ''' </summary>
    Private m_Patient_id As Integer
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>
    ''' Enum property; an integer cast to Enums.DmReactKbn outside its defined members is still
    ''' stored, and a new instance holds the enum's zero value.
    ''' </summary>
    Private m_Dm_react_kbn As Enums.DmReactKbn
    Public Property Dm_react_kbn() As Enums.DmReactKbn
        Get
            Return m_Dm_react_kbn
        End Get
        Set(ByVal value As Enums.DmReactKbn)
            m_Dm_react_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' Base_id is a bare integer, stored without validation.
    ''' </summary>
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
    ''' Audit dates are value types and read as DateTime.MinValue until set.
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
    ''' Enums.DataState, matching Dm_control and Dm_react_view.
    ''' </summary>
    Private m_Data_state As Enums.DataState
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Hands Dm_react_id to the Model base as the type's key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dm_react_id
        End Get
    End Property

    ''' <summary>
    ''' Builds an empty row with type defaults.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal dm_react_id As Integer, ByVal dm_control_id As Integer, ByVal patient_id As Integer, ByVal dm_react_kbn As Enums.DmReactKbn, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)


    End Sub
End Class
End Namespace
