' Builds a Sales_target entity holding a month string, one target amount and thirty-one per-day
' reservation amounts. It can be built empty, from forty-one explicit values, or from a
' Schema.Sales_targetRow. Each value is copied unchanged into the property of the same name on
' Models.Sales_target. The day slots are fixed properties rather than a collection, so adding or
' moving a day means editing both constructors together. Nothing ties the daily amounts to the
' target amount or to the length of the month.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 売上目標Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Sales_target
        Inherits Models.Sales_target

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Produces an object with the base-class defaults for all forty-one properties, because
        ''' InitializeClass adds nothing.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal sales_target_id As Integer _
                       , ByVal accounting_unit_id As Integer _
                       , ByVal month As String _
                       , ByVal sales_target_amount As Decimal _
                       , ByVal reservation_amount_day1 As Decimal _
                       , ByVal reservation_amount_day2 As Decimal _
                       , ByVal reservation_amount_day3 As Decimal _
                       , ByVal reservation_amount_day4 As Decimal _
                       , ByVal reservation_amount_day5 As Decimal _
                       , ByVal reservation_amount_day6 As Decimal _
                       , ByVal reservation_amount_day7 As Decimal _
                       , ByVal reservation_amount_day8 As Decimal _
                       , ByVal reservation_amount_day9 As Decimal _
                       , ByVal reservation_amount_day10 As Decimal _
                       , ByVal reservation_amount_day11 As Decimal _
                       , ByVal reservation_amount_day12 As Decimal _
                       , ByVal reservation_amount_day13 As Decimal _
                       , ByVal reservation_amount_day14 As Decimal _
                       , ByVal reservation_amount_day15 As Decimal _
                       , ByVal reservation_amount_day16 As Decimal _
                       , ByVal reservation_amount_day17 As Decimal _
                       , ByVal reservation_amount_day18 As Decimal _
                       , ByVal reservation_amount_day19 As Decimal _
                       , ByVal reservation_amount_day20 As Decimal _
                       , ByVal reservation_amount_day21 As Decimal _
                       , ByVal reservation_amount_day22 As Decimal _
                       , ByVal reservation_amount_day23 As Decimal _
                       , ByVal reservation_amount_day24 As Decimal _
                       , ByVal reservation_amount_day25 As Decimal _
                       , ByVal reservation_amount_day26 As Decimal _
                       , ByVal reservation_amount_day27 As Decimal _
                       , ByVal reservation_amount_day28 As Decimal _
                       , ByVal reservation_amount_day29 As Decimal _
                       , ByVal reservation_amount_day30 As Decimal _
                       , ByVal reservation_amount_day31 As Decimal _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. is needed on every line because each parameter differs from its property only in
            ' letter case, which Visual Basic ignores.
            Me.Sales_target_id = sales_target_id
            Me.Accounting_unit_id = accounting_unit_id
            ' Month is a String, so its format is neither parsed nor checked here; the caller's
            ' text is stored as it is.
            Me.Month = month
            ' Sales_target_amount is stored on its own. It is not compared with, or derived from,
            ' the sum of the daily amounts below.
            Me.Sales_target_amount = sales_target_amount
            ' Parameter reservation_amount_dayN feeds property Reservation_amount_dayN for N from
            ' 1 to 31. All thirty-one are Decimal, so swapping two arguments compiles and stores
            ' them under the wrong days. For example, passing the day-6 value fifth and the day-5
            ' value sixth leaves Reservation_amount_day5 holding the day-6 amount.
            Me.Reservation_amount_day1 = reservation_amount_day1
            Me.Reservation_amount_day2 = reservation_amount_day2
            Me.Reservation_amount_day3 = reservation_amount_day3
            Me.Reservation_amount_day4 = reservation_amount_day4
            Me.Reservation_amount_day5 = reservation_amount_day5
            Me.Reservation_amount_day6 = reservation_amount_day6
            Me.Reservation_amount_day7 = reservation_amount_day7
            Me.Reservation_amount_day8 = reservation_amount_day8
            Me.Reservation_amount_day9 = reservation_amount_day9
            Me.Reservation_amount_day10 = reservation_amount_day10
            Me.Reservation_amount_day11 = reservation_amount_day11
            Me.Reservation_amount_day12 = reservation_amount_day12
            Me.Reservation_amount_day13 = reservation_amount_day13
            Me.Reservation_amount_day14 = reservation_amount_day14
            Me.Reservation_amount_day15 = reservation_amount_day15
            Me.Reservation_amount_day16 = reservation_amount_day16
            Me.Reservation_amount_day17 = reservation_amount_day17
            Me.Reservation_amount_day18 = reservation_amount_day18
            Me.Reservation_amount_day19 = reservation_amount_day19
            Me.Reservation_amount_day20 = reservation_amount_day20
            Me.Reservation_amount_day21 = reservation_amount_day21
            Me.Reservation_amount_day22 = reservation_amount_day22
            Me.Reservation_amount_day23 = reservation_amount_day23
            Me.Reservation_amount_day24 = reservation_amount_day24
            Me.Reservation_amount_day25 = reservation_amount_day25
            Me.Reservation_amount_day26 = reservation_amount_day26
            Me.Reservation_amount_day27 = reservation_amount_day27
            Me.Reservation_amount_day28 = reservation_amount_day28
            ' Days 29 to 31 are always assigned, even for a month with fewer days. For a 30-day
            ' month, Reservation_amount_day31 simply holds whatever was passed.
            Me.Reservation_amount_day29 = reservation_amount_day29
            Me.Reservation_amount_day30 = reservation_amount_day30
            Me.Reservation_amount_day31 = reservation_amount_day31
            ' The base id and the audit fields follow the same pass-through rule: create and
            ' update dates and user ids come from the caller and are not stamped here.
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Sales_targetRow)
            ' Builds the same forty-one values from a schema row, in identical order. No null
            ' handling is added, so an empty column behaves however the row's property does.
            Me.Sales_target_id = row.Sales_target_id
            Me.Accounting_unit_id = row.Accounting_unit_id
            ' The month text comes from the row unchanged.
            Me.Month = row.Month
            Me.Sales_target_amount = row.Sales_target_amount
            ' Day slots are copied one to one, day N of the row into day N of the entity. This
            ' list has to stay aligned with the full constructor whenever the columns change.
            Me.Reservation_amount_day1 = row.Reservation_amount_day1
            Me.Reservation_amount_day2 = row.Reservation_amount_day2
            Me.Reservation_amount_day3 = row.Reservation_amount_day3
            Me.Reservation_amount_day4 = row.Reservation_amount_day4
            Me.Reservation_amount_day5 = row.Reservation_amount_day5
            Me.Reservation_amount_day6 = row.Reservation_amount_day6
            Me.Reservation_amount_day7 = row.Reservation_amount_day7
            Me.Reservation_amount_day8 = row.Reservation_amount_day8
            Me.Reservation_amount_day9 = row.Reservation_amount_day9
            Me.Reservation_amount_day10 = row.Reservation_amount_day10
            Me.Reservation_amount_day11 = row.Reservation_amount_day11
            Me.Reservation_amount_day12 = row.Reservation_amount_day12
            Me.Reservation_amount_day13 = row.Reservation_amount_day13
            Me.Reservation_amount_day14 = row.Reservation_amount_day14
            Me.Reservation_amount_day15 = row.Reservation_amount_day15
            Me.Reservation_amount_day16 = row.Reservation_amount_day16
            Me.Reservation_amount_day17 = row.Reservation_amount_day17
            Me.Reservation_amount_day18 = row.Reservation_amount_day18
            Me.Reservation_amount_day19 = row.Reservation_amount_day19
            Me.Reservation_amount_day20 = row.Reservation_amount_day20
            Me.Reservation_amount_day21 = row.Reservation_amount_day21
            Me.Reservation_amount_day22 = row.Reservation_amount_day22
            Me.Reservation_amount_day23 = row.Reservation_amount_day23
            Me.Reservation_amount_day24 = row.Reservation_amount_day24
            Me.Reservation_amount_day25 = row.Reservation_amount_day25
            Me.Reservation_amount_day26 = row.Reservation_amount_day26
            Me.Reservation_amount_day27 = row.Reservation_amount_day27
            Me.Reservation_amount_day28 = row.Reservation_amount_day28
            Me.Reservation_amount_day29 = row.Reservation_amount_day29
            Me.Reservation_amount_day30 = row.Reservation_amount_day30
            ' The last day slot is copied whether or not the row's month has thirty-one days.
            Me.Reservation_amount_day31 = row.Reservation_amount_day31
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty, and called only by the parameterless constructor, so setup added here would not
        ''' reach objects built from values or rows.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
