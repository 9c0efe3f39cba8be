Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Shared-only helper that turns each call into SQL text for the letter_template table and hands it
''' to DataHandler. Reads map each result row onto a Letter_template object or a typed table row,
''' and writes build INSERT, UPDATE or DELETE statements from an object's properties. Column values
''' go through Utility.ToSqlValue, while caller filters in the ByWhere methods are pasted in as raw
''' SQL.
''' </summary>
Public NotInheritable Class Letter_templateManager

    #Region "Getting Methods"

    ''' <summary>
    ''' DataObjectMethod marks these members for data-source designers; False here means this Select
    ''' is not the default one, while the write methods below pass True.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal letter_template_id As Integer) As Letter_template

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM letter_template WHERE ")
        sql.Append(String.Format("letter_template_id = {0}", Utility.ToSqlValue(letter_template_id)))
        ' Rows whose data_state is Deleted are excluded, so a soft-deleted id returns Nothing just
        ' like an id that does not exist.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' An empty result gives Nothing rather than an empty object, so callers must check for
        ' Nothing before using the result.
        If data.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; the id filter is expected to match at most one row.
        Dim row As DataRow = data.Rows(0)
        Dim biz As New Letter_template()

        ' Null columns become zero, an empty string or the NullToDate result, so a stored null
        ' cannot be told apart from a stored 0 or empty text after loading.
        biz.Letter_template_id = Utility.NullToZero(row("Letter_template_id"))
        biz.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
        biz.Seq = Utility.NullToZero(row("Seq"))
        biz.File_id = Utility.NullToZero(row("File_id"))
        biz.File_name = Utility.NullToString(row("File_name"))
        biz.Title = Utility.NullToString(row("Title"))
        biz.Extra_path = Utility.NullToString(row("Extra_path"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' CType does not check enum membership, so an unknown stored number passes through as is.
        biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

        Return biz

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Letter_template)

        ' The same not-Deleted filter as GetByPrimaryKey, passed through GetByWhere so the row
        ' mapping lives in one place for lists.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Letter_template)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM letter_template")
        ' An empty whereSQL skips the WHERE clause and returns every row, including Deleted ones.
        ' whereSQL must not be Nothing, since its Length is read.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizList As New List(Of Letter_template)
        ' Rows are mapped in the order the database returns them; without ORDER BY in whereSQL
        ' that order is not fixed.
        For Each row As DataRow In data.Rows
            Dim biz As New Letter_template()
            biz.Letter_template_id = Utility.NullToZero(row("Letter_template_id"))
            biz.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.File_id = Utility.NullToZero(row("File_id"))
            biz.File_name = Utility.NullToString(row("File_name"))
            biz.Title = Utility.NullToString(row("Title"))
            biz.Extra_path = Utility.NullToString(row("Extra_path"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' This mapping is repeated in GetByPrimaryKey and GetTableByWhere; a column change
            ' must be made in all three.
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
            bizList.Add(biz)
        Next
        Return bizList

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Letter_templateTable

        ' Same filter as GetAll, but the result is the typed Letter_templateTable, for callers
        ' that bind to a table instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Letter_templateTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM letter_template")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizTable As New Letter_templateTable
        For Each row As DataRow In data.Rows
            ' NewLetter_templateRow creates a row with the table's schema but does not attach it;
            ' AddLetter_templateRow below is what puts it into bizTable.
            Dim biz As Letter_templateRow = bizTable.NewLetter_templateRow()
            biz.Letter_template_id = Utility.NullToZero(row("Letter_template_id"))
            biz.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.File_id = Utility.NullToZero(row("File_id"))
            biz.File_name = Utility.NullToString(row("File_name"))
            biz.Title = Utility.NullToString(row("Title"))
            biz.Extra_path = Utility.NullToString(row("Extra_path"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
            bizTable.AddLetter_templateRow(biz)
        Next
        Return bizTable

    End Function

    #End Region

    #Region "Inserting Methods"

    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Letter_template)
        ' Validation runs before any SQL is built, so an invalid object throws
        ' InvalidBusinessObjectException carrying its broken-rules text and nothing reaches the
        ' database.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        sql.Append("INSERT INTO letter_template (")
        ' The id is written as the caller set it; nothing here assigns one, so set
        ' Letter_template_id first, for example from GetNewID.
        sql.Append("letter_template_id")
        sql.Append(",letter_category_id")
        sql.Append(",seq")
        sql.Append(",file_id")
        sql.Append(",file_name")
        sql.Append(",title")
        sql.Append(",extra_path")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The VALUES order must match the column list above.
        sql.Append(Utility.ToSqlValue(biz.Letter_template_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Letter_category_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Utility.ToSqlValue(biz.File_id))
        sql.Append(", " & Utility.ToSqlValue(biz.File_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Title))
        sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The finished statement is one INSERT with all thirteen columns; a new column needs an
        ' entry both in the column list and in VALUES.
        DataHandler.Insert(sql.ToString)

    End Sub

    #End Region

    #Region "Updating Methods"

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Letter_template)
        ' Same validation gate as Insert, so an invalid object is never written.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        sql.Append("UPDATE letter_template SET ")
        ' AppendLine puts each assignment on its own line, which SQL treats as plain whitespace.
        ' letter_template_id is not in the SET list, so Update can never change a row's id.
        sql.AppendLine(String.Format("letter_category_id = {0}", Utility.ToSqlValue(biz.Letter_category_id)))
        sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
        sql.AppendLine(String.Format(", file_name = {0}", Utility.ToSqlValue(biz.File_name)))
        sql.AppendLine(String.Format(", title = {0}", Utility.ToSqlValue(biz.Title)))
        sql.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are overwritten with whatever the object holds, so update
        ' an object loaded from the database or those audit values are replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' The row is matched by id alone; if no row has that id, the statement changes nothing in
        ' the table.
        sql.Append(String.Format(" WHERE letter_template_id = {0}", Utility.ToSqlValue(biz.Letter_template_id)))

        DataHandler.Update(sql.ToString)

    End Sub


    #End Region

    #Region "Deleting Methods"

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal letter_template_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM letter_template WHERE ")
        ' Unlike the read methods, this removes the row physically, whatever its data_state,
        ' instead of marking it Deleted.
        sql.Append(String.Format("letter_template_id = {0}", Utility.ToSqlValue(letter_template_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM letter_template")
        ' WHERE is always added here, unlike in the read methods, so callers must pass a non-empty
        ' condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

    #End Region

    #Region "Other Methods"

    Public Shared Function CountAll() As Integer

        ' Counts the same rows GetAll would return, so CountAll equals GetAll().Count when nothing
        ' changes in between.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        ' With an empty whereSQL every row is counted, Deleted ones included, matching
        ' GetByWhere's behaviour.
        sql.Append("SELECT COUNT(*) FROM letter_template ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar result is converted with CInt, whatever numeric type the database returns for
        ' COUNT.
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' NEXTVAL advances the sequence on every call, even if the id is never inserted, so ids can
    ''' have gaps but are not handed out twice.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' The sequence name is tied to the letter_template_id column; renaming the table or column
        ' means changing this text too.
        sql.Append("SELECT NEXTVAL('letter_template_letter_template_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function


    ''' <summary>
    ''' Only Fixed templates are returned, not every non-deleted one. ORDER BY works here only
    ''' because GetByWhere appends the filter text verbatim after WHERE.
    ''' </summary>
    Public Shared Function GetByCategoryID(ByVal id As Integer) As List(Of Letter_template)
        Dim sql As New StringBuilder
        sql.Append(String.Format("letter_category_id = {0}", id))
        sql.Append(String.Format(" AND data_state = {0}", Utility.ToSqlValue(Enums.DataState.Fixed)))
        ' Ascending seq, the same numbering that GetNewSEQ extends.
        sql.Append(" ORDER BY seq")
        Return Letter_templateManager.GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns one past the highest seq among rows with data_state 0, or 1 when there are none;
    ''' e.g. highest seq 4 gives 5.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
        Dim sql As New StringBuilder
        ' There is no category filter, so seq is numbered across the whole table; e.g. seqs 2 in
        ' one category and 7 in another give 8 for either.
        sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM Letter_template")
        ' AppendFormat puts the literal 0 straight into the text rather than going through
        ' Utility.ToSqlValue.
        sql.AppendFormat(" WHERE data_state = {0}", 0)

        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
    #End Region

End Class
End Namespace
