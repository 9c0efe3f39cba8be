Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
		
	
	
	
	''' <summary>
	''' Provides shared data access for the medicalcard_v_line table; no instance state is kept
	''' between calls. Each method builds SQL text, formats values through Utility.ToSqlValue, runs
	''' it through DataHandler, and maps result rows either to Medicalcard_v_line objects or to rows
	''' of a typed Medicalcard_v_lineTable, turning null columns into defaults through the
	''' Utility.NullTo helpers. GetByPrimaryKey, GetAll, GetTable, CountAll and GetByPatientId skip
	''' rows whose data_state is Deleted, while the ByWhere methods apply only the caller's clause.
	''' Removal is either physical (Delete by id, DeleteByWhere) or a patient-wide state change (the
	''' four-argument Delete). Insert writes the key the caller supplies, which GetNewID can draw
	''' from a database sequence.
	''' </summary>
	Public NotInheritable Class Medicalcard_v_lineManager
	
		''' <summary>
		''' All members are Shared, so this constructor is never needed to use the class.
		''' </summary>
		Public Sub New()
		End Sub
		
		 
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' GetByPrimaryKey
		''' <summary>
		''' Gets a Medicalcard_v_line object from the medicalcard_v_line table.
		''' </summary>
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal medicalcard_v_line_id As Int32) As Medicalcard_v_line
		
			' The query matches the key and also excludes soft-deleted rows, so a row marked
			' Deleted is reported the same way as a missing one.
			Dim sqlBuilder As New StringBuilder()
			sqlBuilder.Append("SELECT * FROM medicalcard_v_line WHERE ")
			sqlBuilder.Append(String.Format("medicalcard_v_line_id = {0}", Utility.ToSqlValue(medicalcard_v_line_id)))
			sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	
			' When no row qualifies the result is Nothing rather than an empty object, so callers
			' must check before using it.
			Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			
			' Only the first row is read; any further rows are ignored.
			Dim row As DataRow = dt.Rows(0)
			
			Dim biz As New Medicalcard_v_line()					
			' Integer columns that are null become 0 and text columns go through NullToString.
			' Column lookup by name in a DataTable falls back to a case-insensitive match, so
			' these mixed-case names find the lower-case database columns.
			biz.Medicalcard_v_line_id = Utility.NullToZero(row("Medicalcard_v_line_id"))
			biz.Patient_id = Utility.NullToZero(row("Patient_id"))
			biz.Register_date = Utility.NullToDate(row("Register_date"))
			biz.Talk = Utility.NullToString(row("Talk"))
			biz.Staff = Utility.NullToZero(row("Staff"))
			biz.Surgery_date = Utility.NullToDate(row("Surgery_date"))
			biz.Surgery_name = Utility.NullToString(row("Surgery_name"))
			biz.Dr = Utility.NullToZero(row("Dr"))
			biz.Ns = Utility.NullToZero(row("Ns"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' The state column is read as a number and cast to the enum, so a null state becomes
			' the enum value 0.
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
	
			Return biz
					
		End Function
		
		 
		
		 
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' GetAll
		''' <summary>
		''' Gets a collection of Medicalcard_v_line objects from the medicalcard_v_line table.
		''' </summary>
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
	    Public Shared Function GetAll() As List(Of Medicalcard_v_line)		
			' Forward to the GetByWhere() method
			Return Medicalcard_v_lineManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		
	 	
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' GetByWhere
		''' <summary>
		''' Gets a collection of Medicalcard_v_line objects from the medicalcard_v_line table by a
		''' custom sql where statement.
		''' </summary>
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalcard_v_line)		
			' Begin building the SQL statement
	  		Dim sqlBuilder As New StringBuilder()
	  		' whereSQL is appended verbatim and must not be Nothing, because its Length is read.
	  		' An empty string gives no WHERE clause and returns every row, including soft-deleted
	  		' ones.
	  		sqlBuilder.Append("SELECT * FROM medicalcard_v_line")
	
	  		If whereSQL.Length > 0 Then
	  			sqlBuilder.Append(" WHERE ")
				' The text may carry more than a condition; GetByPatientId appends an ORDER BY
				' here.
				sqlBuilder.Append(whereSQL)				
	  		End If
	
	  		Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	  		Dim list As New List(Of Medicalcard_v_line)()
	  		
  			' This column-to-property mapping repeats the one in GetByPrimaryKey and
  			' GetTableByWhere; a new column has to be added to all three, as well as to Insert and
  			' Update.
  			For Each row As DataRow In dt.Rows	  			
  				Dim biz As New Medicalcard_v_line()
  				
  				biz.Medicalcard_v_line_id = Utility.NullToZero(row("Medicalcard_v_line_id"))
  				biz.Patient_id = Utility.NullToZero(row("Patient_id"))
  				biz.Register_date = Utility.NullToDate(row("Register_date"))
  				biz.Talk = Utility.NullToString(row("Talk"))
  				biz.Staff = Utility.NullToZero(row("Staff"))
  				biz.Surgery_date = Utility.NullToDate(row("Surgery_date"))
  				biz.Surgery_name = Utility.NullToString(row("Surgery_name"))
  				biz.Dr = Utility.NullToZero(row("Dr"))
  				biz.Ns = Utility.NullToZero(row("Ns"))
  				biz.Seq = Utility.NullToZero(row("Seq"))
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
		
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Medicalcard_v_lineTable
		
			' Uses the same soft-delete filter as GetAll but returns a typed table instead of a
			' list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			
		End Function
	
		 
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
	  	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalcard_v_lineTable
  			Dim sqlBuilder As New StringBuilder()
  			sqlBuilder.Append("SELECT * FROM medicalcard_v_line")
		
  			If whereSQL.Length > 0 Then
  				sqlBuilder.Append(" WHERE ")
  				sqlBuilder.Append(whereSQL)
  			End If
		
  			Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
  			Dim tbl As New Medicalcard_v_lineTable()
		
  			For Each row As DataRow In dt.Rows	  			
  				' NewMedicalcard_v_lineRow only creates a row with the table's schema; it becomes
  				' part of the table when AddMedicalcard_v_lineRow runs below.
  				Dim r As Medicalcard_v_lineRow = tbl.NewMedicalcard_v_lineRow()
				
  				r.Medicalcard_v_line_id = Utility.NullToZero(row("Medicalcard_v_line_id"))
  				r.Patient_id = Utility.NullToZero(row("Patient_id"))
  				r.Register_date = Utility.NullToDate(row("Register_date"))
  				r.Talk = Utility.NullToString(row("Talk"))
  				r.Staff = Utility.NullToZero(row("Staff"))
  				r.Surgery_date = Utility.NullToDate(row("Surgery_date"))
  				r.Surgery_name = Utility.NullToString(row("Surgery_name"))
  				r.Dr = Utility.NullToZero(row("Dr"))
  				r.Ns = Utility.NullToZero(row("Ns"))
  				r.Seq = Utility.NullToZero(row("Seq"))
  				r.Base_id = Utility.NullToZero(row("Base_id"))
  				r.Create_date = Utility.NullToDate(row("Create_date"))
  				r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
  				r.Update_date = Utility.NullToDate(row("Update_date"))
  				r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
  				r.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
  				
  				tbl.AddMedicalcard_v_lineRow(r)					
  			Next
  			
  			Return tbl
  				
		End Function
					
		''' <summary>
		''' The key is written from biz rather than generated here, so the caller must set
		''' Medicalcard_v_line_id first, for example from GetNewID.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Medicalcard_v_line)
		
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database; the exception text is the broken-rules list.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
		
			Dim sqlBuilder As New StringBuilder()

			sqlBuilder.Append("INSERT INTO medicalcard_v_line (")
			
			sqlBuilder.Append("medicalcard_v_line_id")
			sqlBuilder.Append(",patient_id")
			sqlBuilder.Append(",register_date")
			sqlBuilder.Append(",talk")
			sqlBuilder.Append(",staff")
			sqlBuilder.Append(",surgery_date")
			sqlBuilder.Append(",surgery_name")
			sqlBuilder.Append(",dr")
			sqlBuilder.Append(",ns")
			sqlBuilder.Append(",seq")
			sqlBuilder.Append(",base_id")
			sqlBuilder.Append(",create_date")
			sqlBuilder.Append(",create_user_id")
			sqlBuilder.Append(",update_date")
			sqlBuilder.Append(",update_user_id")
			sqlBuilder.Append(",data_state")
							
			sqlBuilder.Append(")")
			
			sqlBuilder.Append(" VALUES (")
			
			' Values are appended in the same order as the column list above; the two lists must
			' be kept in step.
			sqlBuilder.Append(Utility.ToSqlValue(biz.Medicalcard_v_line_id))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Patient_id))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Register_date))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Talk))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Staff))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Surgery_date))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Surgery_name))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Dr))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Ns))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Seq))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Base_id))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Create_date))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Update_date))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
			sqlBuilder.Append(", " + Utility.ToSqlValue(biz.Data_state))
			
			sqlBuilder.Append(")")
			
			DataHandler.Insert(sqlBuilder.ToString())
			
		End Sub
			
		''' <summary>
		''' Every column except the key is overwritten, including create_date and create_user_id, so
		''' the object must still carry its original creation values or they are replaced.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Medicalcard_v_line)
		
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

	  		Dim sqlBuilder As New StringBuilder()

	  		sqlBuilder.Append("UPDATE medicalcard_v_line SET ")			
			' AppendLine puts a line break after each assignment; SQL treats it as whitespace.
			sqlBuilder.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sqlBuilder.AppendLine(String.Format(", register_date = {0}", Utility.ToSqlValue(biz.Register_date)))
			sqlBuilder.AppendLine(String.Format(", talk = {0}", Utility.ToSqlValue(biz.Talk)))
			sqlBuilder.AppendLine(String.Format(", staff = {0}", Utility.ToSqlValue(biz.Staff)))
			sqlBuilder.AppendLine(String.Format(", surgery_date = {0}", Utility.ToSqlValue(biz.Surgery_date)))
			sqlBuilder.AppendLine(String.Format(", surgery_name = {0}", Utility.ToSqlValue(biz.Surgery_name)))
			sqlBuilder.AppendLine(String.Format(", dr = {0}", Utility.ToSqlValue(biz.Dr)))
			sqlBuilder.AppendLine(String.Format(", ns = {0}", Utility.ToSqlValue(biz.Ns)))
			sqlBuilder.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
	  		
	  		' The key is used only to pick the row; if no row has this id the statement changes
	  		' nothing.
	  		sqlBuilder.Append(String.Format(" WHERE medicalcard_v_line_id = {0}", Utility.ToSqlValue(biz.Medicalcard_v_line_id)))

	  		DataHandler.Update(sqlBuilder.ToString())
 	
		End Sub

		''' <summary>
		''' Removes the row physically, whatever its data_state, unlike the four-argument Delete,
		''' which only changes state.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	    Public Shared Sub Delete(ByVal medicalcard_v_line_id As Int32)

	  		Dim sqlBuilder As New StringBuilder()
	    	sqlBuilder.Append("DELETE FROM medicalcard_v_line WHERE ")
	    	
	    	sqlBuilder.Append(String.Format("medicalcard_v_line_id = {0}", Utility.ToSqlValue(medicalcard_v_line_id)))

	    	DataHandler.Delete(sqlBuilder.ToString())
	    
 		End Sub
		
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

	  		Dim sqlBuilder As New StringBuilder()
	    	sqlBuilder.Append("DELETE FROM medicalcard_v_line")

			' Unlike the other ByWhere methods, WHERE is always added, so whereSQL must hold a
			' condition; it is inserted unescaped.
			sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))
			
	    	DataHandler.Delete(sqlBuilder.ToString())
	    
 		End Sub		
		
		Public Shared Function CountAll() As Integer
	  		' Counts only rows not marked Deleted, matching GetAll.
	  		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	  	End Function
	
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sqlBuilder As New StringBuilder()
			sqlBuilder.Append("SELECT COUNT(*) FROM medicalcard_v_line ")
	  		If whereSQL.Length > 0 Then
	  			sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)				
	  		End If
			' COUNT(*) comes back as a scalar and is converted with CInt.
			Return CInt(DataHandler.GetScalar(sqlBuilder.ToString()))
		End Function
		
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' GetNewID
		''' <summary>
		''' get a unuse Int32 for the PrimaryKey
		''' </summary>
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Public Shared Function GetNewID() As Integer
			Dim sqlBuilder As New StringBuilder()
			' NEXTVAL advances the sequence on every call, so a value drawn but never inserted
			' leaves a gap in the ids.
			sqlBuilder.Append("SELECT NEXTVAL('medicalcard_v_line_medicalcard_v_line_id_seq')")
			Return CInt(DataHandler.GetScalar(sqlBuilder.ToString()))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
	  	Public Shared Function GetByPatientId( ByVal patient_id as Int32 ) As List(Of Medicalcard_v_line)
	  		Dim sqlBuilder As New StringBuilder
	  		' patient_id is an Int32 and is formatted directly, so only digits enter the text. For
	  		' patient 42 the clause reads "patient_id = 42 AND data_state <> ... ORDER BY seq",
	  		' which GetByWhere places after WHERE.
	  		sqlBuilder.append(String.Format("patient_id = {0}", patient_id))
			sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' Sorting by seq returns a patient's lines in their stored sequence order.
			sqlBuilder.Append(" ORDER BY seq")
	  		Return GetByWhere(sqlBuilder.ToString())
	  	End Function
	  	
	  	''' <summary>
	  	''' This overload changes state instead of deleting: every line of the patient gets the
	  	''' given data_state and is stamped with the update date and user. Passing the Deleted value
	  	''' hides the lines from the filtered readers while keeping the rows.
	  	''' </summary>
	  	Public Shared Sub Delete(ByVal patient_id As Int32, update_date as Date, update_user_id as Int32, data_sate as Integer)
	  	
	  		Dim sqlBuilder As New StringBuilder()
	  		
			sqlBuilder.Append("UPDATE medicalcard_v_line SET ")			
			sqlBuilder.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
			sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(data_sate)))
	  		' The filter is by patient only, so lines already in any state, including Deleted, are
	  		' stamped again.
	  		sqlBuilder.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
	    	DataHandler.Update(sqlBuilder.ToString())
	  	
	  	End Sub

    End Class
End Namespace
