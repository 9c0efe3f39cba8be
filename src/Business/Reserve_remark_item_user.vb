Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Reserve_remark_item_user
        Inherits FENDAZA.Models.Reserve_remark_item_user


        ''' <summary>
        ''' InitializeClass runs only from here, not from the row or value constructors.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Item_id, Patient_id and Reservation_id are copied as they are, and nothing here checks
        ''' that those ids exist. A row of Nothing throws NullReferenceException on the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reserve_remark_item_userRow)
            Me.Item_user_id = row.Item_user_id
            Me.Item_id = row.Item_id
            Me.Seq = row.Seq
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
        ''' Under Visual Basic's case-insensitive rules the parameter names equal the property
        ''' names. The Me. prefix on each assignment is what sends the value to the property.
        ''' </summary>
        Public Sub New(ByVal Item_user_id As Integer, _
                     ByVal Item_id As Integer, _
                     ByVal Seq As Integer, _
                     ByVal Patient_id As Integer, _
                     ByVal Reservation_id As Integer, _
                     ByVal Base_id As Integer, _
                     ByVal Create_date As Date, _
                     ByVal Create_user_id As Integer, _
                     ByVal Update_date As Date, _
                     ByVal Update_user_id As Integer, _
                     ByVal Data_state As FENDAZA.Common.Enums.DataState)

            Me.Item_user_id = Item_user_id
            Me.Item_id = Item_id
            Me.Seq = Seq
            Me.Patient_id = Patient_id
            Me.Reservation_id = Reservation_id
            Me.Base_id = Base_id
            Me.Create_date = Create_date
            Me.Create_user_id = Create_user_id
            Me.Update_date = Update_date
            Me.Update_user_id = Update_user_id
            Me.Data_state = Data_state

        End Sub

        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
