Namespace Managers
''' <summary>
''' 予約メールマネージャー
''' </summary>
Public NotInheritable Class Online_reservation_mailManager

#Region "SELECT"

    ''' <summary>
    ''' Looks up one row by its ID and maps it into a business object, returning Nothing when no row
    ''' matches. A row whose data_state is Deleted is treated as absent, so a logically deleted ID
    ''' also yields Nothing. The DataObjectMethod attribute exposes this method to data-source
    ''' designers as a select method that is not the default one.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal online_reservation_mail_id As Integer) As Business.Online_reservation_mail

        Dim biz As Business.Online_reservation_mail
        Dim dt As DataTable
        Dim dr As DataRow

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("SELECT * FROM online_reservation_mail WHERE ")
        sql.Append(String.Format("online_reservation_mail_id = {0}", Common.Utility.ToSqlValue(online_reservation_mail_id)))
        ' This filter hides logically deleted rows. Rows removed by Delete or DeleteByWhere are
        ' gone from the table outright, while a row set to Deleted through Update stays in the
        ' table but stops being returned here.
        sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        dt = Common.DataHandler.GetDataTable(sql.ToString())
        ' An empty result is the only case that returns Nothing. Callers must check for it before
        ' using the object.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read. Any further rows with the same ID would be ignored.
        dr = dt.Rows(0)

        ' The NullTo* helpers replace database nulls with a default value before each CInt, CStr
        ' or CDate cast, so a null column does not make the cast throw. This column-to-property
        ' mapping is repeated in GetByWhere and GetTableByWhere, so a new or renamed column has to
        ' be changed in all three places.
        biz = New Business.Online_reservation_mail()
        biz.Online_reservation_mail_id = CInt(Common.Utility.NullToZero(dr("Online_reservation_mail_id")))
        biz.Reservation_subject = CStr(Common.Utility.NullToString(dr("Reservation_subject")))
        biz.Reservation_header = CStr(Common.Utility.NullToString(dr("Reservation_header")))
        biz.Reservation_footer = CStr(Common.Utility.NullToString(dr("Reservation_footer")))
        biz.Cancel_subject = CStr(Common.Utility.NullToString(dr("Cancel_subject")))
        biz.Cancel_header = CStr(Common.Utility.NullToString(dr("Cancel_header")))
        biz.Cancel_footer = CStr(Common.Utility.NullToString(dr("Cancel_footer")))
        biz.Announce_time1 = CInt(Common.Utility.NullToZero(dr("Announce_time1")))
        biz.Announce_time2 = CInt(Common.Utility.NullToZero(dr("Announce_time2")))
        biz.Announce_subject = CStr(Common.Utility.NullToString(dr("Announce_subject")))
        biz.Announce_header = CStr(Common.Utility.NullToString(dr("Announce_header")))
        biz.Announce_footer = CStr(Common.Utility.NullToString(dr("Announce_footer")))
        biz.Mail_address = CStr(Common.Utility.NullToString(dr("Mail_address")))
        biz.Mail_kbn = CInt(Common.Utility.NullToZero(dr("Mail_kbn")))
        biz.Date_kbn = CInt(Common.Utility.NullToZero(dr("Date_kbn")))
        biz.Base_id = CInt(Common.Utility.NullToZero(dr("Base_id")))
        biz.Create_date = CDate(Common.Utility.NullToDate(dr("Create_date")))
        biz.Create_user_id = CInt(Common.Utility.NullToZero(dr("Create_user_id")))
        biz.Update_date = CDate(Common.Utility.NullToDate(dr("Update_date")))
        biz.Update_user_id = CInt(Common.Utility.NullToZero(dr("Update_user_id")))
        ' The stored integer is cast straight to the DataState enum. A null becomes zero first, so
        ' it maps to whichever DataState member has the value zero.
        biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)

        Return biz

    End Function

    ''' <summary>
    ''' Returns every row that is not logically deleted. It passes the data_state filter to
    ''' GetByWhere, so it builds the same objects as a custom query does.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Online_reservation_mail)

        Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Runs a SELECT * with whereSQL appended as a raw condition and maps each row to a business
    ''' object in result order. An empty string adds no WHERE clause, so every row comes back,
    ''' including rows marked Deleted. A Nothing argument fails on the Length check before any query
    ''' runs. No rows gives an empty list, not Nothing.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Online_reservation_mail)

        Dim dt As DataTable
        Dim dr As DataRow
        Dim biz As Business.Online_reservation_mail
        Dim bizList As List(Of Business.Online_reservation_mail)

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("SELECT * FROM online_reservation_mail")
        ' For example, whereSQL "base_id = 3" produces "SELECT * FROM online_reservation_mail
        ' WHERE base_id = 3". Because nothing adds the data_state filter here, callers that want
        ' to exclude deleted rows must include it themselves.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString())

        bizList = New List(Of Business.Online_reservation_mail)()

        ' Each DataRow becomes a new object added in the order the rows come back. No sorting is
        ' applied, since the SQL has no ORDER BY.
        For Each dr In dt.Rows

            biz = New Business.Online_reservation_mail()
            biz.Online_reservation_mail_id = CInt(Common.Utility.NullToZero(dr("Online_reservation_mail_id")))
            biz.Reservation_subject = CStr(Common.Utility.NullToString(dr("Reservation_subject")))
            biz.Reservation_header = CStr(Common.Utility.NullToString(dr("Reservation_header")))
            biz.Reservation_footer = CStr(Common.Utility.NullToString(dr("Reservation_footer")))
            biz.Cancel_subject = CStr(Common.Utility.NullToString(dr("Cancel_subject")))
            biz.Cancel_header = CStr(Common.Utility.NullToString(dr("Cancel_header")))
            biz.Cancel_footer = CStr(Common.Utility.NullToString(dr("Cancel_footer")))
            biz.Announce_time1 = CInt(Common.Utility.NullToZero(dr("Announce_time1")))
            biz.Announce_time2 = CInt(Common.Utility.NullToZero(dr("Announce_time2")))
            biz.Announce_subject = CStr(Common.Utility.NullToString(dr("Announce_subject")))
            biz.Announce_header = CStr(Common.Utility.NullToString(dr("Announce_header")))
            biz.Announce_footer = CStr(Common.Utility.NullToString(dr("Announce_footer")))
            biz.Mail_address = CStr(Common.Utility.NullToString(dr("Mail_address")))
            biz.Mail_kbn = CInt(Common.Utility.NullToZero(dr("Mail_kbn")))
            biz.Date_kbn = CInt(Common.Utility.NullToZero(dr("Date_kbn")))
            biz.Base_id = CInt(Common.Utility.NullToZero(dr("Base_id")))
            biz.Create_date = CDate(Common.Utility.NullToDate(dr("Create_date")))
            biz.Create_user_id = CInt(Common.Utility.NullToZero(dr("Create_user_id")))
            biz.Update_date = CDate(Common.Utility.NullToDate(dr("Update_date")))
            biz.Update_user_id = CInt(Common.Utility.NullToZero(dr("Update_user_id")))
            biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)

            bizList.Add(biz)

        Next dr

        Return bizList

    End Function

    ''' <summary>
    ''' Gives the same non-deleted rows as GetAll, but as a typed schema table instead of a list.
    ''' This suits code that binds to a DataTable.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Online_reservation_mailTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Builds the same SELECT as GetByWhere, with the same empty-string and Nothing behaviour, but
    ''' fills a typed Online_reservation_mailTable. Each row is created through the table's own
    ''' NewOnline_reservation_mailRow factory, filled, and then added. A row made by
    ''' NewOnline_reservation_mailRow is not part of the table until AddOnline_reservation_mailRow
    ''' is called, so removing the add leaves the table empty.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Online_reservation_mailTable

        Dim dt As DataTable
        Dim dr As DataRow
        Dim t As Schema.Online_reservation_mailTable
        Dim r As Schema.Online_reservation_mailRow

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("SELECT * FROM online_reservation_mail")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString())

        t = New Schema.Online_reservation_mailTable()

        For Each dr In dt.Rows

            r = t.NewOnline_reservation_mailRow()
            r.Online_reservation_mail_id = CInt(Common.Utility.NullToZero(dr("Online_reservation_mail_id")))
            r.Reservation_subject = CStr(Common.Utility.NullToString(dr("Reservation_subject")))
            r.Reservation_header = CStr(Common.Utility.NullToString(dr("Reservation_header")))
            r.Reservation_footer = CStr(Common.Utility.NullToString(dr("Reservation_footer")))
            r.Cancel_subject = CStr(Common.Utility.NullToString(dr("Cancel_subject")))
            r.Cancel_header = CStr(Common.Utility.NullToString(dr("Cancel_header")))
            r.Cancel_footer = CStr(Common.Utility.NullToString(dr("Cancel_footer")))
            r.Announce_time1 = CInt(Common.Utility.NullToZero(dr("Announce_time1")))
            r.Announce_time2 = CInt(Common.Utility.NullToZero(dr("Announce_time2")))
            r.Announce_subject = CStr(Common.Utility.NullToString(dr("Announce_subject")))
            r.Announce_header = CStr(Common.Utility.NullToString(dr("Announce_header")))
            r.Announce_footer = CStr(Common.Utility.NullToString(dr("Announce_footer")))
            r.Mail_address = CStr(Common.Utility.NullToString(dr("Mail_address")))
            r.Mail_kbn = CInt(Common.Utility.NullToZero(dr("Mail_kbn")))
            r.Date_kbn = CInt(Common.Utility.NullToZero(dr("Date_kbn")))
            r.Base_id = CInt(Common.Utility.NullToZero(dr("Base_id")))
            r.Create_date = CDate(Common.Utility.NullToDate(dr("Create_date")))
            r.Create_user_id = CInt(Common.Utility.NullToZero(dr("Create_user_id")))
            r.Update_date = CDate(Common.Utility.NullToDate(dr("Update_date")))
            r.Update_user_id = CInt(Common.Utility.NullToZero(dr("Update_user_id")))
            r.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)

            t.AddOnline_reservation_mailRow(r)

        Next dr

        Return t

    End Function

#End Region

#Region "INSERT"
    ''' <summary>
    ''' Validates the model and then writes one row with every column set explicitly, including the
    ''' primary key. The caller must set Online_reservation_mail_id beforehand, for example from
    ''' GetNewID, because nothing here generates it. The model type here is
    ''' Models.Online_reservation_mail, while the select methods return
    ''' Business.Online_reservation_mail.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Online_reservation_mail)

        ' When validation fails, an exception carrying the text of the broken rules is thrown
        ' before any SQL is built. An invalid object therefore never reaches the database.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        ' The column list and the VALUES list are matched by position only. Adding, removing or
        ' reordering a column in one list without the other would put values into the wrong
        ' columns or make the statement fail.
        sql.Append("INSERT INTO online_reservation_mail (")
        sql.Append("online_reservation_mail_id")
        sql.Append(",reservation_subject")
        sql.Append(",reservation_header")
        sql.Append(",reservation_footer")
        sql.Append(",cancel_subject")
        sql.Append(",cancel_header")
        sql.Append(",cancel_footer")
        sql.Append(",announce_time1")
        sql.Append(",announce_time2")
        sql.Append(",announce_subject")
        sql.Append(",announce_header")
        sql.Append(",announce_footer")
        sql.Append(",mail_address")
        sql.Append(",mail_kbn")
        sql.Append(",date_kbn")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Every value is passed through Common.Utility.ToSqlValue, the same helper the select and
        ' delete methods use for their literals.
        sql.Append(Common.Utility.ToSqlValue(biz.Online_reservation_mail_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_subject))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_header))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_footer))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Cancel_subject))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Cancel_header))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Cancel_footer))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Announce_time1))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Announce_time2))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Announce_subject))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Announce_header))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Announce_footer))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Mail_address))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Mail_kbn))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Date_kbn))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        Common.DataHandler.Insert(sql.ToString())

    End Sub

#End Region

#Region "UPDATE"
    ''' <summary>
    ''' Validates the model, then overwrites every column of the row whose ID matches with the
    ''' object's current values. Only the ID is not assigned, because it is used as the key.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Online_reservation_mail)

        ' Validation failure throws before any SQL is built, just as in Insert.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("UPDATE online_reservation_mail SET ")
        ' AppendLine places each assignment on its own line. SQL treats the line breaks as
        ' whitespace, so the leading commas still separate the assignments correctly.
        sql.AppendLine(String.Format("reservation_subject = {0}", Common.Utility.ToSqlValue(biz.Reservation_subject)))
        sql.AppendLine(String.Format(", reservation_header = {0}", Common.Utility.ToSqlValue(biz.Reservation_header)))
        sql.AppendLine(String.Format(", reservation_footer = {0}", Common.Utility.ToSqlValue(biz.Reservation_footer)))
        sql.AppendLine(String.Format(", cancel_subject = {0}", Common.Utility.ToSqlValue(biz.Cancel_subject)))
        sql.AppendLine(String.Format(", cancel_header = {0}", Common.Utility.ToSqlValue(biz.Cancel_header)))
        sql.AppendLine(String.Format(", cancel_footer = {0}", Common.Utility.ToSqlValue(biz.Cancel_footer)))
        sql.AppendLine(String.Format(", announce_time1 = {0}", Common.Utility.ToSqlValue(biz.Announce_time1)))
        sql.AppendLine(String.Format(", announce_time2 = {0}", Common.Utility.ToSqlValue(biz.Announce_time2)))
        sql.AppendLine(String.Format(", announce_subject = {0}", Common.Utility.ToSqlValue(biz.Announce_subject)))
        sql.AppendLine(String.Format(", announce_header = {0}", Common.Utility.ToSqlValue(biz.Announce_header)))
        sql.AppendLine(String.Format(", announce_footer = {0}", Common.Utility.ToSqlValue(biz.Announce_footer)))
        sql.AppendLine(String.Format(", mail_address = {0}", Common.Utility.ToSqlValue(biz.Mail_address)))
        sql.AppendLine(String.Format(", mail_kbn = {0}", Common.Utility.ToSqlValue(biz.Mail_kbn)))
        sql.AppendLine(String.Format(", date_kbn = {0}", Common.Utility.ToSqlValue(biz.Date_kbn)))
        sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
        ' Create_date and Create_user_id are rewritten too. An object built from scratch, rather
        ' than loaded through GetByPrimaryKey, would replace the original creation data with
        ' whatever it holds.
        sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
        ' Setting Data_state to Deleted here is what hides a row from GetByPrimaryKey, GetAll,
        ' GetTable and CountAll while keeping it in the table.
        sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
        ' If no row has this ID, the WHERE clause matches nothing and no row is changed.
        sql.Append(String.Format(" WHERE online_reservation_mail_id = {0}", Common.Utility.ToSqlValue(biz.Online_reservation_mail_id)))

        Common.DataHandler.Update(sql.ToString())

    End Sub

#End Region

#Region "DELETE"
    ''' <summary>
    ''' Physically removes the row with the given ID. Unlike the select filters, this does not mark
    ''' the row as Deleted; the row is removed outright.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal online_reservation_mail_id As Integer)

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("DELETE FROM online_reservation_mail WHERE ")
        sql.Append(String.Format("online_reservation_mail_id = {0}", Common.Utility.ToSqlValue(online_reservation_mail_id)))

        Common.DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' Physically removes every row matching the raw condition in whereSQL. Unlike the select and
    ''' count methods, an empty string is not special-cased. The statement then ends in a bare
    ''' WHERE, which the database rejects instead of deleting everything.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("DELETE FROM online_reservation_mail")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        Common.DataHandler.Delete(sql.ToString())

    End Sub
#End Region

    ''' <summary>
    ''' Counts rows that are not logically deleted, using the same filter as GetAll, so it matches
    ''' GetAll().Count when both run against the same data.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Counts rows matching the raw condition in whereSQL. An empty string counts all rows,
    ''' including deleted ones, just as GetByWhere returns them. The scalar from COUNT(*) is
    ''' converted with CInt.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        ' The trailing space here, followed by the leading space of " WHERE ", only produces a
        ' double space, which SQL ignores.
        sql.Append("SELECT COUNT(*) FROM online_reservation_mail ")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return CInt(Common.DataHandler.GetScalar(sql.ToString()))

    End Function

    ''' <summary>
    ''' Draws the next value from the table's PostgreSQL sequence, for use as the primary key in
    ''' Insert. NEXTVAL advances the sequence on every call, even if no insert follows, so IDs can
    ''' have gaps. Two callers never receive the same value.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder()
        sql.Append("SELECT NEXTVAL('online_reservation_mail_online_reservation_mail_id_seq')")

        Return CInt(Common.DataHandler.GetScalar(sql.ToString()))

    End Function

End Class
End Namespace
