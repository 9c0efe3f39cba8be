' Presents a flattened row that holds Dm_react's fields together with Print_date and Title, the
' two non-audit columns of Dm_control. Its key is the Dm_react row id, not the control id, so
' nothing stops several view rows from sharing one Dm_control_id. Properties are plain field
' accessors. The class keeps no link to actual Dm_react or Dm_control instances.
Imports FENDAZA.Common

Namespace Models
<Serializable(), ComponentModel.DataObject()> _
Public Class Dm_react_view
    Inherits Model

    ''' <summary>
    ''' Key of the view, holding the same value as Dm_react.Dm_react_id; PrimaryID returns it.
    ''' </summary>
    Private m_Dm_react_id As Integer
    ''' <summary>
    ''' Marks Dm_react_id, not Dm_control_id, as key, identity and non-nullable for binding tools.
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
    ''' Control id, carried alongside the copies of the control's Print_date and Title below.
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
    ''' Copy held on this object; changing it alters only this view instance, not any Dm_control.
    ''' </summary>
    Private m_Print_date As DateTime
    Public Property Print_date() As DateTime
        Get
            Return m_Print_date
        End Get
        Set(ByVal value As DateTime)
            m_Print_date = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until set, like Dm_control.Title.
    ''' </summary>
    Private m_Title As String
    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal value As String)
            m_Title = value
        End Set
    End Property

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
    ''' Same enum typing as Dm_react, with the same lack of range checking.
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

    Private m_Base_id As Integer
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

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
    ''' Enums.DataState value for the view row itself; the control's state has no field here.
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
    ''' Returns Dm_react_id, so shared Model code keys the view by the Dm_react row.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dm_react_id
        End Get
    End Property

    ''' <summary>
    ''' Empty view row with type defaults.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal dm_react_id As Integer, ByVal dm_control_id As Integer, ByVal print_date As DateTime, ByVal title As String, ByVal patient_id As Integer, ByVal dm_react_kbn As Enums.DmReactKbn, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)


    End Sub
End Class
End Namespace
