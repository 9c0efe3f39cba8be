' Holds one reservation layout record with a name, Seq, an expiry date and a Fixed_layout flag,
' built empty, from values, or from a typed schema row. Expire_date is stored as given, so no
' expiry comparison is made here.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Reservation_layout
    Inherits FENDAZA.Models.Reservation_layout

#Region "Constractor"
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' reservation_layout_id, seq and base_id are all Integer; swapping them compiles without
    ''' warning.
    ''' </summary>
    Public Sub New(reservation_layout_id As Integer, reservation_layout_name As String, seq As Integer, expire_date As DateTime, fixed_layout As Boolean, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Reservation_layout_id = reservation_layout_id
        Me.Reservation_layout_name = reservation_layout_name
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Fixed_layout = fixed_layout
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    ''' <summary>
    ''' Copies the row's properties one to one in the value constructor's order.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Reservation_layoutRow)
        Me.Reservation_layout_id = row.Reservation_layout_id
        Me.Reservation_layout_name = row.Reservation_layout_name
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Fixed_layout = row.Fixed_layout
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    ''' <summary>
    ''' Reached only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
