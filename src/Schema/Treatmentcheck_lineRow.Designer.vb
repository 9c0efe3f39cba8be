Imports FENDAZA.Common
Imports System.Data
Imports System

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatmentcheck_lineRow
    Inherits System.Data.DataRow

    Private m_Treatmentcheck_lineTable As Treatmentcheck_lineTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)

        m_Treatmentcheck_lineTable = CType(Me.Table, Treatmentcheck_lineTable)
    End Sub

    
    Public Property Treatmentcheck_line_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Treatmentcheck_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Treatmentcheck_line_idColumn) = value
        End Set
    End Property

    Public Property Treatmentcheck_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Treatmentcheck_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Treatmentcheck_idColumn) = value
        End Set
    End Property

    Public Property Treatmentcheck_item_kbn() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Treatmentcheck_item_kbnColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Treatmentcheck_item_kbnColumn) = value
        End Set
    End Property

    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Treatment_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Treatment_idColumn) = value
        End Set
    End Property

    Public Property Course_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Course_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Course_idColumn) = value
        End Set
    End Property

    Public Property Goods_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Goods_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Goods_idColumn) = value
        End Set
    End Property

    Public Property Actions_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Actions_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Actions_idColumn) = value
        End Set
    End Property

    Public Property Quantity() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.QuantityColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.QuantityColumn) = value
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.AmountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.AmountColumn) = value
        End Set
    End Property

    Public Property No_tax_flag() As Boolean
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.No_tax_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Treatmentcheck_lineTable.No_tax_flagColumn) = value
        End Set
    End Property

    Public Property Course_account_kbn() As Enums.CourseAccountKbn
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Course_account_kbnColumn), Enums.CourseAccountKbn)
        End Get
        Set(ByVal value As Enums.CourseAccountKbn)
            Me(m_Treatmentcheck_lineTable.Course_account_kbnColumn) = value
        End Set
    End Property

    Public Property Amount_before() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Amount_beforeColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.Amount_beforeColumn) = value
        End Set
    End Property

    Public Property Discount_rate() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Discount_rateColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.Discount_rateColumn) = value
        End Set
    End Property

    Public Property Discount_amount() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Discount_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.Discount_amountColumn) = value
        End Set
    End Property

    Public Property Amount_other() As Decimal
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Amount_otherColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Treatmentcheck_lineTable.Amount_otherColumn) = value
        End Set
    End Property

    Public Property Staff1_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Staff1_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Staff1_idColumn) = value
        End Set
    End Property

    Public Property Staff2_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Staff2_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Staff2_idColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.SeqColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatmentcheck_lineTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatmentcheck_lineTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatmentcheck_lineTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(m_Treatmentcheck_lineTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(m_Treatmentcheck_lineTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsTreatmentcheck_line_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Treatmentcheck_line_idColumn)
    End Function
    
    Public Function IsTreatmentcheck_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Treatmentcheck_idColumn)
    End Function
    
    Public Function IsTreatmentcheck_item_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Treatmentcheck_item_kbnColumn)
    End Function
    
    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Treatment_idColumn)
    End Function
    
    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Course_idColumn)
    End Function
    
    Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Goods_idColumn)
    End Function
    
    Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Actions_idColumn)
    End Function
    
    Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.QuantityColumn)
    End Function
    
    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.AmountColumn)
    End Function
    
    Public Function IsNo_tax_flagColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.No_tax_flagColumn)
    End Function
    
    Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Course_account_kbnColumn)
    End Function
    
    Public Function IsAmount_beforeColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Amount_beforeColumn)
    End Function
    
    Public Function IsDiscount_rateColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Discount_rateColumn)
    End Function
    
    Public Function IsDiscount_amountColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Discount_amountColumn)
    End Function
    
    Public Function IsAmount_otherColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Amount_otherColumn)
    End Function
    
    Public Function IsStaff1_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Staff1_idColumn)
    End Function
    
    Public Function IsStaff2_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Staff2_idColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.SeqColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Treatmentcheck_lineTable.Data_stateColumn)
    End Function
    

    Public Sub SetTreatmentcheck_line_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Treatmentcheck_line_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatmentcheck_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Treatmentcheck_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatmentcheck_item_kbnColumnNull()
        Me(m_Treatmentcheck_lineTable.Treatmentcheck_item_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Treatment_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCourse_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Course_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetGoods_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Goods_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetActions_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Actions_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetQuantityColumnNull()
        Me(m_Treatmentcheck_lineTable.QuantityColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmountColumnNull()
        Me(m_Treatmentcheck_lineTable.AmountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNo_tax_flagColumnNull()
        Me(m_Treatmentcheck_lineTable.No_tax_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCourse_account_kbnColumnNull()
        Me(m_Treatmentcheck_lineTable.Course_account_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmount_beforeColumnNull()
        Me(m_Treatmentcheck_lineTable.Amount_beforeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_rateColumnNull()
        Me(m_Treatmentcheck_lineTable.Discount_rateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_amountColumnNull()
        Me(m_Treatmentcheck_lineTable.Discount_amountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAmount_otherColumnNull()
        Me(m_Treatmentcheck_lineTable.Amount_otherColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff1_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Staff1_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff2_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Staff2_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(m_Treatmentcheck_lineTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Treatmentcheck_lineTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Treatmentcheck_lineTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Treatmentcheck_lineTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(m_Treatmentcheck_lineTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
