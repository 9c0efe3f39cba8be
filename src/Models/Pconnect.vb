' Carries one record of dated point settings plus a location and mail address, held in
' auto-implemented properties with no validation. The class is Serializable and a ComponentModel
' data object. DataObjectField marks Pconnect_id as a non-nullable identity primary key, and
' PrimaryID returns that key through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the pconnect table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Pconnect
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
            ByVal pconnect_id As Integer, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal point_entry As Decimal, _
            ByVal point_visit As Decimal, _
            ByVal birthmonth_cnt As Integer, _
            ByVal point_birthmonth As Decimal, _
            ByVal location_id As Integer, _
            ByVal location_name As String, _
            ByVal latitude As Decimal, _
            ByVal longitude As Decimal, _
            ByVal mail_address As String, _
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
    Public Property Pconnect_id As Integer
    ''' <summary>
    ''' Start_date and End_date are independent; nothing here keeps End_date on or after Start_date.
    ''' </summary>
    Public Property Start_date As Date
    Public Property End_date As Date
    ''' <summary>
    ''' The point values are Decimal, so an amount such as 0.5 is kept exactly without binary
    ''' rounding; a new instance holds 0.
    ''' </summary>
    Public Property Point_entry As Decimal
    Public Property Point_visit As Decimal
    ''' <summary>
    ''' Birthmonth_cnt is an Integer count kept beside the Decimal Point_birthmonth; this class
    ''' never combines the two.
    ''' </summary>
    Public Property Birthmonth_cnt As Integer
    Public Property Point_birthmonth As Decimal
    Public Property Location_id As Integer
    Public Property Location_name As String
    ''' <summary>
    ''' Latitude and Longitude accept any Decimal; no coordinate range is enforced here.
    ''' </summary>
    Public Property Latitude As Decimal
    Public Property Longitude As Decimal
    Public Property Mail_address As String
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Pconnect_id
        End Get
    End Property

End Class
End Namespace
