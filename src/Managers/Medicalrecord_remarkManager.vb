Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps rows of the medicalrecord_remark table to Medicalrecord_remark objects or a typed
''' Medicalrecord_remarkTable, building SQL text with StringBuilder and handing it to DataHandler to
''' run. Values pass through Utility.ToSqlValue on the way in and through Utility conversions on the
''' way out. Soft-deleted rows are hidden only by the key lookup and the argument-free methods
''' (GetAll, GetTable, CountAll); every ...ByWhere method applies nothing but the caller's fragment.
''' Insert writes the key it is given, so a caller first takes an id from GetNewID and sets it on
''' the object. Delete removes rows outright rather than marking them Deleted. The DataObjectMethod
''' attributes let data-source designers discover these Shared methods.
''' </summary>
Public NotInheritable Class Medicalrecord_remarkManager

    Public Sub New()
    End Sub

#Region " Select "
    ''' <summary>
    ''' Builds one SELECT filtered by key and by data_state, so a row whose state is Deleted comes
    ''' back as Nothing just like a missing id. Only the first row is read; the key is expected to
    ''' be unique. Each column is copied through a Utility conversion, and the field list matches
    ''' GetByWhere and GetTableByWhere, so a new column must be added in all three.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal medicalrecord_remark_id As Integer) As Medicalrecord_remark
        Dim b_Medicalrecord_remark As Medicalrecord_remark
        Dim dt As DataTable
        Dim dr As DataRow

        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT * FROM medicalrecord_remark WHERE ")
        sqlstr.Append(String.Format("medicalrecord_remark_id = {0}", _
            Utility.ToSqlValue(medicalrecord_remark_id)))
        sqlstr.Append(String.Format(" AND data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))

        dt = DataHandler.GetDataTable(sqlstr.ToString())
        ' An empty result ends here before Rows(0) is touched, which would otherwise throw.
        If dt.Rows.Count = 0 Then Return Nothing

        dr = dt.Rows(0)
        b_Medicalrecord_remark = New Medicalrecord_remark
        ' DataRow lookup by column name falls back to a case-insensitive match, which is why these
        ' mixed-case names find the lower-case columns the query returns.
        b_Medicalrecord_remark.Medicalrecord_remark_id = Utility.NullToZero(dr("Medicalrecord_remark_id"))
        b_Medicalrecord_remark.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
        b_Medicalrecord_remark.Soap_code = Utility.NullToZero(dr("Soap_code"))
        b_Medicalrecord_remark.Seq = Utility.NullToZero(dr("Seq"))
        b_Medicalrecord_remark.Rtf = Utility.NullToString(dr("Rtf"))
        b_Medicalrecord_remark.Plain_text = Utility.NullToString(dr("Plain_text"))
        b_Medicalrecord_remark.File_id = Utility.NullToZero(dr("File_id"))
        b_Medicalrecord_remark.Image_id = Utility.NullToZero(dr("Image_id"))
        b_Medicalrecord_remark.Patient_id = Utility.NullToZero(dr("Patient_id"))
        b_Medicalrecord_remark.Image_width = Utility.NullToZero(dr("Image_width"))
        b_Medicalrecord_remark.Image_height = Utility.NullToZero(dr("Image_height"))
        b_Medicalrecord_remark.Extra_path = Utility.NullToString(dr("Extra_path"))
        b_Medicalrecord_remark.Base_id = Utility.NullToZero(dr("Base_id"))
        b_Medicalrecord_remark.Create_date = Utility.NullToDate(dr("Create_date"))
        b_Medicalrecord_remark.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        b_Medicalrecord_remark.Update_date = Utility.NullToDate(dr("Update_date"))
        b_Medicalrecord_remark.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        b_Medicalrecord_remark.Data_state = Utility.NullToZero(dr("Data_state"))
        Return b_Medicalrecord_remark
    End Function

    ''' <summary>
    ''' Delegates to GetByWhere with the same not-Deleted condition that GetByPrimaryKey uses, so
    ''' both agree on which rows exist.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Medicalrecord_remark)
        Return GetByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The fragment is appended verbatim after WHERE, so it may carry trailing clauses such as
    ''' ORDER BY, as GetByMedicalRecordID does. An empty string returns every row, Deleted ones
    ''' included. Passing Nothing throws at the Length check. SELECT * must return all the columns
    ''' read below, or the indexer throws.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalrecord_remark)
        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT * FROM medicalrecord_remark")
        If whereSQL.Length > 0 Then
            sqlstr.Append(" WHERE ")
            sqlstr.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sqlstr.ToString())
        Dim bizs As New List(Of Medicalrecord_remark)
        Dim biz As Medicalrecord_remark
        ' Rows keep the order the database returns them in. No order is imposed unless the
        ' fragment includes one.
        For Each dr As DataRow In dt.Rows
            biz = New Medicalrecord_remark
            biz.Medicalrecord_remark_id = Utility.NullToZero(dr("Medicalrecord_remark_id"))
            biz.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            biz.Soap_code = Utility.NullToZero(dr("Soap_code"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Rtf = Utility.NullToString(dr("Rtf"))
            biz.Plain_text = Utility.NullToString(dr("Plain_text"))
            biz.File_id = Utility.NullToZero(dr("File_id"))
            biz.Image_id = Utility.NullToZero(dr("Image_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Image_width = Utility.NullToZero(dr("Image_width"))
            biz.Image_height = Utility.NullToZero(dr("Image_height"))
            biz.Extra_path = Utility.NullToString(dr("Extra_path"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            bizs.Add(biz)
        Next
        Return bizs
    End Function

    ''' <summary>
    ''' Same filter as GetAll, but the rows land in the typed table, for callers that bind to a
    ''' DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Medicalrecord_remarkTable
        Return GetTableByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Mirrors GetByWhere field for field, with the same handling of empty and verbatim fragments.
    ''' Each row is created from the table and then added to it, and it belongs to that table only
    ''' after AddMedicalrecord_remarkRow.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalrecord_remarkTable
        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT * FROM medicalrecord_remark")
        If whereSQL.Length > 0 Then
            sqlstr.Append(" WHERE ")
            sqlstr.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sqlstr.ToString())
        Dim table As New Medicalrecord_remarkTable
        Dim row As Medicalrecord_remarkRow
        For Each dr As DataRow In dt.Rows
            row = table.NewMedicalrecord_remarkRow
            row.Medicalrecord_remark_id = Utility.NullToZero(dr("Medicalrecord_remark_id"))
            row.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            row.Soap_code = Utility.NullToZero(dr("Soap_code"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Rtf = Utility.NullToString(dr("Rtf"))
            row.Plain_text = Utility.NullToString(dr("Plain_text"))
            row.File_id = Utility.NullToZero(dr("File_id"))
            row.Image_id = Utility.NullToZero(dr("Image_id"))
            row.Patient_id = Utility.NullToZero(dr("Patient_id"))
            row.Image_width = Utility.NullToZero(dr("Image_width"))
            row.Image_height = Utility.NullToZero(dr("Image_height"))
            row.Extra_path = Utility.NullToString(dr("Extra_path"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))
            table.AddMedicalrecord_remarkRow(row)
        Next
        Return table
    End Function
#End Region

#Region " Insert / Update / Delete "
    ''' <summary>
    ''' Validation runs before any SQL is built, so an invalid object throws
    ''' InvalidBusinessObjectException carrying the broken-rules text and the database is not
    ''' touched.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Medicalrecord_remark)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlstr As New StringBuilder
        ' The column list and the VALUES list are positional and both hold 18 entries in the same
        ' order. Reordering or adding to one without the other shifts values into the wrong
        ' columns.
        sqlstr.Append("INSERT INTO medicalrecord_remark (")
        sqlstr.Append("medicalrecord_remark_id")
        sqlstr.Append(",medicalrecord_id")
        sqlstr.Append(",soap_code")
        sqlstr.Append(",seq")
        sqlstr.Append(",rtf")
        sqlstr.Append(",plain_text")
        sqlstr.Append(",file_id")
        sqlstr.Append(",image_id")
        sqlstr.Append(",patient_id")
        sqlstr.Append(",image_width")
        sqlstr.Append(",image_height")
        sqlstr.Append(",extra_path")
        sqlstr.Append(",base_id")
        sqlstr.Append(",create_date")
        sqlstr.Append(",create_user_id")
        sqlstr.Append(",update_date")
        sqlstr.Append(",update_user_id")
        sqlstr.Append(",data_state")
        sqlstr.Append(")")

        sqlstr.Append(" VALUES (")
        ' The key is written from the object rather than generated by the database, so it must
        ' already be set, for example from GetNewID.
        sqlstr.Append(Utility.ToSqlValue(biz.Medicalrecord_remark_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Soap_code))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Seq))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Rtf))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Plain_text))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.File_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Image_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Image_width))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Image_height))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Extra_path))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sqlstr.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlstr.Append(")")

        DataHandler.Insert(sqlstr.ToString())
    End Sub

    ''' <summary>
    ''' Every column except the key is overwritten from the object, including create_date and
    ''' create_user_id. An object built by hand rather than loaded first therefore replaces those
    ''' stored values with whatever it holds.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Medicalrecord_remark)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlstr As New StringBuilder
        sqlstr.Append("UPDATE medicalrecord_remark SET ")
        ' AppendLine only adds line breaks between the assignments. SQL treats them as whitespace,
        ' and the leading commas keep the list valid.
        sqlstr.AppendLine(String.Format("medicalrecord_id = {0}", _
            Utility.ToSqlValue(biz.Medicalrecord_id)))
        sqlstr.AppendLine(String.Format(", soap_code = {0}", _
            Utility.ToSqlValue(biz.Soap_code)))
        sqlstr.AppendLine(String.Format(", seq = {0}", _
            Utility.ToSqlValue(biz.Seq)))
        sqlstr.AppendLine(String.Format(", rtf = {0}", _
            Utility.ToSqlValue(biz.Rtf)))
        sqlstr.AppendLine(String.Format(", plain_text = {0}", _
            Utility.ToSqlValue(biz.Plain_text)))
        sqlstr.AppendLine(String.Format(", file_id = {0}", _
            Utility.ToSqlValue(biz.File_id)))
        sqlstr.AppendLine(String.Format(", image_id = {0}", _
            Utility.ToSqlValue(biz.Image_id)))
        sqlstr.AppendLine(String.Format(", patient_id = {0}", _
            Utility.ToSqlValue(biz.Patient_id)))
        sqlstr.AppendLine(String.Format(", image_width = {0}", _
            Utility.ToSqlValue(biz.Image_width)))
        sqlstr.AppendLine(String.Format(", image_height = {0}", _
            Utility.ToSqlValue(biz.Image_height)))
        sqlstr.AppendLine(String.Format(", extra_path = {0}", _
            Utility.ToSqlValue(biz.Extra_path)))
        sqlstr.AppendLine(String.Format(", base_id = {0}", _
            Utility.ToSqlValue(biz.Base_id)))
        sqlstr.AppendLine(String.Format(", create_date = {0}", _
            Utility.ToSqlValue(biz.Create_date)))
        sqlstr.AppendLine(String.Format(", create_user_id = {0}", _
            Utility.ToSqlValue(biz.Create_user_id)))
        sqlstr.AppendLine(String.Format(", update_date = {0}", _
            Utility.ToSqlValue(biz.Update_date)))
        sqlstr.AppendLine(String.Format(", update_user_id = {0}", _
            Utility.ToSqlValue(biz.Update_user_id)))
        sqlstr.AppendLine(String.Format(", data_state = {0}", _
            Utility.ToSqlValue(biz.Data_state)))
        ' The key selects the row and is never itself changed. If no row has that id, the
        ' statement matches nothing.
        sqlstr.Append(String.Format(" WHERE medicalrecord_remark_id = {0}", _
            Utility.ToSqlValue(biz.Medicalrecord_remark_id)))

        DataHandler.Update(sqlstr.ToString())
    End Sub

    ''' <summary>
    ''' This is a physical DELETE. Unlike the read methods it ignores data_state, so it also removes
    ''' rows already marked Deleted, and the row is gone for every query afterwards.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal medicalrecord_remark_id As Integer)
        Dim sqlstr As New StringBuilder
        sqlstr.Append("DELETE FROM medicalrecord_remark WHERE ")
        sqlstr.Append(String.Format("medicalrecord_remark_id = {0}", _
            Utility.ToSqlValue(medicalrecord_remark_id)))

        DataHandler.Delete(sqlstr.ToString())
    End Sub

    ''' <summary>
    ''' WHERE is added whatever the fragment holds, unlike in the select builders, so the caller
    ''' must supply a real condition. The fragment is inserted verbatim, and a condition matching
    ''' many rows deletes them all.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sqlstr As New StringBuilder
        sqlstr.Append("DELETE FROM medicalrecord_remark")
        sqlstr.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sqlstr.ToString())
    End Sub
#End Region

#Region " Util "
    ''' <summary>
    ''' Counts with the same not-Deleted filter as GetAll, so CountAll equals GetAll().Count as long
    ''' as the table does not change between the calls.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Empty whereSQL counts every row, Deleted ones included. The scalar from DataHandler is
    ''' returned as the Integer result.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT COUNT(*) FROM medicalrecord_remark ")
        If whereSQL.Length > 0 Then
            sqlstr.Append(" WHERE ")
            sqlstr.Append(whereSQL)
        End If
        Return DataHandler.GetScalar(sqlstr.ToString())
    End Function

    ''' <summary>
    ''' NEXTVAL advances the database sequence on every call, so each call yields a different value.
    ''' A value taken but never inserted is skipped, and the ids end up unique but not gapless.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT NEXTVAL('medicalrecord_remark_medicalrecord_remark_id_seq')")
        Return DataHandler.GetScalar(sqlstr.ToString())
    End Function

    ''' <summary>
    ''' Returns only rows whose state is Fixed, a narrower set than the not-Deleted filter used
    ''' elsewhere. The ORDER BY rides inside the fragment because GetByWhere appends it after WHERE.
    ''' Example: rows with (soap_code, seq) of (2,1), (1,3) and (1,1) come back as (1,1), (1,3),
    ''' (2,1).
    ''' </summary>
    Public Shared Function GetByMedicalRecordID(ByVal id As Integer) As List(Of Medicalrecord_remark)
        Dim sqlstr As New StringBuilder
        ' The id is formatted straight into the text rather than through Utility.ToSqlValue. An
        ' Integer formats as plain digits.
        sqlstr.Append(String.Format("medicalrecord_id = {0}", id))
        sqlstr.Append(String.Format(" AND data_state = {0}", Utility.ToSqlValue(Enums.DataState.Fixed)))
        sqlstr.Append(" ORDER BY soap_code, seq")
        Return GetByWhere(sqlstr.ToString)
    End Function

''' <summary>
''' Selects only Medicalrecord_id and Plain_text. Only those two properties are filled, and every
''' other property keeps whatever a new Medicalrecord_remark holds. Reading any other column from dr
''' here would throw, because it is not in the result. No data_state filter is added beyond the
''' caller's fragment.
''' </summary>
Public Shared Function GetByWhereV(ByVal whereSQL As String) As List(Of Medicalrecord_remark)
    Dim sqlstr As New StringBuilder
    sqlstr.Append("SELECT Medicalrecord_id, Plain_text FROM medicalrecord_remark")
    If whereSQL.Length > 0 Then
        sqlstr.Append(" WHERE ")
        sqlstr.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sqlstr.ToString())
    Dim bizs As New List(Of Medicalrecord_remark)
    Dim biz As Medicalrecord_remark
    For Each dr As DataRow In dt.Rows
        biz = New Medicalrecord_remark
        biz.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
        biz.Plain_text = Utility.NullToString(dr("Plain_text"))
        bizs.Add(biz)
    Next
    Return bizs
End Function

''' <summary>
''' Selects eight columns for the rich-text and image content. Plain_text, Seq, Patient_id, Base_id,
''' the audit fields, Data_state and the key are not loaded, so these objects do not carry their
''' row's key. As with GetByWhereV, the fragment alone decides which states are included.
''' </summary>
Public Shared Function GetByWhereV2(ByVal whereSQL As String) As List(Of Medicalrecord_remark)
    Dim sqlstr As New StringBuilder
    sqlstr.Append("SELECT Medicalrecord_id, Soap_code, Rtf, File_id, Image_id, Image_width, Image_height, Extra_path FROM medicalrecord_remark")
    If whereSQL.Length > 0 Then
        sqlstr.Append(" WHERE ")
        sqlstr.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sqlstr.ToString())
    Dim bizs As New List(Of Medicalrecord_remark)
    Dim biz As Medicalrecord_remark
    For Each dr As DataRow In dt.Rows
        biz = New Medicalrecord_remark
        biz.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
        biz.Soap_code = Utility.NullToZero(dr("Soap_code"))
        biz.Rtf = Utility.NullToString(dr("Rtf"))
        biz.File_id = Utility.NullToZero(dr("File_id"))
        biz.Image_id = Utility.NullToZero(dr("Image_id"))
        biz.Image_width = Utility.NullToZero(dr("Image_width"))
        biz.Image_height = Utility.NullToZero(dr("Image_height"))
        biz.Extra_path = Utility.NullToString(dr("Extra_path"))
        bizs.Add(biz)
    Next
    Return bizs
End Function

#End Region

End Class
End Namespace
