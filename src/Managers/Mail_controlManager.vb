Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Shared-only data access for the mail_control table. Each method builds a SQL string in a
''' StringBuilder, embeds values through ToSqlValue and runs it through DataHandler. Results are
''' copied column by column onto Mail_control objects or typed table rows.
''' </summary>
Public NotInheritable Class Mail_controlManager
#Region "Loading Data"

    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetByPrimaryKey(ByVal mail_control_id As Integer) As Mail_control
        ' Returns Nothing both when the ID is absent and when its row carries the Deleted
        ' data_state, so callers cannot tell these two cases apart.
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_control WHERE ")
        sbSQL.Append(String.Format("mail_control_id = {0}", ToSqlValue(mail_control_id)))
        sbSQL.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, since mail_control_id is matched as the key.
        Dim row As DataRow = dt.Rows(0)

        ' Columns are looked up with a capital first letter while the SQL uses lower case.
        ' DataTable column lookup falls back to a case-insensitive match, so both spellings
        ' resolve.
        Dim biz As New Mail_control()
        biz.Mail_control_id = NullToZero(row("Mail_control_id"))
        biz.From_address = NullToString(row("From_address"))
        biz.Subject = NullToString(row("Subject"))
        biz.Body = NullToString(row("Body"))
        biz.Send_kbn = NullToZero(row("Send_kbn"))
        biz.Send_date = NullToDate(row("Send_date"))
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        biz.Data_state = NullToZero(row("Data_state"))

        Return biz
    End Function

    ''' <summary>
    ''' whereSQL is appended verbatim and no data_state filter is added, so deleted rows come back
    ''' unless the caller excludes them. An empty string selects every row, and Nothing throws on
    ''' the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Mail_control)
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_control")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        Dim objList As New List(Of Mail_control)

        ' Each row becomes a new Mail_control with the same twelve-column mapping as
        ' GetByPrimaryKey and GetTableByWhere, so a column added to one of the three readers must
        ' be added to all of them.
        For Each row As DataRow In dt.Rows
            Dim biz As New Mail_control()
            biz.Mail_control_id = NullToZero(row("Mail_control_id"))
            biz.From_address = NullToString(row("From_address"))
            biz.Subject = NullToString(row("Subject"))
            biz.Body = NullToString(row("Body"))
            biz.Send_kbn = NullToZero(row("Send_kbn"))
            biz.Send_date = NullToDate(row("Send_date"))
            biz.Base_id = NullToZero(row("Base_id"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            biz.Data_state = NullToZero(row("Data_state"))
            objList.Add(biz)
        Next

        Return objList
    End Function
    ''' <summary>
    ''' Typed-table counterpart of GetAll that hides Deleted rows but adds no ORDER BY, so row order
    ''' is left to the database.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetTable() As Mail_controlTable
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Mail_controlTable
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_control")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        ' Each row is created through NewMail_controlRow so it takes the table's schema, and it
        ' becomes part of the table only once AddMail_controlRow is called.
        Dim table As New Mail_controlTable()

        For Each row As DataRow In dt.Rows
            Dim newRow As Mail_controlRow = table.NewMail_controlRow()
            newRow.Mail_control_id = NullToZero(row("Mail_control_id"))
            newRow.From_address = NullToString(row("From_address"))
            newRow.Subject = NullToString(row("Subject"))
            newRow.Body = NullToString(row("Body"))
            newRow.Send_kbn = NullToZero(row("Send_kbn"))
            newRow.Send_date = NullToDate(row("Send_date"))
            newRow.Base_id = NullToZero(row("Base_id"))
            newRow.Create_date = NullToDate(row("Create_date"))
            newRow.Create_user_id = NullToZero(row("Create_user_id"))
            newRow.Update_date = NullToDate(row("Update_date"))
            newRow.Update_user_id = NullToZero(row("Update_user_id"))
            newRow.Data_state = NullToZero(row("Data_state"))
            table.AddMail_controlRow(newRow)
        Next

        Return table
    End Function

#End Region

#Region "Updating Data"

    ''' <summary>
    ''' True marks this as the default Insert method for data-source designers. Validation runs
    ''' before any SQL is built, so an invalid object throws InvalidBusinessObjectException with its
    ''' broken-rule text and nothing reaches the database.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(ByVal biz As Models.Mail_control)
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("INSERT INTO mail_control (")
        ' mail_control_id is written from the object rather than generated by the insert. A new
        ' record therefore needs its ID set first, for example from GetNewID.
        sbSQL.Append("mail_control_id")
        sbSQL.Append(",from_address")
        sbSQL.Append(",subject")
        sbSQL.Append(",body")
        sbSQL.Append(",send_kbn")
        sbSQL.Append(",send_date")
        sbSQL.Append(",base_id")
        sbSQL.Append(",create_date")
        sbSQL.Append(",create_user_id")
        sbSQL.Append(",update_date")
        sbSQL.Append(",update_user_id")
        sbSQL.Append(",data_state")
        sbSQL.Append(")")
        ' The VALUES list must follow the same order as the column list above; adding a column
        ' means adding it at the same position in both lists.
        sbSQL.Append(" VALUES (")
        sbSQL.Append(ToSqlValue(biz.Mail_control_id))
        sbSQL.Append(", " + ToSqlValue(biz.From_address))
        sbSQL.Append(", " + ToSqlValue(biz.Subject))
        sbSQL.Append(", " + ToSqlValue(biz.Body))
        sbSQL.Append(", " + ToSqlValue(biz.Send_kbn))
        sbSQL.Append(", " + ToSqlValue(biz.Send_date))
        sbSQL.Append(", " + ToSqlValue(biz.Base_id))
        sbSQL.Append(", " + ToSqlValue(biz.Create_date))
        sbSQL.Append(", " + ToSqlValue(biz.Create_user_id))
        sbSQL.Append(", " + ToSqlValue(biz.Update_date))
        sbSQL.Append(", " + ToSqlValue(biz.Update_user_id))
        sbSQL.Append(", " + ToSqlValue(biz.Data_state))
        sbSQL.Append(")")
        DataHandler.Insert(sbSQL.ToString())
    End Sub

    ''' <summary>
    ''' Every column except the key is overwritten, including create_date and create_user_id. The
    ''' object must therefore carry the stored values of the fields it does not mean to change, for
    ''' example by loading it with GetByPrimaryKey first.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub Update(ByVal biz As Models.Mail_control)
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("UPDATE mail_control SET ")
        ' AppendLine puts a line break after each assignment, which SQL treats as whitespace, and
        ' the leading commas keep the SET list valid.
        sbSQL.AppendLine(String.Format("from_address = {0}", ToSqlValue(biz.From_address)))
        sbSQL.AppendLine(String.Format(", subject = {0}", ToSqlValue(biz.Subject)))
        sbSQL.AppendLine(String.Format(", body = {0}", ToSqlValue(biz.Body)))
        sbSQL.AppendLine(String.Format(", send_kbn = {0}", ToSqlValue(biz.Send_kbn)))
        sbSQL.AppendLine(String.Format(", send_date = {0}", ToSqlValue(biz.Send_date)))
        sbSQL.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sbSQL.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sbSQL.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sbSQL.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sbSQL.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sbSQL.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The key filter has no data_state condition, so rows marked Deleted are updated as well.
        sbSQL.Append(String.Format(" WHERE mail_control_id = {0}", ToSqlValue(biz.Mail_control_id)))
        DataHandler.Update(sbSQL.ToString())
    End Sub

    ''' <summary>
    ''' Removes the row outright rather than setting data_state to Deleted, which is the state the
    ''' readers here use to hide rows.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(ByVal mail_control_id As Integer)
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("DELETE FROM mail_control WHERE ")
        sbSQL.Append(String.Format("mail_control_id = {0}", ToSqlValue(mail_control_id)))

        DataHandler.Delete(sbSQL.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("DELETE FROM mail_control")
        ' Unlike the readers, this method always appends WHERE, so whereSQL must hold a condition;
        ' the text is used exactly as given.
        sbSQL.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sbSQL.ToString())
    End Sub

#End Region

#Region "Helper Functions"
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Counts by fetching every matching row and returning Rows.Count. An empty whereSQL counts the
    ''' whole table, including deleted rows.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_control ")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Reads the next value of the mail_control_mail_control_id_seq sequence through PostgreSQL
    ''' NEXTVAL. Each call advances the sequence, so an ID that is taken but never inserted leaves a
    ''' gap.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT NEXTVAL('mail_control_mail_control_id_seq')")
        Return GetScalar(sbSQL.ToString())
    End Function

    ''' <summary>
    ''' The ORDER BY travels inside the where text because GetByWhere appends that text verbatim,
    ''' which gives SELECT * FROM mail_control WHERE data_state &lt;&gt; … ORDER BY mail_control_id.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetAll() As List(Of Mail_control)
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY mail_control_id", ToSqlValue(DataState.Deleted)))
    End Function
#End Region

End Class
End Namespace
