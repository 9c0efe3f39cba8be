Namespace Schema

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Account_layoutRow
        Inherits Global.System.Data.DataRow

        Private tableAccount_layout As Account_layoutTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccount_layout = CType(Me.Table, Account_layoutTable)
        End Sub

        Public Property Account_layout_id() As Integer
            Get
                Return CType(Me(Me.tableAccount_layout.Account_layout_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableAccount_layout.Account_layout_idColumn) = CType(value, Integer)
            End Set
        End Property

        Public Property Layout_kbn() As FENDAZA.Common.Enums.AccountLayoutKbn
            Get
                Return CType(CType(Me(Me.tableAccount_layout.Layout_kbnColumn), Integer), FENDAZA.Common.Enums.AccountLayoutKbn)
            End Get
            Set(value As FENDAZA.Common.Enums.AccountLayoutKbn)
                Me(Me.tableAccount_layout.Layout_kbnColumn) = value
            End Set
        End Property

        Public Property Item_show_flag1() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag1Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag1Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag2() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag2Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag2Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag3() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag3Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag3Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag4() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag4Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag4Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag5() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag5Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag5Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag6() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag6Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag6Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag7() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag7Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag7Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag8() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag8Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag8Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag9() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag9Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag9Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag10() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag10Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag10Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag11() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag11Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag11Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag12() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag12Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag12Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag13() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag13Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag13Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag14() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag14Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag14Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag15() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag15Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag15Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag16() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag16Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag16Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag17() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag17Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag17Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag18() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag18Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag18Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag19() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag19Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag19Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag20() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag20Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag20Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag21() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag21Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag21Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag22() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag22Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag22Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag23() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag23Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag23Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag24() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag24Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag24Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag25() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag25Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag25Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag26() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag26Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag26Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag27() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag27Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag27Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag28() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag28Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag28Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag29() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag29Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag29Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Item_show_flag30() As Boolean
            Get
                Return CType(Me(Me.tableAccount_layout.Item_show_flag30Column), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableAccount_layout.Item_show_flag30Column) = CType(value, Boolean)
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableAccount_layout.Base_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableAccount_layout.Base_idColumn) = CType(value, Integer)
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableAccount_layout.Create_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.tableAccount_layout.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableAccount_layout.Create_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableAccount_layout.Create_user_idColumn) = CType(value, Integer)
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableAccount_layout.Update_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.tableAccount_layout.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableAccount_layout.Update_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableAccount_layout.Update_user_idColumn) = CType(value, Integer)
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.tableAccount_layout.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
            End Get
            Set(value As FENDAZA.Common.Enums.DataState)
                Me(Me.tableAccount_layout.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsAccount_layout_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Account_layout_idColumn)
        End Function

        Public Function IsLayout_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Layout_kbnColumn)
        End Function

        Public Function IsItem_show_flag1ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag1Column)
        End Function

        Public Function IsItem_show_flag2ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag2Column)
        End Function

        Public Function IsItem_show_flag3ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag3Column)
        End Function

        Public Function IsItem_show_flag4ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag4Column)
        End Function

        Public Function IsItem_show_flag5ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag5Column)
        End Function

        Public Function IsItem_show_flag6ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag6Column)
        End Function

        Public Function IsItem_show_flag7ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag7Column)
        End Function

        Public Function IsItem_show_flag8ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag8Column)
        End Function

        Public Function IsItem_show_flag9ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag9Column)
        End Function

        Public Function IsItem_show_flag10ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag10Column)
        End Function

        Public Function IsItem_show_flag11ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag11Column)
        End Function

        Public Function IsItem_show_flag12ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag12Column)
        End Function

        Public Function IsItem_show_flag13ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag13Column)
        End Function

        Public Function IsItem_show_flag14ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag14Column)
        End Function

        Public Function IsItem_show_flag15ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag15Column)
        End Function

        Public Function IsItem_show_flag16ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag16Column)
        End Function

        Public Function IsItem_show_flag17ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag17Column)
        End Function

        Public Function IsItem_show_flag18ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag18Column)
        End Function

        Public Function IsItem_show_flag19ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag19Column)
        End Function

        Public Function IsItem_show_flag20ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag20Column)
        End Function

        Public Function IsItem_show_flag21ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag21Column)
        End Function

        Public Function IsItem_show_flag22ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag22Column)
        End Function

        Public Function IsItem_show_flag23ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag23Column)
        End Function

        Public Function IsItem_show_flag24ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag24Column)
        End Function

        Public Function IsItem_show_flag25ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag25Column)
        End Function

        Public Function IsItem_show_flag26ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag26Column)
        End Function

        Public Function IsItem_show_flag27ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag27Column)
        End Function

        Public Function IsItem_show_flag28ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag28Column)
        End Function

        Public Function IsItem_show_flag29ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag29Column)
        End Function

        Public Function IsItem_show_flag30ColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Item_show_flag30Column)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableAccount_layout.Data_stateColumn)
        End Function

        Public Sub SetAccount_layout_idColumnNull()
            Me(Me.tableAccount_layout.Account_layout_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetLayout_kbnColumnNull()
            Me(Me.tableAccount_layout.Layout_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag1ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag2ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag3ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag4ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag4Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag5ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag5Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag6ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag6Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag7ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag7Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag8ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag8Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag9ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag9Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag10ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag10Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag11ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag11Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag12ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag12Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag13ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag13Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag14ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag14Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag15ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag15Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag16ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag16Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag17ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag17Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag18ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag18Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag19ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag19Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag20ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag20Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag21ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag21Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag22ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag22Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag23ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag23Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag24ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag24Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag25ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag25Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag26ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag26Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag27ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag27Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag28ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag28Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag29ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag29Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_show_flag30ColumnNull()
            Me(Me.tableAccount_layout.Item_show_flag30Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tableAccount_layout.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableAccount_layout.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableAccount_layout.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableAccount_layout.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableAccount_layout.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.tableAccount_layout.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
