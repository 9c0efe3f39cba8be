Option Strict Off
Option Explicit On

Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_analysis_viewRow
    Inherits Global.System.Data.DataRow
    
    Private tableAccount_analysis_view As Account_analysis_viewTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableAccount_analysis_view = CType(Me.Table,Account_analysis_viewTable)
    End Sub
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Zip_code_home() As String
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Zip_code_homeColumn),String)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Zip_code_homeColumn) = value
        End Set
    End Property
    
    Public Property Pay_date() As Date
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Pay_dateColumn),Date)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Pay_dateColumn) = value
        End Set
    End Property
    
    Public Property Advertise_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Advertise_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Advertise_idColumn) = value
        End Set
    End Property
    
    Public Property Age() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.AgeColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.AgeColumn) = value
        End Set
    End Property
    
    Public Property Accounting_unit_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Accounting_unit_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Accounting_unit_idColumn) = value
        End Set
    End Property
    
    Public Property Account_line_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Account_line_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Account_line_idColumn) = value
        End Set
    End Property
    
    Public Property Account_item_kbn() As Global.FENDAZA.Common.Enums.AccountItemKbn
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Account_item_kbnColumn),Global.FENDAZA.Common.Enums.AccountItemKbn)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Account_item_kbnColumn) = value
        End Set
    End Property
    
    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Treatment_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Treatment_idColumn) = value
        End Set
    End Property
    
    Public Property Course_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Course_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Course_idColumn) = value
        End Set
    End Property
    
    Public Property Goods_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Goods_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Goods_idColumn) = value
        End Set
    End Property
    
    Public Property Position_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Position_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Position_idColumn) = value
        End Set
    End Property
    
    Public Property Position2_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Position2_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Position2_idColumn) = value
        End Set
    End Property
    
    Public Property Staff_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Staff_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Staff_idColumn) = value
        End Set
    End Property
    
    Public Property Staff2_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Staff2_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Staff2_idColumn) = value
        End Set
    End Property
    
    Public Property Amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_analysis_view.AmountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.AmountColumn) = value
        End Set
    End Property
    
    Public Property Amount_true() As Decimal
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Amount_trueColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Amount_trueColumn) = value
        End Set
    End Property
    
    Public Property Course_balance() As Decimal
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Course_balanceColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Course_balanceColumn) = value
        End Set
    End Property
    
    Public Property Course_account_kbn() As Global.FENDAZA.Common.Enums.CourseAccountKbn
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Course_account_kbnColumn),Global.FENDAZA.Common.Enums.CourseAccountKbn)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Course_account_kbnColumn) = value
        End Set
    End Property
    
    Public Property Quantity() As Decimal
        Get
            Return CType(Me(Me.tableAccount_analysis_view.QuantityColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.QuantityColumn) = value
        End Set
    End Property
    
    Public Property Analysis_item_id1() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Analysis_item_id1Column),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Analysis_item_id1Column) = value
        End Set
    End Property
    
    Public Property Analysis_item_id2() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Analysis_item_id2Column),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Analysis_item_id2Column) = value
        End Set
    End Property
    
    Public Property Parent_account_item_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_analysis_view.Parent_account_item_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.Parent_account_item_idColumn) = value
        End Set
    End Property
    
    Public Property Code() As String
        Get
            Return CType(Me(Me.tableAccount_analysis_view.CodeColumn),String)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.CodeColumn) = value
        End Set
    End Property
    
    Public Property Pref() As String
        Get
            Return CType(Me(Me.tableAccount_analysis_view.PrefColumn),String)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.PrefColumn) = value
        End Set
    End Property
    
    Public Property City() As String
        Get
            Return CType(Me(Me.tableAccount_analysis_view.CityColumn),String)
        End Get
        Set
            Me(Me.tableAccount_analysis_view.CityColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Patient_idColumn)
    End Function
    
    Public Function IsZip_code_homeColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Zip_code_homeColumn)
    End Function
    
    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Pay_dateColumn)
    End Function
    
    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Advertise_idColumn)
    End Function
    
    Public Function IsAgeColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.AgeColumn)
    End Function
    
    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Accounting_unit_idColumn)
    End Function
    
    Public Function IsAccount_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Account_line_idColumn)
    End Function
    
    Public Function IsAccount_item_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Account_item_kbnColumn)
    End Function
    
    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Treatment_idColumn)
    End Function
    
    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Course_idColumn)
    End Function
    
    Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Goods_idColumn)
    End Function
    
    Public Function IsPosition_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Position_idColumn)
    End Function
    
    Public Function IsPosition2_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Position2_idColumn)
    End Function
    
    Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Staff_idColumn)
    End Function
    
    Public Function IsStaff2_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Staff2_idColumn)
    End Function
    
    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.AmountColumn)
    End Function
    
    Public Function IsAmount_trueColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Amount_trueColumn)
    End Function
    
    Public Function IsCourse_balanceColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Course_balanceColumn)
    End Function
    
    Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Course_account_kbnColumn)
    End Function
    
    Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.QuantityColumn)
    End Function
    
    Public Function IsAnalysis_item_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Analysis_item_id1Column)
    End Function
    
    Public Function IsAnalysis_item_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Analysis_item_id2Column)
    End Function
    
    Public Function IsParent_account_item_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.Parent_account_item_idColumn)
    End Function
    
    Public Function IsCodeColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.CodeColumn)
    End Function
    
    Public Function IsPrefColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.PrefColumn)
    End Function
    
    Public Function IsCityColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_analysis_view.CityColumn)
    End Function
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableAccount_analysis_view.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetZip_code_homeColumnNull()
        Me(Me.tableAccount_analysis_view.Zip_code_homeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPay_dateColumnNull()
        Me(Me.tableAccount_analysis_view.Pay_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAdvertise_idColumnNull()
        Me(Me.tableAccount_analysis_view.Advertise_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAgeColumnNull()
        Me(Me.tableAccount_analysis_view.AgeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.tableAccount_analysis_view.Accounting_unit_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_line_idColumnNull()
        Me(Me.tableAccount_analysis_view.Account_line_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_item_kbnColumnNull()
        Me(Me.tableAccount_analysis_view.Account_item_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_idColumnNull()
        Me(Me.tableAccount_analysis_view.Treatment_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_idColumnNull()
        Me(Me.tableAccount_analysis_view.Course_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetGoods_idColumnNull()
        Me(Me.tableAccount_analysis_view.Goods_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPosition_idColumnNull()
        Me(Me.tableAccount_analysis_view.Position_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPosition2_idColumnNull()
        Me(Me.tableAccount_analysis_view.Position2_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_idColumnNull()
        Me(Me.tableAccount_analysis_view.Staff_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff2_idColumnNull()
        Me(Me.tableAccount_analysis_view.Staff2_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmountColumnNull()
        Me(Me.tableAccount_analysis_view.AmountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_trueColumnNull()
        Me(Me.tableAccount_analysis_view.Amount_trueColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_balanceColumnNull()
        Me(Me.tableAccount_analysis_view.Course_balanceColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_account_kbnColumnNull()
        Me(Me.tableAccount_analysis_view.Course_account_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetQuantityColumnNull()
        Me(Me.tableAccount_analysis_view.QuantityColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnalysis_item_id1ColumnNull()
        Me(Me.tableAccount_analysis_view.Analysis_item_id1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnalysis_item_id2ColumnNull()
        Me(Me.tableAccount_analysis_view.Analysis_item_id2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetParent_account_item_idColumnNull()
        Me(Me.tableAccount_analysis_view.Parent_account_item_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCodeColumnNull()
        Me(Me.tableAccount_analysis_view.CodeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPrefColumnNull()
        Me(Me.tableAccount_analysis_view.PrefColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCityColumnNull()
        Me(Me.tableAccount_analysis_view.CityColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
