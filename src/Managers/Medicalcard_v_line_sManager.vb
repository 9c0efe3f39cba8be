Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
	''' <summary>
	''' Provides basic CRUD functions as well as methods for getting single instances and collections
	''' of Medicalcard_v_line_s objects and for getting instances of the Medicalcard_v_line_sTable
	''' datatable.
	''' </summary>
	Public NotInheritable Class Medicalcard_v_line_sManager

		#Region "Constructor"
		''' <summary>
		''' Reads and writes rows of the medicalcard_v_line_s table by building SQL text and handing
		''' it to DataHandler, returning Medicalcard_v_line_s objects or a typed
		''' Medicalcard_v_line_sTable. Every member is Shared, so instances carry no state. GetAll,
		''' GetTable, CountAll and GetByPatientId add a data_state &lt;&gt; Deleted filter and then
		''' delegate to the WHERE-based methods, which add no filter of their own. Insert writes the
		''' primary key it is given, so callers set it first, for example from GetNewID. Rows leave
		''' either physically through Delete(id) and DeleteByWhere, or through the patient-wide
		''' Delete overload that only rewrites data_state.
		''' </summary>
		Public Sub New()
		End Sub
		#End Region

		#Region "Get Method(s)"
		''' <summary>
		''' Returns an instance of the <see cref="Medicalcard_v_line_s">Medicalcard_v_line_s</see> class
		''' that matches the supplied Primary Key.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(medicalcard_v_line_s_id As Integer) As Medicalcard_v_line_s
			' Rows whose data_state equals Deleted are excluded, so a soft-deleted id returns
			' Nothing just like an id that never existed.
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("SELECT * FROM medicalcard_v_line_s WHERE ")
			sb.Append(String.Format("medicalcard_v_line_s_id = {0}", Utility.ToSqlValue(medicalcard_v_line_s_id)))
			sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			' No match yields Nothing rather than an exception; callers must check for it before
			' using the result.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			' The primary key makes at most one row match, so only the first row is read.
			Dim dr As DataRow = dt.Rows(0)
			Dim lineItem As Medicalcard_v_line_s = New Medicalcard_v_line_s()
			' DataRow lookup by column name ignores case when there is no exact match, so these
			' mixed-case names find the lowercase database columns; each value passes through the
			' Utility helper matching the property's type.
			lineItem.Medicalcard_v_line_s_id = Utility.NullToZero(dr("Medicalcard_v_line_s_id"))
			lineItem.Patient_id = Utility.NullToZero(dr("Patient_id"))
			lineItem.Surgery_date = Utility.NullToDate(dr("Surgery_date"))
			lineItem.Surgery_name = Utility.NullToString(dr("Surgery_name"))
			lineItem.Dr = Utility.NullToZero(dr("Dr"))
			lineItem.Ns = Utility.NullToZero(dr("Ns"))
			lineItem.Color = Utility.NullToZero(dr("Color"))
			lineItem.Seq = Utility.NullToZero(dr("Seq"))
			lineItem.Base_id = Utility.NullToZero(dr("Base_id"))
			lineItem.Create_date = Utility.NullToDate(dr("Create_date"))
			lineItem.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			lineItem.Update_date = Utility.NullToDate(dr("Update_date"))
			lineItem.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored integer is cast straight to the DataState enum, so every data_state value
			' becomes an enum member whether or not it has a name.
			lineItem.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)
			Return lineItem
			
		End Function


		''' <summary>
		''' Returns all instances of the <see cref="Medicalcard_v_line_s">Medicalcard_v_line_s</see> class.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Medicalcard_v_line_s)
			' The caller's clause becomes the full WHERE text of GetByWhere, so this filter is
			' what keeps deleted rows out.
			Return Medicalcard_v_line_sManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Returns a List of Medicalcard_v_line_s objects based on the 
		''' supplied <i>WHERE</i> clause.
		''' </summary>
		''' <param name="whereSQL">The <i>WHERE</i> clause for the query.</param>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Medicalcard_v_line_s)
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("SELECT * FROM medicalcard_v_line_s")
			' An empty clause selects every row, including deleted ones; a Nothing clause fails at
			' .Length, so callers pass an empty string instead.
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				' The text is appended verbatim, so it may carry trailing clauses such as ORDER
				' BY, which GetByPatientId relies on.
				sb.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			Dim list As List(Of Medicalcard_v_line_s) = New List(Of Medicalcard_v_line_s)()
			' The same column-to-property mapping as GetByPrimaryKey; a change to the table's
			' columns must be made in all three mapping loops in this class.
			For Each dr As DataRow In dt.Rows
				Dim lineItem As Medicalcard_v_line_s = New Medicalcard_v_line_s()
				lineItem.Medicalcard_v_line_s_id = Utility.NullToZero(dr("Medicalcard_v_line_s_id"))
				lineItem.Patient_id = Utility.NullToZero(dr("Patient_id"))
				lineItem.Surgery_date = Utility.NullToDate(dr("Surgery_date"))
				lineItem.Surgery_name = Utility.NullToString(dr("Surgery_name"))
				lineItem.Dr = Utility.NullToZero(dr("Dr"))
				lineItem.Ns = Utility.NullToZero(dr("Ns"))
				lineItem.Color = Utility.NullToZero(dr("Color"))
				lineItem.Seq = Utility.NullToZero(dr("Seq"))
				lineItem.Base_id = Utility.NullToZero(dr("Base_id"))
				lineItem.Create_date = Utility.NullToDate(dr("Create_date"))
				lineItem.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				lineItem.Update_date = Utility.NullToDate(dr("Update_date"))
				lineItem.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				lineItem.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)
				list.Add(lineItem)
			Next
			Return list
		End Function


		''' <summary>
		''' Returns a <see cref="Medicalcard_v_line_sTable"/> filled with all the data from the Medicalcard_v_line_s table.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Medicalcard_v_line_sTable
			' The same filter as GetAll, but the rows go into the typed table instead of a List.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Fills the Medicalcard_v_line_sTable based on the
		''' supplied <i>WHERE</i> clause.
		''' </summary>
		''' <param name="whereSQL">The <i>WHERE</i> clause for the query.</param>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Medicalcard_v_line_sTable
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("SELECT * FROM medicalcard_v_line_s")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			Dim table As Medicalcard_v_line_sTable = New Medicalcard_v_line_sTable()
			For Each dr As DataRow In dt.Rows
				' NewMedicalcard_v_line_sRow only creates a row with the table's schema; it is not
				' part of the table until AddMedicalcard_v_line_sRow runs at the end of each pass.
				Dim row As Medicalcard_v_line_sRow = table.NewMedicalcard_v_line_sRow()
				row.Medicalcard_v_line_s_id = Utility.NullToZero(dr("Medicalcard_v_line_s_id"))
				row.Patient_id = Utility.NullToZero(dr("Patient_id"))
				row.Surgery_date = Utility.NullToDate(dr("Surgery_date"))
				row.Surgery_name = Utility.NullToString(dr("Surgery_name"))
				row.Dr = Utility.NullToZero(dr("Dr"))
				row.Ns = Utility.NullToZero(dr("Ns"))
				row.Color = Utility.NullToZero(dr("Color"))
				row.Seq = Utility.NullToZero(dr("Seq"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)
				table.AddMedicalcard_v_line_sRow(row)
			Next
			Return table
		End Function

		#End Region

		#Region "Save Methods(s)"
		''' <summary>
		''' Inserts a record into the Medicalcard_v_line_s table.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Medicalcard_v_line_s)
			' Validation runs before any SQL is built, so an invalid object throws
			' InvalidBusinessObjectException carrying its broken-rule text and nothing reaches the
			' database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("INSERT INTO medicalcard_v_line_s (")
			' The id column is written explicitly, not generated by the insert, so
			' biz.Medicalcard_v_line_s_id must already hold a new key.
			sb.Append("medicalcard_v_line_s_id")
			sb.Append(",patient_id")
			sb.Append(",surgery_date")
			sb.Append(",surgery_name")
			sb.Append(",dr")
			sb.Append(",ns")
			sb.Append(",color")
			sb.Append(",seq")
			sb.Append(",base_id")
			sb.Append(",create_date")
			sb.Append(",create_user_id")
			sb.Append(",update_date")
			sb.Append(",update_user_id")
			sb.Append(",data_state")
			sb.Append(")")
			sb.Append(" VALUES (")
			' Values must follow exactly the order of the column list above; adding a column means
			' adding it in both places at the same position.
			sb.Append(Utility.ToSqlValue(biz.Medicalcard_v_line_s_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Surgery_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Surgery_name))
			sb.Append(", " & Utility.ToSqlValue(biz.Dr))
			sb.Append(", " & Utility.ToSqlValue(biz.Ns))
			sb.Append(", " & Utility.ToSqlValue(biz.Color))
			sb.Append(", " & Utility.ToSqlValue(biz.Seq))
			sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sb.Append(")")
			DataHandler.Insert(sb.ToString)
			
		End Sub


		''' <summary>
		''' Saves a record to the Medicalcard_v_line_s table.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Medicalcard_v_line_s)
			' Same validation gate as Insert, raising the same exception.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("UPDATE medicalcard_v_line_s SET ")
			' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so
			' the leading commas still separate the SET items.
			sb.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sb.AppendLine(String.Format(", surgery_date = {0}", Utility.ToSqlValue(biz.Surgery_date)))
			sb.AppendLine(String.Format(", surgery_name = {0}", Utility.ToSqlValue(biz.Surgery_name)))
			sb.AppendLine(String.Format(", dr = {0}", Utility.ToSqlValue(biz.Dr)))
			sb.AppendLine(String.Format(", ns = {0}", Utility.ToSqlValue(biz.Ns)))
			sb.AppendLine(String.Format(", color = {0}", Utility.ToSqlValue(biz.Color)))
			sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			' Every column except the key is overwritten, including create_date and
			' create_user_id, so biz must carry the original creation values or they are replaced.
			sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key appears only in the WHERE clause, so Update never changes a row's id.
			sb.Append(String.Format(" WHERE medicalcard_v_line_s_id = {0}", Utility.ToSqlValue(biz.Medicalcard_v_line_s_id)))
			DataHandler.Update(sb.ToString)
			
		End Sub


		''' <summary>
		''' Deletes the specified instance of Medicalcard_v_line_s from the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(medicalcard_v_line_s_id As Integer)
			' Removes the row physically with no data_state check, unlike the patient-wide Delete
			' overload, which only rewrites data_state.
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("DELETE FROM medicalcard_v_line_s WHERE ")
			sb.Append(String.Format("medicalcard_v_line_s_id = {0}", Utility.ToSqlValue(medicalcard_v_line_s_id)))
			
			DataHandler.Delete(sb.ToString)
			
		End Sub

		''' <summary>
		''' Deletes Medicalcard_v_line_s objects from the database based on the
		''' supplied <i>WHERE</i> clause.
		''' </summary>
		''' <param name="whereSQL">The <i>WHERE</i> clause for the deletion.</param>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sb As StringBuilder = New StringBuilder()
			sb.Append("DELETE FROM medicalcard_v_line_s")
			
			' Unlike GetByWhere there is no empty-clause branch: WHERE is always emitted, so
			' whereSQL must hold a condition.
			sb.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sb.ToString)
			
		End Sub
		#End Region

		#Region "Other Method(s)"
		''' <summary>
		''' Return the count of all instances of <see cref="Medicalcard_v_line_s">Medicalcard_v_line_s</see> in the database.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts only rows not marked Deleted, matching what GetAll would return.
			Return Medicalcard_v_line_sManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Return the count of instances of <see cref="Medicalcard_v_line_s">Medicalcard_v_line_s</see> in the database that match the <i>WHERE</i> clause.
		''' <param name="whereSQL">The <i>WHERE</i> clause for the count.</param>
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sb As StringBuilder = New StringBuilder()
			' The trailing space here plus the leading space of " WHERE " gives a double space,
			' which SQL ignores.
			sb.Append("SELECT COUNT(*) FROM medicalcard_v_line_s ")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			' COUNT(*) comes back as a scalar object and is converted to Integer with CType.
			Return CType(DataHandler.GetScalar(sb.ToString), Integer)
		End Function


		''' <summary>
		''' Return a new ID that will match the Primary Key of a new instance of <see cref="Medicalcard_v_line_s">Medicalcard_v_line_s</see>.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sb As StringBuilder = New StringBuilder()
			' NEXTVAL is PostgreSQL syntax: each call advances the sequence, so a fetched id that
			' is never inserted is skipped, and two callers never receive the same value.
			sb.Append("SELECT NEXTVAL('medicalcard_v_line_s_medicalcard_v_line_s_id_seq')")
			Return CType(DataHandler.GetScalar(sb.ToString), Integer)
		End Function

		#End Region

		#Region "Custom Method(s)"

		''' <summary>
		''' Patient lookup sorted by seq, excluding deleted rows.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPatientId(patient_id As Integer) As List(Of Medicalcard_v_line_s)
			Dim sb As StringBuilder = New StringBuilder()
			' patient_id is formatted directly, not through ToSqlValue; for patient 7 the final
			' query is SELECT * FROM medicalcard_v_line_s WHERE patient_id = 7 AND data_state <>
			' (Deleted value) ORDER BY seq.
			sb.Append(String.Format("patient_id = {0}", patient_id))
			sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' ORDER BY is placed inside the where text because GetByWhere appends that text after
			' WHERE unchanged, so it ends up as the tail of the query.
			sb.Append(" ORDER BY seq")
			Return Medicalcard_v_line_sManager.GetByWhere(sb.ToString)
			
		End Function

		''' <summary>
		''' Overload that changes every line of one patient rather than removing them: it stamps
		''' update_date and update_user_id and writes whatever state the caller passes. Passing the
		''' Deleted value hides those rows from GetAll, GetByPrimaryKey, GetByPatientId and
		''' CountAll.
		''' </summary>
		Public Shared Sub Delete(patient_id As Integer, update_date As DateTime, update_user_id As Integer, data_sate As Integer)

			Dim sb As StringBuilder = New StringBuilder
			sb.Append("UPDATE medicalcard_v_line_s SET ")
			sb.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
			sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(data_sate)))
			' Matches on patient_id rather than the row key, so all of the patient's rows change
			' together, including rows already marked Deleted.
			sb.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))

			DataHandler.Update(sb.ToString)

		End Sub

		#End Region
		
	End Class
	
End Namespace
