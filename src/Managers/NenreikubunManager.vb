Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers

	''' <summary>
	''' Class that can manage Nenreikubun, this is the default manager class.
	''' </summary>
    Public NotInheritable Class NenreikubunManager

		''' <summary>
		''' Every member below is Shared, so an instance carries no state and callers use the class
		''' name directly.
		''' </summary>
		Public Sub New(): End Sub

		''' <summary>
		''' Return all Nenreikubuns
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Nenreikubun)
			' Rows whose data_state equals the Deleted state are left out, so GetAll returns every
			' other row. Under standard SQL comparison, a row with a NULL data_state also fails
			' this test and is excluded. GetTable and CountAll build the same filter text, so the
			' three stay in step only if they are changed together.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Return Nenreikubuns according to the given sql where string.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Nenreikubun)
            ' The WHERE text is appended as given, so the caller supplies a complete SQL condition
            ' with values already formatted, for example through Utility.ToSqlValue as GetAll
            ' does. An empty string returns every row, including deleted ones. Nothing fails at
            ' the Length check.
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM nenreikubun")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim bizs As List(Of Nenreikubun) = New List(Of Nenreikubun)()
            ' Each row becomes a new object, in the order the query returns rows; with no ORDER
            ' BY, that order is left to the database. An empty result gives an empty list.
            For Each row As DataRow In dt.Rows
                Dim biz As Nenreikubun = New Nenreikubun()

				' Columns are read by name from SELECT *, so a name the result lacks makes the
				' DataRow indexer throw ArgumentException. Text fields go through NullToString,
				' ids and state through NullToZero, and dates through NullToDate, rather than a
				' direct cast.
				biz.Nenrei_kubun_code = Utility.NullToString(row("Nenrei_kubun_code"))
				biz.Nenrei_kubun_mei = Utility.NullToString(row("Nenrei_kubun_mei"))
				biz.Nenrei_kubun_nenrei_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saisho"))
				biz.Nenrei_kubun_nenrei_kansan_saidai = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saidai"))
				biz.Nenrei_kubun_nissu_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nissu_kansan_saisho"))
				biz.Nenrei_kubun_nissu_kansa_saidai = Utility.NullToString(row("Nenrei_kubun_nissu_kansa_saidai"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = Utility.NullToZero(row("Data_state"))

                bizs.Add(biz)
            Next

            Return bizs
        End Function

		''' <summary>
		''' Return all Nenreikubuns as a schema table.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.NenreikubunTable
			' This uses the same deleted-state filter as GetAll, so for the same data the table
			' and the list hold the same rows.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Return Nenreikubuns according to the given sql where string.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Schema.NenreikubunTable
            ' Query building and the WHERE rules match GetByWhere; only the result container
            ' differs.
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM nenreikubun")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim schemaTable As Schema.NenreikubunTable = New Schema.NenreikubunTable()
            For Each row As DataRow In dt.Rows
                ' NewNenreikubunRow gives a row with the table's columns that is not yet part of
                ' the table. It joins the table only at AddNenreikubunRow below, after every field
                ' is set.
                Dim schemaRow As Schema.NenreikubunRow = schemaTable.NewNenreikubunRow()

				schemaRow.Nenrei_kubun_code = Utility.NullToString(row("Nenrei_kubun_code"))
				schemaRow.Nenrei_kubun_mei = Utility.NullToString(row("Nenrei_kubun_mei"))
				schemaRow.Nenrei_kubun_nenrei_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saisho"))
				schemaRow.Nenrei_kubun_nenrei_kansan_saidai = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saidai"))
				schemaRow.Nenrei_kubun_nissu_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nissu_kansan_saisho"))
				schemaRow.Nenrei_kubun_nissu_kansa_saidai = Utility.NullToString(row("Nenrei_kubun_nissu_kansa_saidai"))
				schemaRow.Base_id = Utility.NullToZero(row("Base_id"))
				schemaRow.Create_date = Utility.NullToDate(row("Create_date"))
				schemaRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				schemaRow.Update_date = Utility.NullToDate(row("Update_date"))
				schemaRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				schemaRow.Data_state = Utility.NullToZero(row("Data_state"))

                schemaTable.AddNenreikubunRow(schemaRow)
            Next

            Return schemaTable
        End Function

		''' <summary>
		''' Insert a new Nenreikubun to the persistent storage.
		''' </summary>
		''' <param name="biz">Nenreikubun Busines Object.</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Nenreikubun)
			' Validation runs before any SQL is built. An object that breaks its rules throws
			' InvalidBusinessObjectException carrying the broken-rules text, and nothing reaches
			' DataHandler.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As StringBuilder = New StringBuilder()

			' The column list and the VALUES list are paired by position, so adding or moving a
			' column here needs the same change in the values below.
			sql.Append("INSERT INTO nenreikubun (")
			sql.Append("nenrei_kubun_code")
			sql.Append(",nenrei_kubun_mei")
			sql.Append(",nenrei_kubun_nenrei_kansan_saisho")
			sql.Append(",nenrei_kubun_nenrei_kansan_saidai")
			sql.Append(",nenrei_kubun_nissu_kansan_saisho")
			sql.Append(",nenrei_kubun_nissu_kansa_saidai")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")

			' Each value passes through ToSqlValue to become literal SQL text. The create and
			' update fields are written exactly as they stand on biz, so the caller fills them in
			' before calling.
			sql.Append(Utility.ToSqlValue(biz.Nenrei_kubun_code))
			sql.Append(", " + Utility.ToSqlValue(biz.Nenrei_kubun_mei))
			sql.Append(", " + Utility.ToSqlValue(biz.Nenrei_kubun_nenrei_kansan_saisho))
			sql.Append(", " + Utility.ToSqlValue(biz.Nenrei_kubun_nenrei_kansan_saidai))
			sql.Append(", " + Utility.ToSqlValue(biz.Nenrei_kubun_nissu_kansan_saisho))
			sql.Append(", " + Utility.ToSqlValue(biz.Nenrei_kubun_nissu_kansa_saidai))
			sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Data_state))

			sql.Append(")")

			DataHandler.Insert(sql.ToString())
		End Sub

		''' <summary>
		''' Update an Nenreikubun in the persistent storage.
		''' </summary>
		''' <param name="biz">Nenreikubun Busines Object.</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Nenreikubun)
			' Validation matches Insert: an invalid object throws before any SQL is built.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As StringBuilder = New StringBuilder()

			sql.Append("UPDATE nenreikubun SET ")
			' Every column is rewritten, including create_date and create_user_id, so biz must
			' still hold the original creation values or they are replaced. AppendLine puts each
			' assignment on its own line, which SQL reads as whitespace.
			sql.AppendLine(String.Format("nenrei_kubun_code = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_code)))
			sql.AppendLine(String.Format(", nenrei_kubun_mei = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_mei)))
			sql.AppendLine(String.Format(", nenrei_kubun_nenrei_kansan_saisho = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_nenrei_kansan_saisho)))
			sql.AppendLine(String.Format(", nenrei_kubun_nenrei_kansan_saidai = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_nenrei_kansan_saidai)))
			sql.AppendLine(String.Format(", nenrei_kubun_nissu_kansan_saisho = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_nissu_kansan_saisho)))
			sql.AppendLine(String.Format(", nenrei_kubun_nissu_kansa_saidai = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_nissu_kansa_saidai)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The row is matched by the code currently on biz, the same value assigned in SET
			' above, so the code serves as the key. If no row holds that code, this statement
			' changes nothing.
			sql.AppendLine(String.Format(" WHERE nenrei_kubun_code = {0}", Utility.ToSqlValue(biz.Nenrei_kubun_code)))

			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Delete Nenreikubuns.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete()
			Dim sql As StringBuilder = New StringBuilder()
			' With no WHERE clause, this removes every row in the table, whatever its data_state,
			' instead of marking rows as deleted.
			sql.Append("DELETE FROM nenreikubun")

            DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Delete Nenreikubuns according to the given sql where string.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("DELETE FROM nenreikubun")

            ' Unlike the select and count methods, WHERE is appended whatever whereSQL holds, so
            ' the caller must pass a full condition. The rows are physically removed, not given
            ' the Deleted state.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

		''' <summary>
		''' Count of all Nenreikubuns.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' This uses the same deleted-state filter as GetAll, so CountAll equals GetAll().Count
			' when the data does not change between the calls.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Count of Nenreikubuns according to the given sql where string.
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM nenreikubun ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) yields a single value, which CInt converts to an Integer. With an empty
			' whereSQL, the count includes deleted rows.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

	End Class
End Namespace
