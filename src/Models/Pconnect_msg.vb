' Carries one record of a dated message held in auto-implemented properties: three title lines, a
' body, link text and address, and two Integer flags. The class is Serializable and a
' ComponentModel data object. DataObjectField marks Pconnect_msg_id as a non-nullable identity
' primary key, and PrimaryID returns it through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the pconnect_msg table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Pconnect_msg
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
            ByVal pconnect_msg_id As Integer, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal title As String, _
            ByVal title2 As String, _
            ByVal title3 As String, _
            ByVal message As String, _
            ByVal link_text As String, _
            ByVal link_address As String, _
            ByVal individual_flag As Integer, _
            ByVal disp_flag As Integer, _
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
    Public Property Pconnect_msg_id As Integer
    ''' <summary>
    ''' The start and end dates are stored as given; no ordering between them is checked.
    ''' </summary>
    Public Property Start_date As Date
    Public Property End_date As Date
    Public Property Title As String
    ''' <summary>
    ''' Title2 and Title3 are separate Strings that stay Nothing unless set.
    ''' </summary>
    Public Property Title2 As String
    Public Property Title3 As String
    Public Property Message As String
    ''' <summary>
    ''' Link_text and Link_address are plain Strings, with no check that the address is well formed.
    ''' </summary>
    Public Property Link_text As String
    Public Property Link_address As String
    ''' <summary>
    ''' These flags are Integer, not Boolean, so any whole number fits and the meaning of each value
    ''' is left to the code that reads it.
    ''' </summary>
    Public Property Individual_flag As Integer
    Public Property Disp_flag As Integer
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Pconnect_msg_id
        End Get
    End Property

End Class
End Namespace
