' Carries one location record held in auto-implemented properties and tied to a Pconnect number: a
' name, coordinates, mail address, postal code, two address lines and a phone. The class is
' Serializable and a ComponentModel data object. DataObjectField marks Pconnect_sub_id as a
' non-nullable identity primary key, and PrimaryID returns it through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the pconnect_sub table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Pconnect_sub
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
            ByVal pconnect_sub_id As Integer, _
            ByVal pconnect_id As Integer, _
            ByVal location_id As Integer, _
            ByVal location_name As String, _
            ByVal latitude As Decimal, _
            ByVal longitude As Decimal, _
            ByVal mail_address As String, _
            ByVal zipcode As String, _
            ByVal address1 As String, _
            ByVal address2 As String, _
            ByVal phone As String, _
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
    Public Property Pconnect_sub_id As Integer
    ''' <summary>
    ''' Pconnect_id is a plain Integer, not a Pconnect object, so no Pconnect fields are reachable
    ''' from here and nothing checks the number against an existing record.
    ''' </summary>
    Public Property Pconnect_id As Integer
    Public Property Location_id As Integer
    Public Property Location_name As String
    ''' <summary>
    ''' The coordinates are Decimal, so their digits are kept exactly, and they accept any value; no
    ''' latitude or longitude range is enforced.
    ''' </summary>
    Public Property Latitude As Decimal
    Public Property Longitude As Decimal
    Public Property Mail_address As String
    ''' <summary>
    ''' Zipcode and Phone are Strings, so leading zeros and separators survive as entered; no format
    ''' check is made.
    ''' </summary>
    Public Property Zipcode As String
    Public Property Address1 As String
    Public Property Address2 As String
    Public Property Phone As String
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Pconnect_sub_id
        End Get
    End Property

End Class
End Namespace
