' Maps rows of the rece_yj_kikaku table to business objects and typed table rows, and maps objects
' back into INSERT and UPDATE statements. Every method builds SQL text by concatenation and hands
' it to DataHandler. Reads funnel through GetByWhere or GetTableByWhere, and the "all" and count
' helpers add a data_state filter that hides rows marked Deleted, whereas Delete removes rows
' physically. Insert uses the id already set on the object, which GetNewID can supply from the
' table's sequence beforehand. The drug-code helpers query a grouped subset of columns and join
' the packing numbers into one comma-separated string.
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Stateless data-access class: every member is Shared, so callers never need an instance and no
''' data is kept between calls.
''' </summary>
Public NotInheritable Class Rece_yj_kikakuManager

	''' <summary>
	''' Public constructor with no body; nothing in the class depends on instance state.
	''' </summary>
	Public Sub New()
	End Sub

#Region " GetByPrimaryKey "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal rece_yj_kikaku_id As Integer) As Business.Rece_yj_kikaku
		Dim biz As Business.Rece_yj_kikaku
		Dim data As DataTable
		Dim row As DataRow
		Dim sql As New StringBuilder

		sql.Append("SELECT * FROM rece_yj_kikaku WHERE ")
		sql.Append(String.Format("rece_yj_kikaku_id = {0}", Utility.ToSqlValue(rece_yj_kikaku_id)))
		' The soft-delete filter here is what makes a Deleted row invisible to this lookup, even
		' though Delete itself removes rows outright.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		data = DataHandler.GetDataTable(sql.ToString)

		' The id is expected to be unique, so only the first row is mapped and any further rows
		' are ignored.
		If data.Rows.Count = 0 Then
			Return Nothing
		Else
			row = data.Rows(0)
			biz = New Business.Rece_yj_kikaku
			' Columns are read by name, so renaming a column breaks this mapping and the matching
			' blocks in GetByWhere and GetTableByWhere; all three must be kept in step.
			biz.Rece_yj_kikaku_id = Utility.NullToZero(row("Rece_yj_kikaku_id"))
			biz.Hot13_code = Utility.NullToString(row("Hot13_code"))
			biz.Drug_code = Utility.NullToString(row("Drug_code"))
			biz.Rece_name = Utility.NullToString(row("Rece_name"))
			biz.Packing_form = Utility.NullToString(row("Packing_form"))
			biz.Packing_num = Utility.NullToString(row("Packing_num"))
			biz.Packing_unit = Utility.NullToString(row("Packing_unit"))
			biz.Record_kbn = Utility.NullToString(row("Record_kbn"))
			biz.Master_update_date = Utility.NullToString(row("Master_update_date"))
			biz.Start_date = Utility.NullToDate(row("Start_date"))
			biz.End_date = Utility.NullToDate(row("End_date"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' Data_state is read as a number and cast to the enum; a stored value with no enum
			' member still casts without error.
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			Return biz
		End If
	End Function

#End Region

#Region " GetAll "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Business.Rece_yj_kikaku)
		' Same as GetByWhere but limited to rows not marked Deleted; GetByWhere with an empty
		' string would also return the Deleted rows.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

#End Region

#Region " GetByWhere "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Rece_yj_kikaku)
		Dim data As DataTable
		Dim list As List(Of Business.Rece_yj_kikaku)
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM rece_yj_kikaku")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		data = DataHandler.GetDataTable(sql.ToString)
		list = New List(Of Business.Rece_yj_kikaku)

		' Each result row becomes a new object in query order; an empty result gives an empty
		' list, never Nothing.
		For Each row As DataRow In data.Rows
			Dim biz As New Business.Rece_yj_kikaku
			biz.Rece_yj_kikaku_id = Utility.NullToZero(row("Rece_yj_kikaku_id"))
			biz.Hot13_code = Utility.NullToString(row("Hot13_code"))
			biz.Drug_code = Utility.NullToString(row("Drug_code"))
			biz.Rece_name = Utility.NullToString(row("Rece_name"))
			biz.Packing_form = Utility.NullToString(row("Packing_form"))
			biz.Packing_num = Utility.NullToString(row("Packing_num"))
			biz.Packing_unit = Utility.NullToString(row("Packing_unit"))
			biz.Record_kbn = Utility.NullToString(row("Record_kbn"))
			biz.Master_update_date = Utility.NullToString(row("Master_update_date"))
			biz.Start_date = Utility.NullToDate(row("Start_date"))
			biz.End_date = Utility.NullToDate(row("End_date"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			list.Add(biz)
		Next

		Return list
	End Function

#End Region


#Region " GetTable "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Rece_yj_kikakuTable
		' Table counterpart of GetAll, filtering out rows marked Deleted in the same way.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

#End Region

#Region " GetTableByWhere "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Rece_yj_kikakuTable
		Dim data As DataTable
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM rece_yj_kikaku")
		Dim table As Rece_yj_kikakuTable

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		data = DataHandler.GetDataTable(sql.ToString)
		table = New Rece_yj_kikakuTable

		For Each row As DataRow In data.Rows
			' Rows must be created by the typed table's own factory and then added, or they would
			' not belong to this table's schema.
			Dim newRow As Rece_yj_kikakuRow = table.NewRece_yj_kikakuRow()
			newRow.Rece_yj_kikaku_id = Utility.NullToZero(row("Rece_yj_kikaku_id"))
			newRow.Hot13_code = Utility.NullToString(row("Hot13_code"))
			newRow.Drug_code = Utility.NullToString(row("Drug_code"))
			newRow.Rece_name = Utility.NullToString(row("Rece_name"))
			newRow.Packing_form = Utility.NullToString(row("Packing_form"))
			newRow.Packing_num = Utility.NullToString(row("Packing_num"))
			newRow.Packing_unit = Utility.NullToString(row("Packing_unit"))
			newRow.Record_kbn = Utility.NullToString(row("Record_kbn"))
			newRow.Master_update_date = Utility.NullToString(row("Master_update_date"))
			newRow.Start_date = Utility.NullToDate(row("Start_date"))
			newRow.End_date = Utility.NullToDate(row("End_date"))
			newRow.Base_id = Utility.NullToZero(row("Base_id"))
			newRow.Create_date = Utility.NullToDate(row("Create_date"))
			newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			newRow.Update_date = Utility.NullToDate(row("Update_date"))
			newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			newRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			table.AddRece_yj_kikakuRow(newRow)
		Next

		Return table
	End Function

#End Region

#Region " Insert "

	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Rece_yj_kikaku)
		' Validation runs before any SQL is built; a failing object throws with its broken-rules
		' text and nothing reaches the database.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		sql.Append("INSERT INTO rece_yj_kikaku (")
		' The column list and the VALUES list below pair up by position, so a column added to one
		' must be added at the same place in the other.
		sql.Append("rece_yj_kikaku_id")
		sql.Append(",hot13_code")
		sql.Append(",drug_code")
		sql.Append(",rece_name")
		sql.Append(",packing_form")
		sql.Append(",packing_num")
		sql.Append(",packing_unit")
		sql.Append(",record_kbn")
		sql.Append(",master_update_date")
		sql.Append(",start_date")
		sql.Append(",end_date")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		sql.Append(Utility.ToSqlValue(biz.Rece_yj_kikaku_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Hot13_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Drug_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Rece_name))
		sql.Append(", " & Utility.ToSqlValue(biz.Packing_form))
		sql.Append(", " & Utility.ToSqlValue(biz.Packing_num))
		sql.Append(", " & Utility.ToSqlValue(biz.Packing_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Record_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
		sql.Append(", " & Utility.ToSqlValue(biz.End_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString)
	End Sub

#End Region

#Region " Update "

	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Rece_yj_kikaku)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		sql.Append("UPDATE rece_yj_kikaku SET ")
		' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so the
		' statement stays one UPDATE.
		sql.AppendLine(String.Format("hot13_code = {0}", Utility.ToSqlValue(biz.Hot13_code)))
		sql.AppendLine(String.Format(", drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
		sql.AppendLine(String.Format(", rece_name = {0}", Utility.ToSqlValue(biz.Rece_name)))
		sql.AppendLine(String.Format(", packing_form = {0}", Utility.ToSqlValue(biz.Packing_form)))
		sql.AppendLine(String.Format(", packing_num = {0}", Utility.ToSqlValue(biz.Packing_num)))
		sql.AppendLine(String.Format(", packing_unit = {0}", Utility.ToSqlValue(biz.Packing_unit)))
		sql.AppendLine(String.Format(", record_kbn = {0}", Utility.ToSqlValue(biz.Record_kbn)))
		sql.AppendLine(String.Format(", master_update_date = {0}", Utility.ToSqlValue(biz.Master_update_date)))
		sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
		sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' All columns are overwritten from the object, including the create fields, so the object
		' must carry the values already stored or they are replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The row is matched by id only, with no data_state condition, so a row marked Deleted is
		' still updated.
		sql.Append(String.Format(" WHERE rece_yj_kikaku_id = {0}", Utility.ToSqlValue(biz.Rece_yj_kikaku_id)))

		DataHandler.Update(sql.ToString)
	End Sub

#End Region

#Region " Delete "

	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal rece_yj_kikaku_id As Integer)
		Dim sql As New StringBuilder
		sql.Append("DELETE FROM rece_yj_kikaku WHERE ")
		sql.Append(String.Format("rece_yj_kikaku_id = {0}", Utility.ToSqlValue(rece_yj_kikaku_id)))

		DataHandler.Delete(sql.ToString)
	End Sub

	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder
		sql.Append("DELETE FROM rece_yj_kikaku")
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString)
	End Sub

#End Region

#Region " CountAll "

	Public Shared Function CountAll() As Integer
		' Counts only rows not marked Deleted, mirroring GetAll.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

#End Region

#Region " CountByWhere "

	''' <summary>
	''' An empty whereSQL counts every row, Deleted ones included; the scalar result is converted
	''' with CInt.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder
		sql.Append("SELECT COUNT(*) FROM rece_yj_kikaku ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function

#End Region

#Region " GetNewID "

	Public Shared Function GetNewID() As Integer
		Dim sql As New StringBuilder
		' NEXTVAL advances the sequence on every call, so an id fetched but never inserted is
		' simply skipped; two calls never return the same value.
		sql.Append("SELECT NEXTVAL('rece_yj_kikaku_rece_yj_kikaku_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function

#End Region

#Region " GetByHot13Code "

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByHot13Code(ByVal code As String, ByVal reference_date As Date) As List(Of Business.Rece_yj_kikaku)
		Dim whereSQL As New StringBuilder
		Dim reference_date_2 As String = reference_date.ToString("yyyyMMdd")

		whereSQL.Append(String.Format("hot13_code = {0}", Utility.ToSqlValue(code)))
		' Here the date is passed as a Date to ToSqlValue; GetByDrugCode_kikaku instead passes the
		' yyyyMMdd string built from the same date.
		whereSQL.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
		whereSQL.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
		whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim list As List(Of Business.Rece_yj_kikaku) = GetByWhere(whereSQL.ToString)
		Return list
	End Function


	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByDrugCode_kikaku(ByVal code As String, ByVal reference_date As Date) As List(Of Business.Rece_yj_kikaku)
		Dim sql As New StringBuilder
		Dim reference_date_2 As String = reference_date.ToString("yyyyMMdd")

		sql.Append(String.Format("select drug_code, packing_unit, packing_form, packing_num from rece_yj_kikaku"))
		' The code goes into a LIKE pattern with single quotes doubled, so any % or _ in code acts
		' as a wildcard rather than a literal character.
		sql.Append(String.Format(" where drug_code like '{0}'", _
									Replace(code, "'", "''")) _
			)

		' Keeps only rows whose packing_form equals one of two fixed literals and, below, whose
		' packing_unit equals one of two others; without wildcards, LIKE compares the whole value.
		sql.Append(String.Format(" AND (packing_form like 'バラ'"))
		sql.Append(String.Format(" OR packing_form like '包装小')"))

		sql.Append(String.Format(" AND (packing_unit like 'Ｇ'"))
		sql.Append(String.Format(" OR packing_unit like 'ＭＬ')"))

		' Validity is checked against the date as a yyyyMMdd string, inclusive on both ends.
		sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date_2)))
		sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date_2)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

		' Grouping on all four selected columns collapses duplicates, so each distinct combination
		' of code, unit, form and number comes back once.
		sql.Append(String.Format(" Group By drug_code, packing_unit, packing_form, packing_num"))

		Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)


		Dim list As New List(Of Business.Rece_yj_kikaku)
		For Each row As DataRow In data.Rows
			Dim biz As New Business.Rece_yj_kikaku
			' The number passes through NullToZero before CStr, and the resulting text is what
			' Get_yj_Kikaku joins.
			biz.Packing_num = CStr(Utility.NullToZero(row("packing_num")))
			list.Add(biz)

		Next

		Return list
	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function Get_yj_Kikaku(ByVal sDrugCode As String, _
										 ByVal reference_date As Date _
			) As String

		Dim Kikaku_list As List(Of Business.Rece_yj_kikaku)

		Kikaku_list = GetByDrugCode_kikaku(sDrugCode, reference_date)
		If Kikaku_list.Count > 0 Then
			' Values are joined with commas in the order the rows came back; no ORDER BY is
			' applied. Example: rows with 10, 25 and 100 give "10,25,100", and a single row with
			' 10 gives "10".
			For i As Integer = 0 To Kikaku_list.Count - 1
				If i = 0 Then
					Get_yj_Kikaku = Kikaku_list.Item(i).Packing_num

				Else
					Get_yj_Kikaku = Get_yj_Kikaku & "," & Kikaku_list.Item(i).Packing_num
				End If
			Next
			Get_yj_Kikaku = Get_yj_Kikaku.ToString
		Else
			' With no matching rows the result is an empty string rather than Nothing.
			Get_yj_Kikaku = String.Empty


		End If


	End Function


#End Region

End Class
End Namespace
