' Holds one remark value entry linking an item and an option to a patient and a reservation, with
' a checked value, a text value and audit fields, on top of the inherited model class. It can
' start empty, be copied from a Reserve_remark_valueRow, or be filled from positional arguments;
' only the empty path runs InitializeClass.
Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Reserve_remark_value
        Inherits FENDAZA.Models.Reserve_remark_value


        ''' <summary>
        ''' The base constructor runs implicitly before InitializeClass; this is the only overload
        ''' that calls it.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies every row property into the matching property; an exception from any row read
        ''' aborts construction, and InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reserve_remark_valueRow)
            Me.Value_id = row.Value_id
            Me.Item_id = row.Item_id
            Me.Option_id = row.Option_id
            ' Checked is copied straight from the row, so whatever range of values the row holds
            ' carries over unchanged.
            Me.Checked = row.Checked
            Me.Text_value = row.Text_value
            Me.Patient_id = row.Patient_id
            Me.Reservation_id = row.Reservation_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Parameters mirror the property names, apart from the lower-case checked and text_value.
        ''' Because VB is case-insensitive, each parameter hides its property, and the Me. prefix is
        ''' what makes each assignment reach the property.
        ''' </summary>
        Public Sub New(ByVal Value_id As Integer, _
                    ByVal Item_id As Integer, _
                    ByVal Option_id As Integer, _
                    ByVal checked As Integer, _
                    ByVal text_value As String, _
                    ByVal Patient_id As Integer, _
                    ByVal Reservation_id As Integer, _
                    ByVal Base_id As Integer, _
                    ByVal Create_date As Date, _
                    ByVal Create_user_id As Integer, _
                    ByVal Update_date As Date, _
                    ByVal Update_user_id As Integer, _
                    ByVal Data_state As FENDAZA.Common.Enums.DataState)

            Me.Value_id = Value_id
            Me.Item_id = Item_id
            Me.Option_id = Option_id
            ' checked is an Integer parameter, not a Boolean, and it is stored without any range
            ' check.
            Me.Checked = checked
            Me.Text_value = text_value
            Me.Patient_id = Patient_id
            Me.Reservation_id = Reservation_id
            Me.Base_id = Base_id
            Me.Create_date = Create_date
            Me.Create_user_id = Create_user_id
            Me.Update_date = Update_date
            Me.Update_user_id = Update_user_id
            Me.Data_state = Data_state

        End Sub

        ''' <summary>
        ''' Empty hook reached only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
