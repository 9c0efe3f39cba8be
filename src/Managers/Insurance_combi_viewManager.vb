#Region "System"
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.ComponentModel
Imports System.Text
#End Region

#Region "Namespaces"
Imports FENDAZA.Schema
Imports FENDAZA.Common
#End Region


Namespace Managers
'/// <summary>
'/// Manager class for the <see cref="Insurance_combi_view"/> business object.
'/// </summary>
Public NotInheritable Class Insurance_combi_viewManager
	#Region "Foreign Constructors"
	'/// <summary>
	'/// Get a single instance of the <see cref="Insurance_combi_view"/> class. This
	'/// method takes the insurance_combi_id parameter which
	'/// corresponds to the primary key of the insurance_combi_view table.
	'/// </summary>
	'/// <returns>A <see cref="Insurance_combi_view"/> instance.</returns>
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(insurance_combi_id As Integer) As Business.Insurance_combi_view

		' Reads rows of the insurance_combi_view database view and turns them into
		' Business.Insurance_combi_view objects, Insurance_combi_viewTable rows or plain row
		' counts. Each method builds a SELECT statement as text and runs it through
		' DataHandler.GetDataTable. GetAll, GetTable and CountAll add the filter data_state <>
		' Deleted and delegate to their ByWhere counterparts, while the ByWhere methods apply only
		' the caller's clause. The column-to-property mapping is written out three times, once per
		' result shape, so a column added to or renamed in the view must be changed in all three
		' places. The class holds no state, and every call queries the database again.
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM insurance_combi_view WHERE ")
		' The key is formatted by Utility.ToSqlValue and spliced into the text. For id 42 the
		' statement reads SELECT * FROM insurance_combi_view WHERE insurance_combi_id = followed
		' by ToSqlValue's text for 42, then AND data_state <> and ToSqlValue's text for Deleted.
		sql.Append(String.Format("insurance_combi_id = {0}", Common.Utility.ToSqlValue(insurance_combi_id)))
		' Because of this filter, a record marked Deleted gives the same Nothing result as an id
		' that does not exist, so callers cannot tell the two apart from the return value.
		sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		' The statement is executed by DataHandler.GetDataTable, and any exception it raises is
		' not caught here, so it reaches the caller.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' No matching row returns Nothing rather than an empty object, so callers must check for
		' Nothing before reading any property.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If
		' Only the first row is read. If the view ever returns several rows for one id, the rest
		' are ignored, and which row comes first is not fixed because the query has no ORDER BY.
		Dim dr As DataRow = dt.Rows(0)
		Dim insurance_combi_view__ As New Business.Insurance_combi_view()
		' Columns are read by name, so a column missing from the view makes the DataRow indexer
		' throw ArgumentException at that line. Each value passes through the Utility helper
		' chosen for the property's type: NullToZero for numbers, NullToString for text and
		' NullToDate for dates.
		insurance_combi_view__.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
		insurance_combi_view__.Patient_id = Utility.NullToZero(dr("Patient_id"))
		insurance_combi_view__.Medical_no = Utility.NullToString(dr("Medical_no"))
		insurance_combi_view__.Insurance_combi_seq = Utility.NullToZero(dr("Insurance_combi_seq"))
		insurance_combi_view__.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
		insurance_combi_view__.Primary_insurance_no = Utility.NullToString(dr("Primary_insurance_no"))
		insurance_combi_view__.Primary_insurer_no = Utility.NullToString(dr("Primary_insurer_no"))
		insurance_combi_view__.Primary_insurer_first_name = Utility.NullToString(dr("Primary_insurer_first_name"))
		insurance_combi_view__.Primary_insurer_last_name = Utility.NullToString(dr("Primary_insurer_last_name"))
		insurance_combi_view__.Primary_family = Utility.NullToString(dr("Primary_family"))
		insurance_combi_view__.Primary_rate = Utility.NullToZero(dr("Primary_rate"))
		insurance_combi_view__.Primary_insurance_code = Utility.NullToString(dr("Primary_insurance_code"))
		insurance_combi_view__.Primary_insurance_num = Utility.NullToString(dr("Primary_insurance_num"))
		' The view supplies four numbered sets of seven columns each (Patient_public_money_id,
		' Public_no, Payment, Burden_no, Recipient_no, Rate, Upper_amount). They are mapped set by
		' set with no loop, so the suffix digit on the property must match the one on the column
		' name.
		insurance_combi_view__.Patient_public_money_id1 = Utility.NullToZero(dr("Patient_public_money_id1"))
		insurance_combi_view__.Public_no1 = Utility.NullToString(dr("Public_no1"))
		insurance_combi_view__.Payment1 = Utility.NullToString(dr("Payment1"))
		insurance_combi_view__.Burden_no1 = Utility.NullToString(dr("Burden_no1"))
		insurance_combi_view__.Recipient_no1 = Utility.NullToString(dr("Recipient_no1"))
		insurance_combi_view__.Rate1 = Utility.NullToZero(dr("Rate1"))
		insurance_combi_view__.Upper_amount1 = Utility.NullToZero(dr("Upper_amount1"))
		insurance_combi_view__.Patient_public_money_id2 = Utility.NullToZero(dr("Patient_public_money_id2"))
		insurance_combi_view__.Public_no2 = Utility.NullToString(dr("Public_no2"))
		insurance_combi_view__.Payment2 = Utility.NullToString(dr("Payment2"))
		insurance_combi_view__.Burden_no2 = Utility.NullToString(dr("Burden_no2"))
		insurance_combi_view__.Recipient_no2 = Utility.NullToString(dr("Recipient_no2"))
		insurance_combi_view__.Rate2 = Utility.NullToZero(dr("Rate2"))
		insurance_combi_view__.Upper_amount2 = Utility.NullToZero(dr("Upper_amount2"))
		insurance_combi_view__.Patient_public_money_id3 = Utility.NullToZero(dr("Patient_public_money_id3"))
		insurance_combi_view__.Public_no3 = Utility.NullToString(dr("Public_no3"))
		insurance_combi_view__.Payment3 = Utility.NullToString(dr("Payment3"))
		insurance_combi_view__.Burden_no3 = Utility.NullToString(dr("Burden_no3"))
		insurance_combi_view__.Recipient_no3 = Utility.NullToString(dr("Recipient_no3"))
		insurance_combi_view__.Rate3 = Utility.NullToZero(dr("Rate3"))
		insurance_combi_view__.Upper_amount3 = Utility.NullToZero(dr("Upper_amount3"))
		insurance_combi_view__.Patient_public_money_id4 = Utility.NullToZero(dr("Patient_public_money_id4"))
		insurance_combi_view__.Public_no4 = Utility.NullToString(dr("Public_no4"))
		insurance_combi_view__.Payment4 = Utility.NullToString(dr("Payment4"))
		insurance_combi_view__.Burden_no4 = Utility.NullToString(dr("Burden_no4"))
		insurance_combi_view__.Recipient_no4 = Utility.NullToString(dr("Recipient_no4"))
		insurance_combi_view__.Rate4 = Utility.NullToZero(dr("Rate4"))
		insurance_combi_view__.Upper_amount4 = Utility.NullToZero(dr("Upper_amount4"))
		' CType turns the stored number into the enum without checking it against the enum's
		' members, so an unknown number is kept as an unnamed enum value rather than rejected.
		insurance_combi_view__.Insurance_kind = CType(Utility.NullToZero(dr("Insurance_kind")), EnumsReceipt.InsuranceKind)
		insurance_combi_view__.Base_id = Utility.NullToZero(dr("Base_id"))
		insurance_combi_view__.Create_date = Utility.NullToDate(dr("Create_date"))
		insurance_combi_view__.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		insurance_combi_view__.Update_date = Utility.NullToDate(dr("Update_date"))
		insurance_combi_view__.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' Data_state is copied as stored. This method has already excluded Deleted through its
		' WHERE clause, but GetByWhere and GetTableByWhere only do so when the caller's clause
		' does.
		insurance_combi_view__.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

		Return insurance_combi_view__
	End Function
	#End Region

	#Region "Public Get Methods"
	'/// <summary>
	'/// Get all <see cref="Insurance_combi_view"/> instances.
	'/// </summary>
	'/// <returns>A list of <see cref="Insurance_combi_view"/> instances.</returns>
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Business.Insurance_combi_view)
		' Delegates to GetByWhere with the non-deleted filter, so GetAll and CountAll cover the
		' same set of rows when run against unchanged data.
		Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

	'/// <summary>
	'/// Get a list of <see cref="Insurance_combi_view"/> instances given a WHERE clause.
	'/// </summary>
	'/// <returns>A list of <see cref="Insurance_combi_view"/> instances.</returns>
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Insurance_combi_view)

		' whereSQL is the body of a WHERE clause without the keyword. It is appended as is, so the
		' caller is responsible for its syntax and for formatting values; this class uses
		' Utility.ToSqlValue for its own values.
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM insurance_combi_view")

		' An empty string skips WHERE entirely and returns every row of the view, deleted ones
		' included. Nothing is not accepted, because .Length on it throws NullReferenceException.
		' For example, "patient_id = 5" yields SELECT * FROM insurance_combi_view WHERE patient_id
		' = 5.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' The list is filled in the order the DataTable holds the rows, and with no ORDER BY that
		' order is left to the database. No matches gives an empty list, never Nothing.
		Dim insurance_combi_view__ As List(Of Business.Insurance_combi_view) = New List(Of Business.Insurance_combi_view)()
		For Each dr As DataRow In dt.Rows
			' A fresh object is created for each row, so the returned items share no state. The
			' assignments below mirror GetByPrimaryKey and must stay in step with it.
			Dim insurance_combi_view_temporary__ As New Business.Insurance_combi_view()
			insurance_combi_view_temporary__.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
			insurance_combi_view_temporary__.Patient_id = Utility.NullToZero(dr("Patient_id"))
			insurance_combi_view_temporary__.Medical_no = Utility.NullToString(dr("Medical_no"))
			insurance_combi_view_temporary__.Insurance_combi_seq = Utility.NullToZero(dr("Insurance_combi_seq"))
			insurance_combi_view_temporary__.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
			insurance_combi_view_temporary__.Primary_insurance_no = Utility.NullToString(dr("Primary_insurance_no"))
			insurance_combi_view_temporary__.Primary_insurer_no = Utility.NullToString(dr("Primary_insurer_no"))
			insurance_combi_view_temporary__.Primary_insurer_first_name = Utility.NullToString(dr("Primary_insurer_first_name"))
			insurance_combi_view_temporary__.Primary_insurer_last_name = Utility.NullToString(dr("Primary_insurer_last_name"))
			insurance_combi_view_temporary__.Primary_family = Utility.NullToString(dr("Primary_family"))
			insurance_combi_view_temporary__.Primary_rate = Utility.NullToZero(dr("Primary_rate"))
			insurance_combi_view_temporary__.Primary_insurance_code = Utility.NullToString(dr("Primary_insurance_code"))
			insurance_combi_view_temporary__.Primary_insurance_num = Utility.NullToString(dr("Primary_insurance_num"))
			insurance_combi_view_temporary__.Patient_public_money_id1 = Utility.NullToZero(dr("Patient_public_money_id1"))
			insurance_combi_view_temporary__.Public_no1 = Utility.NullToString(dr("Public_no1"))
			insurance_combi_view_temporary__.Payment1 = Utility.NullToString(dr("Payment1"))
			insurance_combi_view_temporary__.Burden_no1 = Utility.NullToString(dr("Burden_no1"))
			insurance_combi_view_temporary__.Recipient_no1 = Utility.NullToString(dr("Recipient_no1"))
			insurance_combi_view_temporary__.Rate1 = Utility.NullToZero(dr("Rate1"))
			insurance_combi_view_temporary__.Upper_amount1 = Utility.NullToZero(dr("Upper_amount1"))
			insurance_combi_view_temporary__.Patient_public_money_id2 = Utility.NullToZero(dr("Patient_public_money_id2"))
			insurance_combi_view_temporary__.Public_no2 = Utility.NullToString(dr("Public_no2"))
			insurance_combi_view_temporary__.Payment2 = Utility.NullToString(dr("Payment2"))
			insurance_combi_view_temporary__.Burden_no2 = Utility.NullToString(dr("Burden_no2"))
			insurance_combi_view_temporary__.Recipient_no2 = Utility.NullToString(dr("Recipient_no2"))
			insurance_combi_view_temporary__.Rate2 = Utility.NullToZero(dr("Rate2"))
			insurance_combi_view_temporary__.Upper_amount2 = Utility.NullToZero(dr("Upper_amount2"))
			insurance_combi_view_temporary__.Patient_public_money_id3 = Utility.NullToZero(dr("Patient_public_money_id3"))
			insurance_combi_view_temporary__.Public_no3 = Utility.NullToString(dr("Public_no3"))
			insurance_combi_view_temporary__.Payment3 = Utility.NullToString(dr("Payment3"))
			insurance_combi_view_temporary__.Burden_no3 = Utility.NullToString(dr("Burden_no3"))
			insurance_combi_view_temporary__.Recipient_no3 = Utility.NullToString(dr("Recipient_no3"))
			insurance_combi_view_temporary__.Rate3 = Utility.NullToZero(dr("Rate3"))
			insurance_combi_view_temporary__.Upper_amount3 = Utility.NullToZero(dr("Upper_amount3"))
			insurance_combi_view_temporary__.Patient_public_money_id4 = Utility.NullToZero(dr("Patient_public_money_id4"))
			insurance_combi_view_temporary__.Public_no4 = Utility.NullToString(dr("Public_no4"))
			insurance_combi_view_temporary__.Payment4 = Utility.NullToString(dr("Payment4"))
			insurance_combi_view_temporary__.Burden_no4 = Utility.NullToString(dr("Burden_no4"))
			insurance_combi_view_temporary__.Recipient_no4 = Utility.NullToString(dr("Recipient_no4"))
			insurance_combi_view_temporary__.Rate4 = Utility.NullToZero(dr("Rate4"))
			insurance_combi_view_temporary__.Upper_amount4 = Utility.NullToZero(dr("Upper_amount4"))
			insurance_combi_view_temporary__.Insurance_kind = CType(Utility.NullToZero(dr("Insurance_kind")), EnumsReceipt.InsuranceKind)
			insurance_combi_view_temporary__.Base_id = Utility.NullToZero(dr("Base_id"))
			insurance_combi_view_temporary__.Create_date = Utility.NullToDate(dr("Create_date"))
			insurance_combi_view_temporary__.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			insurance_combi_view_temporary__.Update_date = Utility.NullToDate(dr("Update_date"))
			insurance_combi_view_temporary__.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			insurance_combi_view_temporary__.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			' Every row read is added, so the list always has as many items as the DataTable has
			' rows.
			insurance_combi_view__.Add(insurance_combi_view_temporary__)
		Next
		Return insurance_combi_view__
	End Function

	'/// <summary>
	'/// Get all <see cref="Insurance_combi_view"/> instances in a
	'/// <see cref="Insurance_combi_viewTable"/>.
	'/// </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Insurance_combi_viewTable

		' Uses the same non-deleted filter as GetAll, but the rows come back as an
		' Insurance_combi_viewTable instead of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

	'/// <summary>
	'/// Get <see cref="Insurance_combi_view"/> instances in a 
	'/// <see cref="Insurance_combi_viewTable"/> given a WHERE clause.
	'/// </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Insurance_combi_viewTable

		' Builds the statement exactly as GetByWhere does, with the same rules for an empty or
		' Nothing whereSQL and the same lack of ordering.
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM insurance_combi_view")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' A new table is created on each call, so an empty result returns an empty table and never
		' Nothing.
		Dim insurance_combi_view__ As Insurance_combi_viewTable = New Insurance_combi_viewTable()
		For Each dr As DataRow In dt.Rows
			' The row is created by the table's own factory method so that it has the table's
			' columns. It is not part of the table's rows until AddInsurance_combi_viewRow runs
			' after all fields are set.
			Dim insurance_combi_view_temporary__ As Insurance_combi_viewRow = insurance_combi_view__.NewInsurance_combi_viewRow()
			insurance_combi_view_temporary__.Insurance_combi_id = Utility.NullToZero(dr("Insurance_combi_id"))
			insurance_combi_view_temporary__.Patient_id = Utility.NullToZero(dr("Patient_id"))
			insurance_combi_view_temporary__.Medical_no = Utility.NullToString(dr("Medical_no"))
			insurance_combi_view_temporary__.Insurance_combi_seq = Utility.NullToZero(dr("Insurance_combi_seq"))
			insurance_combi_view_temporary__.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
			insurance_combi_view_temporary__.Primary_insurance_no = Utility.NullToString(dr("Primary_insurance_no"))
			insurance_combi_view_temporary__.Primary_insurer_no = Utility.NullToString(dr("Primary_insurer_no"))
			insurance_combi_view_temporary__.Primary_insurer_first_name = Utility.NullToString(dr("Primary_insurer_first_name"))
			insurance_combi_view_temporary__.Primary_insurer_last_name = Utility.NullToString(dr("Primary_insurer_last_name"))
			insurance_combi_view_temporary__.Primary_family = Utility.NullToString(dr("Primary_family"))
			insurance_combi_view_temporary__.Primary_rate = Utility.NullToZero(dr("Primary_rate"))
			insurance_combi_view_temporary__.Primary_insurance_code = Utility.NullToString(dr("Primary_insurance_code"))
			insurance_combi_view_temporary__.Primary_insurance_num = Utility.NullToString(dr("Primary_insurance_num"))
			insurance_combi_view_temporary__.Patient_public_money_id1 = Utility.NullToZero(dr("Patient_public_money_id1"))
			insurance_combi_view_temporary__.Public_no1 = Utility.NullToString(dr("Public_no1"))
			insurance_combi_view_temporary__.Payment1 = Utility.NullToString(dr("Payment1"))
			insurance_combi_view_temporary__.Burden_no1 = Utility.NullToString(dr("Burden_no1"))
			insurance_combi_view_temporary__.Recipient_no1 = Utility.NullToString(dr("Recipient_no1"))
			insurance_combi_view_temporary__.Rate1 = Utility.NullToZero(dr("Rate1"))
			insurance_combi_view_temporary__.Upper_amount1 = Utility.NullToZero(dr("Upper_amount1"))
			insurance_combi_view_temporary__.Patient_public_money_id2 = Utility.NullToZero(dr("Patient_public_money_id2"))
			insurance_combi_view_temporary__.Public_no2 = Utility.NullToString(dr("Public_no2"))
			insurance_combi_view_temporary__.Payment2 = Utility.NullToString(dr("Payment2"))
			insurance_combi_view_temporary__.Burden_no2 = Utility.NullToString(dr("Burden_no2"))
			insurance_combi_view_temporary__.Recipient_no2 = Utility.NullToString(dr("Recipient_no2"))
			insurance_combi_view_temporary__.Rate2 = Utility.NullToZero(dr("Rate2"))
			insurance_combi_view_temporary__.Upper_amount2 = Utility.NullToZero(dr("Upper_amount2"))
			insurance_combi_view_temporary__.Patient_public_money_id3 = Utility.NullToZero(dr("Patient_public_money_id3"))
			insurance_combi_view_temporary__.Public_no3 = Utility.NullToString(dr("Public_no3"))
			insurance_combi_view_temporary__.Payment3 = Utility.NullToString(dr("Payment3"))
			insurance_combi_view_temporary__.Burden_no3 = Utility.NullToString(dr("Burden_no3"))
			insurance_combi_view_temporary__.Recipient_no3 = Utility.NullToString(dr("Recipient_no3"))
			insurance_combi_view_temporary__.Rate3 = Utility.NullToZero(dr("Rate3"))
			insurance_combi_view_temporary__.Upper_amount3 = Utility.NullToZero(dr("Upper_amount3"))
			insurance_combi_view_temporary__.Patient_public_money_id4 = Utility.NullToZero(dr("Patient_public_money_id4"))
			insurance_combi_view_temporary__.Public_no4 = Utility.NullToString(dr("Public_no4"))
			insurance_combi_view_temporary__.Payment4 = Utility.NullToString(dr("Payment4"))
			insurance_combi_view_temporary__.Burden_no4 = Utility.NullToString(dr("Burden_no4"))
			insurance_combi_view_temporary__.Recipient_no4 = Utility.NullToString(dr("Recipient_no4"))
			insurance_combi_view_temporary__.Rate4 = Utility.NullToZero(dr("Rate4"))
			insurance_combi_view_temporary__.Upper_amount4 = Utility.NullToZero(dr("Upper_amount4"))
			' The same unchecked enum cast as in GetByPrimaryKey applies here, and to Data_state
			' below.
			insurance_combi_view_temporary__.Insurance_kind = CType(Utility.NullToZero(dr("Insurance_kind")), EnumsReceipt.InsuranceKind)
			insurance_combi_view_temporary__.Base_id = Utility.NullToZero(dr("Base_id"))
			insurance_combi_view_temporary__.Create_date = Utility.NullToDate(dr("Create_date"))
			insurance_combi_view_temporary__.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			insurance_combi_view_temporary__.Update_date = Utility.NullToDate(dr("Update_date"))
			insurance_combi_view_temporary__.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			insurance_combi_view_temporary__.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			' Without this call the row would be left out and the returned table would not contain
			' it.
			insurance_combi_view__.AddInsurance_combi_viewRow(insurance_combi_view_temporary__)
		Next
		Return insurance_combi_view__
	End Function
	#End Region

	#Region "Public Count Methods"
	''' <summary>
	''' Counts with the same non-deleted filter as GetAll and GetTable, so the number matches the
	''' length of their results for unchanged data.
	''' </summary>
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(whereSQL As String) As Integer
		Dim sql As New StringBuilder()
		' The trailing space after the view name gives two spaces before WHERE, which SQL ignores.
		' For "patient_id = 5" the text is SELECT * FROM insurance_combi_view  WHERE patient_id =
		' 5, and an empty whereSQL counts every row, deleted ones included.
		sql.Append("SELECT * FROM insurance_combi_view ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' The count is the number of rows in the loaded DataTable, so every matching row, with all
		' its columns, is fetched in order to be counted.
		Return dt.Rows.Count
	End Function
	#End Region

End Class

End Namespace
