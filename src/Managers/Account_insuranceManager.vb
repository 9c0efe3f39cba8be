' Maps the account_insurance table to Account_insurance objects and typed Account_insuranceTable
' rows, composing each SQL statement as text and passing it to DataHandler. The object and table
' readers turn every DataRow into a typed value column by column. GetAll, GetTable and CountAll
' reuse the where-based methods with a condition that hides rows whose data_state is Deleted.
' Insert and Update validate the object, then write every column, while Delete and DeleteByWhere
' remove rows outright. GetNewID supplies keys from a database sequence for Insert, and the custom
' methods count a patient's visits and net running balances.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
#End Region


Namespace Managers

    ''' <summary>
    ''' Provides data access for <see cref="Account_insurance" /> objects.
    ''' </summary>
    Public NotInheritable Class Account_insuranceManager

#Region "Selecting one Account_insurance"
        ''' <summary>
        ''' Returns a Account_insurance object filled with the data taken from the database.
        ''' </summary>
        ''' <returns>If no matching row found, a null reference found on this function.</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(
            account_insurance_id As Integer
            ) As Account_insurance

            ' The statement is assembled as plain text. Each value goes through
            ' Utility.ToSqlValue, and its output is spliced straight into the string after the
            ' operator, the same as everywhere else in this class.
            Dim selectSQL As StringBuilder = New StringBuilder
            selectSQL.Append("SELECT * FROM account_insurance WHERE ")
            selectSQL.Append(String.Format("account_insurance_id = {0}", Utility.ToSqlValue(account_insurance_id)))
            ' The data_state test makes a soft-deleted row look absent. A row whose state is
            ' Deleted still exists in the table, but this method returns Nothing for it, exactly
            ' as for an unknown id.
            selectSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' DataHandler runs the query and hands back the result set as a DataTable. The method
            ' only reads it and keeps no reference to it after returning.
            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString)

            ' Callers get Nothing when there is no matching row or only a soft-deleted one, so
            ' they must test the result before using it.
            If dt.Rows.Count = 0 Then
                Return Nothing

            Else
                ' Only the first row is read. Any further rows with the same id would be ignored
                ' without error, since the query has no ORDER BY and nothing checks the count
                ' beyond zero.
                Dim dr As DataRow = dt.Rows(0)

                ' Each column is copied into a new Account_insurance through a Utility helper
                ' matched to the property. NullToZero handles ids, scores, Burden_rate and
                ' Limit_amount_flg, NullToZeroD handles the amounts, and NullToDate, NullToBool
                ' and NullToString handle the rest. DataRow lookup by name ignores case when names
                ' are unique, so the capitalised names here find the lower-case columns of the
                ' table.
                Dim biz As New Account_insurance
                biz.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
                biz.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                biz.Medical_examination_score = Utility.NullToZero(dr("Medical_examination_score"))
                biz.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                biz.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                biz.Medicine_score = Utility.NullToZero(dr("Medicine_score"))
                biz.Injection_score = Utility.NullToZero(dr("Injection_score"))
                biz.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                biz.Operation_score = Utility.NullToZero(dr("Operation_score"))
                biz.Esthesia_score = Utility.NullToZero(dr("Esthesia_score"))
                biz.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                biz.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                biz.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                biz.Mental_score = Utility.NullToZero(dr("Mental_score"))
                biz.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                biz.Pathology_examination_score = Utility.NullToZero(dr("Pathology_examination_score"))
                biz.Other_score = Utility.NullToZero(dr("Other_score"))
                biz.Total_score = Utility.NullToZero(dr("Total_score"))
                ' Money columns switch to NullToZeroD while the scores above use NullToZero. When
                ' a column is added or its type changes, the helper must be changed to match in
                ' every mapping block of this class.
                biz.Burden_amount = Utility.NullToZeroD(dr("Burden_amount"))
                biz.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
                biz.Burden_rate = Utility.NullToZero(dr("Burden_rate"))
                biz.Upper_amount = Utility.NullToZeroD(dr("Upper_amount"))
                biz.No_demand_amount = Utility.NullToZeroD(dr("No_demand_amount"))
                biz.Overpaying_amount = Utility.NullToZeroD(dr("Overpaying_amount"))
                biz.Own_expense_item_id1 = Utility.NullToZero(dr("Own_expense_item_id1"))
                biz.Own_expense1 = Utility.NullToZeroD(dr("Own_expense1"))
                biz.Own_expense_no_tax_flag1 = Utility.NullToBool(dr("Own_expense_no_tax_flag1"))
                biz.Own_expense_item_id2 = Utility.NullToZero(dr("Own_expense_item_id2"))
                biz.Own_expense2 = Utility.NullToZeroD(dr("Own_expense2"))
                biz.Own_expense_no_tax_flag2 = Utility.NullToBool(dr("Own_expense_no_tax_flag2"))
                biz.Own_expense_item_id3 = Utility.NullToZero(dr("Own_expense_item_id3"))
                biz.Own_expense3 = Utility.NullToZeroD(dr("Own_expense3"))
                biz.Own_expense_no_tax_flag3 = Utility.NullToBool(dr("Own_expense_no_tax_flag3"))
                biz.Total_own_expense_at = Utility.NullToZeroD(dr("Total_own_expense_at"))
                biz.Total_own_expense_tax = Utility.NullToZeroD(dr("Total_own_expense_tax"))
                biz.Total_own_expense = Utility.NullToZeroD(dr("Total_own_expense"))
                biz.Remarks = Utility.NullToString(dr("Remarks"))
                biz.Explaining = Utility.NullToString(dr("Explaining"))
                biz.Demand_amount = Utility.NullToZeroD(dr("Demand_amount"))
                biz.No_demand_recovery = Utility.NullToZeroD(dr("No_demand_recovery"))
                biz.Overpaying_repayment = Utility.NullToZeroD(dr("Overpaying_repayment"))
                biz.Outstanding_recovery = Utility.NullToZeroD(dr("Outstanding_recovery"))
                biz.Total_receipt_amount = Utility.NullToZeroD(dr("Total_receipt_amount"))
                biz.Cash_amount = Utility.NullToZeroD(dr("Cash_amount"))
                biz.Total_card_amount = Utility.NullToZeroD(dr("Total_card_amount"))
                biz.Outstanding_amount = Utility.NullToZeroD(dr("Outstanding_amount"))
                biz.Limit_amount_flg = Utility.NullToZero(dr("Limit_amount_flg"))
                biz.Total_payment_amount = Utility.NullToZeroD(dr("Total_payment_amount"))
                biz.Prescription_remarks = Utility.NullToString(dr("Prescription_remarks"))
                biz.Amount_cash_register = Utility.NullToZeroD(dr("Amount_cash_register"))
                biz.Amount_receipt_register = Utility.NullToZeroD(dr("Amount_receipt_register"))
                biz.Change_register = Utility.NullToZeroD(dr("Change_register"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' Data_state is read back even though the query already excluded the Deleted
                ' state. Callers can therefore pass the object to Update without losing its state.
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                biz.Bank_amount = Utility.NullToZeroD(dr("Bank_amount"))

                ' The returned object is independent of the DataTable. Changing it has no effect
                ' on the database until it is passed to Update.
                Return biz
            End If
        End Function

#End Region

#Region "Selecting a collection of Account_insurance"
        ''' <summary>
        ''' Gets all Account_insurance objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Account_insurance)

            ' Passes the soft-delete filter to GetByWhere, so the list holds every row except
            ' those whose data_state is Deleted. An empty table gives an empty list rather than
            ' Nothing.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets the Account_insurance objects that match the condition.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(
            whereSQL As String
            ) As List(Of Account_insurance)

            ' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition
            ' over account_insurance columns with any literals already formatted, for example with
            ' Utility.ToSqlValue. Unlike GetAll, this method adds no data_state filter; callers
            ' who want to hide soft-deleted rows must include that test themselves.
            Dim selectSQL As StringBuilder = New StringBuilder
            selectSQL.Append("SELECT * FROM account_insurance")
            ' An empty string selects every row of the table, soft-deleted ones included. A
            ' Nothing argument fails at .Length with a NullReferenceException before any query
            ' runs.
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())
            ' The list is created before the loop, so a query that returns no rows yields an empty
            ' list rather than Nothing.
            Dim coll As List(Of Account_insurance) = New List(Of Account_insurance)
            Dim biz As Account_insurance
            ' Each DataRow becomes a fresh Account_insurance, using the same field-by-field
            ' conversion as GetByPrimaryKey and GetTableByWhere. These mappings have to be kept in
            ' step when columns change.
            For Each dr As DataRow In dt.Rows
                biz = New Account_insurance
                biz.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
                biz.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                biz.Medical_examination_score = Utility.NullToZero(dr("Medical_examination_score"))
                biz.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                biz.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                biz.Medicine_score = Utility.NullToZero(dr("Medicine_score"))
                biz.Injection_score = Utility.NullToZero(dr("Injection_score"))
                biz.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                biz.Operation_score = Utility.NullToZero(dr("Operation_score"))
                biz.Esthesia_score = Utility.NullToZero(dr("Esthesia_score"))
                biz.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                biz.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                biz.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                biz.Mental_score = Utility.NullToZero(dr("Mental_score"))
                biz.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                biz.Pathology_examination_score = Utility.NullToZero(dr("Pathology_examination_score"))
                biz.Other_score = Utility.NullToZero(dr("Other_score"))
                biz.Total_score = Utility.NullToZero(dr("Total_score"))
                biz.Burden_amount = Utility.NullToZeroD(dr("Burden_amount"))
                biz.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
                biz.Burden_rate = Utility.NullToZero(dr("Burden_rate"))
                biz.Upper_amount = Utility.NullToZeroD(dr("Upper_amount"))
                biz.No_demand_amount = Utility.NullToZeroD(dr("No_demand_amount"))
                biz.Overpaying_amount = Utility.NullToZeroD(dr("Overpaying_amount"))
                biz.Own_expense_item_id1 = Utility.NullToZero(dr("Own_expense_item_id1"))
                biz.Own_expense1 = Utility.NullToZeroD(dr("Own_expense1"))
                biz.Own_expense_no_tax_flag1 = Utility.NullToBool(dr("Own_expense_no_tax_flag1"))
                biz.Own_expense_item_id2 = Utility.NullToZero(dr("Own_expense_item_id2"))
                biz.Own_expense2 = Utility.NullToZeroD(dr("Own_expense2"))
                biz.Own_expense_no_tax_flag2 = Utility.NullToBool(dr("Own_expense_no_tax_flag2"))
                biz.Own_expense_item_id3 = Utility.NullToZero(dr("Own_expense_item_id3"))
                biz.Own_expense3 = Utility.NullToZeroD(dr("Own_expense3"))
                biz.Own_expense_no_tax_flag3 = Utility.NullToBool(dr("Own_expense_no_tax_flag3"))
                biz.Total_own_expense_at = Utility.NullToZeroD(dr("Total_own_expense_at"))
                biz.Total_own_expense_tax = Utility.NullToZeroD(dr("Total_own_expense_tax"))
                biz.Total_own_expense = Utility.NullToZeroD(dr("Total_own_expense"))
                biz.Remarks = Utility.NullToString(dr("Remarks"))
                biz.Explaining = Utility.NullToString(dr("Explaining"))
                biz.Demand_amount = Utility.NullToZeroD(dr("Demand_amount"))
                biz.No_demand_recovery = Utility.NullToZeroD(dr("No_demand_recovery"))
                biz.Overpaying_repayment = Utility.NullToZeroD(dr("Overpaying_repayment"))
                biz.Outstanding_recovery = Utility.NullToZeroD(dr("Outstanding_recovery"))
                biz.Total_receipt_amount = Utility.NullToZeroD(dr("Total_receipt_amount"))
                biz.Cash_amount = Utility.NullToZeroD(dr("Cash_amount"))
                biz.Total_card_amount = Utility.NullToZeroD(dr("Total_card_amount"))
                biz.Outstanding_amount = Utility.NullToZeroD(dr("Outstanding_amount"))
                biz.Limit_amount_flg = Utility.NullToZero(dr("Limit_amount_flg"))
                biz.Total_payment_amount = Utility.NullToZeroD(dr("Total_payment_amount"))
                biz.Prescription_remarks = Utility.NullToString(dr("Prescription_remarks"))
                biz.Amount_cash_register = Utility.NullToZeroD(dr("Amount_cash_register"))
                biz.Amount_receipt_register = Utility.NullToZeroD(dr("Amount_receipt_register"))
                biz.Change_register = Utility.NullToZeroD(dr("Change_register"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                biz.Bank_amount = Utility.NullToZeroD(dr("Bank_amount"))

                ' Rows are added in the order DataHandler returned them. No ORDER BY is issued
                ' here, but a caller can append one after its condition in whereSQL, since the
                ' text is used as given.
                coll.Add(biz)
            Next

            Return coll
        End Function

#End Region

#Region "Selecting one Account_insuranceTable"
        ''' <summary>
        ''' Gets an Account_insuranceTable of all rows.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Account_insuranceTable

            ' Uses the same soft-delete filter as GetAll, but returns the rows as a typed
            ' Account_insuranceTable instead of a list of objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets an Account_insuranceTable of the rows that match the condition.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(
            whereSQL As String
            ) As Account_insuranceTable

            Dim selectSQL As StringBuilder = New StringBuilder
            selectSQL.Append("SELECT * FROM account_insurance")
            ' Follows the same rules as GetByWhere: an empty string means no filter at all, not
            ' even a soft-delete filter, and the text is used verbatim.
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())
            ' The typed table is filled by hand from the generic DataTable rather than returned
            ' directly. This way every column goes through the same Utility conversions as the
            ' object methods.
            Dim coll As New Account_insuranceTable
            Dim row As Account_insuranceRow
            For Each dr As DataRow In dt.Rows
                ' NewAccount_insuranceRow only creates a row with the table's schema. The row is
                ' not part of the table until AddAccount_insuranceRow runs below, so skipping that
                ' call would drop the row silently.
                row = coll.NewAccount_insuranceRow
                row.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
                row.Patient_id = Utility.NullToZero(dr("Patient_id"))
                row.Examination_date = Utility.NullToDate(dr("Examination_date"))
                row.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                row.Medical_examination_score = Utility.NullToZero(dr("Medical_examination_score"))
                row.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                row.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                row.Medicine_score = Utility.NullToZero(dr("Medicine_score"))
                row.Injection_score = Utility.NullToZero(dr("Injection_score"))
                row.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                row.Operation_score = Utility.NullToZero(dr("Operation_score"))
                row.Esthesia_score = Utility.NullToZero(dr("Esthesia_score"))
                row.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                row.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                row.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                row.Mental_score = Utility.NullToZero(dr("Mental_score"))
                row.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                row.Pathology_examination_score = Utility.NullToZero(dr("Pathology_examination_score"))
                row.Other_score = Utility.NullToZero(dr("Other_score"))
                row.Total_score = Utility.NullToZero(dr("Total_score"))
                row.Burden_amount = Utility.NullToZeroD(dr("Burden_amount"))
                row.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
                row.Burden_rate = Utility.NullToZero(dr("Burden_rate"))
                row.Upper_amount = Utility.NullToZeroD(dr("Upper_amount"))
                row.No_demand_amount = Utility.NullToZeroD(dr("No_demand_amount"))
                row.Overpaying_amount = Utility.NullToZeroD(dr("Overpaying_amount"))
                row.Own_expense_item_id1 = Utility.NullToZero(dr("Own_expense_item_id1"))
                row.Own_expense1 = Utility.NullToZeroD(dr("Own_expense1"))
                row.Own_expense_no_tax_flag1 = Utility.NullToBool(dr("Own_expense_no_tax_flag1"))
                row.Own_expense_item_id2 = Utility.NullToZero(dr("Own_expense_item_id2"))
                row.Own_expense2 = Utility.NullToZeroD(dr("Own_expense2"))
                row.Own_expense_no_tax_flag2 = Utility.NullToBool(dr("Own_expense_no_tax_flag2"))
                row.Own_expense_item_id3 = Utility.NullToZero(dr("Own_expense_item_id3"))
                row.Own_expense3 = Utility.NullToZeroD(dr("Own_expense3"))
                row.Own_expense_no_tax_flag3 = Utility.NullToBool(dr("Own_expense_no_tax_flag3"))
                row.Total_own_expense_at = Utility.NullToZeroD(dr("Total_own_expense_at"))
                row.Total_own_expense_tax = Utility.NullToZeroD(dr("Total_own_expense_tax"))
                row.Total_own_expense = Utility.NullToZeroD(dr("Total_own_expense"))
                row.Remarks = Utility.NullToString(dr("Remarks"))
                row.Explaining = Utility.NullToString(dr("Explaining"))
                row.Demand_amount = Utility.NullToZeroD(dr("Demand_amount"))
                row.No_demand_recovery = Utility.NullToZeroD(dr("No_demand_recovery"))
                row.Overpaying_repayment = Utility.NullToZeroD(dr("Overpaying_repayment"))
                row.Outstanding_recovery = Utility.NullToZeroD(dr("Outstanding_recovery"))
                row.Total_receipt_amount = Utility.NullToZeroD(dr("Total_receipt_amount"))
                row.Cash_amount = Utility.NullToZeroD(dr("Cash_amount"))
                row.Total_card_amount = Utility.NullToZeroD(dr("Total_card_amount"))
                row.Outstanding_amount = Utility.NullToZeroD(dr("Outstanding_amount"))
                row.Limit_amount_flg = Utility.NullToZero(dr("Limit_amount_flg"))
                row.Total_payment_amount = Utility.NullToZeroD(dr("Total_payment_amount"))
                row.Prescription_remarks = Utility.NullToString(dr("Prescription_remarks"))
                row.Amount_cash_register = Utility.NullToZeroD(dr("Amount_cash_register"))
                row.Amount_receipt_register = Utility.NullToZeroD(dr("Amount_receipt_register"))
                row.Change_register = Utility.NullToZeroD(dr("Change_register"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))
                row.Bank_amount = Utility.NullToZeroD(dr("Bank_amount"))

                coll.AddAccount_insuranceRow(row)
            Next

            ' A query with no rows returns an empty table rather than Nothing.
            Return coll
        End Function

#End Region

#Region "Inserting"
        ''' <summary>
        ''' Inserts the supplied business object into the data store.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(
            biz As Models.Account_insurance
            )

            ' Validation runs before any SQL is built. An object with broken rules throws
            ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is
            ' sent to the database.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' The column list and the VALUES list are built separately and matched only by
            ' position. Adding, removing or reordering a column needs the same change in both
            ' halves; each currently holds 63 entries.
            Dim insertSQL As StringBuilder = New StringBuilder
            insertSQL.Append("INSERT INTO account_insurance (")

            ' account_insurance_id is written explicitly rather than left to the database. The
            ' caller must therefore set biz.Account_insurance_id before calling Insert, for
            ' example from GetNewID.
            insertSQL.Append("account_insurance_id")
            insertSQL.Append(",patient_id")
            insertSQL.Append(",examination_date")
            insertSQL.Append(",treatment_user_id")
            insertSQL.Append(",seq")
            insertSQL.Append(",division_receipt_sum_id")
            insertSQL.Append(",medical_examination_score")
            insertSQL.Append(",medical_management_score")
            insertSQL.Append(",home_medical_score")
            insertSQL.Append(",medicine_score")
            insertSQL.Append(",injection_score")
            insertSQL.Append(",treatment_score")
            insertSQL.Append(",operation_score")
            insertSQL.Append(",esthesia_score")
            insertSQL.Append(",inspection_score")
            insertSQL.Append(",image_examination_score")
            insertSQL.Append(",rehabilitation_score")
            insertSQL.Append(",mental_score")
            insertSQL.Append(",radiation_score")
            insertSQL.Append(",pathology_examination_score")
            insertSQL.Append(",other_score")
            insertSQL.Append(",total_score")
            insertSQL.Append(",burden_amount")
            insertSQL.Append(",insurance_combi_id")
            insertSQL.Append(",burden_rate")
            insertSQL.Append(",upper_amount")
            insertSQL.Append(",no_demand_amount")
            insertSQL.Append(",overpaying_amount")
            insertSQL.Append(",own_expense_item_id1")
            insertSQL.Append(",own_expense1")
            insertSQL.Append(",own_expense_no_tax_flag1")
            insertSQL.Append(",own_expense_item_id2")
            insertSQL.Append(",own_expense2")
            insertSQL.Append(",own_expense_no_tax_flag2")
            insertSQL.Append(",own_expense_item_id3")
            insertSQL.Append(",own_expense3")
            insertSQL.Append(",own_expense_no_tax_flag3")
            insertSQL.Append(",total_own_expense_at")
            insertSQL.Append(",total_own_expense_tax")
            insertSQL.Append(",total_own_expense")
            insertSQL.Append(",remarks")
            insertSQL.Append(",explaining")
            insertSQL.Append(",demand_amount")
            insertSQL.Append(",no_demand_recovery")
            insertSQL.Append(",overpaying_repayment")
            insertSQL.Append(",outstanding_recovery")
            insertSQL.Append(",total_receipt_amount")
            insertSQL.Append(",cash_amount")
            insertSQL.Append(",total_card_amount")
            insertSQL.Append(",outstanding_amount")
            insertSQL.Append(",limit_amount_flg")
            insertSQL.Append(",total_payment_amount")
            insertSQL.Append(",prescription_remarks")
            insertSQL.Append(",amount_cash_register")
            insertSQL.Append(",amount_receipt_register")
            insertSQL.Append(",change_register")
            insertSQL.Append(",base_id")
            insertSQL.Append(",create_date")
            insertSQL.Append(",create_user_id")
            insertSQL.Append(",update_date")
            insertSQL.Append(",update_user_id")
            insertSQL.Append(",data_state")
            ' Unquoted identifiers are case-folded by the database, so the capital B here does not
            ' change which column is addressed; the same holds in Update.
            insertSQL.Append(",Bank_amount")
            insertSQL.Append(")")

            ' The first value has no leading comma and each later one starts with a comma and
            ' space. This mirrors the column list above, where only the first name lacks a comma.
            insertSQL.Append(" VALUES (")

            insertSQL.Append(Utility.ToSqlValue(biz.Account_insurance_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Division_receipt_sum_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Medical_examination_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Medical_management_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Home_medical_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Medicine_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Injection_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Treatment_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Operation_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Esthesia_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Inspection_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Image_examination_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Rehabilitation_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Mental_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Radiation_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Pathology_examination_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Other_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_score))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Burden_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Insurance_combi_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Burden_rate))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Upper_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.No_demand_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Overpaying_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_item_id1))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense1))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_no_tax_flag1))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_item_id2))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense2))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_no_tax_flag2))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_item_id3))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense3))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_no_tax_flag3))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_own_expense_at))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_own_expense_tax))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_own_expense))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Remarks))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Explaining))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Demand_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.No_demand_recovery))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Overpaying_repayment))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Outstanding_recovery))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_receipt_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Cash_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_card_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Outstanding_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Limit_amount_flg))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Total_payment_amount))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Prescription_remarks))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Amount_cash_register))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Amount_receipt_register))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Change_register))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
            ' Create_date and the other audit fields are taken from the object as given. Insert
            ' stamps no time or user itself, so the caller must fill them in beforehand.
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Bank_amount))
            insertSQL.Append(")")

            ' DataHandler.Insert executes the finished statement. Any exception it raises on a
            ' database error reaches the caller, since nothing here catches it.
            DataHandler.Insert(insertSQL.ToString())

        End Sub
#End Region

#Region "Updating"

        ''' <summary>
        ''' Updates the supplied business object in the data store.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(
            biz As Models.Account_insurance
            )

            ' Uses the same validation gate as Insert: an invalid object throws before any SQL is
            ' built.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim updateSQL As StringBuilder = New StringBuilder

            ' The SET list starts with patient_id so that every following assignment can begin
            ' with a comma. AppendLine puts each assignment on its own line, and those line breaks
            ' act as whitespace in the SQL.
            updateSQL.Append("UPDATE account_insurance SET ")

            updateSQL.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            updateSQL.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
            updateSQL.AppendLine(String.Format(", treatment_user_id = {0}", Utility.ToSqlValue(biz.Treatment_user_id)))
            updateSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            updateSQL.AppendLine(String.Format(", division_receipt_sum_id = {0}", Utility.ToSqlValue(biz.Division_receipt_sum_id)))
            updateSQL.AppendLine(String.Format(", medical_examination_score = {0}", Utility.ToSqlValue(biz.Medical_examination_score)))
            updateSQL.AppendLine(String.Format(", medical_management_score = {0}", Utility.ToSqlValue(biz.Medical_management_score)))
            updateSQL.AppendLine(String.Format(", home_medical_score = {0}", Utility.ToSqlValue(biz.Home_medical_score)))
            updateSQL.AppendLine(String.Format(", medicine_score = {0}", Utility.ToSqlValue(biz.Medicine_score)))
            updateSQL.AppendLine(String.Format(", injection_score = {0}", Utility.ToSqlValue(biz.Injection_score)))
            updateSQL.AppendLine(String.Format(", treatment_score = {0}", Utility.ToSqlValue(biz.Treatment_score)))
            updateSQL.AppendLine(String.Format(", operation_score = {0}", Utility.ToSqlValue(biz.Operation_score)))
            updateSQL.AppendLine(String.Format(", esthesia_score = {0}", Utility.ToSqlValue(biz.Esthesia_score)))
            updateSQL.AppendLine(String.Format(", inspection_score = {0}", Utility.ToSqlValue(biz.Inspection_score)))
            updateSQL.AppendLine(String.Format(", image_examination_score = {0}", Utility.ToSqlValue(biz.Image_examination_score)))
            updateSQL.AppendLine(String.Format(", rehabilitation_score = {0}", Utility.ToSqlValue(biz.Rehabilitation_score)))
            updateSQL.AppendLine(String.Format(", mental_score = {0}", Utility.ToSqlValue(biz.Mental_score)))
            updateSQL.AppendLine(String.Format(", radiation_score = {0}", Utility.ToSqlValue(biz.Radiation_score)))
            updateSQL.AppendLine(String.Format(", pathology_examination_score = {0}", Utility.ToSqlValue(biz.Pathology_examination_score)))
            updateSQL.AppendLine(String.Format(", other_score = {0}", Utility.ToSqlValue(biz.Other_score)))
            updateSQL.AppendLine(String.Format(", total_score = {0}", Utility.ToSqlValue(biz.Total_score)))
            updateSQL.AppendLine(String.Format(", burden_amount = {0}", Utility.ToSqlValue(biz.Burden_amount)))
            updateSQL.AppendLine(String.Format(", insurance_combi_id = {0}", Utility.ToSqlValue(biz.Insurance_combi_id)))
            updateSQL.AppendLine(String.Format(", burden_rate = {0}", Utility.ToSqlValue(biz.Burden_rate)))
            updateSQL.AppendLine(String.Format(", upper_amount = {0}", Utility.ToSqlValue(biz.Upper_amount)))
            updateSQL.AppendLine(String.Format(", no_demand_amount = {0}", Utility.ToSqlValue(biz.No_demand_amount)))
            updateSQL.AppendLine(String.Format(", overpaying_amount = {0}", Utility.ToSqlValue(biz.Overpaying_amount)))
            updateSQL.AppendLine(String.Format(", own_expense_item_id1 = {0}", Utility.ToSqlValue(biz.Own_expense_item_id1)))
            updateSQL.AppendLine(String.Format(", own_expense1 = {0}", Utility.ToSqlValue(biz.Own_expense1)))
            updateSQL.AppendLine(String.Format(", own_expense_no_tax_flag1 = {0}", Utility.ToSqlValue(biz.Own_expense_no_tax_flag1)))
            updateSQL.AppendLine(String.Format(", own_expense_item_id2 = {0}", Utility.ToSqlValue(biz.Own_expense_item_id2)))
            updateSQL.AppendLine(String.Format(", own_expense2 = {0}", Utility.ToSqlValue(biz.Own_expense2)))
            updateSQL.AppendLine(String.Format(", own_expense_no_tax_flag2 = {0}", Utility.ToSqlValue(biz.Own_expense_no_tax_flag2)))
            updateSQL.AppendLine(String.Format(", own_expense_item_id3 = {0}", Utility.ToSqlValue(biz.Own_expense_item_id3)))
            updateSQL.AppendLine(String.Format(", own_expense3 = {0}", Utility.ToSqlValue(biz.Own_expense3)))
            updateSQL.AppendLine(String.Format(", own_expense_no_tax_flag3 = {0}", Utility.ToSqlValue(biz.Own_expense_no_tax_flag3)))
            updateSQL.AppendLine(String.Format(", total_own_expense_at = {0}", Utility.ToSqlValue(biz.Total_own_expense_at)))
            updateSQL.AppendLine(String.Format(", total_own_expense_tax = {0}", Utility.ToSqlValue(biz.Total_own_expense_tax)))
            updateSQL.AppendLine(String.Format(", total_own_expense = {0}", Utility.ToSqlValue(biz.Total_own_expense)))
            updateSQL.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
            updateSQL.AppendLine(String.Format(", explaining = {0}", Utility.ToSqlValue(biz.Explaining)))
            updateSQL.AppendLine(String.Format(", demand_amount = {0}", Utility.ToSqlValue(biz.Demand_amount)))
            updateSQL.AppendLine(String.Format(", no_demand_recovery = {0}", Utility.ToSqlValue(biz.No_demand_recovery)))
            updateSQL.AppendLine(String.Format(", overpaying_repayment = {0}", Utility.ToSqlValue(biz.Overpaying_repayment)))
            updateSQL.AppendLine(String.Format(", outstanding_recovery = {0}", Utility.ToSqlValue(biz.Outstanding_recovery)))
            updateSQL.AppendLine(String.Format(", total_receipt_amount = {0}", Utility.ToSqlValue(biz.Total_receipt_amount)))
            updateSQL.AppendLine(String.Format(", cash_amount = {0}", Utility.ToSqlValue(biz.Cash_amount)))
            updateSQL.AppendLine(String.Format(", total_card_amount = {0}", Utility.ToSqlValue(biz.Total_card_amount)))
            updateSQL.AppendLine(String.Format(", outstanding_amount = {0}", Utility.ToSqlValue(biz.Outstanding_amount)))
            updateSQL.AppendLine(String.Format(", limit_amount_flg = {0}", Utility.ToSqlValue(biz.Limit_amount_flg)))
            updateSQL.AppendLine(String.Format(", total_payment_amount = {0}", Utility.ToSqlValue(biz.Total_payment_amount)))
            updateSQL.AppendLine(String.Format(", prescription_remarks = {0}", Utility.ToSqlValue(biz.Prescription_remarks)))
            updateSQL.AppendLine(String.Format(", amount_cash_register = {0}", Utility.ToSqlValue(biz.Amount_cash_register)))
            updateSQL.AppendLine(String.Format(", amount_receipt_register = {0}", Utility.ToSqlValue(biz.Amount_receipt_register)))
            updateSQL.AppendLine(String.Format(", change_register = {0}", Utility.ToSqlValue(biz.Change_register)))
            updateSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are overwritten with whatever the object holds. An
            ' object built by hand, rather than loaded through one of the Get methods, would
            ' replace the stored creation values.
            updateSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            updateSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            ' update_date and update_user_id are also written as given. Update does not stamp the
            ' current time or user, so the caller must set them before calling.
            updateSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            updateSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' data_state is part of the SET list. Setting Data_state to Deleted and calling Update
            ' hides the row from every read method that filters on data_state, while the row stays
            ' in the table.
            updateSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            updateSQL.AppendLine(String.Format(", Bank_amount = {0}", Utility.ToSqlValue(biz.Bank_amount)))

            ' account_insurance_id only selects the row and never appears in the SET list, so the
            ' key cannot be changed through Update. An id that matches no row leaves the table
            ' unchanged, and this method does not check for that case.
            updateSQL.Append(String.Format(" WHERE account_insurance_id = {0}", Utility.ToSqlValue(biz.Account_insurance_id)))

            DataHandler.Update(updateSQL.ToString())
        End Sub

#End Region

#Region "Deleting"

        ''' <summary>
        ''' Deleting from data store by business object.
        ''' </summary>
        ''' <param name="account_insurance_id">Specifies the Account_insurance object to delete.</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(
            account_insurance_id As Integer
            )

            ' Removes the row with a real DELETE, unlike setting data_state to Deleted through
            ' Update. A row removed this way no longer exists in the table for any query.
            Dim deleteSQL As StringBuilder = New StringBuilder
            deleteSQL.Append("DELETE FROM account_insurance WHERE ")
            ' An id that matches no row deletes nothing, and the method does not report how many
            ' rows were affected.
            deleteSQL.Append(String.Format("account_insurance_id = {0}", Utility.ToSqlValue(account_insurance_id)))

            DataHandler.Delete(deleteSQL.ToString())
        End Sub

        ''' <summary>
        ''' Deleting directly from data store without selecting.
        ''' </summary>
        ''' <param name="whereSQL">Condition of Delete statement.</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(
            whereSQL As String
            )

            ' WHERE is always appended here, unlike in GetByWhere and CountByWhere, so whereSQL
            ' must be a non-empty condition. The text is inserted verbatim, and every row it
            ' matches is removed, whether soft-deleted or not.
            Dim deleteSQL As StringBuilder = New StringBuilder
            deleteSQL.Append("DELETE FROM account_insurance")
            deleteSQL.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(deleteSQL.ToString())
        End Sub

        ''' <summary>
        ''' Counts all rows that are not deleted.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts with the same soft-delete filter as GetAll, so CountAll equals the size of
            ' the GetAll list as long as the table does not change between the two calls.
            Return Account_insuranceManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

#End Region

#Region "Counting"
        ''' <summary>
        ''' Count directly from data store without selecting.
        ''' </summary>
        ''' <param name="whereSQL">Condition of Count statement.</param>
        Public Shared Function CountByWhere(
            whereSQL As String
            ) As Integer

            ' Only a SELECT COUNT(*) is built here; nothing is removed from the table.
            Dim deleteSQL As StringBuilder = New StringBuilder
            deleteSQL.Append("SELECT COUNT(*) FROM account_insurance ")
            ' An empty whereSQL counts every row, soft-deleted ones included. Callers who want
            ' live rows only can use CountAll or add the data_state test, as CountByPreviousDate
            ' and CountByTodaysCreate do.
            If whereSQL.Length > 0 Then
                deleteSQL.Append(" WHERE ")
                deleteSQL.Append(whereSQL)
            End If

            ' COUNT(*) without GROUP BY always yields one value, zero when nothing matches, and
            ' CInt turns that scalar into an Integer.
            Return CInt(DataHandler.GetScalar(deleteSQL.ToString()))
        End Function
#End Region

#Region "Getting New ID"
        ''' <summary>
        ''' Reads the next value of the account_insurance_account_insurance_id_seq sequence, giving
        ''' a key to assign to Account_insurance_id before Insert.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim selectSQL As StringBuilder = New StringBuilder
            ' NEXTVAL advances the sequence on every call and never hands the same value to two
            ' callers. A value taken is consumed even if no insert follows, so unused ids leave
            ' gaps.
            selectSQL.Append("SELECT NEXTVAL('account_insurance_account_insurance_id_seq')")

            ' CInt converts the scalar to Integer. A sequence value beyond Integer.MaxValue would
            ' make it throw OverflowException.
            Return CInt(DataHandler.GetScalar(selectSQL.ToString()))
        End Function
#End Region

#Region "Custom Method"
        ''' <summary>
        ''' 指定した日付より前の受診のカウントを返す
        ''' </summary>
        Public Shared Function CountByPreviousDate(
            patient_id As Integer,
            [date] As Date
            ) As Integer

            ' The condition is built here and handed to CountByWhere, which puts WHERE in front of
            ' it and runs SELECT COUNT(*).
            Dim _whereSql As New StringBuilder

            _whereSql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' The comparison is strict, so a visit on the given date itself is not counted. For
            ' example, three visits falling before, on and after [date] give a count of 1.
            _whereSql.Append(String.Format(" AND examination_date < {0}", Utility.ToSqlValue([date])))
            ' Soft-deleted visits are left out of the count.
            _whereSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' A result of zero means the patient has no earlier visit that is not soft-deleted.
            Return Account_insuranceManager.CountByWhere(_whereSql.ToString)
        End Function

        ''' <summary>
        ''' 請求集計テーブルの該当レコードに対する請求明細を返します
        ''' </summary>
        Public Shared Function GetByReceiptSumID(division_receipt_sum_id As Integer) As Account_insurance

            ' Looks up the account_insurance row linked to one division_receipt_sum_id, ignoring
            ' soft-deleted rows.
            Dim selectSQL As New StringBuilder
            selectSQL.Append("SELECT * FROM account_insurance WHERE ")
            selectSQL.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
            selectSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString)

            ' Returns Nothing when no live row points at this division_receipt_sum_id.
            If dt.Rows.Count = 0 Then
                Return Nothing

            Else
                ' If several live rows share the division_receipt_sum_id, only the first returned
                ' is used. With no ORDER BY, which row comes first depends on the database.
                Dim dr As DataRow = dt.Rows(0)

                ' Fields are converted with the same Utility helpers as in GetByPrimaryKey, one
                ' property per column.
                Dim biz As New Account_insurance
                biz.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
                biz.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                biz.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Medical_examination_score = Utility.NullToZero(dr("Medical_examination_score"))
                biz.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                biz.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                biz.Medicine_score = Utility.NullToZero(dr("Medicine_score"))
                biz.Injection_score = Utility.NullToZero(dr("Injection_score"))
                biz.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                biz.Operation_score = Utility.NullToZero(dr("Operation_score"))
                biz.Esthesia_score = Utility.NullToZero(dr("Esthesia_score"))
                biz.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                biz.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                biz.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                biz.Mental_score = Utility.NullToZero(dr("Mental_score"))
                biz.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                biz.Pathology_examination_score = Utility.NullToZero(dr("Pathology_examination_score"))
                biz.Other_score = Utility.NullToZero(dr("Other_score"))
                biz.Total_score = Utility.NullToZero(dr("Total_score"))
                biz.Burden_amount = Utility.NullToZeroD(dr("Burden_amount"))
                biz.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
                biz.Burden_rate = Utility.NullToZero(dr("Burden_rate"))
                biz.Upper_amount = Utility.NullToZeroD(dr("Upper_amount"))
                biz.No_demand_amount = Utility.NullToZeroD(dr("No_demand_amount"))
                biz.Overpaying_amount = Utility.NullToZeroD(dr("Overpaying_amount"))
                biz.Own_expense_item_id1 = Utility.NullToZero(dr("Own_expense_item_id1"))
                biz.Own_expense1 = Utility.NullToZeroD(dr("Own_expense1"))
                biz.Own_expense_no_tax_flag1 = Utility.NullToBool(dr("Own_expense_no_tax_flag1"))
                biz.Own_expense_item_id2 = Utility.NullToZero(dr("Own_expense_item_id2"))
                biz.Own_expense2 = Utility.NullToZeroD(dr("Own_expense2"))
                biz.Own_expense_no_tax_flag2 = Utility.NullToBool(dr("Own_expense_no_tax_flag2"))
                biz.Own_expense_item_id3 = Utility.NullToZero(dr("Own_expense_item_id3"))
                biz.Own_expense3 = Utility.NullToZeroD(dr("Own_expense3"))
                biz.Own_expense_no_tax_flag3 = Utility.NullToBool(dr("Own_expense_no_tax_flag3"))
                biz.Total_own_expense_at = Utility.NullToZeroD(dr("Total_own_expense_at"))
                biz.Total_own_expense_tax = Utility.NullToZeroD(dr("Total_own_expense_tax"))
                biz.Total_own_expense = Utility.NullToZeroD(dr("Total_own_expense"))
                biz.Remarks = Utility.NullToString(dr("Remarks"))
                biz.Explaining = Utility.NullToString(dr("Explaining"))
                biz.Demand_amount = Utility.NullToZeroD(dr("Demand_amount"))
                biz.No_demand_recovery = Utility.NullToZeroD(dr("No_demand_recovery"))
                biz.Overpaying_repayment = Utility.NullToZeroD(dr("Overpaying_repayment"))
                biz.Outstanding_recovery = Utility.NullToZeroD(dr("Outstanding_recovery"))
                biz.Total_receipt_amount = Utility.NullToZeroD(dr("Total_receipt_amount"))
                biz.Cash_amount = Utility.NullToZeroD(dr("Cash_amount"))
                biz.Total_card_amount = Utility.NullToZeroD(dr("Total_card_amount"))
                biz.Outstanding_amount = Utility.NullToZeroD(dr("Outstanding_amount"))
                biz.Total_payment_amount = Utility.NullToZeroD(dr("Total_payment_amount"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))

                Return biz
            End If
        End Function

        ''' <summary>
        ''' 前回までの差額の合計額を取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByTotalDifferenceAmount(
            patient_id As Integer,
            examination_date As Date,
            Optional ByVal accountInsuranceId As Integer = 0
            ) As Decimal

            ' Both sums come from one query over the patient's live rows up to examination_date,
            ' and the result is the first sum minus the second.
            Dim selectSQL As New StringBuilder
            ' An aggregate without GROUP BY always returns exactly one row, which is why
            ' dt.Rows(0) below is read without a row check. When no rows match, both sums are NULL
            ' in that single row.
            selectSQL.Append("SELECT SUM(No_demand_amount) AS a, SUM(No_demand_recovery) AS b FROM account_insurance")
            selectSQL.Append(" WHERE ")
            selectSQL.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            selectSQL.Append(" AND ")
            ' The test is <=, so rows on the same examination date are included, unlike the strict
            ' test in CountByPreviousDate.
            selectSQL.Append(String.Format(" examination_date <= {0}", Utility.ToSqlValue(examination_date)))

            selectSQL.Append(" AND ")
            ' accountInsuranceId leaves one row out of the totals, so passing a record's id keeps
            ' that record out of its own balance. With the default of 0, the test excludes only a
            ' row whose id is 0.
            selectSQL.Append(String.Format("account_insurance_id <> {0}", Utility.ToSqlValue(accountInsuranceId)))
            selectSQL.Append(" AND ")
            ' Soft-deleted rows contribute nothing to either sum.
            selectSQL.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString)

            Dim dr As DataRow = dt.Rows(0)

            ' Both sums go through NullToZero before subtracting, so no matching rows gives 0. For
            ' example, No_demand_amount values of 1500 and 800 with No_demand_recovery values of
            ' 300 and 0 give 2300 minus 300, which is 2000.
            Return (Utility.NullToZero(dr("a")) - Utility.NullToZero(dr("b")))
        End Function

        ''' <summary>
        ''' 前回までの未収の合計額を取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByTotalOutstandingAmount(
            patient_id As Integer,
            examination_date As Date,
            Optional ByVal accountInsuranceId As Integer = 0
            ) As Decimal

            ' Works like GetByTotalDifferenceAmount, but nets Outstanding_amount against
            ' Outstanding_recovery.
            Dim selectSQL As New StringBuilder
            selectSQL.Append("SELECT SUM(Outstanding_amount) AS a, SUM(Outstanding_recovery) AS b FROM account_insurance")
            selectSQL.Append(" WHERE ")
            selectSQL.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            selectSQL.Append(" AND ")
            ' Uses the same inclusive date bound as the difference total, so rows from the same
            ' day count.
            selectSQL.Append(String.Format(" examination_date <= {0}", Utility.ToSqlValue(examination_date)))
            selectSQL.Append(" AND ")
            ' Applies the same single-row exclusion: with the default of 0, only a row with id 0
            ' is left out.
            selectSQL.Append(String.Format("account_insurance_id <> {0}", Utility.ToSqlValue(accountInsuranceId)))
            selectSQL.Append(" AND ")
            selectSQL.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString)

            ' The aggregate query yields one row even when nothing matches, so reading Rows(0)
            ' cannot run past the end.
            Dim dr As DataRow = dt.Rows(0)

            ' For example, outstanding amounts of 1000 and 500 with recoveries of 1000 and 200
            ' give 1500 minus 1200, which is 300. No matching rows give 0.
            Return (Utility.NullToZero(dr("a")) - Utility.NullToZero(dr("b")))
        End Function

        ''' <summary>
        ''' 今日作成された請求書のカウントを返す
        ''' </summary>
        Public Shared Function CountByTodaysCreate(patient_id As Integer) As Integer

            ' The builder holds only a condition; CountByWhere puts the COUNT(*) query and WHERE
            ' in front of it.
            Dim selectSQL As New StringBuilder
            selectSQL.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' The IN subquery limits the count to rows whose division_receipt_sum_id belongs to a
            ' division_receipt_sum row that is not soft-deleted. A row pointing at a deleted or
            ' absent summary row is not counted.
            selectSQL.AppendLine("AND division_receipt_sum_id IN (SELECT division_receipt_sum_id")
            selectSQL.AppendLine("FROM division_receipt_sum")
            ' The closing parenthesis ends the subquery on this line. The create_date and
            ' data_state tests that follow therefore apply to account_insurance itself, not to
            ' division_receipt_sum.
            selectSQL.AppendLine(String.Format("WHERE data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' Today is the current date at midnight, so >= admits every row created since the
            ' start of the day. A row created this morning counts when the method runs in the
            ' afternoon, while one created late the previous evening does not.
            selectSQL.AppendLine(String.Format("AND create_date >= {0}", Utility.ToSqlValue(Today)))
            ' Soft-deleted account_insurance rows are excluded as well, so data_state is checked
            ' in both tables.
            selectSQL.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' The line breaks from AppendLine separate the fragments, so the SQL keeps whitespace
            ' between keywords even though the fragments have no trailing spaces.
            Dim cnt As Integer = Account_insuranceManager.CountByWhere(selectSQL.ToString)

            Return cnt
        End Function
#End Region
    End Class

End Namespace
