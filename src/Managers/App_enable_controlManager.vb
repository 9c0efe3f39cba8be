Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' Maps rows of the app_enable_control table to business objects or typed schema rows, and
	''' turns business objects back into SQL text that DataHandler runs. Most reads go through
	''' GetByWhere or GetTableByWhere, and GetAll, GetTable and CountAll pass them a filter that
	''' hides rows whose data_state is Deleted; GetByPrimaryKey applies the same filter in its own
	''' query. Insert and Update validate the object first and throw InvalidBusinessObjectException
	''' with the broken rules before any SQL is built. Insert writes the id the caller puts on the
	''' object, which GetNewID can draw from the table's sequence. Delete and DeleteByWhere remove
	''' rows physically, while LogicalDeleteByFixed only marks rows as Deleted.
	''' </summary>
	Public NotInheritable Class App_enable_controlManager
		''' <summary>
		''' Returns Nothing when no row matches, and also when the row exists but is logically
		''' deleted; if several rows matched, only the first would be read.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal app_enable_control_id As Integer) As FENDAZA.Business.App_enable_control
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM app_enable_control WHERE ")
			sql.Append(String.Format("app_enable_control_id = {0}", FENDAZA.Common.Utility.ToSqlValue(app_enable_control_id)))
			sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			If table.Rows.Count = 0 Then
				Return Nothing
			End If
			Dim row As DataRow = table.Rows(0)
			Dim bizApp_enable_control As New FENDAZA.Business.App_enable_control
			' Each column is converted by a Utility helper before assignment, and NULL handling
			' happens there. The same eleven-field mapping is repeated in GetByWhere and
			' GetTableByWhere, so a new column must be added in all three places as well as in
			' Insert and Update.
			bizApp_enable_control.App_enable_control_id = Utility.NullToZero(row("App_enable_control_id"))
			bizApp_enable_control.App_enable_control_flag = Utility.NullToBool(row("App_enable_control_flag"))
			bizApp_enable_control.App_category_kbn = Utility.NullToZero(row("App_category_kbn"))
			bizApp_enable_control.App_kbn = Utility.NullToZero(row("App_kbn"))
			bizApp_enable_control.Enable_flag = Utility.NullToBool(row("Enable_flag"))
			bizApp_enable_control.Base_id = Utility.NullToZero(row("Base_id"))
			bizApp_enable_control.Create_date = Utility.NullToDate(row("Create_date"))
			bizApp_enable_control.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			bizApp_enable_control.Update_date = Utility.NullToDate(row("Update_date"))
			bizApp_enable_control.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			bizApp_enable_control.Data_state = Utility.NullToZero(row("Data_state"))
			Return bizApp_enable_control
		End Function

		''' <summary>
		''' Builds only the Deleted filter, as a bare condition without the WHERE keyword, and
		''' passes it to GetByWhere.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.App_enable_control)
			Dim whereSQL As String = String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted))

			Return GetByWhere(whereSQL)
		End Function

		''' <summary>
		''' whereSQL is placed verbatim after WHERE, so it must be a complete SQL condition. This
		''' method adds no data_state filter, so an empty string returns every row, logically
		''' deleted ones included. When nothing matches, it returns an empty list rather than
		''' Nothing.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.App_enable_control)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM app_enable_control")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim app_enable_controlList As New List(Of FENDAZA.Business.App_enable_control)
			For Each row As DataRow In table.Rows
				Dim bizApp_enable_control As New FENDAZA.Business.App_enable_control
				bizApp_enable_control.App_enable_control_id = Utility.NullToZero(row("App_enable_control_id"))
				bizApp_enable_control.App_enable_control_flag = Utility.NullToBool(row("App_enable_control_flag"))
				bizApp_enable_control.App_category_kbn = Utility.NullToZero(row("App_category_kbn"))
				bizApp_enable_control.App_kbn = Utility.NullToZero(row("App_kbn"))
				bizApp_enable_control.Enable_flag = Utility.NullToBool(row("Enable_flag"))
				bizApp_enable_control.Base_id = Utility.NullToZero(row("Base_id"))
				bizApp_enable_control.Create_date = Utility.NullToDate(row("Create_date"))
				bizApp_enable_control.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				bizApp_enable_control.Update_date = Utility.NullToDate(row("Update_date"))
				bizApp_enable_control.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				bizApp_enable_control.Data_state = Utility.NullToZero(row("Data_state"))
				app_enable_controlList.Add(bizApp_enable_control)
			Next
			Return app_enable_controlList
		End Function

		''' <summary>
		''' Uses the same Deleted filter as GetAll, but the rows come back in the typed schema table
		''' instead of a list.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As App_enable_controlTable
			Dim whereSQL As String = String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted))

			Return GetTableByWhere(whereSQL)
		End Function

		''' <summary>
		''' Takes whereSQL the same way as GetByWhere, with the same empty-string behaviour.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As App_enable_controlTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM app_enable_control")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim schemaApp_enable_control As New App_enable_controlTable
			For Each row As DataRow In table.Rows
				' A row made by NewApp_enable_controlRow gets the table's columns but is not part
				' of the table until AddApp_enable_controlRow is called below.
				Dim rowApp_enable_control As App_enable_controlRow = schemaApp_enable_control.NewApp_enable_controlRow()
				rowApp_enable_control.App_enable_control_id = Utility.NullToZero(row("App_enable_control_id"))
				rowApp_enable_control.App_enable_control_flag = Utility.NullToBool(row("App_enable_control_flag"))
				rowApp_enable_control.App_category_kbn = Utility.NullToZero(row("App_category_kbn"))
				rowApp_enable_control.App_kbn = Utility.NullToZero(row("App_kbn"))
				rowApp_enable_control.Enable_flag = Utility.NullToBool(row("Enable_flag"))
				rowApp_enable_control.Base_id = Utility.NullToZero(row("Base_id"))
				rowApp_enable_control.Create_date = Utility.NullToDate(row("Create_date"))
				rowApp_enable_control.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				rowApp_enable_control.Update_date = Utility.NullToDate(row("Update_date"))
				rowApp_enable_control.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				rowApp_enable_control.Data_state = Utility.NullToZero(row("Data_state"))
				schemaApp_enable_control.AddApp_enable_controlRow(rowApp_enable_control)
			Next
			Return schemaApp_enable_control
		End Function

		''' <summary>
		''' The column list and the VALUES list are matched by position, so both must keep the same
		''' order; for example, data_state is eleventh in each.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.App_enable_control)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sql As New StringBuilder
			sql.Append("INSERT INTO app_enable_control (")
			sql.Append("app_enable_control_id")
			sql.Append(",app_enable_control_flag")
			sql.Append(",app_category_kbn")
			sql.Append(",app_kbn")
			sql.Append(",enable_flag")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' The insert does not generate the id; it writes whatever the object carries, which
			' GetNewID can supply.
			sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.App_enable_control_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.App_enable_control_flag))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.App_category_kbn))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.App_kbn))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Enable_flag))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())
		End Sub

		''' <summary>
		''' Every column is overwritten from the object, create_date and create_user_id included, so
		''' the object must still hold the original creation values. Rows are matched only by id and
		''' data_state is not checked, so a logically deleted row can be updated, and setting
		''' Data_state brings it back.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.App_enable_control)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sql As New StringBuilder
			sql.Append("UPDATE app_enable_control SET ")
			' AppendLine puts line breaks between the assignments, which SQL treats as whitespace;
			' each later assignment starts with its own comma.
			sql.AppendLine(String.Format("app_enable_control_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.App_enable_control_flag)))
			sql.AppendLine(String.Format(", app_category_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.App_category_kbn)))
			sql.AppendLine(String.Format(", app_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.App_kbn)))
			sql.AppendLine(String.Format(", enable_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Enable_flag)))
			sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
			sql.Append(String.Format(" WHERE app_enable_control_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.App_enable_control_id)))

			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Removes the row whatever its data_state is, unlike LogicalDeleteByFixed, which only
		''' flags rows.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal app_enable_control_id As Integer)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM app_enable_control WHERE ")
			sql.Append(String.Format("app_enable_control_id = {0}", FENDAZA.Common.Utility.ToSqlValue(app_enable_control_id)))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Unlike the read methods, this always appends WHERE, so an empty whereSQL leaves a
		''' statement with no condition after WHERE, which the database rejects as a syntax error
		''' instead of deleting everything.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM app_enable_control")
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Uses the same filter as GetAll, so the two agree unless the table changes between the
		''' calls.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Dim whereSQL As String = String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted))
			Return CountByWhere(whereSQL)
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder
			' The trailing space here and the leading space of " WHERE " give a double space,
			' which SQL ignores.
			sql.Append("SELECT COUNT(*) FROM app_enable_control ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) returns 0, not NULL, for an empty match, so CInt gets a number; with an
			' empty whereSQL, deleted rows are counted too.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' Each call advances the table's id sequence through NEXTVAL, so an id that is drawn but
		''' never inserted is skipped, not reused.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT NEXTVAL('app_enable_control_app_enable_control_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' Marks every row in the Fixed state as Deleted in a single statement and stamps the given
		''' update date and user. Rows in other states are not touched, and afterwards GetAll,
		''' GetTable and CountAll no longer see the marked rows. A second call changes only rows
		''' that reached Fixed since the first call.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub LogicalDeleteByFixed(ByVal update_date As Date, ByVal update_user_id As Integer)
			Dim sql As New StringBuilder
			sql.Append("UPDATE app_enable_control SET ")
			sql.AppendLine(String.Format("update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(String.Format(" WHERE data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Fixed)))

			DataHandler.Update(sql.ToString())
		End Sub

	End Class

End Namespace
