Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers

	''' <summary>
	''' Reads and writes rows of the dosage table by building SQL text and handing it to
	''' DataHandler, then turns the results into Dosage objects, lists or a typed DosageTable. A row
	''' is keyed by medical_code plus start_date, and it also carries a validity range from
	''' start_date to end_date and a data_state. The convenience reads (by key, valid code, GetAll,
	''' GetTable, CountAll, GetNewSEQ, DosageFlag) skip rows whose data_state is DataState.Deleted,
	''' while the Where-taking methods apply only the caller's filter. Delete and DeleteByWhere
	''' remove rows outright rather than changing data_state, and no state is kept between calls.
	''' </summary>
	Public NotInheritable Class DosageManager

		''' <summary>
		''' Every member is Shared, so an instance holds nothing and is never needed to call them.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' The DataObjectMethod attribute exposes this method to design-time data source binding as
		''' a Select method.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal medical_code As String, ByVal start_date As DateTime) As Dosage
			' A row must match both key columns and must not be marked deleted, so a logically
			' deleted row comes back as Nothing just as a missing one does.
			Dim sql As New StringBuilder
			
			sql.Append("SELECT * FROM dosage WHERE ")
			sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(medical_code)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			If dt.Rows.Count = 0 Then Return Nothing

			' Only the first row is read; with the full key in the filter, at most one row is
			' expected.
			Dim dr As DataRow = dt.Rows(0)

			Dim biz As New Dosage()
			' Each column goes through the Utility.NullTo* helper that fits the property's type;
			' this column mapping is repeated in GetByWhere and GetTableByWhere and must stay in
			' step with the Insert and Update column lists.
			biz.Medical_code = Utility.NullToString(dr("Medical_code"))
			biz.Medical_division = Utility.NullToString(dr("Medical_division"))
			biz.Medical_category = Utility.NullToString(dr("Medical_category"))
			biz.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
			biz.Name = Utility.NullToString(dr("Name"))
			biz.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
			biz.Kana = Utility.NullToString(dr("Kana"))
			biz.Start_date = Utility.NullToDate(dr("Start_date"))
			biz.End_date = Utility.NullToDate(dr("End_date"))
			biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			biz.Seq = Utility.NullToZero(dr("Seq"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = Utility.NullToZero(dr("Data_state"))
			biz.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))

			Return biz
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dosage)
			Dim sql As New StringBuilder
			
			sql.Append("SELECT * FROM dosage")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			' An empty result yields an empty list, never Nothing.
			Dim bizList As New List(Of Dosage)
			For Each dr As DataRow In dt.Rows
				Dim biz As New Dosage()
				biz.Medical_code = Utility.NullToString(dr("Medical_code"))
				biz.Medical_division = Utility.NullToString(dr("Medical_division"))
				biz.Medical_category = Utility.NullToString(dr("Medical_category"))
				biz.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
				biz.Name = Utility.NullToString(dr("Name"))
				biz.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
				biz.Kana = Utility.NullToString(dr("Kana"))
				biz.Start_date = Utility.NullToDate(dr("Start_date"))
				biz.End_date = Utility.NullToDate(dr("End_date"))
				biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				biz.Seq = Utility.NullToZero(dr("Seq"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				biz.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))
				bizList.Add(biz)
			Next
			Return bizList
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As DosageTable
			' Same filter as CountAll, so the table and the count agree on which rows exist.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As DosageTable
			Dim sql As New StringBuilder

			sql.Append("SELECT * FROM dosage")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim table As New DosageTable
			For Each dr As DataRow In dt.Rows
				Dim row As DosageRow = table.NewDosageRow
				row.Medical_code = Utility.NullToString(dr("Medical_code"))
				row.Medical_division = Utility.NullToString(dr("Medical_division"))
				row.Medical_category = Utility.NullToString(dr("Medical_category"))
				row.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
				row.Name = Utility.NullToString(dr("Name"))
				row.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
				row.Kana = Utility.NullToString(dr("Kana"))
				row.Start_date = Utility.NullToDate(dr("Start_date"))
				row.End_date = Utility.NullToDate(dr("End_date"))
				row.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				row.Seq = Utility.NullToZero(dr("Seq"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))
				row.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))
				table.AddDosageRow(row)
			Next
			Return table
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Dosage)
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database; the broken rules text becomes the exception message.
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder

			sql.Append("INSERT INTO dosage (")
			sql.Append("medical_code")
			sql.Append(",medical_division")
			sql.Append(",medical_category")
			sql.Append(",kanji_digits")
			sql.Append(",name")
			sql.Append(",kana_digits")
			sql.Append(",kana")
			sql.Append(",start_date")
			sql.Append(",end_date")
			sql.Append(",hidden_flag")
			sql.Append(",seq")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(",dosage_flag")
			sql.Append(")")

			' Values must follow the same order as the column list above, since they are matched
			' by position.
			sql.Append(" VALUES (")
			sql.Append(Utility.ToSqlValue(biz.Medical_code))
			sql.Append(", " + Utility.ToSqlValue(biz.Medical_division))
			sql.Append(", " + Utility.ToSqlValue(biz.Medical_category))
			sql.Append(", " + Utility.ToSqlValue(biz.Kanji_digits))
			sql.Append(", " + Utility.ToSqlValue(biz.Name))
			sql.Append(", " + Utility.ToSqlValue(biz.Kana_digits))
			sql.Append(", " + Utility.ToSqlValue(biz.Kana))
			sql.Append(", " + Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " + Utility.ToSqlValue(biz.End_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Hidden_flag))
			sql.Append(", " + Utility.ToSqlValue(biz.Seq))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
			sql.Append(", " + Utility.ToSqlValue(biz.Dosage_flag))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Dosage)
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder

			sql.Append("UPDATE dosage SET ")
			' AppendLine only adds line breaks between the SET clauses; the leading commas keep
			' the statement valid.
			sql.AppendLine(String.Format("medical_division = {0}", Utility.ToSqlValue(biz.Medical_division)))
			sql.AppendLine(String.Format(", medical_category = {0}", Utility.ToSqlValue(biz.Medical_category)))
			sql.AppendLine(String.Format(", kanji_digits = {0}", Utility.ToSqlValue(biz.Kanji_digits)))
			sql.AppendLine(String.Format(", name = {0}", Utility.ToSqlValue(biz.Name)))
			sql.AppendLine(String.Format(", kana_digits = {0}", Utility.ToSqlValue(biz.Kana_digits)))
			sql.AppendLine(String.Format(", kana = {0}", Utility.ToSqlValue(biz.Kana)))
			sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
			sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sql.AppendLine(String.Format(", dosage_flag = {0}", Utility.ToSqlValue(biz.Dosage_flag)))
			sql.Append(String.Format(" WHERE medical_code = {0}", Utility.ToSqlValue(biz.Medical_code)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

			DataHandler.Update(sql.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal medical_code As String, ByVal start_date As DateTime)
			Dim sql As New StringBuilder

			sql.Append("DELETE FROM dosage WHERE ")
			sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(medical_code)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

			DataHandler.Delete(sql.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder
			
			sql.Append("DELETE FROM dosage")
			' whereSQL is inserted verbatim, so the caller alone decides which rows go.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)
		End Sub

		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder

			sql.Append("SELECT COUNT(*) FROM dosage ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' CType converts the scalar COUNT(*) result to Integer.
			Return CType(DataHandler.GetScalar(sql.ToString), Integer)
		End Function

		Public Shared Function GetNewSEQ() As Integer
			Dim sql As New StringBuilder
			' COALESCE turns an empty set into 0, so with no non-deleted rows the result is 1;
			' with live seq values 3 and 7 it is 8. Deleted rows are ignored, so a seq they hold
			' can be handed out again.
			sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM dosage")
			sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As DateTime) As Dosage
			Dim sql As New StringBuilder
			sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(code)))
			sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim list As List(Of Dosage) = GetByWhere(sql.ToString)
			' No ORDER BY is given, so if more than one non-deleted period covers the date, the
			' row returned is the first the database yields.
			If list.Count > 0 Then
				Return list.Item(0)
			Else
				Return Nothing
			End If
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, ByVal medical_code As String, ByVal update_date As Date, ByVal update_user_id As Integer)
			Dim sql As New StringBuilder

			sql.Append("UPDATE dosage SET ")
			sql.AppendLine(String.Format("hidden_flag = {0}", Utility.ToSqlValue(hidden_flag)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			sql.Append(String.Format(" WHERE medical_code = {0}", Utility.ToSqlValue(medical_code)))
			sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			DataHandler.Update(sql.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Dosage)
			' Ordering by code and then start_date lists each code's periods in date order.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY medical_code, start_date", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Reads Dosage_flag for a code, regardless of validity dates; the result is the single
		''' scalar DataHandler.GetScalar returns, passed through CInt.
		''' </summary>
		Public Shared Function DosageFlag(ByVal code As String) As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT Dosage_flag FROM dosage")
			sql.Append(String.Format(" WHERE medical_code = {0}", Utility.ToSqlValue(code)))
			sql.AppendFormat(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

	End Class

End Namespace
