Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports FENDAZA.Common
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
	''' <summary>
	''' Shared methods that read and write the hosp table by building SQL text, formatting each
	''' value with ToSqlValue and passing the finished statement to DataHandler. Read methods map
	''' every result row either to a Hosp object or to a typed HospRow. A record is identified by
	''' group_no, master_code and start_date together. Reads that use the default filter skip rows
	''' whose data_state equals Enums.DataState.Deleted, while Delete removes rows physically.
	''' </summary>
	Public NotInheritable Class HospManager
#Region " Constructors "

		''' <summary>
		''' Every member is Shared, so an instance carries no state and is never needed to call this
		''' class.
		''' </summary>
		Public Sub New()
		End Sub

#End Region

#Region " Select method "

		''' <summary>
		''' Retrieves a single row by its primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(ByVal group_no As String, ByVal master_code As String, ByVal start_date As Date) As Hosp

			' The WHERE clause matches all three key columns and also excludes Deleted rows. A row
			' marked Deleted therefore yields Nothing here even though it still exists in the
			' table.
			Dim sql As New StringBuilder

			sql.Append("SELECT * FROM hosp WHERE ")
			sql.Append(String.Format("group_no = {0}", ToSqlValue(group_no)))
			sql.Append(String.Format(" AND master_code = {0}", ToSqlValue(master_code)))
			sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(start_date)))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			' Nothing signals no match. Only the first returned row is mapped, since the three key
			' columns together are expected to pick out a single row.
			If dt.Rows.Count = 0 Then Return Nothing

			Dim row As DataRow = dt.Rows(0)
			Dim biz As New Hosp

			' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A new
			' column must be added to all three, and to the column lists in Insert and Update.
			biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
			biz.Group_no = Utility.NullToString(row("Group_no"))
			biz.Master_code = Utility.NullToString(row("Master_code"))
			biz.Master_name = Utility.NullToString(row("Master_name"))
			biz.Addition = Utility.NullToZero(row("Addition"))
			biz.Other1 = Utility.NullToString(row("Other1"))
			biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
			biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
			biz.Start_date = Utility.NullToDate(row("Start_date"))
			biz.End_date = Utility.NullToDate(row("End_date"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))

			Return biz

		End Function

		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Hosp)

			' Passes only the condition to GetByWhere, which adds "SELECT * FROM hosp WHERE " in
			' front of it.
			Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

		End Function
		''' <summary>
		''' Retrieves a list of Hosps by setting a mandatory where clause.
		''' </summary>
		''' <param name="whereSQL">The where clause of this query SQL.</param>
		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Hosp)

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM hosp")

			' An empty whereSQL skips the WHERE keyword and returns every row, Deleted ones
			' included. whereSQL must not be Nothing, because its Length is read directly.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim list As New List(Of Hosp)

			' The query has no ORDER BY, so list order is whatever order DataHandler returns the
			' rows in.
			For Each row As DataRow In dt.Rows
				Dim biz As New Hosp
				biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
				biz.Group_no = Utility.NullToString(row("Group_no"))
				biz.Master_code = Utility.NullToString(row("Master_code"))
				biz.Master_name = Utility.NullToString(row("Master_name"))
				biz.Addition = Utility.NullToZero(row("Addition"))
				biz.Other1 = Utility.NullToString(row("Other1"))
				biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
				biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
				biz.Start_date = Utility.NullToDate(row("Start_date"))
				biz.End_date = Utility.NullToDate(row("End_date"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = Utility.NullToZero(row("Data_state"))

				list.Add(biz)
			Next

			Return list

		End Function

        <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As HospTable

            ' Uses the same Deleted filter as GetAll but returns a typed HospTable instead of a
            ' List.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
		''' Retrieves a Typed Table of Hosps by setting a mandatory Where clause.
		''' </summary>
		''' <param name="whereSQL">The where clause of this query SQL.</param>
		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.HospTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM hosp")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			' Each row is created with NewHospRow, filled, and then attached with AddHospRow. The
			' returned table holds copies of the values and has no link back to the database.
			Dim table As New Schema.HospTable

			For Each row As DataRow In dt.Rows
				Dim newRow As HospRow = table.NewHospRow
				newRow.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
				newRow.Group_no = Utility.NullToString(row("Group_no"))
				newRow.Master_code = Utility.NullToString(row("Master_code"))
				newRow.Master_name = Utility.NullToString(row("Master_name"))
				newRow.Addition = Utility.NullToZero(row("Addition"))
				newRow.Other1 = Utility.NullToString(row("Other1"))
				newRow.Henkou_date = Utility.NullToString(row("Henkou_date"))
				newRow.Haishi_date = Utility.NullToString(row("Haishi_date"))
				newRow.Start_date = Utility.NullToDate(row("Start_date"))
				newRow.End_date = Utility.NullToDate(row("End_date"))
				newRow.Create_date = Utility.NullToDate(row("Create_date"))
				newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				newRow.Update_date = Utility.NullToDate(row("Update_date"))
				newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				newRow.Data_state = Utility.NullToZero(row("Data_state"))
				table.AddHospRow(newRow)
			Next

			Return table

		End Function

#End Region

#Region " Insert method "

		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Hosp)

			' Validation runs before any SQL is built, so nothing reaches the database when a rule
			' is broken. The broken-rules text becomes the exception message.
			If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			Dim sql As New StringBuilder
			' The column list and the VALUES list must stay in the same order. Both hold fifteen
			' entries, from henkou_kbn through data_state.
			sql.Append("INSERT INTO hosp (")
			sql.Append("henkou_kbn")
			sql.Append(",group_no")
			sql.Append(",master_code")
			sql.Append(",master_name")
			sql.Append(",addition")
			sql.Append(",other1")
			sql.Append(",henkou_date")
			sql.Append(",haishi_date")
			sql.Append(",start_date")
			sql.Append(",end_date")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' Only the first value is appended without a leading comma; each of the other fourteen
			' is prefixed with ", " so the list stays well formed.
			sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
			sql.Append(", " & Utility.ToSqlValue(biz.Group_no))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_name))
			sql.Append(", " & Utility.ToSqlValue(biz.Addition))
			sql.Append(", " & Utility.ToSqlValue(biz.Other1))
			sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " & Utility.ToSqlValue(biz.End_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())

		End Sub

#End Region

#Region " Update method "

		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Hosp)

			' The same validation gate as Insert applies, so an invalid object never produces an
			' UPDATE.
			If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			Dim sql As New StringBuilder

			' SET covers every column except group_no, master_code and start_date, which appear
			' only in the WHERE clause. Update therefore can never change a key; moving a record
			' to another start_date takes a Delete followed by an Insert. AppendLine adds line
			' breaks between assignments, which SQL reads as whitespace.
			sql.Append("UPDATE hosp SET ")
			sql.AppendLine(String.Format("henkou_kbn = {0}", ToSqlValue(biz.Henkou_kbn)))
			sql.AppendLine(String.Format(", master_name = {0}", ToSqlValue(biz.Master_name)))
			sql.AppendLine(String.Format(", addition = {0}", ToSqlValue(biz.Addition)))
			sql.AppendLine(String.Format(", other1 = {0}", ToSqlValue(biz.Other1)))
			sql.AppendLine(String.Format(", henkou_date = {0}", ToSqlValue(biz.Henkou_date)))
			sql.AppendLine(String.Format(", haishi_date = {0}", ToSqlValue(biz.Haishi_date)))
			sql.AppendLine(String.Format(", end_date = {0}", ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The WHERE clause has no data_state condition, so Update also reaches a row already
            ' marked Deleted. It can change that row's data_state from the value in biz.
            sql.Append(String.Format(" WHERE group_no = {0}", ToSqlValue(biz.Group_no)))
            sql.Append(String.Format(" AND master_code = {0}", ToSqlValue(biz.Master_code)))
            sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(biz.Start_date)))

			DataHandler.Update(sql.ToString())

		End Sub

#End Region

#Region " Delete methods "

		''' <summary>
		''' Deletes a row from the table by a composite primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal group_no As String, ByVal master_code As String, ByVal start_date As Date)
			' Removes the row outright, whatever its data_state, unlike the read methods, which
			' only hide Deleted rows.
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM hosp WHERE ")
			sql.Append(String.Format("group_no = {0}", ToSqlValue(group_no)))
            sql.Append(String.Format(" AND master_code = {0}", ToSqlValue(master_code)))
            sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(start_date)))
            DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes one or more rows from the table by setting a mandatory Where clause.
		''' </summary>
		''' <param name="whereSQL">The where clause of this delete SQL.</param>
		<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM hosp")
			' " WHERE " is always appended, with no length check as in GetByWhere, so whereSQL
			' must be a non-empty condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString())
        End Sub

#End Region

#Region " Count method "

		Public Shared Function CountAll() As Integer
            ' Counts with the same Deleted filter as GetAll and GetTable, so the three agree on
            ' which rows exist.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sqlCount As New StringBuilder
			' The count is the number of rows in the returned DataTable, since full rows are
			' selected and dt.Rows.Count is returned. An empty whereSQL counts every row, Deleted
			' ones included.
			sqlCount.Append("SELECT * FROM hosp ")
			If whereSQL.Length > 0 Then
				sqlCount.Append(" WHERE ")
				sqlCount.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sqlCount.ToString())
			Return dt.Rows.Count
        End Function

#End Region

#Region " Other Select method "

        ''' <summary>
        ''' Retrieves a single row by code and date period.
        ''' </summary>
        ''' <param name="reference_date">Key date.</param>
        <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByValidCode(ByVal group_no As String, ByVal code As String, ByVal reference_date As Date) As Hosp
            ' Builds only a condition with no SELECT, because GetByWhere supplies "SELECT * FROM
            ' hosp WHERE ". Both bounds are inclusive: a row whose start_date or end_date equals
            ' reference_date still matches.
            Dim sql As New StringBuilder

            sql.Append(String.Format("group_no = {0}", ToSqlValue(group_no)))
            sql.Append(String.Format(" AND master_code = {0}", ToSqlValue(code)))
            sql.Append(String.Format(" AND start_date <= {0}", ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND end_date >= {0}", ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))

            Dim listBiz As List(Of Hosp) = GetByWhere(sql.ToString())
            ' When several validity periods for the same code cover reference_date, the first
            ' returned row wins. With no ORDER BY, the query does not fix which one that is.
            ' Nothing means no period covers the date.
            If listBiz.Count > 0 Then
                Return listBiz(0)
            Else
                Return Nothing
            End If
        End Function
#End Region


	End Class
End Namespace
