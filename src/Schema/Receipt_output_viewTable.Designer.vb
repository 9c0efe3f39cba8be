Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_output_viewTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    Private m_Division_receipt_sum_idColumn As Global.System.Data.DataColumn
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    Private m_Medical_noColumn As Global.System.Data.DataColumn
    Private m_Insurer_first_nameColumn As Global.System.Data.DataColumn
    Private m_Insurer_last_nameColumn As Global.System.Data.DataColumn
    Private m_Insurer_noColumn As Global.System.Data.DataColumn
    Private m_RateColumn As Global.System.Data.DataColumn
    Private m_Insurance_combi_idColumn As Global.System.Data.DataColumn
    Private m_Primary_patient_insurance_idColumn As Global.System.Data.DataColumn
    Private m_Patient_public_money_id1Column As Global.System.Data.DataColumn
    Private m_Patient_public_money_id2Column As Global.System.Data.DataColumn
    Private m_Patient_public_money_id3Column As Global.System.Data.DataColumn
    Private m_Patient_public_money_id4Column As Global.System.Data.DataColumn
    Private m_Treatment_user_idColumn As Global.System.Data.DataColumn
    Private m_Treatment_user_nameColumn As Global.System.Data.DataColumn
    Private m_Insurance_kindColumn As Global.System.Data.DataColumn
    Private m_Total_scoreColumn As Global.System.Data.DataColumn
    Private m_Burden_amountColumn As Global.System.Data.DataColumn
    Private m_Limit_amount_flgColumn As Global.System.Data.DataColumn
    Private m_Fault_kbnColumn As Global.System.Data.DataColumn
    Private m_Nissu_count_flgColumn As Global.System.Data.DataColumn
    Private m_Fault_examination_monthColumn As Global.System.Data.DataColumn
    Private m_Examination_monthColumn As Global.System.Data.DataColumn
    Private m_Examination_dateColumn As Global.System.Data.DataColumn

    Friend Sub New()
        MyBase.New("Receipt_output_viewTable")


        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)


        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression

    End Sub


    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Receipt_output_viewRow
        Get
            Return CType(Me.Rows(index), Receipt_output_viewRow)
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Insurer_first_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurer_first_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurer_last_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurer_last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurer_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurer_noColumn
        End Get
    End Property

    Friend ReadOnly Property RateColumn() As Global.System.Data.DataColumn
        Get
            Return m_RateColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property Primary_patient_insurance_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Primary_patient_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id1Column() As Global.System.Data.DataColumn
        Get
            Return m_Patient_public_money_id1Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id2Column() As Global.System.Data.DataColumn
        Get
            Return m_Patient_public_money_id2Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id3Column() As Global.System.Data.DataColumn
        Get
            Return m_Patient_public_money_id3Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id4Column() As Global.System.Data.DataColumn
        Get
            Return m_Patient_public_money_id4Column
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kindColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurance_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Total_scoreColumn() As Global.System.Data.DataColumn
        Get
            Return m_Total_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_amountColumn() As Global.System.Data.DataColumn
        Get
            Return m_Burden_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Limit_amount_flgColumn() As Global.System.Data.DataColumn
        Get
            Return m_Limit_amount_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Fault_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Fault_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Nissu_count_flgColumn() As Global.System.Data.DataColumn
        Get
            Return m_Nissu_count_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Fault_examination_monthColumn() As Global.System.Data.DataColumn
        Get
            Return m_Fault_examination_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_monthColumn() As Global.System.Data.DataColumn
        Get
            Return m_Examination_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Examination_dateColumn
        End Get
    End Property

    Public Sub AddReceipt_output_viewRow(ByVal row As Receipt_output_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal division_receipt_sum_id As Integer, ByVal insurance_combi_id As Integer, ByVal examination_month As String) As Receipt_output_viewRow
        Return CType(Me.Rows.Find(New Object() {division_receipt_sum_id, insurance_combi_id, examination_month}), Receipt_output_viewRow)
    End Function

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Receipt_output_viewTable = CType(MyBase.Clone(), Receipt_output_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Receipt_output_viewTable()
    End Function


    Friend Sub InitVars()
        m_Division_receipt_sum_idColumn = MyBase.Columns("Division_receipt_sum_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Medical_noColumn = MyBase.Columns("Medical_no")
        m_Insurer_first_nameColumn = MyBase.Columns("Insurer_first_name")
        m_Insurer_last_nameColumn = MyBase.Columns("Insurer_last_name")
        m_Insurer_noColumn = MyBase.Columns("Insurer_no")
        m_RateColumn = MyBase.Columns("Rate")
        m_Insurance_combi_idColumn = MyBase.Columns("Insurance_combi_id")
        m_Primary_patient_insurance_idColumn = MyBase.Columns("Primary_patient_insurance_id")
        m_Patient_public_money_id1Column = MyBase.Columns("Patient_public_money_id1")
        m_Patient_public_money_id2Column = MyBase.Columns("Patient_public_money_id2")
        m_Patient_public_money_id3Column = MyBase.Columns("Patient_public_money_id3")
        m_Patient_public_money_id4Column = MyBase.Columns("Patient_public_money_id4")
        m_Treatment_user_idColumn = MyBase.Columns("Treatment_user_id")
        m_Treatment_user_nameColumn = MyBase.Columns("Treatment_user_name")
        m_Insurance_kindColumn = MyBase.Columns("Insurance_kind")
        m_Total_scoreColumn = MyBase.Columns("Total_score")
        m_Burden_amountColumn = MyBase.Columns("Burden_amount")
        m_Limit_amount_flgColumn = MyBase.Columns("Limit_amount_flg")
        m_Fault_kbnColumn = MyBase.Columns("Fault_kbn")
        m_Nissu_count_flgColumn = MyBase.Columns("Nissu_count_flg")
        m_Fault_examination_monthColumn = MyBase.Columns("Fault_examination_month")
        m_Examination_monthColumn = MyBase.Columns("Examination_month")
        m_Examination_dateColumn = MyBase.Columns("Examination_date")
    End Sub

    Friend Sub InitClass()
        m_Division_receipt_sum_idColumn = New Global.System.Data.DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Division_receipt_sum_idColumn)
        m_Division_receipt_sum_idColumn.AllowDBNull = False
        m_Division_receipt_sum_idColumn.Caption = "Division_receipt_sum_id"
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"
        m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_noColumn)
        m_Medical_noColumn.AllowDBNull = True
        m_Medical_noColumn.Caption = "Medical_no"
        m_Insurer_first_nameColumn = New Global.System.Data.DataColumn("Insurer_first_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurer_first_nameColumn)
        m_Insurer_first_nameColumn.AllowDBNull = True
        m_Insurer_first_nameColumn.Caption = "Insurer_first_name"
        m_Insurer_last_nameColumn = New Global.System.Data.DataColumn("Insurer_last_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurer_last_nameColumn)
        m_Insurer_last_nameColumn.AllowDBNull = True
        m_Insurer_last_nameColumn.Caption = "Insurer_last_name"
        m_Insurer_noColumn = New Global.System.Data.DataColumn("Insurer_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurer_noColumn)
        m_Insurer_noColumn.AllowDBNull = True
        m_Insurer_noColumn.Caption = "Insurer_no"
        m_RateColumn = New Global.System.Data.DataColumn("Rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_RateColumn)
        m_RateColumn.AllowDBNull = True
        m_RateColumn.Caption = "Rate"
        m_Insurance_combi_idColumn = New Global.System.Data.DataColumn("Insurance_combi_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurance_combi_idColumn)
        m_Insurance_combi_idColumn.AllowDBNull = False
        m_Insurance_combi_idColumn.Caption = "Insurance_combi_id"
        m_Primary_patient_insurance_idColumn = New Global.System.Data.DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Primary_patient_insurance_idColumn)
        m_Primary_patient_insurance_idColumn.AllowDBNull = True
        m_Primary_patient_insurance_idColumn.Caption = "Primary_patient_insurance_id"
        m_Patient_public_money_id1Column = New Global.System.Data.DataColumn("Patient_public_money_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_public_money_id1Column)
        m_Patient_public_money_id1Column.AllowDBNull = True
        m_Patient_public_money_id1Column.Caption = "Patient_public_money_id1"
        m_Patient_public_money_id2Column = New Global.System.Data.DataColumn("Patient_public_money_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_public_money_id2Column)
        m_Patient_public_money_id2Column.AllowDBNull = True
        m_Patient_public_money_id2Column.Caption = "Patient_public_money_id2"
        m_Patient_public_money_id3Column = New Global.System.Data.DataColumn("Patient_public_money_id3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_public_money_id3Column)
        m_Patient_public_money_id3Column.AllowDBNull = True
        m_Patient_public_money_id3Column.Caption = "Patient_public_money_id3"
        m_Patient_public_money_id4Column = New Global.System.Data.DataColumn("Patient_public_money_id4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_public_money_id4Column)
        m_Patient_public_money_id4Column.AllowDBNull = True
        m_Patient_public_money_id4Column.Caption = "Patient_public_money_id4"
        m_Treatment_user_idColumn = New Global.System.Data.DataColumn("Treatment_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_user_idColumn)
        m_Treatment_user_idColumn.AllowDBNull = True
        m_Treatment_user_idColumn.Caption = "Treatment_user_id"
        m_Treatment_user_nameColumn = New Global.System.Data.DataColumn("Treatment_user_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_user_nameColumn)
        m_Treatment_user_nameColumn.AllowDBNull = True
        m_Treatment_user_nameColumn.Caption = "Treatment_user_name"
        m_Insurance_kindColumn = New Global.System.Data.DataColumn("Insurance_kind", GetType(Global.FENDAZA.Common.EnumsReceipt.InsuranceKind), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurance_kindColumn)
        m_Insurance_kindColumn.AllowDBNull = True
        m_Insurance_kindColumn.Caption = "Insurance_kind"
        m_Total_scoreColumn = New Global.System.Data.DataColumn("Total_score", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_scoreColumn)
        m_Total_scoreColumn.AllowDBNull = True
        m_Total_scoreColumn.Caption = "Total_score"
        m_Burden_amountColumn = New Global.System.Data.DataColumn("Burden_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Burden_amountColumn)
        m_Burden_amountColumn.AllowDBNull = True
        m_Burden_amountColumn.Caption = "Burden_amount"
        m_Limit_amount_flgColumn = New Global.System.Data.DataColumn("Limit_amount_flg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Limit_amount_flgColumn)
        m_Limit_amount_flgColumn.AllowDBNull = True
        m_Limit_amount_flgColumn.Caption = "Limit_amount_flg"
        m_Fault_kbnColumn = New Global.System.Data.DataColumn("Fault_kbn", GetType(Global.FENDAZA.Common.EnumsReceipt.FaultKbn), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Fault_kbnColumn)
        m_Fault_kbnColumn.AllowDBNull = True
        m_Fault_kbnColumn.Caption = "Fault_kbn"
        m_Nissu_count_flgColumn = New Global.System.Data.DataColumn("Nissu_count_flg", GetType(Global.FENDAZA.Common.EnumsReceipt.NissuCountflg), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Nissu_count_flgColumn)
        m_Nissu_count_flgColumn.AllowDBNull = True
        m_Nissu_count_flgColumn.Caption = "Nissu_count_flg"
        m_Fault_examination_monthColumn = New Global.System.Data.DataColumn("Fault_examination_month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Fault_examination_monthColumn)
        m_Fault_examination_monthColumn.AllowDBNull = True
        m_Fault_examination_monthColumn.Caption = "Fault_examination_month"
        m_Examination_monthColumn = New Global.System.Data.DataColumn("Examination_month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Examination_monthColumn)
        m_Examination_monthColumn.AllowDBNull = False
        m_Examination_monthColumn.Caption = "Examination_month"
        m_Examination_dateColumn = New Global.System.Data.DataColumn("Examination_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Examination_dateColumn)
        m_Examination_dateColumn.AllowDBNull = True
        m_Examination_dateColumn.Caption = "Examination_date"
    End Sub

    Public Function NewReceipt_output_viewRow() As Receipt_output_viewRow
        Return CType(Me.NewRow(), Receipt_output_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Receipt_output_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Receipt_output_viewRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)

    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)

    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)

    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)

    End Sub

    Public Sub RemoveReceipt_output_viewRow(ByVal row As Receipt_output_viewRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddReceipt_output_viewRow() As Receipt_output_viewRow
        Dim rowReceipt_output_viewRow As Receipt_output_viewRow = CType(Me.NewRow(), Receipt_output_viewRow)
        rowReceipt_output_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowReceipt_output_viewRow)
        Return rowReceipt_output_viewRow
    End Function

End Class

End Namespace
