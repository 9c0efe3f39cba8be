Option Explicit On
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Provides shared data-access routines for the patient_public_money table. Each routine builds its
''' SQL statement as text and hands it to DataHandler to run. The readers map every column of a
''' fetched row onto either a Business.Patient_public_money object or a typed Schema row. The
''' default readers and counters hide rows whose data_state equals Enums.DataState.Deleted, while
''' Delete removes rows outright. Insert and Update first require the Models object to pass IsValid,
''' and Insert takes the key from the object, which GetNewID can draw from the table's sequence.
''' GetAll, GetTable, CountAll and GetByReceipt all pass into the WHERE-taking methods, so a change
''' there affects them too.
''' </summary>
Public NotInheritable Class Patient_public_moneyManager

#Region "Select Methods"
    ''' <summary>
    ''' Patient_public_moneyオブジェクトを取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(patient_public_money_id As Integer) As Business.Patient_public_money
        ' Looks up one record by key and skips soft-deleted rows, so a key whose row is marked
        ' Deleted yields Nothing, just like a key that does not exist.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_public_money WHERE ")
        sb.Append(String.Format("patient_public_money_id = {0}", ToSqlValue(patient_public_money_id)))
        sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' Callers must check for Nothing, since no exception is raised when the row is absent or
        ' hidden by the data_state filter.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is mapped, and any further rows in the result would be ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Business.Patient_public_money
        ' Each column is read by name and passed through a Null-to helper before assignment, with
        ' NullToZeroD used only for Upper_burden_amount. The same column-to-property list appears
        ' in GetByWhere and GetTableByWhere, and the column list is repeated in Insert and Update,
        ' so a new column has to be added in all five places.
        biz.Patient_public_money_id = NullToZero(dr("Patient_public_money_id"))
        biz.Patient_id = NullToZero(dr("Patient_id"))
        biz.Public_seq = NullToZero(dr("Public_seq"))
        biz.Public_no = NullToString(dr("Public_no"))
        biz.Payment = NullToString(dr("Payment"))
        biz.Burden_no = NullToString(dr("Burden_no"))
        biz.Recipient_no = NullToString(dr("Recipient_no"))
        biz.Application_start_date = NullToDate(dr("Application_start_date"))
        biz.Application_end_date = NullToDate(dr("Application_end_date"))
        biz.Check_date = NullToDate(dr("Check_date"))
        biz.Time_limit = NullToString(dr("Time_limit"))
        biz.Public_disp_no = NullToZero(dr("Public_disp_no"))
        biz.Rate = NullToZero(dr("Rate"))
        biz.Upper_amount = NullToZero(dr("Upper_amount"))
        biz.Low_income = NullToZero(dr("Low_income"))
        biz.Upper_burden_amount = NullToZeroD(dr("Upper_burden_amount"))
        biz.Delete_kbn = NullToString(dr("Delete_kbn"))
        biz.Base_id = NullToZero(dr("Base_id"))
        biz.Create_date = NullToDate(dr("Create_date"))
        biz.Create_user_id = NullToZero(dr("Create_user_id"))
        biz.Update_date = NullToDate(dr("Update_date"))
        biz.Update_user_id = NullToZero(dr("Update_user_id"))
        biz.Data_state = NullToZero(dr("Data_state"))

        Return biz
    End Function 'GetByPrimaryKey

    ''' <summary>
    ''' Patient_public_moneyオブジェクトのリストを取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Patient_public_money)
        ' Excludes deleted rows by passing the data_state filter, whereas calling GetByWhere with
        ' an empty string would include them.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function 'GetAll

    ''' <summary>
    ''' WHERE句を指定してPatient_public_moneyオブジェクトのリストを取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Patient_public_money)
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_public_money")
        ' An empty whereSQL adds no WHERE at all and returns the whole table, deleted rows
        ' included. Any other text is inserted verbatim after WHERE, so it may also carry a
        ' trailing ORDER BY, as GetByReceipt does. Passing Nothing fails at .Length.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        Dim bizobjList As New List(Of Business.Patient_public_money)

        ' Builds one new business object per row, in the order the query returns them, so zero
        ' rows yields an empty list rather than Nothing.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Patient_public_money
            biz.Patient_public_money_id = NullToZero(dr("Patient_public_money_id"))
            biz.Patient_id = NullToZero(dr("Patient_id"))
            biz.Public_seq = NullToZero(dr("Public_seq"))
            biz.Public_no = NullToString(dr("Public_no"))
            biz.Payment = NullToString(dr("Payment"))
            biz.Burden_no = NullToString(dr("Burden_no"))
            biz.Recipient_no = NullToString(dr("Recipient_no"))
            biz.Application_start_date = NullToDate(dr("Application_start_date"))
            biz.Application_end_date = NullToDate(dr("Application_end_date"))
            biz.Check_date = NullToDate(dr("Check_date"))
            biz.Time_limit = NullToString(dr("Time_limit"))
            biz.Public_disp_no = NullToZero(dr("Public_disp_no"))
            biz.Rate = NullToZero(dr("Rate"))
            biz.Upper_amount = NullToZero(dr("Upper_amount"))
            biz.Low_income = NullToZero(dr("Low_income"))
            biz.Upper_burden_amount = NullToZeroD(dr("Upper_burden_amount"))
            biz.Delete_kbn = NullToString(dr("Delete_kbn"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = NullToZero(dr("Data_state"))

            bizobjList.Add(biz)
        Next

        Return bizobjList
    End Function 'GetByWhere
#End Region

#Region "Select Methods for DataTable"
    ''' <summary>
    ''' Patient_public_moneyテーブルをDataTable型で取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Patient_public_moneyTable
        ' Applies the same default data_state filter as GetAll, but returns the typed table
        ' instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function 'GetTable

    ''' <summary>
    ''' WHERE句を指定してPatient_public_moneyテーブルをDataTable型で取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Patient_public_moneyTable
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_public_money")
        ' Follows the same empty-string rule as GetByWhere: no condition means every row,
        ' including soft-deleted ones.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        Dim table As New Schema.Patient_public_moneyTable

        For Each dr As DataRow In dt.Rows
            ' Each row is created from the typed table so it carries that table's columns. It only
            ' becomes part of the result once AddPatient_public_moneyRow is called below.
            Dim row As Schema.Patient_public_moneyRow = table.NewPatient_public_moneyRow()
            row.Patient_public_money_id = NullToZero(dr("Patient_public_money_id"))
            row.Patient_id = NullToZero(dr("Patient_id"))
            row.Public_seq = NullToZero(dr("Public_seq"))
            row.Public_no = NullToString(dr("Public_no"))
            row.Payment = NullToString(dr("Payment"))
            row.Burden_no = NullToString(dr("Burden_no"))
            row.Recipient_no = NullToString(dr("Recipient_no"))
            row.Application_start_date = NullToDate(dr("Application_start_date"))
            row.Application_end_date = NullToDate(dr("Application_end_date"))
            row.Check_date = NullToDate(dr("Check_date"))
            row.Time_limit = NullToString(dr("Time_limit"))
            row.Public_disp_no = NullToZero(dr("Public_disp_no"))
            row.Rate = NullToZero(dr("Rate"))
            row.Upper_amount = NullToZero(dr("Upper_amount"))
            row.Low_income = NullToZero(dr("Low_income"))
            row.Upper_burden_amount = NullToZeroD(dr("Upper_burden_amount"))
            row.Delete_kbn = NullToString(dr("Delete_kbn"))
            row.Base_id = NullToZero(dr("Base_id"))
            row.Create_date = NullToDate(dr("Create_date"))
            row.Create_user_id = NullToZero(dr("Create_user_id"))
            row.Update_date = NullToDate(dr("Update_date"))
            row.Update_user_id = NullToZero(dr("Update_user_id"))
            row.Data_state = NullToZero(dr("Data_state"))

            table.AddPatient_public_moneyRow(row)
        Next

        Return table
    End Function 'GetTableByWhere
#End Region

#Region "Insert Methods"
    ''' <summary>
    ''' Patient_public_moneyオブジェクトを挿入します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Patient_public_money)
        ' Validation runs before any SQL is built. A failing object raises
        ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is sent to
        ' the database.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sb As New StringBuilder
        ' The key column is part of the insert, so biz.Patient_public_money_id must already hold
        ' the intended id, and GetNewID is the method here that draws one. Column names here and
        ' values below are matched by position, so reordering one list without the other writes
        ' values into the wrong columns.
        sb.Append("INSERT INTO patient_public_money (")
        sb.Append("patient_public_money_id")
        sb.Append(",patient_id")
        sb.Append(",public_seq")
        sb.Append(",public_no")
        sb.Append(",payment")
        sb.Append(",burden_no")
        sb.Append(",recipient_no")
        sb.Append(",application_start_date")
        sb.Append(",application_end_date")
        sb.Append(",check_date")
        sb.Append(",time_limit")
        sb.Append(",public_disp_no")
        sb.Append(",rate")
        sb.Append(",upper_amount")
        sb.Append(",low_income")
        sb.Append(",upper_burden_amount")
        sb.Append(",delete_kbn")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' Every property is rendered into literal SQL text by ToSqlValue, in the same order as the
        ' column list above.
        sb.Append(ToSqlValue(biz.Patient_public_money_id))
        sb.Append(", " & ToSqlValue(biz.Patient_id))
        sb.Append(", " & ToSqlValue(biz.Public_seq))
        sb.Append(", " & ToSqlValue(biz.Public_no))
        sb.Append(", " & ToSqlValue(biz.Payment))
        sb.Append(", " & ToSqlValue(biz.Burden_no))
        sb.Append(", " & ToSqlValue(biz.Recipient_no))
        sb.Append(", " & ToSqlValue(biz.Application_start_date))
        sb.Append(", " & ToSqlValue(biz.Application_end_date))
        sb.Append(", " & ToSqlValue(biz.Check_date))
        sb.Append(", " & ToSqlValue(biz.Time_limit))
        sb.Append(", " & ToSqlValue(biz.Public_disp_no))
        sb.Append(", " & ToSqlValue(biz.Rate))
        sb.Append(", " & ToSqlValue(biz.Upper_amount))
        sb.Append(", " & ToSqlValue(biz.Low_income))
        sb.Append(", " & ToSqlValue(biz.Upper_burden_amount))
        sb.Append(", " & ToSqlValue(biz.Delete_kbn))
        sb.Append(", " & ToSqlValue(biz.Base_id))
        sb.Append(", " & ToSqlValue(biz.Create_date))
        sb.Append(", " & ToSqlValue(biz.Create_user_id))
        sb.Append(", " & ToSqlValue(biz.Update_date))
        sb.Append(", " & ToSqlValue(biz.Update_user_id))
        sb.Append(", " & ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString())
    End Sub 'Insert
#End Region

#Region "Update Methods"
    ''' <summary>
    ''' Patient_public_moneyオブジェクトを更新します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Patient_public_money)
        ' Uses the same validation gate as Insert, so an invalid object leaves the stored row
        ' untouched.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sb As New StringBuilder
        sb.Append("UPDATE patient_public_money SET ")
        ' Every column except the key is overwritten, including create_date and create_user_id. An
        ' object built from scratch rather than loaded first would therefore replace the stored
        ' creation values. AppendLine only puts line breaks between assignments.
        sb.AppendLine(String.Format("patient_id = {0}", ToSqlValue(biz.Patient_id)))
        sb.AppendLine(String.Format(", public_seq = {0}", ToSqlValue(biz.Public_seq)))
        sb.AppendLine(String.Format(", public_no = {0}", ToSqlValue(biz.Public_no)))
        sb.AppendLine(String.Format(", payment = {0}", ToSqlValue(biz.Payment)))
        sb.AppendLine(String.Format(", burden_no = {0}", ToSqlValue(biz.Burden_no)))
        sb.AppendLine(String.Format(", recipient_no = {0}", ToSqlValue(biz.Recipient_no)))
        sb.AppendLine(String.Format(", application_start_date = {0}", ToSqlValue(biz.Application_start_date)))
        sb.AppendLine(String.Format(", application_end_date = {0}", ToSqlValue(biz.Application_end_date)))
        sb.AppendLine(String.Format(", check_date = {0}", ToSqlValue(biz.Check_date)))
        sb.AppendLine(String.Format(", time_limit = {0}", ToSqlValue(biz.Time_limit)))
        sb.AppendLine(String.Format(", public_disp_no = {0}", ToSqlValue(biz.Public_disp_no)))
        sb.AppendLine(String.Format(", rate = {0}", ToSqlValue(biz.Rate)))
        sb.AppendLine(String.Format(", upper_amount = {0}", ToSqlValue(biz.Upper_amount)))
        sb.AppendLine(String.Format(", low_income = {0}", ToSqlValue(biz.Low_income)))
        sb.AppendLine(String.Format(", upper_burden_amount = {0}", ToSqlValue(biz.Upper_burden_amount)))
        sb.AppendLine(String.Format(", delete_kbn = {0}", ToSqlValue(biz.Delete_kbn)))
        sb.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))

        ' The row is matched by key alone, with no data_state condition, so soft-deleted rows can
        ' be updated as well. An id with no row matches nothing.
        sb.Append(String.Format(" WHERE patient_public_money_id = {0}", ToSqlValue(biz.Patient_public_money_id)))

        DataHandler.Update(sb.ToString())
    End Sub 'Update
#End Region

#Region "Delete Methods"
    ''' <summary>
    ''' Patient_public_moneyオブジェクトを削除します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(patient_public_money_id As Integer)
        ' Removes the row physically rather than setting data_state, and does not look at
        ' data_state before doing so.
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM patient_public_money WHERE ")
        sb.Append(String.Format("patient_public_money_id = {0}", ToSqlValue(patient_public_money_id)))

        DataHandler.Delete(sb.ToString())
    End Sub 'Delete

    ''' <summary>
    ''' WHERE句を指定してPatient_public_moneyオブジェクトを削除します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM patient_public_money")
        ' WHERE is always emitted, and whereSQL is inserted verbatim with no length check, unlike
        ' the select and count methods.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
    End Sub 'DeleteByWhere
#End Region

#Region "Count Methods"
    ''' <summary>
    ''' Patient_public_moneyテーブルのレコード数を取得します。
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, matching what GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function 'CountAll

    ''' <summary>
    ''' Patient_public_moneyテーブルのレコード数を取得します。（WHERE指定）
    ''' </summary>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sb As New StringBuilder
        sb.Append("SELECT COUNT(*) FROM patient_public_money ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        ' The COUNT(*) scalar is converted with CInt. When no rows match, COUNT yields 0 rather
        ' than NULL.
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function 'CountByWhere
#End Region

#Region "Others Methods"
    ''' <summary>
    ''' Insert用の新しいIDを取得します。
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sb As New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function, and each call advances the sequence even if
        ' the returned id is never inserted, so ids can have gaps. The value is not checked
        ' against existing rows.
        sb.Append("SELECT NEXTVAL('patient_public_money_patient_public_money_id_seq')")
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function 'GetNewID
#End Region

    ''' <summary>
    ''' WHERE句を指定してPatient_public_moneyオブジェクトのリストを取得します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReceipt(patient_id As Integer, from_date As Date, to_date As Date) As List(Of Business.Patient_public_money)
        ' Builds only a WHERE fragment for GetByWhere. The fragment is an IN list of public-money
        ' ids that are referenced by insurance combinations, which account_insurance links to this
        ' patient's division_receipt_sum rows within the date range.
        Dim sb As New StringBuilder
        sb.Append("patient_public_money_id IN (")
        ' There are four near-identical SELECTs, one for each slot patient_public_money_id1 to
        ' patient_public_money_id4. UNION merges them and removes duplicates, so an id used in two
        ' slots or on several receipts appears only once.
        sb.Append(" SELECT c.patient_public_money_id1")
        sb.Append(" FROM division_receipt_sum r, insurance_combi c, account_insurance a ")
        sb.Append(String.Format(" WHERE r.patient_id = {0}", ToSqlValue(patient_id)))
        ' BETWEEN is inclusive, so receipts dated exactly on from_date or to_date are included.
        sb.Append(String.Format(" AND r.examination_date BETWEEN {0} AND {1}", ToSqlValue(from_date), ToSqlValue(to_date)))
        sb.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" AND a.division_receipt_sum_id = r.division_receipt_sum_id ")
        sb.Append(" AND c.insurance_combi_id = a.insurance_combi_id ")
        ' The > 0 test drops unused slots. For example, a combination with id1 = 7 and id2 = 0
        ' contributes only 7.
        sb.Append(" AND c.patient_public_money_id1 > 0")
        sb.Append(String.Format(" AND c.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" UNION")
        sb.Append(" SELECT c.patient_public_money_id2")
        sb.Append(" FROM division_receipt_sum r, insurance_combi c, account_insurance a ")
        sb.Append(String.Format(" WHERE r.patient_id = {0}", ToSqlValue(patient_id)))
        sb.Append(String.Format(" AND r.examination_date BETWEEN {0} AND {1}", ToSqlValue(from_date), ToSqlValue(to_date)))
        sb.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" AND a.division_receipt_sum_id = r.division_receipt_sum_id ")
        sb.Append(" AND c.insurance_combi_id = a.insurance_combi_id ")
        sb.Append(" AND c.patient_public_money_id2 > 0")
        ' Both the receipt rows and the combination rows must be non-deleted for a slot to count.
        sb.Append(String.Format(" AND c.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" UNION")
        sb.Append(" SELECT c.patient_public_money_id3")
        sb.Append(" FROM division_receipt_sum r, insurance_combi c, account_insurance a ")
        sb.Append(String.Format(" WHERE r.patient_id = {0}", ToSqlValue(patient_id)))
        sb.Append(String.Format(" AND r.examination_date BETWEEN {0} AND {1}", ToSqlValue(from_date), ToSqlValue(to_date)))
        sb.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" AND a.division_receipt_sum_id = r.division_receipt_sum_id ")
        sb.Append(" AND c.insurance_combi_id = a.insurance_combi_id ")
        sb.Append(" AND c.patient_public_money_id3 > 0")
        sb.Append(String.Format(" AND c.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" UNION")
        sb.Append(" SELECT c.patient_public_money_id4")
        sb.Append(" FROM division_receipt_sum r, insurance_combi c, account_insurance a ")
        sb.Append(String.Format(" WHERE r.patient_id = {0}", ToSqlValue(patient_id)))
        sb.Append(String.Format(" AND r.examination_date BETWEEN {0} AND {1}", ToSqlValue(from_date), ToSqlValue(to_date)))
        sb.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" AND a.division_receipt_sum_id = r.division_receipt_sum_id ")
        sb.Append(" AND c.insurance_combi_id = a.insurance_combi_id ")
        sb.Append(" AND c.patient_public_money_id4 > 0")
        sb.Append(String.Format(" AND c.data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        sb.Append(" )")
        ' After the IN list closes, the outer table's own rows are filtered by data_state, so a
        ' referenced but soft-deleted record is left out.
        sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        ' Appending ORDER BY to the fragment works because GetByWhere places whereSQL at the very
        ' end of its statement. The result list is sorted by public_seq.
        sb.Append(" ORDER BY public_seq")

        Return GetByWhere(sb.ToString)
    End Function 'GetByReceipt

    ''' <summary>
    ''' 患者に紐ずく公費の最新の文費連番を返す.2014.4.7
    ''' </summary>
    Public Shared Function GetNewPublicMoneySeq(patientID As Integer) As Integer
        Dim sb As New StringBuilder

        ' MAX + 1 gives the next number after the highest public_seq among the patient's
        ' non-deleted records. For example, existing values 1, 2 and 4 give 5, so gaps are not
        ' refilled.
        sb.Append("SELECT MAX(public_seq) + 1 FROM patient_public_money")
        sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        ' patientID is formatted directly as an integer rather than through ToSqlValue.
        sb.AppendFormat(" AND patient_id = {0}", patientID)

        ' When the patient has no rows, MAX is NULL and NULL + 1 stays NULL, which the check
        ' treats as DBNull, so numbering starts at 1.
        If IsDBNull(DataHandler.GetScalar(sb.ToString)) Then Return 1

        ' The query is run a second time to fetch the value, which CInt then converts.
        Return CInt(DataHandler.GetScalar(sb.ToString))
    End Function


End Class 'Patient_public_moneyManager
End Namespace
