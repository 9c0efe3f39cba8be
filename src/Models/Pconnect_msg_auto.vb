' Carries one dated record that ties a mail kind number to a patient number and a reservation
' number, held in auto-implemented properties with no checks. The class is Serializable and a
' ComponentModel data object. DataObjectField marks Pconnect_msg_auto_id as a non-nullable
' identity primary key, and PrimaryID exposes that key through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the pconnect_msg_auto table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Pconnect_msg_auto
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
            ByVal pconnect_msg_auto_id As Integer, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal mail_kbn As Integer, _
            ByVal patient_id As Integer, _
            ByVal reservation_id As Integer, _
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
    Public Property Pconnect_msg_auto_id As Integer
    Public Property Start_date As Date
    Public Property End_date As Date
    ''' <summary>
    ''' Mail_kbn is a raw Integer rather than an enum, so this class accepts any value; a new
    ''' instance holds 0.
    ''' </summary>
    Public Property Mail_kbn As Integer
    Public Property Patient_id As Integer
    ''' <summary>
    ''' Patient_id and Reservation_id are bare numbers with no object references, and nothing here
    ''' checks that they exist.
    ''' </summary>
    Public Property Reservation_id As Integer
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Tracks Pconnect_msg_auto_id exactly, so both read 0 until the key is set.
            Return Pconnect_msg_auto_id
        End Get
    End Property

End Class
End Namespace
