' Maps rows of the medicalcard_image table to objects and back by building each SQL statement as
' text and passing it to DataHandler. Reads return one object by key, a list of objects, or a
' typed Medicalcard_imageTable, and the no-argument read and count variants pass a data_state
' filter that excludes Deleted rows to their where-clause counterparts. Insert and Update check
' the object's rules first and throw before any SQL is built. The delete methods remove rows
' outright instead of changing data_state. Insert writes whatever id the object carries, and
' GetNewID is the shown source of a fresh one, drawn from a database sequence.
Imports System.Data.SqlClient
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' Holds only Shared members, so it is used without creating an instance and keeps no state between
''' calls.
''' </summary>
Public NotInheritable Class Medicalcard_imageManager

#Region "Constructor"

    ''' <summary>
    ''' Empty, since every member is Shared.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

   ''' <summary>
   ''' Returns a Medicalcard_image based on its primary key
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
   Public Shared Function GetByPrimaryKey(ByVal medicalcard_image_id As Integer) As Business.Medicalcard_image

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM medicalcard_image WHERE ")
		' The key lookup also skips rows marked Deleted, so a deleted record returns Nothing just
		' as a missing key does.
		sql.Append(String.Format("medicalcard_image_id = {0}", Utility.ToSqlValue(medicalcard_image_id))) 
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' Callers must handle Nothing, because an absent or deleted id is not reported as an
		' error.
		If dt.Rows.Count = 0 Then Return Nothing

		' Only the first row is read, since matching on the primary key yields at most one.
		Dim row As DataRow = dt.Rows(0)
		Dim biz As New Medicalcard_image()

		' The same column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a
		' new column has to be added in all three places and also in Insert and Update.
		biz.Medicalcard_image_id = Utility.NullToZero(row("Medicalcard_image_id"))
		biz.Medicalcard_id = Utility.NullToZero(row("Medicalcard_id"))
		biz.Patient_no = Utility.NullToZero(row("Patient_no"))
		biz.Document_type = Utility.NullToZero(row("Document_type"))
		biz.Seq = Utility.NullToZero(row("Seq"))
		biz.Addupdate_date = Utility.NullToDate(row("Addupdate_date"))		
		biz.Examination_date = Utility.NullToDate(row("Examination_date"))		
		biz.Page_no = Utility.NullToZero(row("Page_no"))
		biz.Image_no = Utility.NullToZero(row("Image_no"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))		
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))		
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		' The stored number is cast to the enum, and CType does not check it, so a value with no
		' matching DataState member is still accepted.
		biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)				

		Return biz
   End Function

   ''' <summary>
   ''' Returns a collection of all Medicalcard_image
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
   Public Shared Function GetAll() As List(Of Business.Medicalcard_image)
      ' Same as GetByWhere but limited to rows that are not Deleted.
      Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
   End Function

   ''' <summary>
   ''' Returns a collection of Medicalcard_image based on any given where clause
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
   Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Medicalcard_image)
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM medicalcard_image")
		' An empty whereSQL returns every row, deleted ones included, and Nothing makes the Length
		' call throw NullReferenceException.
		If (whereSQL.Length > 0) Then
			sql.Append(" WHERE ")
			' whereSQL is appended verbatim, so the caller must supply valid SQL with values
			' already formatted, and it gets no Deleted filter unless the caller adds one.
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim list As New List(Of Business.Medicalcard_image)()
		Dim biz As Medicalcard_image
		' One new object is built per row, and the list keeps the order the database returns,
		' since no ORDER BY is added.
		For Each row As DataRow In dt.Rows
			biz = New Medicalcard_image()
			biz.Medicalcard_image_id = Utility.NullToZero(row("Medicalcard_image_id"))
			biz.Medicalcard_id = Utility.NullToZero(row("Medicalcard_id"))
			biz.Patient_no = Utility.NullToZero(row("Patient_no"))
			biz.Document_type = Utility.NullToZero(row("Document_type"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Addupdate_date = Utility.NullToDate(row("Addupdate_date"))			
			biz.Examination_date = Utility.NullToDate(row("Examination_date"))			
			biz.Page_no = Utility.NullToZero(row("Page_no"))
			biz.Image_no = Utility.NullToZero(row("Image_no"))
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


   ''' <summary>
   ''' Returns a Medicalcard_imageTable
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
   Public Shared Function GetTable() As Medicalcard_imageTable
      ' Mirrors GetAll but returns the typed table instead of a list.
      Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
   End Function

   ''' <summary>
   ''' Returns a Medicalcard_imageTable based on any given where clause
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
   Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalcard_imageTable
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM medicalcard_image")
		' As in GetByWhere, an empty clause returns all rows, deleted ones included.
		If (whereSQL.Length > 0) Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table As New Medicalcard_imageTable()
		Dim row As Medicalcard_imageRow
		For Each dr As DataRow In dt.Rows
			' A row made by NewMedicalcard_imageRow belongs to the table only after
			' AddMedicalcard_imageRow, so skipping that call would drop it from the result.
			row = table.NewMedicalcard_imageRow()

			row.Medicalcard_image_id = Utility.NullToZero(dr("Medicalcard_image_id"))
			row.Medicalcard_id = Utility.NullToZero(dr("Medicalcard_id"))
			row.Patient_no = Utility.NullToZero(dr("Patient_no"))
			row.Document_type = Utility.NullToZero(dr("Document_type"))
			row.Seq = Utility.NullToZero(dr("Seq"))
			row.Addupdate_date = Utility.NullToDate(dr("Addupdate_date"))
			row.Examination_date = Utility.NullToDate(dr("Examination_date"))
			row.Page_no = Utility.NullToZero(dr("Page_no"))
			row.Image_no = Utility.NullToZero(dr("Image_no"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			table.AddMedicalcard_imageRow(row)
		Next

		Return table
   End Function

   ''' <summary>
   ''' Inserts a Medicalcard_image into the database
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
   Public Shared Sub Insert(ByVal biz As Models.Medicalcard_image)
		' Nothing is sent to the database for an invalid object, and the exception message carries
		' its broken-rule list.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()) 
		End If

		Dim sql As New StringBuilder()
		' The fifteen column names here must stay in the same order as the fifteen values below,
		' because the pairing is positional.
		sql.Append("INSERT INTO medicalcard_image (")
		sql.Append("medicalcard_image_id")
		sql.Append(",medicalcard_id")
		sql.Append(",patient_no")
		sql.Append(",document_type")
		sql.Append(",seq")
		sql.Append(",addupdate_date")
		sql.Append(",examination_date")
		sql.Append(",page_no")
		sql.Append(",image_no")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")
		' The id is inserted exactly as supplied, so it must already be set, for example from
		' GetNewID.
		sql.Append(Utility.ToSqlValue(biz.Medicalcard_image_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Medicalcard_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Patient_no))
		sql.Append(", " + Utility.ToSqlValue(biz.Document_type))
		sql.Append(", " + Utility.ToSqlValue(biz.Seq))
		sql.Append(", " + Utility.ToSqlValue(biz.Addupdate_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Examination_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Page_no))
		sql.Append(", " + Utility.ToSqlValue(biz.Image_no))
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
   ''' Updates a Medicalcard_image
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
   Public Shared Sub Update(ByVal biz As Models.Medicalcard_image)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()) 
		End If

		Dim sql As New StringBuilder()

		' Every column except the key is overwritten, create_date and create_user_id included, so
		' the object must carry the values it was loaded with or those columns change.
		sql.Append("UPDATE medicalcard_image SET ")
		' AppendLine puts line breaks between the clauses, which SQL treats as ordinary
		' whitespace.
		sql.AppendLine(String.Format("medicalcard_id = {0}", Utility.ToSqlValue(biz.Medicalcard_id)))
		sql.AppendLine(String.Format(", patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))
		sql.AppendLine(String.Format(", document_type = {0}", Utility.ToSqlValue(biz.Document_type)))
		sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		sql.AppendLine(String.Format(", addupdate_date = {0}", Utility.ToSqlValue(biz.Addupdate_date)))
		sql.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
		sql.AppendLine(String.Format(", page_no = {0}", Utility.ToSqlValue(biz.Page_no)))
		sql.AppendLine(String.Format(", image_no = {0}", Utility.ToSqlValue(biz.Image_no)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key selects the row, and an id that matches nothing updates zero rows.
		sql.Append(String.Format(" WHERE medicalcard_image_id = {0}", Utility.ToSqlValue(biz.Medicalcard_image_id)))

		DataHandler.Update(sql.ToString())
   End Sub

   ''' <summary>
   ''' Deletes a Medicalcard_image based on its primary key
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
   Public Shared Sub Delete(ByVal medicalcard_image_id As Integer)
		Dim sql As New StringBuilder()
		' Removes the row physically rather than setting data_state to Deleted, so the read
		' methods' filtering plays no part here.
		sql.Append("DELETE FROM medicalcard_image WHERE ")
		sql.Append(String.Format("medicalcard_image_id = {0}", Utility.ToSqlValue(medicalcard_image_id)))
	
		DataHandler.Delete(sql.ToString())
   End Sub

   ''' <summary>
   ''' Deletes Medicalcard_image based on any given where clause
   ''' </summary>
   <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
   Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM medicalcard_image")
		' Unlike the other where-clause methods, WHERE is added even when whereSQL is empty, so
		' the statement then ends in a bare WHERE that the database cannot run, rather than
		' deleting every row.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString())
   End Sub

   ''' <summary>
   ''' Counts the number of Medicalcard_image that are not deleted
   ''' </summary>
   Public Shared Function CountAll() As Integer
      ' Counts only rows that are not Deleted, matching what GetAll would return.
      Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
   End Function

   ''' <summary>
   ''' Counts the number of Medicalcard_image based on any given where clause
   ''' </summary>
   Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder()
		sql.Append("SELECT COUNT(*) FROM medicalcard_image ")
		' An empty clause counts every row, deleted ones included. The extra space left before
		' WHERE is harmless.
		If (whereSQL.Length > 0) Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' CInt converts the scalar to Integer and throws OverflowException if the count exceeds
		' Integer range.
		Return CInt(DataHandler.GetScalar(sql.ToString()))
   End Function

	''' <summary>
	''' Returns a new ID
	''' </summary>
	Public Shared Function GetNewID() As Integer

		Dim sql As New StringBuilder()
		' NEXTVAL advances the sequence on each call, even if the id is never inserted. Concurrent
		' callers get distinct values, but unused ones leave gaps.
		sql.Append("SELECT NEXTVAL('medicalcard_image_medicalcard_image_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

End Class

End Namespace
