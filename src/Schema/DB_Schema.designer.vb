Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Largemedical_mstRow
        Inherits Global.System.Data.DataRow
        
        Private m_Largemedical_mstTable As Largemedical_mstTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Largemedical_mstTable = CType(Me.Table,Largemedical_mstTable)
        End Sub
        
        Public Property Largemedical_id() As Integer
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Largemedical_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Largemedical_idColumn) = value
            End Set
        End Property
        
        Public Property Largemedical_name() As String
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Largemedical_nameColumn),String)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Largemedical_nameColumn) = value
            End Set
        End Property
        
        Public Property Calc_kbn() As String
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Calc_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Calc_kbnColumn) = value
            End Set
        End Property
        
        Public Property Age_kbn() As String
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Age_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Age_kbnColumn) = value
            End Set
        End Property
        
        Public Property Fixed_amount() As Decimal
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Fixed_amountColumn),Decimal)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Fixed_amountColumn) = value
            End Set
        End Property
        
        Public Property Amount1() As Decimal
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Amount1Column),Decimal)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Amount1Column) = value
            End Set
        End Property
        
        Public Property Amount2() As Decimal
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Amount2Column),Decimal)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Amount2Column) = value
            End Set
        End Property
        
        Public Property Many_amount() As Decimal
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Many_amountColumn),Decimal)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Many_amountColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.End_dateColumn) = value
            End Set
        End Property
        
        Public Property User_flg() As Boolean
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.User_flgColumn),Boolean)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.User_flgColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Largemedical_mstTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Largemedical_mstTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsLargemedical_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Largemedical_idColumn)
        End Function
        
        Public Function IsLargemedical_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Largemedical_nameColumn)
        End Function
        
        Public Function IsCalc_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Calc_kbnColumn)
        End Function
        
        Public Function IsAge_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Age_kbnColumn)
        End Function
        
        Public Function IsFixed_amountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Fixed_amountColumn)
        End Function
        
        Public Function IsAmount1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Amount1Column)
        End Function
        
        Public Function IsAmount2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Amount2Column)
        End Function
        
        Public Function IsMany_amountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Many_amountColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.End_dateColumn)
        End Function
        
        Public Function IsUser_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.User_flgColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Largemedical_mstTable.Data_stateColumn)
        End Function
        
        Public Sub SetLargemedical_idColumnNull()
            Me(Me.m_Largemedical_mstTable.Largemedical_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLargemedical_nameColumnNull()
            Me(Me.m_Largemedical_mstTable.Largemedical_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCalc_kbnColumnNull()
            Me(Me.m_Largemedical_mstTable.Calc_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAge_kbnColumnNull()
            Me(Me.m_Largemedical_mstTable.Age_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFixed_amountColumnNull()
            Me(Me.m_Largemedical_mstTable.Fixed_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount1ColumnNull()
            Me(Me.m_Largemedical_mstTable.Amount1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount2ColumnNull()
            Me(Me.m_Largemedical_mstTable.Amount2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMany_amountColumnNull()
            Me(Me.m_Largemedical_mstTable.Many_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Largemedical_mstTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Largemedical_mstTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUser_flgColumnNull()
            Me(Me.m_Largemedical_mstTable.User_flgColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Largemedical_mstTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Largemedical_mstTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Largemedical_mstTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Largemedical_mstTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Largemedical_mstTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Letter_categoryRow
        Inherits Global.System.Data.DataRow
        
        Private m_Letter_categoryTable As Letter_categoryTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Letter_categoryTable = CType(Me.Table,Letter_categoryTable)
        End Sub
        
        Public Property Letter_category_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Letter_category_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Letter_category_idColumn) = value
            End Set
        End Property
        
        Public Property Letter_category_name() As String
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Letter_category_nameColumn),String)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Letter_category_nameColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Letter_categoryTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Letter_categoryTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Letter_categoryTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsLetter_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Letter_category_idColumn)
        End Function
        
        Public Function IsLetter_category_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Letter_category_nameColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_categoryTable.Data_stateColumn)
        End Function
        
        Public Sub SetLetter_category_idColumnNull()
            Me(Me.m_Letter_categoryTable.Letter_category_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLetter_category_nameColumnNull()
            Me(Me.m_Letter_categoryTable.Letter_category_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Letter_categoryTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Letter_categoryTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Letter_categoryTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Letter_categoryTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Letter_categoryTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Letter_categoryTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Letter_categoryTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Letter_templateRow
        Inherits Global.System.Data.DataRow
        
        Private m_Letter_templateTable As Letter_templateTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Letter_templateTable = CType(Me.Table,Letter_templateTable)
        End Sub
        
        Public Property Letter_template_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.Letter_template_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Letter_template_idColumn) = value
            End Set
        End Property
        
        Public Property Letter_category_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.Letter_category_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Letter_category_idColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property File_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.File_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.File_idColumn) = value
            End Set
        End Property
        
        Public Property File_name() As String
            Get
                Return CType(Me(Me.m_Letter_templateTable.File_nameColumn),String)
            End Get
            Set
                Me(Me.m_Letter_templateTable.File_nameColumn) = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return CType(Me(Me.m_Letter_templateTable.TitleColumn),String)
            End Get
            Set
                Me(Me.m_Letter_templateTable.TitleColumn) = value
            End Set
        End Property
        
        Public Property Extra_path() As String
            Get
                Return CType(Me(Me.m_Letter_templateTable.Extra_pathColumn),String)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Extra_pathColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Letter_templateTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Letter_templateTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Letter_templateTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Letter_templateTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Letter_templateTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsLetter_template_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Letter_template_idColumn)
        End Function
        
        Public Function IsLetter_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Letter_category_idColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.SeqColumn)
        End Function
        
        Public Function IsFile_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.File_idColumn)
        End Function
        
        Public Function IsFile_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.File_nameColumn)
        End Function
        
        Public Function IsTitleColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.TitleColumn)
        End Function
        
        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Extra_pathColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Letter_templateTable.Data_stateColumn)
        End Function
        
        Public Sub SetLetter_template_idColumnNull()
            Me(Me.m_Letter_templateTable.Letter_template_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLetter_category_idColumnNull()
            Me(Me.m_Letter_templateTable.Letter_category_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Letter_templateTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFile_idColumnNull()
            Me(Me.m_Letter_templateTable.File_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFile_nameColumnNull()
            Me(Me.m_Letter_templateTable.File_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExtra_pathColumnNull()
            Me(Me.m_Letter_templateTable.Extra_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Letter_templateTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Letter_templateTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Letter_templateTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Letter_templateTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Letter_templateTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Letter_templateTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
