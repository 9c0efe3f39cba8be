' Carries one record that links a message number to a patient number, plus the audit columns, held
' in auto-implemented properties. The class is Serializable and a ComponentModel data object.
' DataObjectField marks Pconnect_msg_disp_id as a non-nullable identity primary key, and PrimaryID
' returns it through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the pconnect_msg_disp table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Pconnect_msg_disp
    Inherits Common.Model
#Region "Constructor"
    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Constructor with parameters
    ''' </summary>
    Public Sub New( _
            ByVal pconnect_msg_disp_id As Integer, _
            ByVal pconnect_msg_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState)

    End Sub
#End Region

#Region "Methods"

#End Region

#Region "Properties"
    ''' <summary>
    ''' The primary key
    ''' </summary>
    ''' <remarks>Required for update and delete</remarks>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Pconnect_msg_disp_id As Integer
    ''' <summary>
    ''' Only the number is kept, with no object reference, so nothing in this class checks it
    ''' against an existing message or rejects a repeated message and patient pair.
    ''' </summary>
    Public Property Pconnect_msg_id As Integer
    Public Property Patient_id As Integer
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Pconnect_msg_disp_id
        End Get
    End Property

End Class
End Namespace
