' Reads and writes rows of the push_control table by building SQL text and handing it to
' DataHandler, then mapping each result row onto a Push_control object or a typed
' Push_controlTable row. Every method except the empty constructor is Shared, and the class keeps
' no state between calls. Several methods filter on data_state: the primary-key read, GetAll,
' GetTable, GetByPconnectMsgId and CountAll skip rows marked Deleted. The ByWhere methods apply
' only the caller's clause, and Delete removes rows outright. Insert writes the id it is given, so
' the id must be set beforehand, for instance from GetNewID.
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.Text
Imports System.ComponentModel

Namespace Managers
Public NotInheritable Class Push_controlManager
#Region "Constructor"
	''' <summary>
	''' The public empty constructor allows instances, but no method needs one because every other
	''' member is Shared.
	''' </summary>
	Public Sub New()
	End Sub
#End Region
#Region "Select Methods"
    ''' <summary>
    ''' Fills a Push_control object from the database based on a Push_control_id.
    ''' </summary>
    ''' <param name="push_control_id">push_control_id</param>
    ''' <returns>Push_control</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal push_control_id As Integer) As Push_control
        ' The id and the Deleted marker go into the query as literals rendered by
        ' Utility.ToSqlValue, so a row whose data_state is Deleted yields Nothing, just as a
        ' missing id does.
        Dim whereSQL As New StringBuilder
        whereSQL.Append("SELECT * FROM push_control WHERE ")
        whereSQL.Append(String.Format("push_control_id = {0}", Utility.ToSqlValue(push_control_id)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim table As DataTable = DataHandler.GetDataTable(whereSQL.ToString)
        If table.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, because push_control_id is treated as identifying a single
        ' record.
        Dim row As DataRow = table.Rows(0)
        Dim pushControl As New Push_control

        ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A new
        ' column must be added to all three, and to Insert and Update, or it is dropped on read or
        ' write.
        pushControl.Push_control_id = Utility.NullToZero(row.Item("Push_control_id"))
        pushControl.Subject = Utility.NullToString(row.Item("Subject"))
        pushControl.Body = Utility.NullToString(row.Item("Body"))
        pushControl.Send_date = Utility.NullToDate(row.Item("Send_date"))
        pushControl.Pconnect_msg_id = Utility.NullToZero(row.Item("Pconnect_msg_id"))
        pushControl.Base_id = Utility.NullToZero(row.Item("Base_id"))
        pushControl.Create_date = Utility.NullToDate(row.Item("Create_date"))
        pushControl.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        pushControl.Update_date = Utility.NullToDate(row.Item("Update_date"))
        pushControl.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        ' The stored integer is converted with CType to the DataState enum. A number that matches
        ' no enum member still converts, because VB enum casts do not check range.
        pushControl.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)
        Return pushControl
    End Function
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Push_control)
        ' GetAll is GetByWhere with the not-Deleted filter, so rows marked Deleted never appear in
        ' its result.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' Get a collection of push_control objects by a given WHERE clause.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Push_control)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM push_control")

        ' An empty clause selects every row, deleted ones included, and a Nothing argument raises
        ' NullReferenceException at Length. Because the clause is pasted verbatim at the end of
        ' the query, callers may append ORDER BY after the condition, as GetByPconnectMsgId does.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim prog_codeCollection As New List(Of Push_control)

        For Each row As DataRow In table.Rows
            Dim pushControl As New Push_control
            pushControl.Push_control_id = Utility.NullToZero(row.Item("Push_control_id"))
            pushControl.Subject = Utility.NullToString(row.Item("Subject"))
            pushControl.Body = Utility.NullToString(row.Item("Body"))
            pushControl.Send_date = Utility.NullToDate(row.Item("Send_date"))
            pushControl.Pconnect_msg_id = Utility.NullToZero(row.Item("Pconnect_msg_id"))
            pushControl.Base_id = Utility.NullToZero(row.Item("Base_id"))
            pushControl.Create_date = Utility.NullToDate(row.Item("Create_date"))
            pushControl.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            pushControl.Update_date = Utility.NullToDate(row.Item("Update_date"))
            pushControl.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            pushControl.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)
            prog_codeCollection.Add(pushControl)
        Next

        Return prog_codeCollection
    End Function
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Push_controlTable
        ' GetTable relates to GetTableByWhere as GetAll relates to GetByWhere: it applies the same
        ' not-Deleted filter but returns the typed table instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' Get a table of push_control records by a given WHERE clause.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Push_controlTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM push_control")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim pushControlTable As New Push_controlTable

        For Each row As DataRow In table.Rows
            ' NewPush_controlRow creates a row that has the table's schema but is not yet part of
            ' the table. AddPush_controlRow appends it only after every field has been filled.
            Dim pushControlRow As Push_controlRow = pushControlTable.NewPush_controlRow
            pushControlRow.Push_control_id = Utility.NullToZero(row.Item("Push_control_id"))
            pushControlRow.Subject = Utility.NullToString(row.Item("Subject"))
            pushControlRow.Body = Utility.NullToString(row.Item("Body"))
            pushControlRow.Send_date = Utility.NullToDate(row.Item("Send_date"))
            pushControlRow.Pconnect_msg_id = Utility.NullToZero(row.Item("Pconnect_msg_id"))
            pushControlRow.Base_id = Utility.NullToZero(row.Item("Base_id"))
            pushControlRow.Create_date = Utility.NullToDate(row.Item("Create_date"))
            pushControlRow.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            pushControlRow.Update_date = Utility.NullToDate(row.Item("Update_date"))
            pushControlRow.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            pushControlRow.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)
            pushControlTable.AddPush_controlRow(pushControlRow)
        Next
        Return pushControlTable
    End Function
    ''' <summary>
    ''' Get a collection of push_control objects by pconnect_msg_id.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPconnectMsgId(ByVal pconnect_msg_id As Integer) As List(Of Push_control)
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("pconnect_msg_id = {0}", Utility.ToSqlValue(pconnect_msg_id)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' The ORDER BY travels inside the clause given to GetByWhere, which appends it after
        ' WHERE. The list therefore comes back sorted by send_date, and rows with equal dates are
        ' sorted by push_control_id.
        whereSQL.Append(" ORDER BY send_date, push_control_id")
        Return GetByWhere(whereSQL.ToString)
    End Function
#End Region
#Region "Insert Methods"
    ''' <summary>
    ''' Inserts a record into the push_control table.
    ''' </summary>
    ''' <param name="biz">push_control object to insert</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Push_control)

        ' Validation runs before any SQL is built. An invalid object raises
        ' InvalidBusinessObjectException carrying the broken-rules text, and nothing is written.
        If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        ' The column list and the VALUES list are positional: each column pairs with the value at
        ' the same position below, so both lists must change together.
        sql.Append("INSERT INTO push_control (")
        sql.Append("push_control_id")
        sql.Append(",subject")
        sql.Append(",body")
        sql.Append(",send_date")
        sql.Append(",pconnect_msg_id")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written explicitly rather than generated by the table, so it must already hold
        ' a fresh value, for instance one taken from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Push_control_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Subject))
        sql.Append(", " & Utility.ToSqlValue(biz.Body))
        sql.Append(", " & Utility.ToSqlValue(biz.Send_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Pconnect_msg_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        DataHandler.Insert(sql.ToString)
    End Sub
#End Region
#Region "Update Methods"
    ''' <summary>
    ''' Updates a record in the push_control table.
    ''' </summary>
    ''' <param name="biz">push_control object to update</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Push_control)

        ' As in Insert, an invalid object stops the update before any SQL is built.
        If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        
        Dim sql As New StringBuilder
        sql.Append("UPDATE push_control SET ")
        ' Every column is overwritten, including create_date and create_user_id. The object must
        ' therefore carry the original creation values, such as those in a copy loaded with
        ' GetByPrimaryKey, or they are replaced. AppendLine only adds line breaks between the
        ' assignments, which SQL ignores.
        sql.AppendLine(String.Format("subject = {0}", Utility.ToSqlValue(biz.Subject))) 
        sql.AppendLine(String.Format(", body = {0}", Utility.ToSqlValue(biz.Body))) 
        sql.AppendLine(String.Format(", send_date = {0}", Utility.ToSqlValue(biz.Send_date))) 
        sql.AppendLine(String.Format(", pconnect_msg_id = {0}", Utility.ToSqlValue(biz.Pconnect_msg_id))) 
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id))) 
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date))) 
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id))) 
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date))) 
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id))) 
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state))) 
        ' The row is matched on id alone, with no data_state condition, so a row already marked
        ' Deleted is still updated. An id that matches no row updates nothing.
        sql.Append(String.Format(" WHERE push_control_id = {0}", Utility.ToSqlValue(biz.Push_control_id)))

        DataHandler.Update(sql.ToString)
    End Sub
#End Region
#Region "Delete Methods"
    ''' <summary>
    ''' Delete a record from the push_control table by its primary key.
    ''' </summary>
    ''' <param name="push_control_id">push_control_id</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal push_control_id As Integer)
        Dim sql As New StringBuilder
        ' This removes the row physically. To hide a row from the filtered reads instead, set
        ' Data_state to Deleted and call Update.
        sql.Append("DELETE FROM push_control WHERE ")
        sql.Append(String.Format("push_control_id = {0}", Utility.ToSqlValue(push_control_id)))

        DataHandler.Delete(sql.ToString)
    End Sub
    ''' <summary>
    ''' Delete records from the push_control table by a given WHERE clause.
    ''' </summary>
    ''' <param name="whereSQL">valid SQL where clause</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM push_control")
        ' Unlike the select and count methods, this adds WHERE unconditionally, so whereSQL must
        ' contain a condition. The clause is inserted verbatim.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)
    End Sub
#End Region
#Region "Utility Methods"

    ''' <summary>
    ''' Count records in the push_control table.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' CountAll uses the same not-Deleted filter as GetAll, so it equals the Count of the list
        ' GetAll returns at that moment.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' Count records in the push_control table by a given WHERE clause.
    ''' </summary>
    ''' <param name="whereSQL">valid SQL where clause</param>
    ''' <returns>integer</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM push_control ")
        ' As in GetByWhere, an empty clause counts all rows, deleted ones included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The scalar is converted with CInt, which raises OverflowException if the count exceeds
        ' Integer.MaxValue.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, so no two calls return the same
        ' number. A number taken but never inserted is not given back.
        sql.Append("SELECT NEXTVAL('push_control_push_control_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region
End Class
End Namespace
