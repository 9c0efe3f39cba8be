' Holds the per-exam-room settings of one reservation layout, linked to it through
' Reservation_layout_id. These are twenty numbered show flags, a CalendarViewMode view mode, a
' Zero_suppression_flg flag and twenty numbered Item_seq values. It can be built empty, from one
' argument per column, or from a typed schema row. Both filling paths copy the Nth flag and the
' Nth sequence value into the properties with the same number. Nothing here keeps the sequence
' values distinct or in range; the source decides them.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Reservation_layout_item
    Inherits FENDAZA.Models.Reservation_layout_item

#Region "Constractor"
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Arguments are positional in numeric order, with all flags before the view mode and all
    ''' sequence values after the zero-suppression flag. Passing item_seq3's value in the item_seq2
    ''' position compiles and stores it as Item_seq2, and a run of twenty Booleans followed by
    ''' twenty Integers makes an off-by-one shift easy to miss.
    ''' </summary>
    Public Sub New(reservation_layout_item_id As Integer, reservation_layout_id As Integer, exam_room_id As Integer, item_show_flag1 As Boolean, item_show_flag2 As Boolean, item_show_flag3 As Boolean, item_show_flag4 As Boolean, item_show_flag5 As Boolean, item_show_flag6 As Boolean, item_show_flag7 As Boolean, item_show_flag8 As Boolean, item_show_flag9 As Boolean, item_show_flag10 As Boolean, item_show_flag11 As Boolean, item_show_flag12 As Boolean, item_show_flag13 As Boolean, item_show_flag14 As Boolean, item_show_flag15 As Boolean, item_show_flag16 As Boolean, item_show_flag17 As Boolean, item_show_flag18 As Boolean, item_show_flag19 As Boolean, item_show_flag20 As Boolean, view_mode As FENDAZA.Common.Enums.CalendarViewMode, zero_suppression_flg As Boolean, item_seq1 As Integer, item_seq2 As Integer, item_seq3 As Integer, item_seq4 As Integer, item_seq5 As Integer, item_seq6 As Integer, item_seq7 As Integer, item_seq8 As Integer, item_seq9 As Integer, item_seq10 As Integer, item_seq11 As Integer, item_seq12 As Integer, item_seq13 As Integer, item_seq14 As Integer, item_seq15 As Integer, item_seq16 As Integer, item_seq17 As Integer, item_seq18 As Integer, item_seq19 As Integer, item_seq20 As Integer, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Reservation_layout_item_id = reservation_layout_item_id
        Me.Reservation_layout_id = reservation_layout_id
        ' The item id, layout id and exam room id are three adjacent Integers, so the first three
        ' arguments must follow exactly this order.
        Me.Exam_room_id = exam_room_id
        Me.Item_show_flag1 = item_show_flag1
        Me.Item_show_flag2 = item_show_flag2
        Me.Item_show_flag3 = item_show_flag3
        Me.Item_show_flag4 = item_show_flag4
        Me.Item_show_flag5 = item_show_flag5
        Me.Item_show_flag6 = item_show_flag6
        Me.Item_show_flag7 = item_show_flag7
        Me.Item_show_flag8 = item_show_flag8
        Me.Item_show_flag9 = item_show_flag9
        Me.Item_show_flag10 = item_show_flag10
        Me.Item_show_flag11 = item_show_flag11
        Me.Item_show_flag12 = item_show_flag12
        Me.Item_show_flag13 = item_show_flag13
        Me.Item_show_flag14 = item_show_flag14
        Me.Item_show_flag15 = item_show_flag15
        Me.Item_show_flag16 = item_show_flag16
        Me.Item_show_flag17 = item_show_flag17
        Me.Item_show_flag18 = item_show_flag18
        Me.Item_show_flag19 = item_show_flag19
        Me.Item_show_flag20 = item_show_flag20
        ' View_mode sits between the show flags and the sequence values, so adding a numbered
        ' column means updating the argument list, this block and the row copy together.
        Me.View_mode = view_mode
        Me.Zero_suppression_flg = zero_suppression_flg
        Me.Item_seq1 = item_seq1
        Me.Item_seq2 = item_seq2
        Me.Item_seq3 = item_seq3
        Me.Item_seq4 = item_seq4
        Me.Item_seq5 = item_seq5
        Me.Item_seq6 = item_seq6
        Me.Item_seq7 = item_seq7
        Me.Item_seq8 = item_seq8
        Me.Item_seq9 = item_seq9
        Me.Item_seq10 = item_seq10
        Me.Item_seq11 = item_seq11
        Me.Item_seq12 = item_seq12
        Me.Item_seq13 = item_seq13
        Me.Item_seq14 = item_seq14
        Me.Item_seq15 = item_seq15
        Me.Item_seq16 = item_seq16
        Me.Item_seq17 = item_seq17
        Me.Item_seq18 = item_seq18
        Me.Item_seq19 = item_seq19
        Me.Item_seq20 = item_seq20
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    ''' <summary>
    ''' Copies each row property into the same-numbered model property, in the same order as the
    ''' value constructor.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Reservation_layout_itemRow)
        Me.Reservation_layout_item_id = row.Reservation_layout_item_id
        Me.Reservation_layout_id = row.Reservation_layout_id
        Me.Exam_room_id = row.Exam_room_id
        Me.Item_show_flag1 = row.Item_show_flag1
        Me.Item_show_flag2 = row.Item_show_flag2
        Me.Item_show_flag3 = row.Item_show_flag3
        Me.Item_show_flag4 = row.Item_show_flag4
        Me.Item_show_flag5 = row.Item_show_flag5
        Me.Item_show_flag6 = row.Item_show_flag6
        Me.Item_show_flag7 = row.Item_show_flag7
        Me.Item_show_flag8 = row.Item_show_flag8
        Me.Item_show_flag9 = row.Item_show_flag9
        Me.Item_show_flag10 = row.Item_show_flag10
        Me.Item_show_flag11 = row.Item_show_flag11
        Me.Item_show_flag12 = row.Item_show_flag12
        Me.Item_show_flag13 = row.Item_show_flag13
        Me.Item_show_flag14 = row.Item_show_flag14
        Me.Item_show_flag15 = row.Item_show_flag15
        Me.Item_show_flag16 = row.Item_show_flag16
        Me.Item_show_flag17 = row.Item_show_flag17
        Me.Item_show_flag18 = row.Item_show_flag18
        Me.Item_show_flag19 = row.Item_show_flag19
        Me.Item_show_flag20 = row.Item_show_flag20
        Me.View_mode = row.View_mode
        Me.Zero_suppression_flg = row.Zero_suppression_flg
        Me.Item_seq1 = row.Item_seq1
        Me.Item_seq2 = row.Item_seq2
        Me.Item_seq3 = row.Item_seq3
        Me.Item_seq4 = row.Item_seq4
        Me.Item_seq5 = row.Item_seq5
        Me.Item_seq6 = row.Item_seq6
        Me.Item_seq7 = row.Item_seq7
        Me.Item_seq8 = row.Item_seq8
        Me.Item_seq9 = row.Item_seq9
        Me.Item_seq10 = row.Item_seq10
        Me.Item_seq11 = row.Item_seq11
        Me.Item_seq12 = row.Item_seq12
        Me.Item_seq13 = row.Item_seq13
        Me.Item_seq14 = row.Item_seq14
        Me.Item_seq15 = row.Item_seq15
        Me.Item_seq16 = row.Item_seq16
        Me.Item_seq17 = row.Item_seq17
        Me.Item_seq18 = row.Item_seq18
        Me.Item_seq19 = row.Item_seq19
        Me.Item_seq20 = row.Item_seq20
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    ''' <summary>
    ''' Empty; only the parameterless constructor calls it, so setup placed here does not affect
    ''' objects built from values or from a row.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
