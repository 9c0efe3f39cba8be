Option Strict Off

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Managers

	''' <summary>
	''' Holds only Shared members, so callers never instantiate it; each method builds its SQL text
	''' in a StringBuilder and hands the finished string to DataHandler, and no connection or other
	''' state is kept between calls.
	''' </summary>
	Public NotInheritable Class Yohoyoryo_stage2Manager


#Region " SELECT METHODS "


		''' <summary>
		''' The DataObjectMethod attributes from System.ComponentModel let designer-driven
		''' data-source controls find these methods; False here means this select is not marked as
		''' the default one.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Yohoyoryo_stage2)
			' Reads only rows not in the soft-deleted state by comparing data_state with the
			' Deleted enum value rendered through ToSqlValue, then relies on GetByWhere for the
			' query and mapping.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Returns business objects rather than a typed table; use GetTableByWhere when a
		''' Yohoyoryo_stage2Table is needed instead.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Yohoyoryo_stage2)
			Dim sqlQuery As New StringBuilder

			sqlQuery.Append("SELECT * FROM yohoyoryo_stage2")

			' whereSQL is appended as raw SQL text after WHERE, so it must already be a complete
			' condition with quoted literals. An empty string skips the clause and returns every
			' row, soft-deleted ones included. Nothing throws here, because Length is read before
			' any check. Example: "YJcode = 'A'" yields SELECT * FROM yohoyoryo_stage2 WHERE
			' YJcode = 'A'.
			If (whereSQL.Length > 0) Then
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If

			' The query has no ORDER BY, so list order is whatever order the database returns the
			' rows in.
			Dim dt As DataTable = DataHandler.GetDataTable(sqlQuery.ToString())

			Dim lst As New List(Of Yohoyoryo_stage2)
			For Each dr As DataRow In dt.Rows
				Dim biz As New Yohoyoryo_stage2
				' Each column is read by name through the DataRow indexer, which throws
				' ArgumentException if the table lacks that column, so renaming a column means
				' changing it here, in GetTableByWhere, Insert and Update.
				biz.YJcode = Utility.NullToString(dr("YJcode"))
				biz.Nenrei_saisho = Utility.NullToString(dr("Nenrei_saisho"))
				biz.Nenrei_saidai = Utility.NullToString(dr("Nenrei_saidai"))
				biz.Nichirei_saisho = Utility.NullToString(dr("Nichirei_saisho"))
				biz.Nichirei_saidai = Utility.NullToString(dr("Nichirei_saidai"))
				biz.Taiju_keisu = Utility.NullToString(dr("Taiju_keisu"))
				biz.Taihyomenseki_keisu = Utility.NullToString(dr("Taihyomenseki_keisu"))
				biz.Taihyomenseki_tani = Utility.NullToString(dr("Taihyomenseki_tani"))
				biz.Toyoryo_kubun = Utility.NullToString(dr("Toyoryo_kubun"))
				biz.Toyokaisu_kagen = Utility.NullToString(dr("Toyokaisu_kagen"))
				biz.Toyokaisu_jogen = Utility.NullToString(dr("Toyokaisu_jogen"))
				biz.Toyokeiro_daibunrui_code = Utility.NullToString(dr("Toyokeiro_daibunrui_code"))
				biz.Toyokeiro = Utility.NullToString(dr("Toyokeiro"))
				biz.Toyotani = Utility.NullToString(dr("Toyotani"))
				biz.Toyosaishoyoryo = Utility.NullToString(dr("Toyosaishoyoryo"))
				biz.Toyotujoyoryo_saisho = Utility.NullToString(dr("Toyotujoyoryo_saisho"))
				biz.Toyotujoyoryo_saidai = Utility.NullToString(dr("Toyotujoyoryo_saidai"))
				biz.Toyosaidaiyoryo = Utility.NullToString(dr("Toyosaidaiyoryo"))
				biz.Toyotani_sz = Utility.NullToString(dr("Toyotani_sz"))
				biz.Toyosaishoyoryo_sz = Utility.NullToString(dr("Toyosaishoyoryo_sz"))
				biz.Toyotujoyoryo_saisho_sz = Utility.NullToString(dr("Toyotujoyoryo_saisho_sz"))
				biz.Toyotujoyoryo_saidai_sz = Utility.NullToString(dr("Toyotujoyoryo_saidai_sz"))
				biz.Toyosaidaiyoryo_sz = Utility.NullToString(dr("Toyosaidaiyoryo_sz"))
				biz.Mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Mujokentoyoryo_jogen_kubun"))
				biz.Mujokentoyoryo_jogen = Utility.NullToString(dr("Mujokentoyoryo_jogen"))
				biz.Mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Mujokentoyoryo_jogen_sz"))
				biz.Mujokentoyoryo_tani_kubun = Utility.NullToString(dr("Mujokentoyoryo_tani_kubun"))
				' The numeric and date columns go through NullToZero and NullToDate, while every
				' other column goes through NullToString, so the helper used for each property
				' follows its type on the business object.
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				lst.Add(biz)
			Next

			Return lst
		End Function

		''' <summary>
		''' Same soft-delete filter as GetAll, but the result is the typed table, which suits
		''' binding scenarios that need a DataTable.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Yohoyoryo_stage2Table
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Builds the same SELECT as GetByWhere and has the same rules for an empty or Nothing
		''' whereSQL; the two mapping loops must be kept in step when columns change.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Yohoyoryo_stage2Table
			Dim sqlQuery As New StringBuilder

			sqlQuery.Append("SELECT * FROM yohoyoryo_stage2")

			If (whereSQL.Length > 0) Then
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sqlQuery.ToString())

			Dim tbl As New Yohoyoryo_stage2Table
			For Each dr As DataRow In dt.Rows
				' NewYohoyoryo_stage2Row creates a row that has the table's schema but is not yet
				' in the table; it is filled first and added below.
				Dim r As Yohoyoryo_stage2Row = tbl.NewYohoyoryo_stage2Row()
				r.YJcode = Utility.NullToString(dr("YJcode"))
				r.Nenrei_saisho = Utility.NullToString(dr("Nenrei_saisho"))
				r.Nenrei_saidai = Utility.NullToString(dr("Nenrei_saidai"))
				r.Nichirei_saisho = Utility.NullToString(dr("Nichirei_saisho"))
				r.Nichirei_saidai = Utility.NullToString(dr("Nichirei_saidai"))
				r.Taiju_keisu = Utility.NullToString(dr("Taiju_keisu"))
				r.Taihyomenseki_keisu = Utility.NullToString(dr("Taihyomenseki_keisu"))
				r.Taihyomenseki_tani = Utility.NullToString(dr("Taihyomenseki_tani"))
				r.Toyoryo_kubun = Utility.NullToString(dr("Toyoryo_kubun"))
				r.Toyokaisu_kagen = Utility.NullToString(dr("Toyokaisu_kagen"))
				r.Toyokaisu_jogen = Utility.NullToString(dr("Toyokaisu_jogen"))
				r.Toyokeiro_daibunrui_code = Utility.NullToString(dr("Toyokeiro_daibunrui_code"))
				r.Toyokeiro = Utility.NullToString(dr("Toyokeiro"))
				r.Toyotani = Utility.NullToString(dr("Toyotani"))
				r.Toyosaishoyoryo = Utility.NullToString(dr("Toyosaishoyoryo"))
				r.Toyotujoyoryo_saisho = Utility.NullToString(dr("Toyotujoyoryo_saisho"))
				r.Toyotujoyoryo_saidai = Utility.NullToString(dr("Toyotujoyoryo_saidai"))
				r.Toyosaidaiyoryo = Utility.NullToString(dr("Toyosaidaiyoryo"))
				r.Toyotani_sz = Utility.NullToString(dr("Toyotani_sz"))
				r.Toyosaishoyoryo_sz = Utility.NullToString(dr("Toyosaishoyoryo_sz"))
				r.Toyotujoyoryo_saisho_sz = Utility.NullToString(dr("Toyotujoyoryo_saisho_sz"))
				r.Toyotujoyoryo_saidai_sz = Utility.NullToString(dr("Toyotujoyoryo_saidai_sz"))
				r.Toyosaidaiyoryo_sz = Utility.NullToString(dr("Toyosaidaiyoryo_sz"))
				r.Mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Mujokentoyoryo_jogen_kubun"))
				r.Mujokentoyoryo_jogen = Utility.NullToString(dr("Mujokentoyoryo_jogen"))
				r.Mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Mujokentoyoryo_jogen_sz"))
				r.Mujokentoyoryo_tani_kubun = Utility.NullToString(dr("Mujokentoyoryo_tani_kubun"))
				r.Base_id = Utility.NullToZero(dr("Base_id"))
				r.Create_date = Utility.NullToDate(dr("Create_date"))
				r.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				r.Update_date = Utility.NullToDate(dr("Update_date"))
				r.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				r.Data_state = Utility.NullToZero(dr("Data_state"))
				' Adding each row only after all 33 fields are set means the table never holds a
				' half-filled row.
				tbl.AddYohoyoryo_stage2Row(r)
			Next

			Return tbl
		End Function


#End Region


#Region " INSERT METHODS "


		''' <summary>
		''' True marks this as the default insert method for data-source controls that look up
		''' methods by attribute.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Yohoyoryo_stage2)
			' Validation runs before any SQL is built, so an object failing its business rules
			' never reaches the database; the exception message is the text of BrokenRulesList.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sqlQuery As New StringBuilder

			' The column list and the VALUES list further down are matched only by position; both
			' hold 33 entries, so a column added or moved in one list must be added or moved at
			' the same spot in the other.
			sqlQuery.Append("INSERT INTO yohoyoryo_stage2 (")
			sqlQuery.Append("YJcode")
			sqlQuery.Append(",nenrei_saisho")
			sqlQuery.Append(",nenrei_saidai")
			sqlQuery.Append(",nichirei_saisho")
			sqlQuery.Append(",nichirei_saidai")
			sqlQuery.Append(",taiju_keisu")
			sqlQuery.Append(",taihyomenseki_keisu")
			sqlQuery.Append(",taihyomenseki_tani")
			sqlQuery.Append(",toyoryo_kubun")
			sqlQuery.Append(",toyokaisu_kagen")
			sqlQuery.Append(",toyokaisu_jogen")
			sqlQuery.Append(",toyokeiro_daibunrui_code")
			sqlQuery.Append(",toyokeiro")
			sqlQuery.Append(",toyotani")
			sqlQuery.Append(",toyosaishoyoryo")
			sqlQuery.Append(",toyotujoyoryo_saisho")
			sqlQuery.Append(",toyotujoyoryo_saidai")
			sqlQuery.Append(",toyosaidaiyoryo")
			sqlQuery.Append(",toyotani_sz")
			sqlQuery.Append(",toyosaishoyoryo_sz")
			sqlQuery.Append(",toyotujoyoryo_saisho_sz")
			sqlQuery.Append(",toyotujoyoryo_saidai_sz")
			sqlQuery.Append(",toyosaidaiyoryo_sz")
			sqlQuery.Append(",mujokentoyoryo_jogen_kubun")
			sqlQuery.Append(",mujokentoyoryo_jogen")
			sqlQuery.Append(",mujokentoyoryo_jogen_sz")
			sqlQuery.Append(",mujokentoyoryo_tani_kubun")
			sqlQuery.Append(",base_id")
			sqlQuery.Append(",create_date")
			sqlQuery.Append(",create_user_id")
			sqlQuery.Append(",update_date")
			sqlQuery.Append(",update_user_id")
			sqlQuery.Append(",data_state")
			sqlQuery.Append(")")
			' Each value goes through ToSqlValue, which turns the property into SQL literal text
			' according to its type; the comma is put in front, so the first value has none.
			sqlQuery.Append(" VALUES (")
			sqlQuery.Append(Utility.ToSqlValue(biz.YJcode))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Nenrei_saisho))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Nenrei_saidai))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Nichirei_saisho))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Nichirei_saidai))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Taiju_keisu))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Taihyomenseki_keisu))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Taihyomenseki_tani))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyoryo_kubun))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyokaisu_kagen))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyokaisu_jogen))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyokeiro_daibunrui_code))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyokeiro))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotani))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyosaishoyoryo))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotujoyoryo_saisho))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotujoyoryo_saidai))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyosaidaiyoryo))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotani_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyosaishoyoryo_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotujoyoryo_saisho_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyotujoyoryo_saidai_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Toyosaidaiyoryo_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Mujokentoyoryo_jogen_kubun))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Mujokentoyoryo_jogen))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Mujokentoyoryo_jogen_sz))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Mujokentoyoryo_tani_kubun))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sqlQuery.Append(")")

			' Audit fields such as create_date and data_state are written exactly as the caller
			' set them; nothing in this method fills them in.
			DataHandler.Insert(sqlQuery.ToString())
		End Sub


#End Region


#Region " UPDATE METHODS "


		''' <summary>
		''' True marks this as the default update method for data-source controls.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Yohoyoryo_stage2)
			' Same validation gate as Insert: an invalid object throws before any SQL is built.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sqlQuery As New StringBuilder

			' Every column is overwritten, including create_date and create_user_id, so the object
			' passed in must carry the values loaded from the row; otherwise the stored creation
			' data is replaced by whatever the object holds.
			sqlQuery.Append("UPDATE yohoyoryo_stage2 SET ")
			' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so
			' it only affects how the statement looks in logs.
			sqlQuery.AppendLine(String.Format("YJcode = {0}", Utility.ToSqlValue(biz.YJcode)))
			sqlQuery.AppendLine(String.Format(", nenrei_saisho = {0}", Utility.ToSqlValue(biz.Nenrei_saisho)))
			sqlQuery.AppendLine(String.Format(", nenrei_saidai = {0}", Utility.ToSqlValue(biz.Nenrei_saidai)))
			sqlQuery.AppendLine(String.Format(", nichirei_saisho = {0}", Utility.ToSqlValue(biz.Nichirei_saisho)))
			sqlQuery.AppendLine(String.Format(", nichirei_saidai = {0}", Utility.ToSqlValue(biz.Nichirei_saidai)))
			sqlQuery.AppendLine(String.Format(", taiju_keisu = {0}", Utility.ToSqlValue(biz.Taiju_keisu)))
			sqlQuery.AppendLine(String.Format(", taihyomenseki_keisu = {0}", Utility.ToSqlValue(biz.Taihyomenseki_keisu)))
			sqlQuery.AppendLine(String.Format(", taihyomenseki_tani = {0}", Utility.ToSqlValue(biz.Taihyomenseki_tani)))
			sqlQuery.AppendLine(String.Format(", toyoryo_kubun = {0}", Utility.ToSqlValue(biz.Toyoryo_kubun)))
			sqlQuery.AppendLine(String.Format(", toyokaisu_kagen = {0}", Utility.ToSqlValue(biz.Toyokaisu_kagen)))
			sqlQuery.AppendLine(String.Format(", toyokaisu_jogen = {0}", Utility.ToSqlValue(biz.Toyokaisu_jogen)))
			sqlQuery.AppendLine(String.Format(", toyokeiro_daibunrui_code = {0}", Utility.ToSqlValue(biz.Toyokeiro_daibunrui_code)))
			sqlQuery.AppendLine(String.Format(", toyokeiro = {0}", Utility.ToSqlValue(biz.Toyokeiro)))
			sqlQuery.AppendLine(String.Format(", toyotani = {0}", Utility.ToSqlValue(biz.Toyotani)))
			sqlQuery.AppendLine(String.Format(", toyosaishoyoryo = {0}", Utility.ToSqlValue(biz.Toyosaishoyoryo)))
			sqlQuery.AppendLine(String.Format(", toyotujoyoryo_saisho = {0}", Utility.ToSqlValue(biz.Toyotujoyoryo_saisho)))
			sqlQuery.AppendLine(String.Format(", toyotujoyoryo_saidai = {0}", Utility.ToSqlValue(biz.Toyotujoyoryo_saidai)))
			sqlQuery.AppendLine(String.Format(", toyosaidaiyoryo = {0}", Utility.ToSqlValue(biz.Toyosaidaiyoryo)))
			sqlQuery.AppendLine(String.Format(", toyotani_sz = {0}", Utility.ToSqlValue(biz.Toyotani_sz)))
			sqlQuery.AppendLine(String.Format(", toyosaishoyoryo_sz = {0}", Utility.ToSqlValue(biz.Toyosaishoyoryo_sz)))
			sqlQuery.AppendLine(String.Format(", toyotujoyoryo_saisho_sz = {0}", Utility.ToSqlValue(biz.Toyotujoyoryo_saisho_sz)))
			sqlQuery.AppendLine(String.Format(", toyotujoyoryo_saidai_sz = {0}", Utility.ToSqlValue(biz.Toyotujoyoryo_saidai_sz)))
			sqlQuery.AppendLine(String.Format(", toyosaidaiyoryo_sz = {0}", Utility.ToSqlValue(biz.Toyosaidaiyoryo_sz)))
			sqlQuery.AppendLine(String.Format(", mujokentoyoryo_jogen_kubun = {0}", Utility.ToSqlValue(biz.Mujokentoyoryo_jogen_kubun)))
			sqlQuery.AppendLine(String.Format(", mujokentoyoryo_jogen = {0}", Utility.ToSqlValue(biz.Mujokentoyoryo_jogen)))
			sqlQuery.AppendLine(String.Format(", mujokentoyoryo_jogen_sz = {0}", Utility.ToSqlValue(biz.Mujokentoyoryo_jogen_sz)))
			sqlQuery.AppendLine(String.Format(", mujokentoyoryo_tani_kubun = {0}", Utility.ToSqlValue(biz.Mujokentoyoryo_tani_kubun)))
			sqlQuery.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sqlQuery.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlQuery.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlQuery.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlQuery.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlQuery.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' Rows are matched on YJcode alone, so YJcode cannot be changed through this method;
			' the SET YJcode above writes back the same value. Every row sharing that YJcode gets
			' the same new values.
			sqlQuery.AppendLine(String.Format(" WHERE YJcode = {0}", Utility.ToSqlValue(biz.YJcode)))

			DataHandler.Update(sqlQuery.ToString())
		End Sub

#End Region


#Region " DELETE METHODS "


		''' <summary>
		''' True marks this as the default delete method for data-source controls, even though it
		''' takes no argument identifying a record.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete()
			Dim sqlQuery As New StringBuilder

			' No WHERE clause, so every row in the table is physically removed, whatever its
			' data_state; the soft-delete filter used by GetAll plays no part here.
			sqlQuery.Append("DELETE FROM yohoyoryo_stage2")

			DataHandler.Delete(sqlQuery.ToString())
		End Sub


		''' <summary>
		''' Removes rows physically instead of setting data_state to Deleted, so removed rows no
		''' longer appear even to callers that pass an empty filter to GetByWhere.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sqlQuery As New StringBuilder

			sqlQuery.Append("DELETE FROM yohoyoryo_stage2")
			' Unlike the select and count methods, there is no empty check here, so WHERE is
			' always written and whereSQL must be a non-empty, complete condition.
			sqlQuery.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sqlQuery.ToString())
		End Sub


#End Region


#Region " AGGREGATE METHODS "

		''' <summary>
		''' Counts the same set of rows GetAll would return, since it uses the same data_state
		''' filter.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sqlQuery As New StringBuilder

			' The trailing space after the table name plus the leading space of " WHERE " gives
			' two spaces, which SQL ignores. Example: "data_state = 1" becomes SELECT COUNT(*)
			' FROM yohoyoryo_stage2  WHERE data_state = 1.
			sqlQuery.Append("SELECT COUNT(*) FROM yohoyoryo_stage2 ")
			If (whereSQL.Length > 0) Then
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If

			' The single value returned by GetScalar becomes the method's Integer result; an empty
			' string for whereSQL counts all rows, including soft-deleted ones.
			Return DataHandler.GetScalar(sqlQuery.ToString())
		End Function

#End Region

	End Class


End Namespace
