' Models one Pconnect record with its validity period, point amounts and a location with
' coordinates. It can be built empty, from eighteen positional values, or from a schema row. The
' base constructor runs before any assignment, and the value and row constructors set the same
' eighteen properties in the same order.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Pconnect
        Inherits FENDAZA.Models.Pconnect

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Decimal point and coordinate values follow each other in runs. Passing point_visit in
        ''' point_entry's slot, or swapping latitude and longitude, compiles and misplaces the
        ''' value.
        ''' </summary>
        Public Sub New(ByVal pconnect_id As Integer, ByVal start_date As Date _
                   , ByVal end_date As Date, ByVal point_entry As Decimal _
                   , ByVal point_visit As Decimal, ByVal birthmonth_cnt As Integer _
                   , ByVal point_birthmonth As Decimal, ByVal location_id As Integer _
                   , ByVal location_name As String, ByVal latitude As Decimal _
                   , ByVal longitude As Decimal, ByVal mail_address As String _
                   , ByVal base_id As Integer, ByVal create_date As Date _
                   , ByVal create_user_id As Integer, ByVal update_date As Date _
                   , ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Pconnect_id = pconnect_id
            ' Start_date and End_date are stored as given; their order is not checked here.
            Me.Start_date = start_date
            Me.End_date = end_date
            ' Point values are Decimal and copied exactly, with no rounding.
            Me.Point_entry = point_entry
            Me.Point_visit = point_visit
            ' Birthmonth_cnt is an Integer kept next to the Decimal Point_birthmonth; neither is
            ' computed from the other.
            Me.Birthmonth_cnt = birthmonth_cnt
            Me.Point_birthmonth = point_birthmonth
            Me.Location_id = location_id
            Me.Location_name = location_name
            ' Latitude and Longitude are Decimal, so no floating-point rounding happens on the way
            ' in.
            Me.Latitude = latitude
            Me.Longitude = longitude
            Me.Mail_address = mail_address
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.PconnectRow)
            MyBase.New()

            ' Copies the same properties from the row; conversions, if any, happen in the row's
            ' own properties.
            Me.Pconnect_id = row.Pconnect_id
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Point_entry = row.Point_entry
            Me.Point_visit = row.Point_visit
            Me.Birthmonth_cnt = row.Birthmonth_cnt
            Me.Point_birthmonth = row.Point_birthmonth
            Me.Location_id = row.Location_id
            Me.Location_name = row.Location_name
            Me.Latitude = row.Latitude
            Me.Longitude = row.Longitude
            Me.Mail_address = row.Mail_address
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
