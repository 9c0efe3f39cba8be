Imports System
Imports System.Collections.Generic
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' Every member is Shared and each method builds one SQL statement as text, then hands it to
	''' DataHandler's GetDataTable, Insert, Update, Delete or GetScalar to run.
	''' </summary>
	Public NotInheritable Class MedicalcardManager
		
		
		''' <summary>
		''' The constructor holds no state, and an instance adds nothing because every method is
		''' Shared.
		''' </summary>
		Public Sub New()
		End Sub
		
		''' <summary>
        ''' Get data of Medicalcards by primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal medicalcard_id As Integer) As FENDAZA.Business.Medicalcard
			' Two conditions are joined here: the id match and data_state not equal to
			' DataState.Deleted. A row marked Deleted still exists in the table until Delete
			' removes it, but this method treats it as absent.
			Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM medicalcard WHERE ")
            ' Values pass through ToSqlValue, which turns them into SQL literal text before they
            ' are spliced into the statement. The id and the enum are handled the same way.
            sql.Append(String.Format("medicalcard_id = {0}", _
 						ToSqlValue(medicalcard_id)))
			sql.Append(String.Format(" AND data_state <> {0}", _
                        ToSqlValue(DataState.Deleted)))
 
			Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

			' No matching row, whether missing or marked Deleted, gives Nothing rather than an
			' exception, so callers must check for Nothing before using the result.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read. Update and Delete also use medicalcard_id alone to pick
			' the row they act on.
			Dim row As DataRow = dt.Rows(0)
 
            Dim result As New FENDAZA.Business.Medicalcard()
            ' Each column is read by name through a NullTo helper picked by the property type:
            ' NullToZero for numbers, NullToDate, NullToString and NullToBool. A database null
            ' goes through the helper instead of being cast directly. The same mapping is repeated
            ' in GetByWhere and GetTableByWhere, and the column list appears again in Insert and
            ' Update. A column change must therefore be made in all five places.
            result.Medicalcard_id = NullToZero(row("Medicalcard_id"))
            result.Patient_no = NullToZero(row("Patient_no"))
            result.Document_type = NullToZero(row("Document_type"))
            result.Seq = NullToZero(row("Seq"))
            result.Addupdate_date = NullToDate(row("Addupdate_date"))
            result.First_date = NullToDate(row("First_date"))
            result.Examination_date = NullToDate(row("Examination_date"))
            result.Ope_code = NullToZero(row("Ope_code"))
            result.Doctor = NullToZero(row("Doctor"))
            result.Nurse_code1 = NullToZero(row("Nurse_code1"))
            result.Nurse_code2 = NullToZero(row("Nurse_code2"))
            result.Remark = NullToString(row("Remark"))
            result.Image_no = NullToZero(row("Image_no"))
            result.Page_no = NullToZero(row("Page_no"))
            result.Request_inspection = NullToBool(row("Request_inspection"))
            result.End_inspection = NullToBool(row("End_inspection"))
            result.Staff_code = NullToZero(row("Staff_code"))
            result.Medicalrecord_id = NullToZero(row("Medicalrecord_id"))
            result.Base_id = NullToZero(row("Base_id"))
            result.Create_date = NullToDate(row("Create_date"))
            result.Create_user_id = NullToZero(row("Create_user_id"))
            result.Update_date = NullToDate(row("Update_date"))
            result.Update_user_id = NullToZero(row("Update_user_id"))
            ' data_state is read as a number and cast to DataState. A stored number with no
            ' matching enum member still casts without error; it just has no named value.
            result.Data_state = CType(NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
 
			Return result
		End Function
		
		''' <summary>
        ''' Get data of all Medicalcards.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Medicalcard)
			' This delegates to GetByWhere with the same not-Deleted filter that GetByPrimaryKey
			' uses, so cards marked Deleted are left out of the list.
			Return GetByWhere(String.Format("data_state <> {0}", _
                        ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
        ''' Get data of Medicalcards for given condittion.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Medicalcard)
            ' whereSQL is appended after WHERE as raw SQL text, so it must be a complete
            ' condition. No data_state filter is added here. An empty string returns every row,
            ' Deleted ones included. whereSQL must not be Nothing, because reading its Length
            ' would throw a NullReferenceException.
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM medicalcard")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            ' An empty result gives an empty list, never Nothing, so callers can loop over it
            ' without a check.
            Dim list As New List(Of FENDAZA.Business.Medicalcard)()
            ' Each row becomes a new Business.Medicalcard using the same column-to-property
            ' mapping as GetByPrimaryKey.
            For Each row As DataRow In dt.Rows
                Dim result As New FENDAZA.Business.Medicalcard()
                result.Medicalcard_id = NullToZero(row("Medicalcard_id"))
                result.Patient_no = NullToZero(row("Patient_no"))
                result.Document_type = NullToZero(row("Document_type"))
                result.Seq = NullToZero(row("Seq"))
                result.Addupdate_date = NullToDate(row("Addupdate_date"))
                result.First_date = NullToDate(row("First_date"))
                result.Examination_date = NullToDate(row("Examination_date"))
                result.Ope_code = NullToZero(row("Ope_code"))
                result.Doctor = NullToZero(row("Doctor"))
                result.Nurse_code1 = NullToZero(row("Nurse_code1"))
                result.Nurse_code2 = NullToZero(row("Nurse_code2"))
                result.Remark = NullToString(row("Remark"))
                result.Image_no = NullToZero(row("Image_no"))
                result.Page_no = NullToZero(row("Page_no"))
                result.Request_inspection = NullToBool(row("Request_inspection"))
                result.End_inspection = NullToBool(row("End_inspection"))
                result.Staff_code = NullToZero(row("Staff_code"))
                result.Medicalrecord_id = NullToZero(row("Medicalrecord_id"))
                result.Base_id = NullToZero(row("Base_id"))
                result.Create_date = NullToDate(row("Create_date"))
                result.Create_user_id = NullToZero(row("Create_user_id"))
                result.Update_date = NullToDate(row("Update_date"))
                result.Update_user_id = NullToZero(row("Update_user_id"))
                result.Data_state = CType(NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
                list.Add(result)
            Next

            Return list
        End Function

        '**************************************************
        '	TABLE METHODS
        '**************************************************

        ''' <summary>
        ''' Get data of all Medicalcards.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As FENDAZA.Schema.MedicalcardTable
            ' This uses the same not-Deleted filter as GetAll, but returns the typed
            ' MedicalcardTable instead of a list of business objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", _
                        ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get data of Medicalcards for given condittion.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.MedicalcardTable
            ' The SELECT is the same as in GetByWhere, and whereSQL follows the same rules: empty
            ' means no filter, and Nothing throws.
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM medicalcard")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            Dim table As New FENDAZA.Schema.MedicalcardTable()
            For Each row As DataRow In dt.Rows
                ' NewMedicalcardRow creates a row that has the table's columns but is not yet in
                ' the table. It is filled first and only joins the table at AddMedicalcardRow.
                Dim result As FENDAZA.Schema.MedicalcardRow = table.NewMedicalcardRow()
                result.Medicalcard_id = NullToZero(row("Medicalcard_id"))
                result.Patient_no = NullToZero(row("Patient_no"))
                result.Document_type = NullToZero(row("Document_type"))
                result.Seq = NullToZero(row("Seq"))
                result.Addupdate_date = NullToDate(row("Addupdate_date"))
                result.First_date = NullToDate(row("First_date"))
                result.Examination_date = NullToDate(row("Examination_date"))
                result.Ope_code = NullToZero(row("Ope_code"))
                result.Doctor = NullToZero(row("Doctor"))
                result.Nurse_code1 = NullToZero(row("Nurse_code1"))
                result.Nurse_code2 = NullToZero(row("Nurse_code2"))
                result.Remark = NullToString(row("Remark"))
                result.Image_no = NullToZero(row("Image_no"))
                result.Page_no = NullToZero(row("Page_no"))
                result.Request_inspection = NullToBool(row("Request_inspection"))
                result.End_inspection = NullToBool(row("End_inspection"))
                result.Staff_code = NullToZero(row("Staff_code"))
                result.Medicalrecord_id = NullToZero(row("Medicalrecord_id"))
                result.Base_id = NullToZero(row("Base_id"))
                result.Create_date = NullToDate(row("Create_date"))
                result.Create_user_id = NullToZero(row("Create_user_id"))
                result.Update_date = NullToDate(row("Update_date"))
                result.Update_user_id = NullToZero(row("Update_user_id"))
                result.Data_state = CType(NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
                table.AddMedicalcardRow(result)
            Next

            ' AcceptChanges is not called, so the DataTable treats the added rows as new rows
            ' (RowState Added) rather than unchanged ones.
            Return table
        End Function

        '**************************************************
        '	INSERT METHODS
        '**************************************************

        ''' <summary>
        ''' Insert data of Medicalcards.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Medicalcard)
            ' Validation runs before any SQL is built. When IsValid is False, the
            ' InvalidBusinessObjectException carries the BrokenRulesList text and nothing is sent
            ' to the database. The parameter is a Models.Medicalcard, not the Business.Medicalcard
            ' returned by the read methods.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            ' medicalcard_id is written explicitly, so the caller must set it first, for example
            ' from GetNewID. Columns and values are matched by position: there are 24 of each, and
            ' both lists must keep the same order and count.
            sql.Append("INSERT INTO medicalcard (")
            sql.Append("medicalcard_id")
            sql.Append(",patient_no")
            sql.Append(",document_type")
            sql.Append(",seq")
            sql.Append(",addupdate_date")
            sql.Append(",first_date")
            sql.Append(",examination_date")
            sql.Append(",ope_code")
            sql.Append(",doctor")
            sql.Append(",nurse_code1")
            sql.Append(",nurse_code2")
            sql.Append(",remark")
            sql.Append(",image_no")
            sql.Append(",page_no")
            sql.Append(",request_inspection")
            sql.Append(",end_inspection")
            sql.Append(",staff_code")
            sql.Append(",medicalrecord_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            ' The first value has no leading comma, matching medicalcard_id at the head of the
            ' column list. Every later value is prefixed with ", ".
            sql.Append(" VALUES (")
            sql.Append(ToSqlValue(biz.Medicalcard_id))
            sql.Append(", " & ToSqlValue(biz.Patient_no))
            sql.Append(", " & ToSqlValue(biz.Document_type))
            sql.Append(", " & ToSqlValue(biz.Seq))
            sql.Append(", " & ToSqlValue(biz.Addupdate_date))
            sql.Append(", " & ToSqlValue(biz.First_date))
            sql.Append(", " & ToSqlValue(biz.Examination_date))
            sql.Append(", " & ToSqlValue(biz.Ope_code))
            sql.Append(", " & ToSqlValue(biz.Doctor))
            sql.Append(", " & ToSqlValue(biz.Nurse_code1))
            sql.Append(", " & ToSqlValue(biz.Nurse_code2))
            sql.Append(", " & ToSqlValue(biz.Remark))
            sql.Append(", " & ToSqlValue(biz.Image_no))
            sql.Append(", " & ToSqlValue(biz.Page_no))
            sql.Append(", " & ToSqlValue(biz.Request_inspection))
            sql.Append(", " & ToSqlValue(biz.End_inspection))
            sql.Append(", " & ToSqlValue(biz.Staff_code))
            sql.Append(", " & ToSqlValue(biz.Medicalrecord_id))
            sql.Append(", " & ToSqlValue(biz.Base_id))
            sql.Append(", " & ToSqlValue(biz.Create_date))
            sql.Append(", " & ToSqlValue(biz.Create_user_id))
            sql.Append(", " & ToSqlValue(biz.Update_date))
            sql.Append(", " & ToSqlValue(biz.Update_user_id))
            ' Data_state is passed as the enum, the same way the read filters pass
            ' DataState.Deleted to ToSqlValue.
            sql.Append(", " & ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' DataHandler.Insert receives the finished statement. The row's key is the id the
            ' caller supplied, not one generated here.
            FENDAZA.Common.DataHandler.Insert(sql.ToString())
        End Sub

        '**************************************************
        '	UPDATE METHODS
        '**************************************************

        ''' <summary>
        ''' Update data of Medicalcards.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Medicalcard)
            ' This is the same check as in Insert: an invalid object throws before any SQL is
            ' sent.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            ' Every column except medicalcard_id is overwritten, including create_date and
            ' create_user_id. biz must therefore hold the intended value for every field, because
            ' a property left at its default is written as it stands.
            sql.Append("UPDATE medicalcard SET ")
            ' AppendLine adds a line break after each assignment. SQL treats the break as
            ' whitespace, and the leading comma on each following assignment keeps the SET list
            ' valid.
            sql.AppendLine(String.Format("patient_no = {0}", _
 						ToSqlValue(biz.Patient_no)))
            sql.AppendLine(String.Format(", document_type = {0}", _
 						ToSqlValue(biz.Document_type)))
            sql.AppendLine(String.Format(", seq = {0}", _
 						ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", addupdate_date = {0}", _
 						ToSqlValue(biz.Addupdate_date)))
            sql.AppendLine(String.Format(", first_date = {0}", _
 						ToSqlValue(biz.First_date)))
            sql.AppendLine(String.Format(", examination_date = {0}", _
 						ToSqlValue(biz.Examination_date)))
            sql.AppendLine(String.Format(", ope_code = {0}", _
 						ToSqlValue(biz.Ope_code)))
            sql.AppendLine(String.Format(", doctor = {0}", _
 						ToSqlValue(biz.Doctor)))
            sql.AppendLine(String.Format(", nurse_code1 = {0}", _
 						ToSqlValue(biz.Nurse_code1)))
            sql.AppendLine(String.Format(", nurse_code2 = {0}", _
 						ToSqlValue(biz.Nurse_code2)))
            sql.AppendLine(String.Format(", remark = {0}", _
 						ToSqlValue(biz.Remark)))
            sql.AppendLine(String.Format(", image_no = {0}", _
 						ToSqlValue(biz.Image_no)))
            sql.AppendLine(String.Format(", page_no = {0}", _
 						ToSqlValue(biz.Page_no)))
            sql.AppendLine(String.Format(", request_inspection = {0}", _
 						ToSqlValue(biz.Request_inspection)))
            sql.AppendLine(String.Format(", end_inspection = {0}", _
 						ToSqlValue(biz.End_inspection)))
            sql.AppendLine(String.Format(", staff_code = {0}", _
 						ToSqlValue(biz.Staff_code)))
            sql.AppendLine(String.Format(", medicalrecord_id = {0}", _
 						ToSqlValue(biz.Medicalrecord_id)))
            sql.AppendLine(String.Format(", base_id = {0}", _
 						ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", _
 						ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", _
 						ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", _
 						ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", _
 						ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", _
 						ToSqlValue(biz.Data_state)))
            ' The key appears only in the WHERE clause. An id with no row matches nothing, and
            ' there is no data_state condition, so a row marked Deleted can still be updated here.
            sql.Append(String.Format(" WHERE medicalcard_id = {0}", _
 						ToSqlValue(biz.Medicalcard_id)))

            FENDAZA.Common.DataHandler.Update(sql.ToString())
        End Sub

        '**************************************************
        '	DELETE METHODS
        '**************************************************

        ''' <summary>
        ''' Physically delete data of Medicalcards by primary key.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal medicalcard_id As Integer)
            ' This removes the row outright whatever its data_state, unlike the read methods,
            ' which only hide rows marked Deleted.
            Dim sql As New System.Text.StringBuilder()

            sql.Append("DELETE FROM medicalcard WHERE ")
            sql.Append(String.Format("medicalcard_id = {0}", _
 						ToSqlValue(medicalcard_id)))

            FENDAZA.Common.DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Phisically delete data of Medicalcards for given condition.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' Unlike GetByWhere and CountByWhere, WHERE is appended unconditionally, so whereSQL
            ' must hold a condition. The text goes in unchanged, and every row it matches is
            ' removed regardless of data_state.
            Dim sql As New System.Text.StringBuilder()

            sql.Append("DELETE FROM medicalcard")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            FENDAZA.Common.DataHandler.Delete(sql.ToString())
        End Sub

        '**************************************************
        '	OTHER METHODS
        '**************************************************

        ''' <summary>
        ''' Count number of Medicalcards.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' This counts with the same not-Deleted filter as GetAll, so the result equals
            ' GetAll().Count when no rows change between the two calls.
            Return CountByWhere(String.Format("data_state <> {0}", _
                        ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count number of Medicalcards for givven condittion.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' whereSQL follows the same rules as in GetByWhere: an empty string counts every row,
            ' Deleted ones included, and Nothing throws. The trailing space after the table name
            ' plus the space before WHERE only gives two spaces, which SQL ignores.
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT COUNT(*) FROM medicalcard ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' GetScalar returns an Object. CInt converts whatever numeric type the database gives
            ' for COUNT(*) into an Integer.
            Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Create new data ID of Medicalcards.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New System.Text.StringBuilder()
            ' NEXTVAL advances the named sequence and returns the new value. Each call uses up a
            ' number whether or not an Insert follows, so ids can have gaps, but the sequence does
            ' not return the same number twice.
            sql.Append("SELECT NEXTVAL('medicalcard_medicalcard_id_seq')")
            Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString()))
        End Function

    End Class

End Namespace
