Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers

	''' <summary>
	''' Reads and writes rows of the treatment_room table by building SQL text in a StringBuilder
	''' and handing it to DataHandler, with every member Shared so nothing is held between calls.
	''' The select methods map each returned DataRow column by column, through Utility's NullToZero
	''' and NullToDate, into either Business Treatment_room objects or rows of the typed Schema
	''' Treatment_roomTable. GetAll, GetTable and CountAll pass a filter that excludes rows whose
	''' data_state is Deleted to their ByWhere counterparts, so soft-deleted rows appear only when a
	''' caller's own filter lets them through. Insert and Update take a Models object and throw
	''' before touching the database when it is not valid, while LogicalDeleteByTreatmentId marks
	''' rows Deleted and Delete and DeleteByWhere remove rows outright. Insert writes the id it is
	''' given, and GetNewID reads the next value of the treatment_room_treatment_room_id_seq
	''' sequence.
	''' </summary>
	Public NotInheritable Class Treatment_roomManager

#Region "Select"
		''' <summary>
		''' Returns Nothing both when no row has this id and when the only matching row is marked
		''' Deleted, so callers cannot tell those cases apart; when rows come back, only the first
		''' one is mapped.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal treatment_room_id As Integer) As FENDAZA.Business.Treatment_room

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("SELECT * FROM treatment_room WHERE ")
			builder.Append(String.Format("treatment_room_id = {0}", FENDAZA.Common.Utility.ToSqlValue(treatment_room_id)))
			builder.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

			' Get the datatable from DataHandler
			Dim dtb As DataTable = DataHandler.GetDataTable(builder.ToString())

			If dtb.Rows.Count = 0 Then Return Nothing

			Dim dr As DataRow = dtb.Rows(0)

			' Build business object Treatment_room from the first row
			Dim biz As FENDAZA.Business.Treatment_room = New FENDAZA.Business.Treatment_room()

			' Each column goes through a Utility conversion rather than a direct cast, so a
			' database NULL is handled by NullToZero or NullToDate instead of raising a cast
			' error; Data_state's integer is then cast to the DataState enum.
			biz.Treatment_room_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_room_id"))
			biz.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
			biz.Room_id = FENDAZA.Common.Utility.NullToZero(dr("Room_id"))
			biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
			biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

			Return biz

		End Function
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Treatment_room)

			Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		End Function
		''' <summary>
		''' whereSQL is appended verbatim after WHERE; an empty string drops the WHERE entirely and
		''' returns every row, Deleted ones included, which is how this differs from GetAll. Passing
		''' Nothing fails at the Length check with a NullReferenceException.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Treatment_room)

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("SELECT * FROM treatment_room")

			If whereSQL.Length > 0 Then
				builder.Append(" WHERE ")
				builder.Append(whereSQL)
			End If

			' Get the datatable from DataHandler
			Dim dtb As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString())
			' When no rows match, the caller gets this empty list rather than Nothing.
			Dim lst As List(Of FENDAZA.Business.Treatment_room) = New List(Of FENDAZA.Business.Treatment_room)

			' Build business object Treatment_room from rows
			For Each dr As DataRow In dtb.Rows

				Dim biz As FENDAZA.Business.Treatment_room = New FENDAZA.Business.Treatment_room()

				biz.Treatment_room_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_room_id"))
				biz.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
				biz.Room_id = FENDAZA.Common.Utility.NullToZero(dr("Room_id"))
				biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
				biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

				lst.Add(biz)

			Next

			Return lst

		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As FENDAZA.Schema.Treatment_roomTable

			Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		End Function
		''' <summary>
		''' Applies the same filter rules as GetByWhere, but fills the typed Treatment_roomTable so
		''' the result can be bound as a DataTable.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Treatment_roomTable

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("SELECT * FROM treatment_room")

			If whereSQL.Length > 0 Then
				builder.Append(" WHERE ")
				builder.Append(whereSQL)
			End If

			' Get the datatable from DataHandler
			Dim dtb As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString())
			Dim _table As FENDAZA.Schema.Treatment_roomTable = New FENDAZA.Schema.Treatment_roomTable

			' Build table rows Treatment_room from rows
			For Each dr As DataRow In dtb.Rows

				' NewTreatment_roomRow only creates a row with the table's schema; it does not
				' belong to _table until AddTreatment_roomRow is called below.
				Dim _row as FENDAZA.Schema.Treatment_roomRow = _table.NewTreatment_roomRow

				_row.Treatment_room_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_room_id"))
				_row.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
				_row.Room_id = FENDAZA.Common.Utility.NullToZero(dr("Room_id"))
				_row.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
				_row.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
				_row.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
				_row.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
				_row.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
				_row.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

				_table.AddTreatment_roomRow(_row)

			Next

			Return _table

		End Function
#End Region

#Region "Update"
		''' <summary>
		''' Validation runs first, so an object with broken rules raises
		''' InvalidBusinessObjectException carrying the rule list and no SQL is sent.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Treatment_room)

			If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			' Build an INSERT SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("INSERT INTO treatment_room (")
			builder.Append("treatment_room_id")
			builder.Append(",treatment_id")
			builder.Append(",room_id")
			builder.Append(",base_id")
			builder.Append(",create_date")
			builder.Append(",create_user_id")
			builder.Append(",update_date")
			builder.Append(",update_user_id")
			builder.Append(",data_state")
			builder.Append(")")
			' The values are appended in the same order as the column names above, so adding or
			' moving a column means changing both lists together.
			builder.Append(" VALUES (")
			builder.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_room_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Room_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
			builder.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
			builder.Append(")")

			DataHandler.Insert(builder.ToString())

		End Sub


		''' <summary>
		''' Every column except the key is overwritten from biz, create_date and create_user_id
		''' included, so biz must still carry the original creation values or they are replaced.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Treatment_room)

			If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			' Build an UPDATE SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("UPDATE treatment_room SET ")
			' AppendLine adds a line break after each assignment, which SQL reads as whitespace;
			' the leading comma on each following line keeps the SET list valid.
			builder.AppendLine(String.Format("treatment_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_id)))
			builder.AppendLine(String.Format(", room_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Room_id)))
			builder.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
			builder.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
			builder.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
			builder.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
			builder.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
			builder.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
			' The key appears only in the WHERE clause, so it cannot be changed here; when no row
			' has this id, the statement changes nothing and this method does not check the
			' outcome.
			builder.Append(String.Format(" WHERE treatment_room_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_room_id)))

			DataHandler.Update(builder.ToString())

		End Sub

		''' <summary>
		''' Physically removes the row whatever its data_state, unlike LogicalDeleteByTreatmentId,
		''' which only marks rows Deleted.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal treatment_room_id As Integer)

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("DELETE FROM treatment_room WHERE ")
			builder.Append(String.Format("treatment_room_id = {0}", FENDAZA.Common.Utility.ToSqlValue(treatment_room_id)))

			' Delete record from DataHandler
			DataHandler.Delete(builder.ToString())

		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("DELETE FROM treatment_room")
			' Unlike the select and count variants, WHERE is always appended even when whereSQL is
			' empty, so the filter text must always be supplied.
			builder.Append(String.Format(" WHERE {0}", whereSQL))

			' Delete record(s) from DataHandler
			DataHandler.Delete(builder.ToString())

		End Sub

#End Region

#Region "Other Functions"

		Public Shared Function CountAll() As Integer

			Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		End Function

		''' <summary>
		''' Follows the same rule as GetByWhere, so an empty whereSQL counts all rows including
		''' Deleted ones. For example, CountAll sends "SELECT COUNT(*) FROM treatment_room  WHERE
		''' data_state &lt;&gt; " followed by the Deleted value.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim builder As StringBuilder = New StringBuilder

			builder.Append("SELECT COUNT(*) FROM treatment_room ")

			If whereSQL.Length > 0 Then
				builder.Append(" WHERE ")
				builder.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(builder.ToString()))

		End Function

		''' <summary>
		''' NEXTVAL is PostgreSQL's sequence function; each call advances the sequence, so a value
		''' fetched but never inserted is simply skipped.
		''' </summary>
		Public Shared Function GetNewID() As Integer

			Dim builder As StringBuilder = New StringBuilder

			builder.Append("SELECT NEXTVAL('treatment_room_treatment_room_id_seq')")

			Return CInt(DataHandler.GetScalar(builder.ToString()))

		End Function

#End Region

#Region "CustomMethod"

		''' <summary>
		''' Builds only the filter and reuses GetByWhere, so the rows are mapped exactly as there
		''' and Deleted rows are left out.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByTreatmentId(ByVal treatment_id As Integer) As List(Of FENDAZA.Business.Treatment_room)

			Dim builder As StringBuilder = New StringBuilder

			' treatment_id is formatted straight into the text rather than through ToSqlValue; for
			' example, 42 gives "treatment_id = 42".
			builder.Append(String.Format("treatment_id = {0}", treatment_id))
			builder.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

			Return GetByWhere(builder.ToString())

		End Function

		''' <summary>
		''' Marks every row of one treatment as Deleted and stamps the given update date and user,
		''' without checking IsValid because no business object is involved.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub LogicalDeleteByTreatmentId(ByVal treatment_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

			' Build an UPDATE SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append("UPDATE treatment_room SET ")
			builder.AppendLine(String.Format("update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(update_date)))
			builder.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(update_user_id)))
			builder.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
			builder.Append(String.Format(" WHERE treatment_id = {0}", FENDAZA.Common.Utility.ToSqlValue(treatment_id)))
			' Restricting to rows not yet Deleted means rows deleted earlier keep their original
			' update_date and update_user_id instead of being re-stamped.
			builder.AppendLine(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

			DataHandler.Update(builder.ToString())

		End Sub

		''' <summary>
		''' Returns one entry per treatment_id that has at least one non-deleted treatment_room row,
		''' mapping it to that treatment's room names joined into one string.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetHashRoomName() As Hashtable

			' Build SQL statement
			Dim builder As StringBuilder = New StringBuilder

			builder.Append(" SELECT											   ")
			builder.Append("      tr.treatment_id                              ")
			' string_agg joins the gpcode_name values of each group with a single space; in
			' PostgreSQL it skips NULLs, so rooms with no matching code add nothing, and a group
			' with no matches yields NULL.
			builder.Append("     ,string_agg(gp.gpcode_name, ' ') AS room_name ")
			builder.Append(" FROM                                              ")
			builder.Append("     treatment_room tr                             ")
			builder.Append("     LEFT JOIN                                     ")
			builder.Append("         (                                         ")
			builder.Append("             SELECT                                ")
			builder.Append("                 gpcode_id                         ")
			builder.Append("                 ,gpcode_name                      ")
			builder.Append("             FROM                                  ")
			builder.Append("                 gpcode                            ")
			builder.Append("             WHERE                                 ")
			' Filtering gpcode inside the subquery rather than in the outer WHERE keeps the LEFT
			' JOIN from dropping treatment_room rows that have no matching code.
			builder.Append("                 category_id = 1                   ")
			builder.Append("             AND data_state <> 9                   ")
			builder.Append("             ORDER BY                              ")
			builder.Append("                 gpcode_id                         ")
			builder.Append("         ) gp                                      ")
			builder.Append("     ON  gp.gpcode_id = tr.room_id                 ")
			builder.Append(" WHERE                                             ")
			builder.Append("     tr.data_state <> 9                            ")
			' Grouping by treatment_id yields one row per treatment, which keeps the keys unique;
			' Hashtable.Add throws an ArgumentException on a duplicate key.
			builder.Append(" GROUP BY                                          ")
			builder.Append("     tr.treatment_id                               ")
			builder.Append(" ORDER BY                                          ")
			builder.Append("     tr.treatment_id                               ")

			' Get the datatable from DataHandler
			Dim dtb As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString())
			Dim lst As Hashtable = New Hashtable

			' Room names by treatment from rows
			Dim key As String
			For Each dr As DataRow In dtb.Rows

				' Keys are the Strings returned by NullToString, so a lookup with a boxed Integer
				' will not match them.
				key = FENDAZA.Common.Utility.NullToString(dr("treatment_id"))
				' room_name comes back NULL for a treatment whose rooms all lack a matching code,
				' and NullToString converts that before it is stored.
				Dim room_name As String = FENDAZA.Common.Utility.NullToString(dr("room_name"))
				lst.Add(key, room_name)

			Next

			Return lst

		End Function

#End Region
	End Class

End Namespace
