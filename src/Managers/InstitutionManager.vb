Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Provides management methods for the institution.
    ''' </summary>
    Public NotInheritable Class InstitutionManager
    
        Public Sub New()
        End Sub

		''' <summary>
		''' Marked as a non-default Select method for data-source designers. It looks up one
		''' institution by id, skipping rows whose data_state equals the Deleted value.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByPrimaryKey(ByVal institution_id As Integer) As FENDAZA.Business.Institution

			Dim biz As FENDAZA.Business.Institution
			Dim dt As DataTable
			Dim dr As DataRow
			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("SELECT * FROM institution WHERE ")
			sql.Append(string.Format("institution_id = {0}", Utility.ToSqlValue(institution_id)))
			' The deleted filter is part of the key lookup, so an id whose row is marked Deleted
			' is treated the same as an id that does not exist.
			sql.Append(string.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

			dt = DataHandler.GetDataTable(sql.ToString())
			' Callers get Nothing both for an unknown id and for a deleted row, so they must check
			' the result before using it.
			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				' institution_id is used as the key, so only the first row is read; any further
				' rows would be ignored.
				dr = dt.Rows(0)
				biz = new FENDAZA.Business.Institution()
				' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere,
				' and the column list also appears in Insert and Update. Adding or renaming a
				' column means changing all five places the same way.
				biz.Institution_id = Utility.NullToZero(dr("Institution_id"))
				biz.Institution_name = Utility.NullToString(dr("Institution_name"))
				biz.Zipcode = Utility.NullToString(dr("Zipcode"))
				biz.Address1 = Utility.NullToString(dr("Address1"))
				biz.Address2 = Utility.NullToString(dr("Address2"))
				biz.Phone = Utility.NullToString(dr("Phone"))
				biz.Doctor = Utility.NullToString(dr("Doctor"))
				biz.Seq = Utility.NullToZero(dr("Seq"))
				biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
				biz.Services = Utility.NullToString(dr("Services"))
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
		''' Returns institutions as business objects. The caller's text is used as the WHERE clause
		''' exactly as given, so it adds no deleted-row filter of its own.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Institution)

			Dim sql As StringBuilder = new StringBuilder()

			sql.Append("SELECT * FROM institution")
			' An empty whereSQL leaves out the WHERE keyword and returns every row, deleted ones
			' included. A Nothing argument throws on .Length. Because the text follows WHERE as
			' written, it can end with an ORDER BY, as GetAll and GetValidAll do.
			If whereSQL.Length > 0 Then
			    	sql.Append(" WHERE ")
					sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim bizList As System.Collections.Generic.List(Of FENDAZA.Business.Institution) = New System.Collections.Generic.List(Of FENDAZA.Business.Institution)()

			' Each row becomes a new Institution object, in the order the query returns them. No
			' rows gives an empty list, not Nothing.
			For Each dr As DataRow In dt.Rows
				Dim t As FENDAZA.Business.Institution = new FENDAZA.Business.Institution()

				t.Institution_id = Utility.NullToZero(dr("Institution_id"))
				t.Institution_name = Utility.NullToString(dr("Institution_name"))
				t.Zipcode = Utility.NullToString(dr("Zipcode"))
				t.Address1 = Utility.NullToString(dr("Address1"))
				t.Address2 = Utility.NullToString(dr("Address2"))
				t.Phone = Utility.NullToString(dr("Phone"))
				t.Doctor = Utility.NullToString(dr("Doctor"))
				t.Seq = Utility.NullToZero(dr("Seq"))
				t.Expire_date = Utility.NullToDate(dr("Expire_date"))
				t.Services = Utility.NullToString(dr("Services"))
				t.Base_id = Utility.NullToZero(dr("Base_id"))
				t.Create_date = Utility.NullToDate(dr("Create_date"))
				t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				t.Update_date = Utility.NullToDate(dr("Update_date"))
				t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				t.Data_state = Utility.NullToZero(dr("Data_state"))
				bizList.Add(t)
			Next

			Return bizList

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTable() As FENDAZA.Schema.InstitutionTable
			' The ORDER BY rides inside the where text, which works because GetTableByWhere
			' appends it right after WHERE. The result is every non-deleted row, sorted by seq.
			Return GetTableByWhere(string.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Does the same work as GetByWhere, but fills a typed InstitutionTable instead of a list,
		''' for callers that bind to DataTables.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.InstitutionTable

			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("SELECT * FROM institution")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim tbl As FENDAZA.Schema.InstitutionTable = new FENDAZA.Schema.InstitutionTable()

			For Each dr As DataRow In dt.Rows
				' NewInstitutionRow gives a row with the table's schema that is not yet part of
				' the table. It only joins the table once AddInstitutionRow runs below.
				Dim row As FENDAZA.Schema.InstitutionRow = tbl.NewInstitutionRow()

				row.Institution_id = Utility.NullToZero(dr("Institution_id"))
				row.Institution_name = Utility.NullToString(dr("Institution_name"))
				row.Zipcode = Utility.NullToString(dr("Zipcode"))
				row.Address1 = Utility.NullToString(dr("Address1"))
				row.Address2 = Utility.NullToString(dr("Address2"))
				row.Phone = Utility.NullToString(dr("Phone"))
				row.Doctor = Utility.NullToString(dr("Doctor"))
				row.Seq = Utility.NullToZero(dr("Seq"))
				row.Expire_date = Utility.NullToDate(dr("Expire_date"))
				row.Services = Utility.NullToString(dr("Services"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))

				tbl.AddInstitutionRow(row)
			Next

			Return tbl

		End Function

		''' <summary>
		''' The default Insert method for data-source binding.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Institution)

			' Validation runs before any SQL is built. An invalid object throws with the text of
			' its broken rules, and nothing is written.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("INSERT INTO institution (")
			' institution_id is written from the object instead of being left to the database. The
			' caller must set it first, for example from GetNewID.
			sql.Append("institution_id")
			sql.Append(",institution_name")
			sql.Append(",zipcode")
			sql.Append(",address1")
			sql.Append(",address2")
			sql.Append(",phone")
			sql.Append(",doctor")
			sql.Append(",seq")
			sql.Append(",expire_date")
			sql.Append(",services")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")

			' The values must stay in the same order as the column list above: one value per
			' column, sixteen in all.
			sql.Append(" VALUES (")
			sql.Append(Utility.ToSqlValue(biz.Institution_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Institution_name))
			sql.Append(", " & Utility.ToSqlValue(biz.Zipcode))
			sql.Append(", " & Utility.ToSqlValue(biz.Address1))
			sql.Append(", " & Utility.ToSqlValue(biz.Address2))
			sql.Append(", " & Utility.ToSqlValue(biz.Phone))
			sql.Append(", " & Utility.ToSqlValue(biz.Doctor))
			sql.Append(", " & Utility.ToSqlValue(biz.Seq))
			sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Services))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())
			' The institution cache entry is cleared only after the write returns. If DataHandler
			' throws, the cache is left as it was.
			Cache.Invalidate(Domains.Institution)

		End Sub

		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Institution)

			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = new StringBuilder()
			' Every column except institution_id is overwritten, including create_date and
			' create_user_id. The object must therefore carry the original creation values, such
			' as ones loaded through GetByPrimaryKey, or they will be replaced. AppendLine's line
			' breaks are only whitespace to SQL.
			sql.Append("UPDATE institution SET ")
			sql.AppendLine(string.Format("institution_name = {0}", Utility.ToSqlValue(biz.Institution_name)))
			sql.AppendLine(string.Format(", zipcode = {0}", Utility.ToSqlValue(biz.Zipcode)))
			sql.AppendLine(string.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
			sql.AppendLine(string.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
			sql.AppendLine(string.Format(", phone = {0}", Utility.ToSqlValue(biz.Phone)))
			sql.AppendLine(string.Format(", doctor = {0}", Utility.ToSqlValue(biz.Doctor)))
			sql.AppendLine(string.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sql.AppendLine(string.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
			sql.AppendLine(string.Format(", services = {0}", Utility.ToSqlValue(biz.Services)))
			sql.AppendLine(string.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(string.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(string.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(string.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(string.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(string.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The institution_id of the object picks the row, and it is the one column not
			' changed.
			sql.Append(string.Format(" WHERE institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))

			DataHandler.Update(sql.ToString())
			Cache.Invalidate(Domains.Institution)

		End Sub

		''' <summary>
		''' Removes the row for good. This differs from the select methods, which only hide rows
		''' whose data_state is Deleted.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal institution_id As Integer)

			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("DELETE FROM institution WHERE ")
			sql.Append(string.Format("institution_id = {0}", Utility.ToSqlValue(institution_id)))
			
		    DataHandler.Delete(sql.ToString())
			Cache.Invalidate(Domains.Institution)

		End Sub

		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("DELETE FROM institution")
			' WHERE is always added, unlike in the select methods, so whereSQL must be a non-empty
			' condition.
			sql.Append(string.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
			Cache.Invalidate(Domains.Institution)

		End Sub

		Public Shared Function CountAll() As Integer
			' Passes the same non-deleted condition that GetTable uses to CountByWhere.
			Return CountByWhere(string.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As StringBuilder = new StringBuilder()

			' The count comes from fetching every matching row and counting the rows of the
			' DataTable, not from a COUNT query. The cost therefore grows with the number of
			' matching rows.
			sql.Append("SELECT * FROM institution ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Return dt.Rows.Count

		End Function

		Public Shared Function GetNewID() as Integer

			Dim sql As StringBuilder = new StringBuilder()
			' NEXTVAL is PostgreSQL's sequence function. Each call moves the sequence forward, so
			' an id taken but never inserted is used up and leaves a gap.
			sql.Append("SELECT NEXTVAL('institution_institution_id_seq')")

			Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

		End Function

		Public Shared Function GetNewSEQ() as Integer

			Dim sql As StringBuilder = new StringBuilder()
			' Gives one more than the highest seq among non-deleted rows. For example, seqs 1, 2
			' and 5 give 6, and no rows gives 0 + 1 = 1. Nothing is reserved: the number is only
			' computed when called.
			sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM institution")
			sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

    		Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Institution)
			' Returns all non-deleted institutions as objects, sorted by seq.
			Return GetByWhere(string.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetValidAll(reference_date As Date) As System.Collections.Generic.List(Of FENDAZA.Business.Institution)

    		Dim sql As StringBuilder = new StringBuilder()

    		' An institution counts as valid when it has no expire_date or when expire_date is on
    		' or after reference_date. An expire_date equal to reference_date is still included
    		' because the test is >=.
    		sql.Append(string.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
			sql.Append(string.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' With an empty argument array, string.Format leaves " ORDER BY seq" unchanged.
			sql.Append(string.Format(" ORDER BY seq", New Object() {}))

    		Return GetByWhere(sql.ToString())

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update_seq(ByVal biz As FENDAZA.Models.Institution)

			' The whole object is validated even though only three columns are written. An object
			' that fails any rule cannot have its seq changed.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = new StringBuilder()
			' Writes only seq and the update audit fields, keyed by institution_id. All other
			' columns stay as they are, unlike in Update.
			sql.Append("UPDATE institution SET ")
			sql.AppendLine(string.Format("seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sql.AppendLine(string.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(string.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.Append(string.Format(" WHERE institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))

			DataHandler.Update(sql.ToString())
			Cache.Invalidate(Domains.Institution)

		End Sub

	End Class

End Namespace
