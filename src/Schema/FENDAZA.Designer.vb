Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Estimation_examRow
        Inherits System.Data.DataRow
        
        Private m_Estimation_examTable As Estimation_examTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Estimation_examTable = CType(Me.Table,Estimation_examTable)
        End Sub
        
        Public Property Estimation_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Estimation_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Estimation_idColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Institution_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Institution_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Institution_idColumn) = value
            End Set
        End Property
        
        Public Property Payee() As Global.FENDAZA.Common.Enums.ExamPayee
            Get
                Return CType(CType(Me(Me.m_Estimation_examTable.PayeeColumn),Integer),Global.FENDAZA.Common.Enums.ExamPayee)
            End Get
            Set
                Me(Me.m_Estimation_examTable.PayeeColumn) = value
            End Set
        End Property
        
        Public Property Amount_total() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_examTable.Amount_totalColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Amount_totalColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Estimation_examTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Estimation_examTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_Estimation_examTable.Data_stateColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_examTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsEstimation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Estimation_idColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.SeqColumn)
        End Function
        
        Public Function IsInstitution_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Institution_idColumn)
        End Function
        
        Public Function IsPayeeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.PayeeColumn)
        End Function
        
        Public Function IsAmount_totalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Amount_totalColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_examTable.Data_stateColumn)
        End Function
        
        Public Sub SetEstimation_idColumnNull()
            Me(Me.m_Estimation_examTable.Estimation_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Estimation_examTable.SeqColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInstitution_idColumnNull()
            Me(Me.m_Estimation_examTable.Institution_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPayeeColumnNull()
            Me(Me.m_Estimation_examTable.PayeeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_totalColumnNull()
            Me(Me.m_Estimation_examTable.Amount_totalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Estimation_examTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Estimation_examTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Estimation_examTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Estimation_examTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Estimation_examTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Estimation_examTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Estimation_lineRow
        Inherits System.Data.DataRow
        
        Private m_Estimation_lineTable As Estimation_lineTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Estimation_lineTable = CType(Me.Table,Estimation_lineTable)
        End Sub
        
        Public Property Estimation_line_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Estimation_line_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Estimation_line_idColumn) = value
            End Set
        End Property
        
        Public Property Estimation_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Estimation_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Estimation_idColumn) = value
            End Set
        End Property
        
        Public Property Account_item_kbn() As Global.FENDAZA.Common.Enums.AccountItemKbn
            Get
                Return CType(CType(Me(Me.m_Estimation_lineTable.Account_item_kbnColumn),Integer),Global.FENDAZA.Common.Enums.AccountItemKbn)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Account_item_kbnColumn) = value
            End Set
        End Property
        
        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Treatment_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Treatment_idColumn) = value
            End Set
        End Property
        
        Public Property Course_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Course_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Course_idColumn) = value
            End Set
        End Property
        
        Public Property Goods_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Goods_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Goods_idColumn) = value
            End Set
        End Property
        
        Public Property Actions_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Actions_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Actions_idColumn) = value
            End Set
        End Property
        
        Public Property Quantity() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_lineTable.QuantityColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.QuantityColumn) = value
            End Set
        End Property
        
        Public Property Staff_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Staff_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Staff_idColumn) = value
            End Set
        End Property
        
        Public Property Amount() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_lineTable.AmountColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.AmountColumn) = value
            End Set
        End Property
        
        Public Property No_tax_flag() As Boolean
            Get
                Return CType(Me(Me.m_Estimation_lineTable.No_tax_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.No_tax_flagColumn) = value
            End Set
        End Property
        
        Public Property Amount_before() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Amount_beforeColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Amount_beforeColumn) = value
            End Set
        End Property
        
        Public Property Discount_rate() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Discount_rateColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Discount_rateColumn) = value
            End Set
        End Property
        
        Public Property Discount_amount() As Decimal
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Discount_amountColumn),Decimal)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Discount_amountColumn) = value
            End Set
        End Property
        
        Public Property Estimation_comment() As String
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Estimation_commentColumn),String)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Estimation_commentColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Estimation_lineTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Estimation_lineTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Estimation_lineTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsEstimation_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Estimation_line_idColumn)
        End Function
        
        Public Function IsEstimation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Estimation_idColumn)
        End Function
        
        Public Function IsAccount_item_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Account_item_kbnColumn)
        End Function
        
        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Treatment_idColumn)
        End Function
        
        Public Function IsCourse_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Course_idColumn)
        End Function
        
        Public Function IsGoods_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Goods_idColumn)
        End Function
        
        Public Function IsActions_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Actions_idColumn)
        End Function
        
        Public Function IsQuantityColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.QuantityColumn)
        End Function
        
        Public Function IsStaff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Staff_idColumn)
        End Function
        
        Public Function IsAmountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.AmountColumn)
        End Function
        
        Public Function IsNo_tax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.No_tax_flagColumn)
        End Function
        
        Public Function IsAmount_beforeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Amount_beforeColumn)
        End Function
        
        Public Function IsDiscount_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Discount_rateColumn)
        End Function
        
        Public Function IsDiscount_amountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Discount_amountColumn)
        End Function
        
        Public Function IsEstimation_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Estimation_commentColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Estimation_lineTable.Data_stateColumn)
        End Function
        
        Public Sub SetEstimation_line_idColumnNull()
            Me(Me.m_Estimation_lineTable.Estimation_line_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetEstimation_idColumnNull()
            Me(Me.m_Estimation_lineTable.Estimation_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAccount_item_kbnColumnNull()
            Me(Me.m_Estimation_lineTable.Account_item_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_Estimation_lineTable.Treatment_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_idColumnNull()
            Me(Me.m_Estimation_lineTable.Course_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_idColumnNull()
            Me(Me.m_Estimation_lineTable.Goods_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetActions_idColumnNull()
            Me(Me.m_Estimation_lineTable.Actions_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetQuantityColumnNull()
            Me(Me.m_Estimation_lineTable.QuantityColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_idColumnNull()
            Me(Me.m_Estimation_lineTable.Staff_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmountColumnNull()
            Me(Me.m_Estimation_lineTable.AmountColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetNo_tax_flagColumnNull()
            Me(Me.m_Estimation_lineTable.No_tax_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_beforeColumnNull()
            Me(Me.m_Estimation_lineTable.Amount_beforeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDiscount_rateColumnNull()
            Me(Me.m_Estimation_lineTable.Discount_rateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDiscount_amountColumnNull()
            Me(Me.m_Estimation_lineTable.Discount_amountColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetEstimation_commentColumnNull()
            Me(Me.m_Estimation_lineTable.Estimation_commentColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Estimation_lineTable.SeqColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Estimation_lineTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Estimation_lineTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Estimation_lineTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Estimation_lineTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Estimation_lineTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Estimation_lineTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
