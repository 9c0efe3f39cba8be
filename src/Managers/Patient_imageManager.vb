' Maps the patient_image table to and from Patient_image objects by building SQL text with
' StringBuilder and running it through DataHandler. Each reader loads a DataTable and copies every
' column through a Utility conversion into a Patient_image list or a Patient_imageTable. The same
' column-to-property mapping appears in three readers, and the column list appears again in Insert
' and Update, so a schema change must touch all five. Values go in through Utility.ToSqlValue, but
' whereSQL arguments are spliced in verbatim, so callers must pass valid SQL. The all-row and
' count helpers leave out rows whose data_state is DataState.Deleted, while the patient helpers
' filter on data_state = 0 or not at all.
#Region " Imports "

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports System.Text

#End Region

Namespace Managers

''' <summary>
''' All members are Shared, so no state is kept between calls and every call runs its own query.
''' </summary>
Public NotInheritable Class Patient_imageManager

#Region " GetByPrimaryKey "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal image_id as Integer) As Patient_image

		Dim sql As New StringBuilder()

        sql.Append("SELECT * FROM patient_image WHERE ")
        sql.Append(string.Format("image_id = {0}", Utility.ToSqlValue(image_id)))
		' A row marked DataState.Deleted is treated like a missing one, so both cases give Nothing
		' below.
		sql.Append(string.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' return null if no row found
        If dt.Rows.Count = 0 Then Return Nothing
        ' Only the first row is read, on the expectation that image_id matches at most one row.
        Dim dr As DataRow = dt.Rows(0)
        Dim result As New Patient_image()
		
		result.Image_id = Utility.NullToZero(dr("Image_id"))
		result.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
		result.File_name = Utility.NullToString(dr("File_name"))
		result.Photo_date = Utility.NullToDate(dr("Photo_date"))
		result.Tag = Utility.NullToString(dr("Tag"))
		result.Memo = Utility.NullToString(dr("Memo"))
		result.Patient_id = Utility.NullToZero(dr("Patient_id"))
		result.Extra_path = Utility.NullToString(dr("Extra_path"))
		result.Base_id = Utility.NullToZero(dr("Base_id"))
		result.Create_date = Utility.NullToDate(dr("Create_date"))
		result.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		result.Update_date = Utility.NullToDate(dr("Update_date"))
		result.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' The stored number is cast to DataState; a number with no matching enum member is kept as
		' that raw value rather than failing.
		result.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
		

		Return result

	End Function

#End Region

#Region " GetAll "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Patient_image)
		' The ORDER BY seq clause rides inside whereSQL, which works because GetByWhere appends
		' the text directly after WHERE.
		Return GetByWhere(string.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
	End Function

#End Region

#Region " GetByWhere "

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_image)

        Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM patient_image")
        ' An empty whereSQL means no filter, so deleted rows are included too; Nothing would throw
        ' here on .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Dim result As New List(Of Patient_image)()

        ' One object is built per returned row, in query order; no rows gives an empty list, never
        ' Nothing.
        For Each dr As DataRow In dt.Rows
  			
			Dim biz As New Patient_image()

			biz.Image_id = Utility.NullToZero(dr("Image_id"))
			biz.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
			biz.File_name = Utility.NullToString(dr("File_name"))
			biz.Photo_date = Utility.NullToDate(dr("Photo_date"))
			biz.Tag = Utility.NullToString(dr("Tag"))
			biz.Memo = Utility.NullToString(dr("Memo"))
			biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
			biz.Extra_path = Utility.NullToString(dr("Extra_path"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
			

            result.Add(biz)
        Next
        Return result
    End Function

#End Region

#Region " GetTable "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Patient_imageTable
        ' Uses the same filter and order as GetAll but fills the typed table instead of a list.
        Return GetTableByWhere(string.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
    End Function

#End Region

#Region " GetTableByWhere "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_imageTable
		
		Dim sql As New StringBuilder()
		
		sql.Append("SELECT * FROM patient_image")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		
		Dim result As New Patient_imageTable()
		
		For Each dr As DataRow In dt.Rows
     
	 		' The new row has the table's schema but belongs to the table only after
	 		' AddPatient_imageRow below; without that call it would be dropped.
	 		Dim row As Patient_imageRow = result.NewPatient_imageRow()
  
			row.Image_id = Utility.NullToZero(dr("Image_id"))
			row.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
			row.File_name = Utility.NullToString(dr("File_name"))
			row.Photo_date = Utility.NullToDate(dr("Photo_date"))
			row.Tag = Utility.NullToString(dr("Tag"))
			row.Memo = Utility.NullToString(dr("Memo"))
			row.Patient_id = Utility.NullToZero(dr("Patient_id"))
			row.Extra_path = Utility.NullToString(dr("Extra_path"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
			

			result.AddPatient_imageRow(row)
		
		Next
		
		Return result
		
	End Function

#End Region

#Region " Insert "

	''' <summary>
	''' Inserts a record into the patient_image table.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Patient_image)
        ' Validation happens before any SQL is built, so an invalid object throws with its
        ' broken-rule text and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If


		Dim sql As New StringBuilder()
		
		sql.Append("INSERT INTO patient_image (")
		' The column list and the VALUES list below must stay in the same order, one value per
		' column.
		sql.Append("image_id")
		sql.Append(",thumbnail_id")
		sql.Append(",file_name")
		sql.Append(",photo_date")
		sql.Append(",tag")
		sql.Append(",memo")
		sql.Append(",patient_id")
		sql.Append(",extra_path")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
   		' image_id is written as supplied; nothing here generates it, so the caller must set it
   		' first, for example from GetNewID.
   		sql.Append(Utility.ToSqlValue(biz.Image_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.Thumbnail_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.File_name))
   		sql.Append(", " & Utility.ToSqlValue(biz.Photo_date))
   		sql.Append(", " & Utility.ToSqlValue(biz.Tag))
   		sql.Append(", " & Utility.ToSqlValue(biz.Memo))
   		sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
   		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
   		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
   		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
   		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())
		
	End Sub

#End Region

#Region " Update "

	''' <summary>
	''' Updates a record in the patient_image table.
	''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Patient_image)
        ' An invalid object throws before the UPDATE is built, leaving the row unchanged.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder()

        sql.Append("UPDATE patient_image SET ")
        ' Every column except image_id is overwritten, including create_date and create_user_id,
        ' so biz must still carry the stored creation values or they are replaced. The line breaks
        ' from AppendLine are only whitespace in the SQL.
        sql.AppendLine(string.Format("thumbnail_id = {0}", Utility.ToSqlValue(biz.Thumbnail_id)))
        sql.AppendLine(string.Format(", file_name = {0}", Utility.ToSqlValue(biz.File_name)))
        sql.AppendLine(string.Format(", photo_date = {0}", Utility.ToSqlValue(biz.Photo_date)))
        sql.AppendLine(string.Format(", tag = {0}", Utility.ToSqlValue(biz.Tag)))
        sql.AppendLine(string.Format(", memo = {0}", Utility.ToSqlValue(biz.Memo)))
        sql.AppendLine(string.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(string.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
        sql.AppendLine(string.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(string.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(string.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(string.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(string.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(string.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is chosen by image_id alone without checking data_state, so a row marked deleted
        ' can still be updated.
        sql.Append(string.Format(" WHERE image_id = {0}", Utility.ToSqlValue(biz.Image_id)))

        DataHandler.Update(sql.ToString())

    End Sub

#End Region

#Region " Delete "

	''' <summary>
	''' Deletes a record from the patient_image table by its primary key.
	''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal image_id as Integer)
        Dim sql As New StringBuilder()
        ' Removes the row outright rather than changing data_state; afterwards GetByPrimaryKey
        ' returns Nothing for this id.
        sql.Append("DELETE FROM patient_image WHERE ")
        sql.Append(string.Format("image_id = {0}", Utility.ToSqlValue(image_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder()
		sql.Append("DELETE FROM patient_image")
        ' WHERE is always emitted, so whereSQL must hold a condition; it is inserted verbatim.
        sql.Append(string.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub
#End Region

#Region " CountAll "

	Public Shared Function CountAll() As Integer
		' Counts the same rows GetAll returns, without the ordering, which a count does not need.
		Return CountByWhere(string.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

#End Region

#Region " CountByWhere "

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder()

		sql.Append("SELECT COUNT(*) FROM patient_image ")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar from COUNT(*) is converted to Integer with CType.
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

#End Region

#Region " GetNewID "

	''' <summary>
    ''' Returns the next value of the image_id sequence.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder()

        ' The value comes from the database's NEXTVAL for the image_id sequence, so each call
        ' advances it even if the id is never inserted.
        sql.Append("SELECT NEXTVAL('image_id')")

		Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

#End Region


#Region " Get画像 "

	Public Shared Function GetByPatientId(ByVal patient_id As Integer) As List(Of Patient_image)

		Dim sql As New StringBuilder()
		' patient_id is an Integer, so it is formatted directly without ToSqlValue. No data_state
		' condition is added, so rows in every state are returned.
		sql.Append(String.Format(" patient_id = {0}", patient_id))
		' Photos are sorted oldest first by photo_date, and file_name orders photos that share a
		' date.
		sql.Append(" ORDER BY photo_date, file_name")

		Return GetByWhere(sql.ToString)

	End Function

	Public Shared Function GetValidData(ByVal patient_id As Integer, Optional ByVal orderBy As String = "ASC") As List(Of Patient_image)
		Dim sql As String
		' data_state must equal 0 here. For example, patient 5 with orderBy "desc" gives
		' "patient_id = 5 AND data_state = 0 ORDER BY photo_date DESC, file_name", and file_name
		' stays ascending.
		sql = String.Format("patient_id = {0} AND data_state = {1} ORDER BY photo_date {2}, file_name", patient_id, 0, SafeSortOrder(orderBy))
		Return GetByWhere(sql.ToString)
	End Function

	Public Shared Function GetValidDataCreateDate(ByVal patient_id As Integer, Optional ByVal orderBy As String = "ASC") As List(Of Patient_image)
		Dim sql As String
		' create_date is placed between photo_date and file_name, so photos that share a
		' photo_date keep the order in which they were created.
		sql = String.Format("patient_id = {0} AND data_state = {1} ORDER BY photo_date {2}, create_date, file_name", patient_id, 0, SafeSortOrder(orderBy))
		Return GetByWhere(sql.ToString)
	End Function

	Private Shared Function SafeSortOrder(ByVal orderBy As String) As String
		' Only a trimmed, case-insensitive match of DESC yields DESC. For example, " desc " gives
		' DESC, while "descending", "" or Nothing (which Trim turns into an empty string) give
		' ASC, so no caller text reaches the ORDER BY.
		If String.Equals(Trim(orderBy), "DESC", StringComparison.OrdinalIgnoreCase) Then Return "DESC"
		Return "ASC"
	End Function

#End Region


End Class

End Namespace
