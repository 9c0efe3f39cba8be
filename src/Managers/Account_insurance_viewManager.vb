Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Namespace Managers
''' <summary>
''' Read-only data access for the account_insurance_view database view, with a few queries against
''' the account_insurance table. Every member is Shared and builds its SQL text as a string. Each
''' value is turned into a SQL literal by Utility.ToSqlValue and run through DataHandler. Rows come
''' back as Account_insurance_view objects, Account_insurance objects, typed table rows, counts or
''' summed amounts. Rows whose data_state equals DataState.Deleted are soft-deleted and are hidden
''' only where a method adds that filter itself.
''' </summary>
Public NotInheritable Class Account_insurance_viewManager
#Region "Constructors"
    ''' <summary>
    ''' Does nothing; callers use the Shared methods without creating an instance.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "select methods"

	''' <summary>
	''' DataObjectMethod marks this as a Select method for data-source designers such as
	''' ObjectDataSource; False means it is not the default Select method.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_insurance_id As Integer) As Account_insurance_view

        ' The key and the soft-delete state are written into the SQL text as literals rather than
        ' passed as parameters.
        Dim sb As New System.Text.StringBuilder()
        sb.Append("SELECT * FROM account_insurance_view WHERE ")
        sb.Append(String.Format("account_insurance_id = {0}", Utility.ToSqlValue(account_insurance_id)))
        ' A row whose data_state is Deleted is treated as not found, so a soft-deleted record
        ' returns Nothing even when the id matches.
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        ' No match yields Nothing rather than an empty object, so callers must check for Nothing
        ' before reading properties.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is used; if the view ever returned several rows for one id, which one
        ' comes first is not fixed because the query has no ORDER BY.
        Dim row As DataRow = dt.Rows(0)

        ' declares a type business object Account_insurance_view
        Dim Bus_Account_insurance_view As New Account_insurance_view()

        ' Each column is read by name and passed through a Utility.NullTo* helper chosen by the
        ' property type: NullToZero for integer ids, scores and rates, NullToZeroD for money
        ' amounts, NullToString, NullToDate and NullToBool. DataRow lookup by name ignores case
        ' here, so "Account_insurance_id" matches the view's lowercase column. A column missing
        ' from the view throws an ArgumentException at this point.
        Bus_Account_insurance_view.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
        Bus_Account_insurance_view.Patient_id = Utility.NullToZero(row("Patient_id"))
        Bus_Account_insurance_view.Medical_no = Utility.NullToString(row("Medical_no"))
        Bus_Account_insurance_view.First_name = Utility.NullToString(row("First_name"))
        Bus_Account_insurance_view.Last_name = Utility.NullToString(row("Last_name"))
        ' Dates go through NullToDate, so a NULL examination date does not throw, whatever value
        ' that helper substitutes.
        Bus_Account_insurance_view.Examination_date = Utility.NullToDate(row("Examination_date"))
        Bus_Account_insurance_view.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
        Bus_Account_insurance_view.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
        Bus_Account_insurance_view.Seq = Utility.NullToZero(row("Seq"))
        Bus_Account_insurance_view.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
        Bus_Account_insurance_view.Medical_examination_score = Utility.NullToZero(row("Medical_examination_score"))
        Bus_Account_insurance_view.Medical_management_score = Utility.NullToZero(row("Medical_management_score"))
        Bus_Account_insurance_view.Home_medical_score = Utility.NullToZero(row("Home_medical_score"))
        Bus_Account_insurance_view.Medicine_score = Utility.NullToZero(row("Medicine_score"))
        Bus_Account_insurance_view.Injection_score = Utility.NullToZero(row("Injection_score"))
        Bus_Account_insurance_view.Treatment_score = Utility.NullToZero(row("Treatment_score"))
        Bus_Account_insurance_view.Operation_score = Utility.NullToZero(row("Operation_score"))
        Bus_Account_insurance_view.Esthesia_score = Utility.NullToZero(row("Esthesia_score"))
        Bus_Account_insurance_view.Inspection_score = Utility.NullToZero(row("Inspection_score"))
        Bus_Account_insurance_view.Image_examination_score = Utility.NullToZero(row("Image_examination_score"))
        Bus_Account_insurance_view.Rehabilitation_score = Utility.NullToZero(row("Rehabilitation_score"))
        Bus_Account_insurance_view.Mental_score = Utility.NullToZero(row("Mental_score"))
        Bus_Account_insurance_view.Radiation_score = Utility.NullToZero(row("Radiation_score"))
        Bus_Account_insurance_view.Pathology_examination_score = Utility.NullToZero(row("Pathology_examination_score"))
        Bus_Account_insurance_view.Other_score = Utility.NullToZero(row("Other_score"))
        Bus_Account_insurance_view.Total_score = Utility.NullToZero(row("Total_score"))
        ' Burden_amount and the other amount columns use NullToZeroD rather than NullToZero,
        ' keeping them on the decimal path used for money.
        Bus_Account_insurance_view.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
        Bus_Account_insurance_view.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
        ' The stored integer is cast straight to the InsuranceKind enum, so a number with no
        ' matching enum member still converts without error and simply holds that number.
        Bus_Account_insurance_view.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), FENDAZA.Common.EnumsReceipt.InsuranceKind)
        Bus_Account_insurance_view.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
        Bus_Account_insurance_view.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
        Bus_Account_insurance_view.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
        Bus_Account_insurance_view.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
        Bus_Account_insurance_view.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
        Bus_Account_insurance_view.Burden_rate = Utility.NullToZero(row("Burden_rate"))
        Bus_Account_insurance_view.Upper_amount = Utility.NullToZeroD(row("Upper_amount"))
        Bus_Account_insurance_view.No_demand_amount = Utility.NullToZeroD(row("No_demand_amount"))
        Bus_Account_insurance_view.Overpaying_amount = Utility.NullToZeroD(row("Overpaying_amount"))
        Bus_Account_insurance_view.Own_expense_item_id1 = Utility.NullToZero(row("Own_expense_item_id1"))
        Bus_Account_insurance_view.Own_expense1 = Utility.NullToZeroD(row("Own_expense1"))
        ' The three own-expense slots are each a triple of item id, amount and no-tax flag,
        ' numbered 1 to 3; each triple is mapped separately.
        Bus_Account_insurance_view.Own_expense_no_tax_flag1 = Utility.NullToBool(row("Own_expense_no_tax_flag1"))
        Bus_Account_insurance_view.Own_expense_item_id2 = Utility.NullToZero(row("Own_expense_item_id2"))
        Bus_Account_insurance_view.Own_expense2 = Utility.NullToZeroD(row("Own_expense2"))
        Bus_Account_insurance_view.Own_expense_no_tax_flag2 = Utility.NullToBool(row("Own_expense_no_tax_flag2"))
        Bus_Account_insurance_view.Own_expense_item_id3 = Utility.NullToZero(row("Own_expense_item_id3"))
        Bus_Account_insurance_view.Own_expense3 = Utility.NullToZeroD(row("Own_expense3"))
        Bus_Account_insurance_view.Own_expense_no_tax_flag3 = Utility.NullToBool(row("Own_expense_no_tax_flag3"))
        Bus_Account_insurance_view.Total_own_expense_at = Utility.NullToZeroD(row("Total_own_expense_at"))
        Bus_Account_insurance_view.Total_own_expense_tax = Utility.NullToZeroD(row("Total_own_expense_tax"))
        Bus_Account_insurance_view.Total_own_expense = Utility.NullToZeroD(row("Total_own_expense"))
        Bus_Account_insurance_view.Remarks = Utility.NullToString(row("Remarks"))
        Bus_Account_insurance_view.Explaining = Utility.NullToString(row("Explaining"))
        Bus_Account_insurance_view.Demand_amount = Utility.NullToZeroD(row("Demand_amount"))
        Bus_Account_insurance_view.No_demand_recovery = Utility.NullToZeroD(row("No_demand_recovery"))
        Bus_Account_insurance_view.Overpaying_repayment = Utility.NullToZeroD(row("Overpaying_repayment"))
        Bus_Account_insurance_view.Outstanding_recovery = Utility.NullToZeroD(row("Outstanding_recovery"))
        Bus_Account_insurance_view.Total_receipt_amount = Utility.NullToZeroD(row("Total_receipt_amount"))
        Bus_Account_insurance_view.Cash_amount = Utility.NullToZeroD(row("Cash_amount"))
        Bus_Account_insurance_view.Bank_amount = Utility.NullToZeroD(row("Bank_amount"))
        Bus_Account_insurance_view.Total_card_amount = Utility.NullToZeroD(row("Total_card_amount"))
        Bus_Account_insurance_view.Outstanding_amount = Utility.NullToZeroD(row("Outstanding_amount"))
        Bus_Account_insurance_view.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
        Bus_Account_insurance_view.Total_payment_amount = Utility.NullToZeroD(row("Total_payment_amount"))
        Bus_Account_insurance_view.Base_id = Utility.NullToZero(row("Base_id"))
        Bus_Account_insurance_view.Create_date = Utility.NullToDate(row("Create_date"))
        Bus_Account_insurance_view.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        Bus_Account_insurance_view.Update_date = Utility.NullToDate(row("Update_date"))
        Bus_Account_insurance_view.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' Data_state is cast to DataState the same way. After the WHERE filter above it can be any
        ' state except Deleted.
        Bus_Account_insurance_view.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

        ' This mapping block is repeated in GetByWhere and GetTableByWhere; a column added to or
        ' renamed in the view has to be changed in all three places.
        Return Bus_Account_insurance_view

    End Function

    ''' <summary>
    ''' GetAll is GetByWhere with only the soft-delete filter. It returns every non-deleted row of
    ''' the view, in no set order.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Account_insurance_view)

        ' Utility.ToSqlValue turns the Deleted enum member into its SQL literal, so the condition
        ' matches whatever number that member holds.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function
	
    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE, so it must be a complete, valid SQL condition
    ''' with its values already formatted as literals. Unlike GetByPrimaryKey, this method adds no
    ''' soft-delete filter of its own.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_insurance_view)

        Dim sb As New System.Text.StringBuilder()
        sb.Append("SELECT * FROM account_insurance_view")
        ' An empty string selects the whole view, deleted rows included. Passing Nothing throws a
        ' NullReferenceException on .Length instead of meaning "no filter".
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        ' The whole result is loaded into memory at once; a broad condition loads every matching
        ' row before any object is built.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim list As New List(Of Account_insurance_view)()
        ' Each row becomes a new object, so the list has the same count and order as the
        ' DataTable. No rows gives an empty list, never Nothing.
        For Each row As DataRow In dt.Rows

            ' declares a type business object Account_insurance_view
            Dim Bus_Account_insurance_view As New Account_insurance_view()

            ' Same column-to-property mapping and Null helpers as GetByPrimaryKey; keep the two in
            ' step.
            Bus_Account_insurance_view.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
            Bus_Account_insurance_view.Patient_id = Utility.NullToZero(row("Patient_id"))
            Bus_Account_insurance_view.Medical_no = Utility.NullToString(row("Medical_no"))
            Bus_Account_insurance_view.First_name = Utility.NullToString(row("First_name"))
            Bus_Account_insurance_view.Last_name = Utility.NullToString(row("Last_name"))
            Bus_Account_insurance_view.Examination_date = Utility.NullToDate(row("Examination_date"))
            Bus_Account_insurance_view.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            Bus_Account_insurance_view.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            Bus_Account_insurance_view.Seq = Utility.NullToZero(row("Seq"))
            Bus_Account_insurance_view.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
            Bus_Account_insurance_view.Medical_examination_score = Utility.NullToZero(row("Medical_examination_score"))
            Bus_Account_insurance_view.Medical_management_score = Utility.NullToZero(row("Medical_management_score"))
            Bus_Account_insurance_view.Home_medical_score = Utility.NullToZero(row("Home_medical_score"))
            Bus_Account_insurance_view.Medicine_score = Utility.NullToZero(row("Medicine_score"))
            Bus_Account_insurance_view.Injection_score = Utility.NullToZero(row("Injection_score"))
            Bus_Account_insurance_view.Treatment_score = Utility.NullToZero(row("Treatment_score"))
            Bus_Account_insurance_view.Operation_score = Utility.NullToZero(row("Operation_score"))
            Bus_Account_insurance_view.Esthesia_score = Utility.NullToZero(row("Esthesia_score"))
            Bus_Account_insurance_view.Inspection_score = Utility.NullToZero(row("Inspection_score"))
            Bus_Account_insurance_view.Image_examination_score = Utility.NullToZero(row("Image_examination_score"))
            Bus_Account_insurance_view.Rehabilitation_score = Utility.NullToZero(row("Rehabilitation_score"))
            Bus_Account_insurance_view.Mental_score = Utility.NullToZero(row("Mental_score"))
            Bus_Account_insurance_view.Radiation_score = Utility.NullToZero(row("Radiation_score"))
            Bus_Account_insurance_view.Pathology_examination_score = Utility.NullToZero(row("Pathology_examination_score"))
            Bus_Account_insurance_view.Other_score = Utility.NullToZero(row("Other_score"))
            Bus_Account_insurance_view.Total_score = Utility.NullToZero(row("Total_score"))
            Bus_Account_insurance_view.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
            Bus_Account_insurance_view.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
            ' Same direct enum cast as in GetByPrimaryKey: an unknown stored number passes through
            ' unchecked.
            Bus_Account_insurance_view.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), FENDAZA.Common.EnumsReceipt.InsuranceKind)
            Bus_Account_insurance_view.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
            Bus_Account_insurance_view.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
            Bus_Account_insurance_view.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
            Bus_Account_insurance_view.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
            Bus_Account_insurance_view.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
            Bus_Account_insurance_view.Burden_rate = Utility.NullToZero(row("Burden_rate"))
            Bus_Account_insurance_view.Upper_amount = Utility.NullToZeroD(row("Upper_amount"))
            Bus_Account_insurance_view.No_demand_amount = Utility.NullToZeroD(row("No_demand_amount"))
            Bus_Account_insurance_view.Overpaying_amount = Utility.NullToZeroD(row("Overpaying_amount"))
            Bus_Account_insurance_view.Own_expense_item_id1 = Utility.NullToZero(row("Own_expense_item_id1"))
            Bus_Account_insurance_view.Own_expense1 = Utility.NullToZeroD(row("Own_expense1"))
            Bus_Account_insurance_view.Own_expense_no_tax_flag1 = Utility.NullToBool(row("Own_expense_no_tax_flag1"))
            Bus_Account_insurance_view.Own_expense_item_id2 = Utility.NullToZero(row("Own_expense_item_id2"))
            Bus_Account_insurance_view.Own_expense2 = Utility.NullToZeroD(row("Own_expense2"))
            Bus_Account_insurance_view.Own_expense_no_tax_flag2 = Utility.NullToBool(row("Own_expense_no_tax_flag2"))
            Bus_Account_insurance_view.Own_expense_item_id3 = Utility.NullToZero(row("Own_expense_item_id3"))
            Bus_Account_insurance_view.Own_expense3 = Utility.NullToZeroD(row("Own_expense3"))
            Bus_Account_insurance_view.Own_expense_no_tax_flag3 = Utility.NullToBool(row("Own_expense_no_tax_flag3"))
            Bus_Account_insurance_view.Total_own_expense_at = Utility.NullToZeroD(row("Total_own_expense_at"))
            Bus_Account_insurance_view.Total_own_expense_tax = Utility.NullToZeroD(row("Total_own_expense_tax"))
            Bus_Account_insurance_view.Total_own_expense = Utility.NullToZeroD(row("Total_own_expense"))
            Bus_Account_insurance_view.Remarks = Utility.NullToString(row("Remarks"))
            Bus_Account_insurance_view.Explaining = Utility.NullToString(row("Explaining"))
            Bus_Account_insurance_view.Demand_amount = Utility.NullToZeroD(row("Demand_amount"))
            Bus_Account_insurance_view.No_demand_recovery = Utility.NullToZeroD(row("No_demand_recovery"))
            Bus_Account_insurance_view.Overpaying_repayment = Utility.NullToZeroD(row("Overpaying_repayment"))
            Bus_Account_insurance_view.Outstanding_recovery = Utility.NullToZeroD(row("Outstanding_recovery"))
            Bus_Account_insurance_view.Total_receipt_amount = Utility.NullToZeroD(row("Total_receipt_amount"))
            Bus_Account_insurance_view.Cash_amount = Utility.NullToZeroD(row("Cash_amount"))
            Bus_Account_insurance_view.Bank_amount = Utility.NullToZeroD(row("Bank_amount"))
            Bus_Account_insurance_view.Total_card_amount = Utility.NullToZeroD(row("Total_card_amount"))
            Bus_Account_insurance_view.Outstanding_amount = Utility.NullToZeroD(row("Outstanding_amount"))
            Bus_Account_insurance_view.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
            Bus_Account_insurance_view.Total_payment_amount = Utility.NullToZeroD(row("Total_payment_amount"))
            Bus_Account_insurance_view.Base_id = Utility.NullToZero(row("Base_id"))
            Bus_Account_insurance_view.Create_date = Utility.NullToDate(row("Create_date"))
            Bus_Account_insurance_view.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            Bus_Account_insurance_view.Update_date = Utility.NullToDate(row("Update_date"))
            Bus_Account_insurance_view.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            Bus_Account_insurance_view.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

            ' The object is added only after every property is set, so the list never holds a
            ' half-filled entry, unless a column lookup throws and the whole call fails.
            list.Add(Bus_Account_insurance_view)

        Next

        Return list

    End Function
	
	''' <summary>
	''' The table-returning counterpart of GetAll: every non-deleted row, returned as a typed
	''' Account_insurance_viewTable instead of a list.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Account_insurance_viewTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function
	
    ''' <summary>
    ''' Same SQL building as GetByWhere, with the same rules for whereSQL: appended as is, empty
    ''' means no filter, Nothing throws. The result fills a typed DataTable rather than business
    ''' objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_insurance_viewTable

        Dim sb As New System.Text.StringBuilder()
        sb.Append("SELECT * FROM account_insurance_view")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' A fresh typed table is created per call, so callers get their own copy and nothing is
        ' shared between calls.
        Dim tbl As New Account_insurance_viewTable
        For Each row As DataRow In dt.Rows

            ' NewAccount_insurance_viewRow creates a row that takes the table's schema but stays
            ' detached until AddAccount_insurance_viewRow is called below.
            Dim Sch_Account_insurance_view As Account_insurance_viewRow = tbl.NewAccount_insurance_viewRow()

            ' The typed row's properties take the same Null-helper values as the business object.
            ' A column whose NullTo* result does not fit the typed column's type would fail on
            ' assignment.
            Sch_Account_insurance_view.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
            Sch_Account_insurance_view.Patient_id = Utility.NullToZero(row("Patient_id"))
            Sch_Account_insurance_view.Medical_no = Utility.NullToString(row("Medical_no"))
            Sch_Account_insurance_view.First_name = Utility.NullToString(row("First_name"))
            Sch_Account_insurance_view.Last_name = Utility.NullToString(row("Last_name"))
            Sch_Account_insurance_view.Examination_date = Utility.NullToDate(row("Examination_date"))
            Sch_Account_insurance_view.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            Sch_Account_insurance_view.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            Sch_Account_insurance_view.Seq = Utility.NullToZero(row("Seq"))
            Sch_Account_insurance_view.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
            Sch_Account_insurance_view.Medical_examination_score = Utility.NullToZero(row("Medical_examination_score"))
            Sch_Account_insurance_view.Medical_management_score = Utility.NullToZero(row("Medical_management_score"))
            Sch_Account_insurance_view.Home_medical_score = Utility.NullToZero(row("Home_medical_score"))
            Sch_Account_insurance_view.Medicine_score = Utility.NullToZero(row("Medicine_score"))
            Sch_Account_insurance_view.Injection_score = Utility.NullToZero(row("Injection_score"))
            Sch_Account_insurance_view.Treatment_score = Utility.NullToZero(row("Treatment_score"))
            Sch_Account_insurance_view.Operation_score = Utility.NullToZero(row("Operation_score"))
            Sch_Account_insurance_view.Esthesia_score = Utility.NullToZero(row("Esthesia_score"))
            Sch_Account_insurance_view.Inspection_score = Utility.NullToZero(row("Inspection_score"))
            Sch_Account_insurance_view.Image_examination_score = Utility.NullToZero(row("Image_examination_score"))
            Sch_Account_insurance_view.Rehabilitation_score = Utility.NullToZero(row("Rehabilitation_score"))
            Sch_Account_insurance_view.Mental_score = Utility.NullToZero(row("Mental_score"))
            Sch_Account_insurance_view.Radiation_score = Utility.NullToZero(row("Radiation_score"))
            Sch_Account_insurance_view.Pathology_examination_score = Utility.NullToZero(row("Pathology_examination_score"))
            Sch_Account_insurance_view.Other_score = Utility.NullToZero(row("Other_score"))
            Sch_Account_insurance_view.Total_score = Utility.NullToZero(row("Total_score"))
            Sch_Account_insurance_view.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
            Sch_Account_insurance_view.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
            Sch_Account_insurance_view.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), FENDAZA.Common.EnumsReceipt.InsuranceKind)
            Sch_Account_insurance_view.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
            Sch_Account_insurance_view.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
            Sch_Account_insurance_view.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
            Sch_Account_insurance_view.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
            Sch_Account_insurance_view.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
            Sch_Account_insurance_view.Burden_rate = Utility.NullToZero(row("Burden_rate"))
            Sch_Account_insurance_view.Upper_amount = Utility.NullToZeroD(row("Upper_amount"))
            Sch_Account_insurance_view.No_demand_amount = Utility.NullToZeroD(row("No_demand_amount"))
            Sch_Account_insurance_view.Overpaying_amount = Utility.NullToZeroD(row("Overpaying_amount"))
            Sch_Account_insurance_view.Own_expense_item_id1 = Utility.NullToZero(row("Own_expense_item_id1"))
            Sch_Account_insurance_view.Own_expense1 = Utility.NullToZeroD(row("Own_expense1"))
            Sch_Account_insurance_view.Own_expense_no_tax_flag1 = Utility.NullToBool(row("Own_expense_no_tax_flag1"))
            Sch_Account_insurance_view.Own_expense_item_id2 = Utility.NullToZero(row("Own_expense_item_id2"))
            Sch_Account_insurance_view.Own_expense2 = Utility.NullToZeroD(row("Own_expense2"))
            Sch_Account_insurance_view.Own_expense_no_tax_flag2 = Utility.NullToBool(row("Own_expense_no_tax_flag2"))
            Sch_Account_insurance_view.Own_expense_item_id3 = Utility.NullToZero(row("Own_expense_item_id3"))
            Sch_Account_insurance_view.Own_expense3 = Utility.NullToZeroD(row("Own_expense3"))
            Sch_Account_insurance_view.Own_expense_no_tax_flag3 = Utility.NullToBool(row("Own_expense_no_tax_flag3"))
            Sch_Account_insurance_view.Total_own_expense_at = Utility.NullToZeroD(row("Total_own_expense_at"))
            Sch_Account_insurance_view.Total_own_expense_tax = Utility.NullToZeroD(row("Total_own_expense_tax"))
            Sch_Account_insurance_view.Total_own_expense = Utility.NullToZeroD(row("Total_own_expense"))
            Sch_Account_insurance_view.Remarks = Utility.NullToString(row("Remarks"))
            Sch_Account_insurance_view.Explaining = Utility.NullToString(row("Explaining"))
            Sch_Account_insurance_view.Demand_amount = Utility.NullToZeroD(row("Demand_amount"))
            Sch_Account_insurance_view.No_demand_recovery = Utility.NullToZeroD(row("No_demand_recovery"))
            Sch_Account_insurance_view.Overpaying_repayment = Utility.NullToZeroD(row("Overpaying_repayment"))
            Sch_Account_insurance_view.Outstanding_recovery = Utility.NullToZeroD(row("Outstanding_recovery"))
            Sch_Account_insurance_view.Total_receipt_amount = Utility.NullToZeroD(row("Total_receipt_amount"))
            Sch_Account_insurance_view.Cash_amount = Utility.NullToZeroD(row("Cash_amount"))
            Sch_Account_insurance_view.Bank_amount = Utility.NullToZeroD(row("Bank_amount"))
            Sch_Account_insurance_view.Total_card_amount = Utility.NullToZeroD(row("Total_card_amount"))
            Sch_Account_insurance_view.Outstanding_amount = Utility.NullToZeroD(row("Outstanding_amount"))
            Sch_Account_insurance_view.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
            Sch_Account_insurance_view.Total_payment_amount = Utility.NullToZeroD(row("Total_payment_amount"))
            Sch_Account_insurance_view.Base_id = Utility.NullToZero(row("Base_id"))
            Sch_Account_insurance_view.Create_date = Utility.NullToDate(row("Create_date"))
            Sch_Account_insurance_view.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            Sch_Account_insurance_view.Update_date = Utility.NullToDate(row("Update_date"))
            Sch_Account_insurance_view.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            Sch_Account_insurance_view.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

            ' Adding the row after it is filled attaches it to the table. Without this call the
            ' row would be built and then dropped, and the table would stay empty.
            tbl.AddAccount_insurance_viewRow(Sch_Account_insurance_view)

        Next

        ' The table's row order follows the order the database returned the rows in.
        Return tbl

    End Function
	
    ''' <summary>
    ''' Counts non-deleted rows of the view through CountByWhere, using the same filter as GetAll
    ''' and GetTable.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Counts rows matching a raw SQL condition. The same rules for whereSQL apply as in
    ''' GetByWhere, and no soft-delete filter is added.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sb As New System.Text.StringBuilder()
        ' The trailing space plus the leading space of " WHERE " gives a double space, which SQL
        ' ignores.
        sb.Append("SELECT COUNT(*) FROM account_insurance_view ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' GetScalar's result is converted with CType. A COUNT(*) result is always a single number,
        ' zero when nothing matches, so no null check is made.
        Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

    End Function

    ''' <summary>
    ''' Counts a patient's non-deleted rows whose examination date falls before the given moment.
    ''' For example, with rows examined on three earlier days and one on the given day itself, the
    ''' result is 3, because the comparison is strict.
    ''' </summary>
    Public Shared Function CountByPreviousDate(ByVal patient_id As Integer, ByVal [date] As DateTime) As Integer

        Dim sb As New System.Text.StringBuilder()
        sb.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        ' The full DateTime, time part included, goes into the literal. A row on the same day but
        ' earlier in the time than [date] still counts, one at a later time does not.
        sb.Append(String.Format(" AND examination_date < {0}", Utility.ToSqlValue([date])))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' Builds only the condition and hands it to CountByWhere, which adds the SELECT COUNT(*)
        ' and WHERE.
        Return Account_insurance_viewManager.CountByWhere(sb.ToString())

    End Function

    ''' <summary>
    ''' primary key以外での取得(診療行為情報取得 （マスタ更新立替金）)
    ''' </summary>
    ''' <param name="division_receipt_sum_id"></param>
    ''' <returns></returns>
    Public Shared Function GetByReceiptSumID(ByVal division_receipt_sum_id As Integer) As Account_insurance

        ' Unlike the other lookups, this one reads the account_insurance table rather than the
        ' view and returns an Account_insurance object.
        Dim sb As New System.Text.StringBuilder()
        sb.Append("SELECT * FROM account_insurance WHERE ")
        ' The lookup is by division_receipt_sum_id, not by the table's own id, so several rows may
        ' match; only the first is returned.
        sb.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        ' No non-deleted row for this receipt-sum id gives Nothing.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Without ORDER BY, which matching row comes first is up to the database when the
        ' receipt-sum id is not unique.
        Dim row As DataRow = dt.Rows(0)

        ' declares a type business object Account_insurance
        Dim bus_Account_insurance As New Account_insurance()

        ' The mapping here is shorter than the view's: name, medical number, insurance kind,
        ' public-money ids, Bank_amount and Limit_amount_flg are not read. Those properties keep
        ' whatever the Account_insurance constructor gives them.
        bus_Account_insurance.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
        bus_Account_insurance.Patient_id = Utility.NullToZero(row("Patient_id"))
        bus_Account_insurance.Examination_date = Utility.NullToDate(row("Examination_date"))
        bus_Account_insurance.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
        bus_Account_insurance.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
        bus_Account_insurance.Seq = Utility.NullToZero(row("Seq"))
        bus_Account_insurance.Medical_examination_score = Utility.NullToZero(row("Medical_examination_score"))
        bus_Account_insurance.Medical_management_score = Utility.NullToZero(row("Medical_management_score"))
        bus_Account_insurance.Home_medical_score = Utility.NullToZero(row("Home_medical_score"))
        bus_Account_insurance.Medicine_score = Utility.NullToZero(row("Medicine_score"))
        bus_Account_insurance.Injection_score = Utility.NullToZero(row("Injection_score"))
        bus_Account_insurance.Treatment_score = Utility.NullToZero(row("Treatment_score"))
        bus_Account_insurance.Operation_score = Utility.NullToZero(row("Operation_score"))
        bus_Account_insurance.Esthesia_score = Utility.NullToZero(row("Esthesia_score"))
        bus_Account_insurance.Inspection_score = Utility.NullToZero(row("Inspection_score"))
        bus_Account_insurance.Image_examination_score = Utility.NullToZero(row("Image_examination_score"))
        bus_Account_insurance.Rehabilitation_score = Utility.NullToZero(row("Rehabilitation_score"))
        bus_Account_insurance.Mental_score = Utility.NullToZero(row("Mental_score"))
        bus_Account_insurance.Radiation_score = Utility.NullToZero(row("Radiation_score"))
        bus_Account_insurance.Pathology_examination_score = Utility.NullToZero(row("Pathology_examination_score"))
        bus_Account_insurance.Other_score = Utility.NullToZero(row("Other_score"))
        bus_Account_insurance.Total_score = Utility.NullToZero(row("Total_score"))
        bus_Account_insurance.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
        bus_Account_insurance.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
        ' Burden_rate goes through NullToZero like the integer columns, not NullToZeroD like the
        ' amounts.
        bus_Account_insurance.Burden_rate = Utility.NullToZero(row("Burden_rate"))
        bus_Account_insurance.Upper_amount = Utility.NullToZeroD(row("Upper_amount"))
        bus_Account_insurance.No_demand_amount = Utility.NullToZeroD(row("No_demand_amount"))
        bus_Account_insurance.Overpaying_amount = Utility.NullToZeroD(row("Overpaying_amount"))
        bus_Account_insurance.Own_expense_item_id1 = Utility.NullToZero(row("Own_expense_item_id1"))
        bus_Account_insurance.Own_expense1 = Utility.NullToZeroD(row("Own_expense1"))
        bus_Account_insurance.Own_expense_no_tax_flag1 = Utility.NullToBool(row("Own_expense_no_tax_flag1"))
        bus_Account_insurance.Own_expense_item_id2 = Utility.NullToZero(row("Own_expense_item_id2"))
        bus_Account_insurance.Own_expense2 = Utility.NullToZeroD(row("Own_expense2"))
        bus_Account_insurance.Own_expense_no_tax_flag2 = Utility.NullToBool(row("Own_expense_no_tax_flag2"))
        bus_Account_insurance.Own_expense_item_id3 = Utility.NullToZero(row("Own_expense_item_id3"))
        bus_Account_insurance.Own_expense3 = Utility.NullToZeroD(row("Own_expense3"))
        bus_Account_insurance.Own_expense_no_tax_flag3 = Utility.NullToBool(row("Own_expense_no_tax_flag3"))
        bus_Account_insurance.Total_own_expense_at = Utility.NullToZeroD(row("Total_own_expense_at"))
        bus_Account_insurance.Total_own_expense_tax = Utility.NullToZeroD(row("Total_own_expense_tax"))
        bus_Account_insurance.Total_own_expense = Utility.NullToZeroD(row("Total_own_expense"))
        bus_Account_insurance.Remarks = Utility.NullToString(row("Remarks"))
        bus_Account_insurance.Explaining = Utility.NullToString(row("Explaining"))
        bus_Account_insurance.Demand_amount = Utility.NullToZeroD(row("Demand_amount"))
        bus_Account_insurance.No_demand_recovery = Utility.NullToZeroD(row("No_demand_recovery"))
        bus_Account_insurance.Overpaying_repayment = Utility.NullToZeroD(row("Overpaying_repayment"))
        bus_Account_insurance.Outstanding_recovery = Utility.NullToZeroD(row("Outstanding_recovery"))
        bus_Account_insurance.Total_receipt_amount = Utility.NullToZeroD(row("Total_receipt_amount"))
        bus_Account_insurance.Cash_amount = Utility.NullToZeroD(row("Cash_amount"))
        bus_Account_insurance.Total_card_amount = Utility.NullToZeroD(row("Total_card_amount"))
        bus_Account_insurance.Outstanding_amount = Utility.NullToZeroD(row("Outstanding_amount"))
        bus_Account_insurance.Total_payment_amount = Utility.NullToZeroD(row("Total_payment_amount"))
        bus_Account_insurance.Base_id = Utility.NullToZero(row("Base_id"))
        bus_Account_insurance.Create_date = Utility.NullToDate(row("Create_date"))
        bus_Account_insurance.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        bus_Account_insurance.Update_date = Utility.NullToDate(row("Update_date"))
        bus_Account_insurance.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' As elsewhere, Data_state is cast directly to the enum. After the filter above it is
        ' never Deleted.
        bus_Account_insurance.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

        ' The returned object comes from the table, not the view, so only the columns mapped above
        ' are filled.
        Return bus_Account_insurance

    End Function

    ''' <summary>
    ''' 差額徴収額合計金額取得（再計算用）(Reprice　Batch)
    ''' </summary>
    ''' <returns></returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByTotalDifferenceAmount(ByVal patient_id As Integer, ByVal examination_date As Date, Optional ByVal accountInsuranceId As Integer = 0) As Decimal

        ' Returns the net sum of No_demand_amount minus No_demand_recovery for one patient, over
        ' rows up to and including examination_date. One account_insurance row can be left out
        ' through accountInsuranceId.
        Dim sb As New System.Text.StringBuilder()
        ' With no GROUP BY the aggregate query always returns exactly one row. That is why Rows(0)
        ' below is read without a count check.
        sb.Append("SELECT SUM(No_demand_amount) AS a, SUM(No_demand_recovery) AS b FROM account_insurance")
        sb.Append(" WHERE ")
        sb.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sb.Append(" AND ")
        ' Unlike CountByPreviousDate this uses <=, so rows on the given date and time are
        ' included.
        sb.Append(String.Format(" examination_date <= {0}", Utility.ToSqlValue(examination_date)))
        sb.Append(" AND ")
        ' With the default accountInsuranceId of 0, this condition leaves out only a row whose id
        ' is 0. Passing a real id leaves that record out of the total, for example the record
        ' whose own amount is being recalculated.
        sb.Append(String.Format("account_insurance_id <> {0}", Utility.ToSqlValue(accountInsuranceId)))
        sb.Append(" AND ")
        ' Soft-deleted rows are left out of both sums.
        sb.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' The query reads the account_insurance table directly, not the view.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim dr As DataRow = dt.Rows(0)

        ' SUM over no matching rows returns NULL, so each sum goes through NullToZero before the
        ' subtraction. For example, sums of 5000 and 3000 give 2000, and if nothing matches both
        ' sides are NULL.
        Return Utility.NullToZero(dr("a")) - Utility.NullToZero(dr("b"))

    End Function

    ''' <summary>
    ''' 未収額合計金額取得（再計算用）(Reprice　Batch)
    ''' </summary>
    ''' <returns></returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByTotalOutstandingAmount(ByVal patient_id As Integer, ByVal examination_date As Date, Optional ByVal accountInsuranceId As Integer = 0) As Decimal

        ' Same shape as GetByTotalDifferenceAmount, applied to Outstanding_amount minus
        ' Outstanding_recovery. Filtering, the optional excluded id and the single-row aggregate
        ' result work the same way.
        Dim sb As New System.Text.StringBuilder()
        ' Outstanding_recovery is subtracted from Outstanding_amount in the return below. For
        ' example, sums of 12000 outstanding and 4000 recovered give 8000.
        sb.Append("SELECT SUM(Outstanding_amount) AS a, SUM(Outstanding_recovery) AS b FROM account_insurance")
        sb.Append(" WHERE ")
        sb.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sb.Append(" AND ")
        sb.Append(String.Format(" examination_date <= {0}", Utility.ToSqlValue(examination_date)))
        sb.Append(" AND ")
        ' Leaving accountInsuranceId at 0 excludes only an id-0 row; pass a real id to keep that
        ' record out of its own running total.
        sb.Append(String.Format("account_insurance_id <> {0}", Utility.ToSqlValue(accountInsuranceId)))
        sb.Append(" AND ")
        sb.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        ' An aggregate without GROUP BY yields one row even when no rows match, so Rows(0) is
        ' always present.
        Dim dr As DataRow = dt.Rows(0)

        ' Each SUM may be NULL when no row matches and is passed through NullToZero before the
        ' subtraction, as in the method above.
        Return Utility.NullToZero(dr("a")) - Utility.NullToZero(dr("b"))

    End Function

    ''' <summary>
    ''' 負担額の取得
    ''' </summary>
    ''' <returns></returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetBurderAmount(ByVal whereSQL As String) As List(Of Account_insurance_view)

        Dim sb As New System.Text.StringBuilder()
        ' Only burden_amount is selected, so each object below carries just that value.
        sb.Append("SELECT burden_amount FROM account_insurance_view")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        ' Rows come back in whatever order the database returns them, with no ORDER BY.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' One object per row, so the list length equals the number of matching rows; no match
        ' gives an empty list.
        Dim list As New List(Of Account_insurance_view)()
        For Each row As DataRow In dt.Rows

            ' declares a type business object Account_insurance_view
            Dim Bus_Account_insurance_view As New Account_insurance_view()

            ' Reading "Burden_amount" matches the selected column "burden_amount" because DataRow
            ' name lookup ignores case. Every other property keeps the constructor default.
            Bus_Account_insurance_view.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))

            list.Add(Bus_Account_insurance_view)

        Next

        ' Callers that need the total must add up Burden_amount across the list themselves; no sum
        ' is computed here.
        Return list

    End Function

#End Region

End Class
End Namespace
