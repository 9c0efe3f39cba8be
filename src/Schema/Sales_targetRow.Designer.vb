Namespace Schema
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Sales_targetRow
        Inherits Global.System.Data.DataRow

        Private m_Sales_targetTable As Sales_targetTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Sales_targetTable = CType(Me.Table, Sales_targetTable)
        End Sub

        Public Property Sales_target_id() As Integer
            Get
                Return CType(Me(Me.m_Sales_targetTable.Sales_target_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Sales_target_idColumn) = value
            End Set
        End Property

        Public Property Accounting_unit_id() As Integer
            Get
                Return CType(Me(Me.m_Sales_targetTable.Accounting_unit_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Accounting_unit_idColumn) = value
            End Set
        End Property

        Public Property Month() As String
            Get
                Return CType(Me(Me.m_Sales_targetTable.MonthColumn), String)
            End Get
            Set
                Me(Me.m_Sales_targetTable.MonthColumn) = value
            End Set
        End Property

        Public Property Sales_target_amount() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Sales_target_amountColumn), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Sales_target_amountColumn) = value
            End Set
        End Property

        Public Property Reservation_amount_day1() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day1Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day1Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day2() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day2Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day2Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day3() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day3Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day3Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day4() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day4Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day4Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day5() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day5Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day5Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day6() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day6Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day6Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day7() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day7Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day7Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day8() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day8Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day8Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day9() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day9Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day9Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day10() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day10Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day10Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day11() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day11Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day11Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day12() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day12Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day12Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day13() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day13Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day13Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day14() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day14Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day14Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day15() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day15Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day15Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day16() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day16Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day16Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day17() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day17Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day17Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day18() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day18Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day18Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day19() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day19Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day19Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day20() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day20Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day20Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day21() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day21Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day21Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day22() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day22Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day22Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day23() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day23Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day23Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day24() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day24Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day24Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day25() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day25Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day25Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day26() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day26Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day26Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day27() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day27Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day27Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day28() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day28Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day28Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day29() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day29Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day29Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day30() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day30Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day30Column) = value
            End Set
        End Property

        Public Property Reservation_amount_day31() As Decimal
            Get
                Return CType(Me(Me.m_Sales_targetTable.Reservation_amount_day31Column), Decimal)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Reservation_amount_day31Column) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Sales_targetTable.Base_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Sales_targetTable.Create_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Sales_targetTable.Create_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Sales_targetTable.Update_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Sales_targetTable.Update_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Sales_targetTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Sales_targetTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsSales_target_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Sales_target_idColumn)
        End Function

        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Accounting_unit_idColumn)
        End Function

        Public Function IsMonthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.MonthColumn)
        End Function

        Public Function IsSales_target_amountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Sales_target_amountColumn)
        End Function

        Public Function IsReservation_amount_day1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day1Column)
        End Function

        Public Function IsReservation_amount_day2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day2Column)
        End Function

        Public Function IsReservation_amount_day3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day3Column)
        End Function

        Public Function IsReservation_amount_day4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day4Column)
        End Function

        Public Function IsReservation_amount_day5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day5Column)
        End Function

        Public Function IsReservation_amount_day6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day6Column)
        End Function

        Public Function IsReservation_amount_day7ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day7Column)
        End Function

        Public Function IsReservation_amount_day8ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day8Column)
        End Function

        Public Function IsReservation_amount_day9ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day9Column)
        End Function

        Public Function IsReservation_amount_day10ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day10Column)
        End Function

        Public Function IsReservation_amount_day11ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day11Column)
        End Function

        Public Function IsReservation_amount_day12ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day12Column)
        End Function

        Public Function IsReservation_amount_day13ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day13Column)
        End Function

        Public Function IsReservation_amount_day14ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day14Column)
        End Function

        Public Function IsReservation_amount_day15ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day15Column)
        End Function

        Public Function IsReservation_amount_day16ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day16Column)
        End Function

        Public Function IsReservation_amount_day17ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day17Column)
        End Function

        Public Function IsReservation_amount_day18ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day18Column)
        End Function

        Public Function IsReservation_amount_day19ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day19Column)
        End Function

        Public Function IsReservation_amount_day20ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day20Column)
        End Function

        Public Function IsReservation_amount_day21ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day21Column)
        End Function

        Public Function IsReservation_amount_day22ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day22Column)
        End Function

        Public Function IsReservation_amount_day23ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day23Column)
        End Function

        Public Function IsReservation_amount_day24ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day24Column)
        End Function

        Public Function IsReservation_amount_day25ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day25Column)
        End Function

        Public Function IsReservation_amount_day26ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day26Column)
        End Function

        Public Function IsReservation_amount_day27ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day27Column)
        End Function

        Public Function IsReservation_amount_day28ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day28Column)
        End Function

        Public Function IsReservation_amount_day29ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day29Column)
        End Function

        Public Function IsReservation_amount_day30ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day30Column)
        End Function

        Public Function IsReservation_amount_day31ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Reservation_amount_day31Column)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sales_targetTable.Data_stateColumn)
        End Function

        Public Sub SetSales_target_idColumnNull()
            Me(Me.m_Sales_targetTable.Sales_target_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_Sales_targetTable.Accounting_unit_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMonthColumnNull()
            Me(Me.m_Sales_targetTable.MonthColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSales_target_amountColumnNull()
            Me(Me.m_Sales_targetTable.Sales_target_amountColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day1ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day2ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day3ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day4ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day4Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day5ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day5Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day6ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day6Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day7ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day7Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day8ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day8Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day9ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day9Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day10ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day10Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day11ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day11Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day12ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day12Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day13ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day13Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day14ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day14Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day15ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day15Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day16ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day16Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day17ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day17Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day18ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day18Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day19ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day19Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day20ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day20Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day21ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day21Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day22ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day22Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day23ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day23Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day24ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day24Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day25ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day25Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day26ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day26Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day27ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day27Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day28ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day28Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day29ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day29Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day30ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day30Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_amount_day31ColumnNull()
            Me(Me.m_Sales_targetTable.Reservation_amount_day31Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Sales_targetTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Sales_targetTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Sales_targetTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Sales_targetTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Sales_targetTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Sales_targetTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
