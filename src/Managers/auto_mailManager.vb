Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' All members are Shared and the class cannot be inherited, so callers use it without an instance.
''' Every method builds one SQL string and passes it to a DataHandler call.
''' </summary>
Public NotInheritable Class Auto_mailManager
    
    ''' <summary>
    ''' The constructor does nothing, and no state is kept on an instance.
    ''' </summary>
    Public Sub New()
    End Sub

    #Region "Select"
    
    ''' <summary>
    '''  Retrieves a single row from the auto_mail table using
    '''  a specific primary key.
    ''' </summary>
    ''' <returns>Auto_mail</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False) > Public Shared Function GetByPrimaryKey(ByVal auto_mail_id As Integer) As Business.Auto_mail
        Dim dt As DataTable
        Dim dr As DataRow

        Dim builder As New StringBuilder()
        ' The data_state condition below filters out rows marked Deleted. A soft-deleted id
        ' therefore gives Nothing, just like an id that was never stored.
        builder.Append("SELECT * FROM auto_mail WHERE ")
        builder.Append(String.Format("auto_mail_id = {0}", Utility.ToSqlValue(auto_mail_id)))
        builder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        dt = DataHandler.GetDataTable(builder.ToString())

        ' An id that matches no row returns Nothing rather than throwing, so callers must check
        ' the result before using it.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read. Because the filter is on auto_mail_id alone, at most one row
        ' is expected.
        dr = dt.Rows(0)

        ' Each column passes through a Utility helper before assignment. The same fourteen-column
        ' mapping is repeated in GetByWhere and GetTableByWhere, so a new column must be added in
        ' all three places, and also in Insert and Update.
        Dim biz As New Business.Auto_mail
        biz.Auto_mail_id = Utility.NullToZero(dr("Auto_mail_id"))
        biz.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
        biz.Send_condition1 = Utility.NullToZero(dr("Send_condition1"))
        biz.Send_condition2 = Utility.NullToZero(dr("Send_condition2"))
        biz.Mail_address = Utility.NullToString(dr("Mail_address"))
        biz.Subject = Utility.NullToString(dr("Subject"))
        biz.Header = Utility.NullToString(dr("Header"))
        biz.Footer = Utility.NullToString(dr("Footer"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number and cast to Enums.DataState.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz

    End Function

    
    ''' <summary>
    '''  All auto_mail objects will be retrieved
    '''  without any restriction. Use with caution.
    ''' </summary>
    ''' <returns>List(Of Auto_mail)</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False) > Public Shared Function GetAll() As List(Of Business.Auto_mail)

        ' Builds the same non-deleted filter that GetByPrimaryKey uses and hands it to GetByWhere.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    
    ''' <summary>
    '''  Executes a SELECT statement on the auto_mail table
    '''    and retrieves all rows that match.
    ''' </summary>
    ''' <param name="whereSQL">Do not use the WHERE keyword</param>
    ''' <returns>List(Of Auto_mail)</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False) > Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Auto_mail)

        Dim builder As New StringBuilder()

        builder.Append("SELECT * FROM auto_mail")


        ' An empty whereSQL leaves out the WHERE clause entirely. For example, GetByWhere("")
        ' returns every row, deleted ones included, while GetByWhere("base_id = 3") runs SELECT *
        ' FROM auto_mail WHERE base_id = 3. whereSQL must not be Nothing, because its Length is
        ' read.
        If whereSQL.Length > 0 Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If

        
        Dim dt As DataTable = DataHandler.GetDataTable(builder.ToString())

        ' A query with no matches gives an empty list, not Nothing.
        Dim list As New List(Of Business.Auto_mail)()

        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Auto_mail
            biz.Auto_mail_id = Utility.NullToZero(dr("Auto_mail_id"))
            biz.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
            biz.Send_condition1 = Utility.NullToZero(dr("Send_condition1"))
            biz.Send_condition2 = Utility.NullToZero(dr("Send_condition2"))
            biz.Mail_address = Utility.NullToString(dr("Mail_address"))
            biz.Subject = Utility.NullToString(dr("Subject"))
            biz.Header = Utility.NullToString(dr("Header"))
            biz.Footer = Utility.NullToString(dr("Footer"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            list.Add(biz)
        Next

        Return list

    End Function


    #End Region

    #Region "GetTable"


    ''' <summary>
    '''  All auto_mail objects will be retrieved
    '''  without any restriction. Use with caution.
    ''' </summary>
    ''' <returns>Auto_mailTable</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False) > Public Shared Function GetTable() As Auto_mailTable

        ' Uses the same non-deleted filter as GetAll, but the rows come back in the typed
        ' Auto_mailTable instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    
    ''' <summary>
    '''  Executes a SELECT statement on the auto_mail table
    '''    and retrieves all rows that match.
    ''' </summary>
    ''' <param name="whereSQL">Do not use the WHERE keyword</param>
    ''' <returns>Auto_mailTable</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False) > Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Auto_mailTable

        Dim builder As New StringBuilder()

        builder.Append("SELECT * FROM auto_mail")


        ' Follows the same empty-string rule as GetByWhere: no filter at all, so deleted rows are
        ' included.
        If whereSQL.Length > 0 Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If

        
        Dim dt As DataTable = DataHandler.GetDataTable(builder.ToString())

        Dim tbl As New Auto_mailTable()

        For Each dr As DataRow In dt.Rows
            ' NewAuto_mailRow only creates a row shaped like the table's columns. The row becomes
            ' part of tbl when AddAuto_mailRow is called below.
            Dim row As Auto_mailRow = tbl.NewAuto_mailRow()
            row.Auto_mail_id = Utility.NullToZero(dr("Auto_mail_id"))
            row.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
            row.Send_condition1 = Utility.NullToZero(dr("Send_condition1"))
            row.Send_condition2 = Utility.NullToZero(dr("Send_condition2"))
            row.Mail_address = Utility.NullToString(dr("Mail_address"))
            row.Subject = Utility.NullToString(dr("Subject"))
            row.Header = Utility.NullToString(dr("Header"))
            row.Footer = Utility.NullToString(dr("Footer"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            tbl.AddAuto_mailRow(row)
        Next

        Return tbl
    End Function


    #End Region

    #Region "Insert"

    ''' <summary>
    ''' Insert writes the Auto_mail_id the caller supplies rather than one chosen by the database.
    ''' GetNewID is the shown way to draw an id from the sequence beforehand. Insert takes
    ''' Models.Auto_mail, not the Business type that the select methods return.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True) > Public Shared Sub Insert(ByVal biz As Models.Auto_mail)

        ' Validation runs before any SQL is built. An invalid object raises
        ' InvalidBusinessObjectException with the broken-rule text, and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If


        Dim builder As New StringBuilder

        builder.Append("INSERT INTO auto_mail (")
        builder.Append("auto_mail_id")
        builder.Append(",mail_kbn")
        builder.Append(",send_condition1")
        builder.Append(",send_condition2")
        builder.Append(",mail_address")
        builder.Append(",subject")
        builder.Append(",header")
        builder.Append(",footer")
        builder.Append(",base_id")
        builder.Append(",create_date")
        builder.Append(",create_user_id")
        builder.Append(",update_date")
        builder.Append(",update_user_id")
        builder.Append(",data_state")
        builder.Append(")")
        ' The value list matches the column list above position by position, so adding or moving a
        ' column means changing both lists in the same order.
        builder.Append(" VALUES (")
        builder.Append(Utility.ToSqlValue(biz.Auto_mail_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Mail_kbn))
        builder.Append(", " & Utility.ToSqlValue(biz.Send_condition1))
        builder.Append(", " & Utility.ToSqlValue(biz.Send_condition2))
        builder.Append(", " & Utility.ToSqlValue(biz.Mail_address))
        builder.Append(", " & Utility.ToSqlValue(biz.Subject))
        builder.Append(", " & Utility.ToSqlValue(biz.Header))
        builder.Append(", " & Utility.ToSqlValue(biz.Footer))
        builder.Append(", " & Utility.ToSqlValue(biz.Base_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Create_date))
        builder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Update_date))
        builder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Data_state))
        builder.Append(")")

        DataHandler.Insert(builder.ToString())

    End Sub


    #End Region

    #Region "Update"

    ''' <summary>
    ''' Every column except the key is overwritten from biz, including create_date and
    ''' create_user_id. Whatever creation values biz carries replace the stored ones.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True) > Public Shared Sub Update(ByVal biz As Models.Auto_mail)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If


        Dim builder As New StringBuilder()

        builder.Append("UPDATE auto_mail SET ")

        ' AppendLine puts each assignment on its own line. The leading commas keep the SET list
        ' valid regardless of the line breaks.
        builder.AppendLine(String.Format("mail_kbn = {0}", Utility.ToSqlValue(biz.Mail_kbn)))
        builder.AppendLine(String.Format(", send_condition1 = {0}", Utility.ToSqlValue(biz.Send_condition1)))
        builder.AppendLine(String.Format(", send_condition2 = {0}", Utility.ToSqlValue(biz.Send_condition2)))
        builder.AppendLine(String.Format(", mail_address = {0}", Utility.ToSqlValue(biz.Mail_address)))
        builder.AppendLine(String.Format(", subject = {0}", Utility.ToSqlValue(biz.Subject)))
        builder.AppendLine(String.Format(", header = {0}", Utility.ToSqlValue(biz.Header)))
        builder.AppendLine(String.Format(", footer = {0}", Utility.ToSqlValue(biz.Footer)))
        builder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        builder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        builder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        builder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))




        ' The target row is found by Auto_mail_id alone. An id with no matching row makes the
        ' statement match nothing.
        builder.Append(String.Format(" WHERE auto_mail_id = {0}", Utility.ToSqlValue(biz.Auto_mail_id)))

        DataHandler.Update(builder.ToString())

    End Sub

    #End Region

    #Region "Delete"

    ''' <summary>
    '''  Physically deletes the DB record.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True) > Public Shared Sub Delete(ByVal auto_mail_id As Integer)

        ' Unlike the select methods, this ignores data_state and physically removes the row,
        ' whatever its state.
        Dim builder As New StringBuilder()
        builder.Append("DELETE FROM auto_mail WHERE ")
        builder.Append(String.Format("auto_mail_id = {0}", Utility.ToSqlValue(auto_mail_id)))

        DataHandler.Delete(builder.ToString())

    End Sub


    ''' <summary>
    '''  Deletes records using a WHERE clause.
    ''' </summary>
    ''' <param name="whereSQL">Do not use the WHERE keyword.</param>
    <DataObjectMethod(DataObjectMethodType.Delete, True) > Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim builder As New StringBuilder()

        builder.Append("DELETE FROM auto_mail")
        ' whereSQL is always wrapped in WHERE here. The select and count methods, by contrast,
        ' drop the clause when the string is empty.
        builder.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(builder.ToString())

    End Sub


    #End Region

    #Region "Count"


    ''' <returns>Integer Count of records in auto_mailTable </returns>
    Public Shared Function CountAll() As Integer

        ' Counts only rows not marked Deleted, matching the filter in GetAll and GetTable.
        Return Auto_mailManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function


    ''' <returns>Integer Count of records in auto_mailTable </returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim builder As New StringBuilder()
        ' Follows the same empty-string rule as GetByWhere: without whereSQL, every row is
        ' counted. The single COUNT(*) value returned by GetScalar is converted with CInt.
        builder.Append("SELECT COUNT(*) FROM auto_mail ")

        If whereSQL.Length > 0 Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If

        Return CInt(DataHandler.GetScalar(builder.ToString()))

    End Function


    ''' <summary>
    ''' NEXTVAL is the PostgreSQL sequence function. Each call advances auto_mail_auto_mail_id_seq,
    ''' so an id that is drawn but never inserted is not handed out again.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim builder As New StringBuilder()
        builder.Append("SELECT NEXTVAL('auto_mail_auto_mail_id_seq')")

        Return CInt(DataHandler.GetScalar(builder.ToString()))

    End Function

#End Region

End Class
End Namespace
