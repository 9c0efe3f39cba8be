' Holds one Pconnect_sub record tied to a Pconnect through Pconnect_id, with its own coordinates,
' mail address, postal address and phone. It is built empty, from seventeen values, or from a
' schema row, after the base constructor runs.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Pconnect_sub
        Inherits FENDAZA.Models.Pconnect_sub

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' After latitude and longitude come five Strings in a row (mail address, zip code, two
        ''' address lines, phone), so keep arguments in declaration order.
        ''' </summary>
        Public Sub New(ByVal pconnect_sub_id As Integer, ByVal pconnect_id As Integer _
                   , ByVal location_id As Integer, ByVal location_name As String _
                   , ByVal latitude As Decimal, ByVal longitude As Decimal _
                   , ByVal mail_address As String, ByVal zipcode As String _
                   , ByVal address1 As String, ByVal address2 As String _
                   , ByVal phone As String, ByVal base_id As Integer _
                   , ByVal create_date As Date, ByVal create_user_id As Integer _
                   , ByVal update_date As Date, ByVal update_user_id As Integer _
                   , ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Pconnect_sub_id = pconnect_sub_id
            ' Pconnect_id is stored without checking that the parent exists.
            Me.Pconnect_id = pconnect_id
            Me.Location_id = location_id
            Me.Location_name = location_name
            ' Coordinates are Decimal and copied exactly.
            Me.Latitude = latitude
            Me.Longitude = longitude
            Me.Mail_address = mail_address
            Me.Zipcode = zipcode
            Me.Address1 = address1
            Me.Address2 = address2
            Me.Phone = phone
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Pconnect_subRow)
            MyBase.New()

            ' Copies the same seventeen properties from the row, in the same order as the value
            ' constructor.
            Me.Pconnect_sub_id = row.Pconnect_sub_id
            Me.Pconnect_id = row.Pconnect_id
            Me.Location_id = row.Location_id
            Me.Location_name = row.Location_name
            Me.Latitude = row.Latitude
            Me.Longitude = row.Longitude
            Me.Mail_address = row.Mail_address
            Me.Zipcode = row.Zipcode
            Me.Address1 = row.Address1
            Me.Address2 = row.Address2
            Me.Phone = row.Phone
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty; reached only from the parameterless constructor, so setup placed here does not
        ''' apply to value- or row-built objects.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
