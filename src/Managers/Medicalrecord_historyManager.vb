' Maps rows of the medicalrecord_history table to Medicalrecord_history objects or to a typed
' Schema table, and writes objects back, by building SQL text and handing it to DataHandler. Reads
' funnel through GetByWhere, GetTableByWhere and CountByWhere, and the "All" variants differ only
' in passing a data_state filter that hides rows marked deleted; GetByPrimaryKey builds its own
' query with the same filter. Insert and Update validate the object before any SQL is built and
' write every column. Insert expects the id to be set already, which GetNewID can supply from a
' database sequence, and every method except the empty constructor is Shared, so nothing is kept
' between calls.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
	Public NotInheritable Class Medicalrecord_historyManager
		
		#Region " Constructors "
		Public Sub New()
			
		End Sub
		#End Region
		
		#Region " GetByPrimaryKey "
		''' <summary>
		''' The DataObjectMethod attribute lets data-source designers find this as a select method,
		''' and False marks it as not the default select.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(medicalrecord_history_id As Integer) As Medicalrecord_history
			
			Dim sqlQuery As New StringBuilder
			' SQL Query
			sqlQuery.Append("SELECT * FROM medicalrecord_history WHERE ")
			' Primary key(s)
			sqlQuery.Append(String.Format("medicalrecord_history_id = {0}", Utility.ToSqlValue(medicalrecord_history_id)))
			' Not deleted
			sqlQuery.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			
			' Only the first returned row is used below, so a duplicate key would be silently
			' ignored.
			Dim dt As DataTable = DataHandler.GetDataTable(sqlQuery.ToString)
			' Check if not found
			If dt.Rows.Count = 0 Then
				' Missing and deleted rows both give Nothing here, whereas GetByFileID returns an
				' empty object instead.
				Return Nothing
			End If
			
			Dim row As DataRow = dt.Rows(0)
			Dim biz As New Medicalrecord_history
			
			' Column names are looked up in mixed case although the SQL uses lower case, which
			' works because DataRow lookup falls back to a case-insensitive match. This same
			' column mapping is repeated in GetByWhere and GetTableByWhere, so a new column must
			' be added in all three.
			biz.Medicalrecord_history_id = Utility.NullToZero(row("Medicalrecord_history_id"))
			biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
			biz.Patient_id = Utility.NullToZero(row("Patient_id"))
			biz.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.File_id = Utility.NullToZero(row("File_id"))
			biz.First_date = Utility.NullToDate(row("First_date"))
			biz.Active_page = Utility.NullToZero(row("Active_page"))
			biz.Extra_path = Utility.NullToString(row("Extra_path"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' data_state comes back as a number and is cast to the enum, so an unknown stored
			' number becomes an enum value with no name.
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			
			Return biz
		End Function
		#End Region
		
		#Region " GetAll "
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Medicalrecord_history)
			' The filter sent is the text "data_state <> " followed by the SQL form of the Deleted
			' enum value, so rows marked deleted are excluded.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		#End Region
		
		#Region " GetByWhere "
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Medicalrecord_history)
			
			Dim sqlQuery As New StringBuilder
			' SQL Query
			sqlQuery.Append("SELECT * FROM medicalrecord_history")
			
			' Where Clause
			If whereSQL.Length > 0 Then
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If
			
			Dim dt As DataTable = DataHandler.GetDataTable(sqlQuery.ToString())
			Dim bizList As New List(Of Medicalrecord_history)
			
			' One object is built per row in the order the database returns them, and no rows
			' gives an empty list rather than Nothing.
			For Each row As DataRow In dt.Rows
				Dim biz As New Medicalrecord_history
				
				biz.Medicalrecord_history_id = Utility.NullToZero(row("Medicalrecord_history_id"))
				biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				biz.Patient_id = Utility.NullToZero(row("Patient_id"))
				biz.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.File_id = Utility.NullToZero(row("File_id"))
				biz.First_date = Utility.NullToDate(row("First_date"))
				biz.Active_page = Utility.NullToZero(row("Active_page"))
				biz.Extra_path = Utility.NullToString(row("Extra_path"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			
				bizList.Add(biz)
			Next
			
			Return bizList
			
		End Function
		#End Region
		
		#Region " GetTable "
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Medicalrecord_historyTable
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		#End Region

		#Region " GetTableByWhere "
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Medicalrecord_historyTable
			
			Dim sqlQuery As New StringBuilder
			' SQL Query
			sqlQuery.Append("SELECT * FROM medicalrecord_history")
			
			' Where Clause
			If whereSQL.Length > 0 Then
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If
			
			Dim dt As DataTable = DataHandler.GetDataTable(sqlQuery.ToString())
			' Rows are created from and added to the typed table so they carry its schema, which
			' is what data-bound callers receive instead of business objects.
			Dim dtReturn As New Schema.Medicalrecord_historyTable
			
			For Each row As DataRow In dt.Rows
				Dim newRow As Schema.Medicalrecord_historyRow = dtReturn.NewMedicalrecord_historyRow
				
				newRow.Medicalrecord_history_id = Utility.NullToZero(row("Medicalrecord_history_id"))
				newRow.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				newRow.Patient_id = Utility.NullToZero(row("Patient_id"))
				newRow.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
				newRow.Seq = Utility.NullToZero(row("Seq"))
				newRow.File_id = Utility.NullToZero(row("File_id"))
				newRow.First_date = Utility.NullToDate(row("First_date"))
				newRow.Active_page = Utility.NullToZero(row("Active_page"))
				newRow.Extra_path = Utility.NullToString(row("Extra_path"))
				newRow.Base_id = Utility.NullToZero(row("Base_id"))
				newRow.Create_date = Utility.NullToDate(row("Create_date"))
				newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				newRow.Update_date = Utility.NullToDate(row("Update_date"))
				newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				newRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			
				dtReturn.AddMedicalrecord_historyRow(newRow)
			Next
			
			Return dtReturn
		End Function
		#End Region

		#Region " Insert "
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Medicalrecord_history)
			
			' Validation runs before any SQL is built, so an invalid object writes nothing and the
			' exception text lists its broken rules.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			
			Dim sqlQuery As New StringBuilder
			' SQL Query
			sqlQuery.Append("INSERT INTO medicalrecord_history (")
			' The column order here must match the order of the values appended below, since the
			' statement names columns and values by position.
			sqlQuery.Append("medicalrecord_history_id")
			sqlQuery.Append(",medicalrecord_id")
			sqlQuery.Append(",patient_id")
			sqlQuery.Append(",medicalrecord_category_id")
			sqlQuery.Append(",seq")
			sqlQuery.Append(",file_id")
			sqlQuery.Append(",first_date")
			sqlQuery.Append(",active_page")
			sqlQuery.Append(",extra_path")
			sqlQuery.Append(",base_id")
			sqlQuery.Append(",create_date")
			sqlQuery.Append(",create_user_id")
			sqlQuery.Append(",update_date")
			sqlQuery.Append(",update_user_id")
			sqlQuery.Append(",data_state")
			sqlQuery.Append(")")
			sqlQuery.Append(" VALUES (")
			' The primary key is written explicitly rather than generated by the insert, so the
			' caller must have set it, for example from GetNewID.
			sqlQuery.Append(Utility.ToSqlValue(biz.Medicalrecord_history_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_category_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Seq))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.File_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.First_date))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Active_page))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Extra_path))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sqlQuery.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sqlQuery.Append(")")
			
			DataHandler.Insert(sqlQuery.ToString)
		End Sub
		#End Region
		
		#Region " Update "
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Medicalrecord_history)
			
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			
			Dim sqlQuery As New StringBuilder
			' SQL Query
			sqlQuery.Append("UPDATE medicalrecord_history SET ")
			' Each assignment is placed on its own line by AppendLine, and the line breaks are
			' only whitespace to SQL. Every column is overwritten, including create_date and
			' create_user_id, so the object must still carry its original creation values.
			sqlQuery.AppendLine(String.Format("medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
			sqlQuery.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sqlQuery.AppendLine(String.Format(", medicalrecord_category_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_category_id)))
			sqlQuery.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sqlQuery.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
			sqlQuery.AppendLine(String.Format(", first_date = {0}", Utility.ToSqlValue(biz.First_date)))
			sqlQuery.AppendLine(String.Format(", active_page = {0}", Utility.ToSqlValue(biz.Active_page)))
			sqlQuery.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
			sqlQuery.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sqlQuery.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlQuery.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlQuery.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlQuery.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlQuery.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key appears only in the WHERE clause, so Update never changes a row's id.
			sqlQuery.Append(String.Format(" WHERE medicalrecord_history_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_history_id)))
			DataHandler.Update(sqlQuery.ToString)
		End Sub
		#End Region
		
		#Region " Delete "
		''' <summary>
		''' True marks this as the default delete for data-source designers.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(medicalrecord_history_id As Integer)
			Dim sqlQuery As New StringBuilder
			
			' SQL statement
			sqlQuery.Append("DELETE FROM medicalrecord_history WHERE ")
			' Primary key(s)
			sqlQuery.Append(String.Format("medicalrecord_history_id = {0}", Utility.ToSqlValue(medicalrecord_history_id)))
			
			' The row is removed outright rather than having data_state set to Deleted, which is
			' the value the read methods filter on.
			DataHandler.Delete(sqlQuery.ToString)
		End Sub
		#End Region
		
		#Region " DeleteByWhere "
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sqlQuery As New StringBuilder
			
			' SQL statement
			sqlQuery.Append("DELETE FROM medicalrecord_history")
			' Unlike the read methods, this always adds WHERE, so an empty whereSQL yields a
			' statement with nothing after WHERE; callers must pass a condition.
			sqlQuery.Append(String.Format(" WHERE {0}", whereSQL))
			
			DataHandler.Delete(sqlQuery.ToString)
		End Sub
		#End Region
		
		#Region " CountAll "
		Public Shared Function CountAll() As Integer
			' Counts only rows whose data_state is not Deleted, matching what GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		#End Region
		
		#Region " CountByWhere "
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sqlQuery As New StringBuilder
			
			' SQL Query
			sqlQuery.Append("SELECT COUNT(*) FROM medicalrecord_history ")
			If whereSQL.Length > 0 Then
				' Where Clause
				sqlQuery.Append(" WHERE ")
				sqlQuery.Append(whereSQL)
			End If
			
			' COUNT(*) comes back as a single scalar, which CInt converts to the result.
			Return CInt(DataHandler.GetScalar(sqlQuery.ToString))
		End Function
		#End Region
		
		#Region " GetNewID "
		Public Shared Function GetNewID() As Integer
			Dim sqlQuery As New StringBuilder
			
			' SQL Query
			sqlQuery.Append("SELECT NEXTVAL('medicalrecord_history_medicalrecord_history_id_seq')")
			
			Return CInt(DataHandler.GetScalar(sqlQuery.ToString))
		End Function
		#End Region

		#Region " GetByCategoryAndSEQ "
		Public Shared Function GetByCategoryAndSEQ(patientID As Integer, categoryID As Integer, seq As Integer) As List(Of Medicalrecord_history)
			' The ORDER BY rides inside the where text and works because GetByWhere appends it
			' verbatim; results run from the oldest update_date upward. No data_state filter is
			' added, so deleted rows are included.
			Return GetByWhere(String.Format("patient_id = {0} AND medicalrecord_category_id = {1} AND seq = {2} ORDER BY update_date", Utility.ToSqlValue(patientID), Utility.ToSqlValue(categoryID), Utility.ToSqlValue(seq)))
		End Function
		#End Region

		#Region " GetByFileID "
		Public Shared Function GetByFileID(fileID As Integer) As Medicalrecord_history
			' No ORDER BY or data_state filter is applied, so when several rows share a file_id
			' the one returned is whichever the database lists first, possibly a deleted one.
			Dim ls As List(Of Medicalrecord_history) = GetByWhere(String.Format("file_id = {0}", Utility.ToSqlValue(fileID)))
			If ls.Count > 0 Then
				Return ls(0)
			Else
				' When nothing matches, a new object with default property values is returned
				' instead of Nothing, so callers must inspect its fields to tell "not found"
				' apart.
				Return New Medicalrecord_history
			End If
		End Function
		#End Region

	End Class
End Namespace
