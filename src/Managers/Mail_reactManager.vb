' Provides static data access for the mail_react table by building SQL text with
' Utility.ToSqlValue and running it through DataHandler. Readers map each returned row either to a
' Business.Mail_react object or to a row in a typed Schema.Mail_reactTable. Rows are normally
' retired by setting data_state to Deleted, and most readers filter those rows out, but Delete and
' DeleteByWhere remove rows physically. The narrower helpers only compose a WHERE fragment and
' pass it to GetByWhere or CountByWhere, so those two methods decide the final statement shape.
' Insert writes whatever id the object carries, and GetNewID is the separate way to draw the next
' value from the sequence.
Imports System.Text
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Every member is Shared and the class keeps no fields, so each call builds and runs its own
''' independent statement.
''' </summary>
Public NotInheritable Class Mail_reactManager

#Region " GetByPrimaryKey "

    ''' <summary>
    ''' 主キーを指定してMail_reactBusinessを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal mail_react_id As Integer) As Business.Mail_react

        'ＳＱＬを作成
        Dim sql As New StringBuilder
        ' The data_state condition means a logically deleted id gives the same Nothing result as
        ' an id that does not exist.
        sql.Append("SELECT * FROM mail_react WHERE ")
        sql.Append(String.Format("mail_react_id = {0}", Utility.ToSqlValue(mail_react_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        'レコードセットを取得
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Callers must check for Nothing, because an empty result returns here before any object
        ' is created.
        If table.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, on the assumption that the primary key yields at most one
        ' row.
        Dim dr As DataRow = table.Rows(0)
        Dim obj As New Business.Mail_react

        ' NullToZero and NullToDate turn database nulls into zero or a default date, so a null
        ' column cannot be told apart from a stored zero afterwards.
        obj.Mail_react_id = Utility.NullToZero(dr.Item("Mail_react_id"))
        obj.Mail_control_id = Utility.NullToZero(dr.Item("Mail_control_id"))
        obj.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
        ' The stored integer is cast to the enum without a range check, so a value with no
        ' matching member passes through unchanged and a null becomes 0.
        obj.Send_state = CType(Utility.NullToZero(dr.Item("Send_state")), Enums.SendState)
        obj.Mail_react_kbn = CType(Utility.NullToZero(dr.Item("Mail_react_kbn")), Enums.MailReactKbn)
        obj.Base_id = Utility.NullToZero(dr.Item("Base_id"))
        obj.Create_date = Utility.NullToDate(dr.Item("Create_date"))
        obj.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
        obj.Update_date = Utility.NullToDate(dr.Item("Update_date"))
        obj.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
        obj.Data_state = CType(Utility.NullToZero(dr.Item("Data_state")), Enums.DataState)

        Return obj

    End Function
#End Region

#Region " GetAll "

    ''' <summary>
    ''' Mail_reactBusinessを全件取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Mail_react)

        ' Passes the same not-deleted filter used by the single-row reader, so GetAll returns
        ' every live row in the order the database gives.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
#End Region

#Region " GetByWhere "

    ''' <summary>
    ''' 指定された条件のMail_reactBusinessを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Mail_react)

        'ＳＱＬを作成
        Dim sql As New StringBuilder
        ' The SQL shape built here is shared by every helper that delegates to this method.
        sql.Append("SELECT * FROM mail_react")
        ' An empty fragment yields an unfiltered SELECT that includes deleted rows. Length is
        ' called on the argument, so it must not be Nothing.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' The fragment is appended verbatim, which lets callers add trailing clauses such as
            ' ORDER BY after the condition.
            sql.Append(whereSQL)
        End If
        'レコードセットを取得
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim list As New List(Of Business.Mail_react)
        Dim obj As Business.Mail_react
        Dim dr As DataRow
        ' Builds one new object per row, in the order the rows come back, so a result with no rows
        ' gives an empty list rather than Nothing.
        For Each dr In table.Rows
            obj = New Business.Mail_react
            obj.Mail_react_id = Utility.NullToZero(dr.Item("Mail_react_id"))
            obj.Mail_control_id = Utility.NullToZero(dr.Item("Mail_control_id"))
            obj.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
            obj.Send_state = CType(Utility.NullToZero(dr.Item("Send_state")), Enums.SendState)
            obj.Mail_react_kbn = CType(Utility.NullToZero(dr.Item("Mail_react_kbn")), Enums.MailReactKbn)
            obj.Base_id = Utility.NullToZero(dr.Item("Base_id"))
            obj.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(dr.Item("Data_state")), Enums.DataState)
            list.Add(obj)
        Next

        Return list

    End Function
#End Region

#Region " GetTable "

    ''' <summary>
    ''' Mail_reactSchemaを全件取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Mail_reactTable

        ' Mirrors GetAll, but the result is a typed table, for callers that bind to a DataTable.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
#End Region

#Region " GetTableByWhere "

    ''' <summary>
    ''' 指定された条件のMail_reactSchemaを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Mail_reactTable

        'ＳＱＬを作成
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM mail_react")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        'レコードセットを取得
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' The typed table starts empty and only gains the rows that are added in the loop.
        Dim list As New Schema.Mail_reactTable
        Dim obj As Schema.Mail_reactRow
        Dim dr As DataRow
        For Each dr In table.Rows
            ' NewMail_reactRow creates a row that follows this table's schema but is not in the
            ' table yet. AddMail_reactRow below attaches it.
            obj = list.NewMail_reactRow()
            obj.Mail_react_id = Utility.NullToZero(dr.Item("Mail_react_id"))
            obj.Mail_control_id = Utility.NullToZero(dr.Item("Mail_control_id"))
            obj.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
            obj.Send_state = CType(Utility.NullToZero(dr.Item("Send_state")), Enums.SendState)
            obj.Mail_react_kbn = CType(Utility.NullToZero(dr.Item("Mail_react_kbn")), Enums.MailReactKbn)
            obj.Base_id = Utility.NullToZero(dr.Item("Base_id"))
            obj.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(dr.Item("Data_state")), Enums.DataState)
            list.AddMail_reactRow(obj)
        Next

        Return list

    End Function
#End Region

#Region " Insert "

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Mail_react)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The text of the broken-rule list becomes the exception message.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString))
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list below must stay in the same order, because values
        ' are matched to columns by position.
        sql.Append("INSERT INTO mail_react (")
        sql.Append("mail_react_id")
        sql.Append(",mail_control_id")
        sql.Append(",patient_id")
        sql.Append(",send_state")
        sql.Append(",mail_react_kbn")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id comes from the object and is not generated here, so the caller must set it first,
        ' for example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Mail_react_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Mail_control_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Send_state))
        sql.Append(", " + Utility.ToSqlValue(biz.Mail_react_kbn))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' Control reaches this call only after validation has passed and both lists are complete.
        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region " Update "

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Mail_react)

        ' Applies the same validation gate as Insert.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString))
        End If

        Dim sql As New StringBuilder
        ' Every column except the key is overwritten from the object, including create_date and
        ' create_user_id, so the object must still carry the original creation values.
        sql.Append("UPDATE mail_react SET ")
        ' AppendLine puts a line break between the assignments. SQL treats it as whitespace, so
        ' the statement text stays valid.
        sql.AppendLine(String.Format("mail_control_id = {0}", Utility.ToSqlValue(biz.Mail_control_id)))
        sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", send_state = {0}", Utility.ToSqlValue(biz.Send_state)))
        sql.AppendLine(String.Format(", mail_react_kbn = {0}", Utility.ToSqlValue(biz.Mail_react_kbn)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key alone selects the row, with no data_state condition, so this also rewrites rows
        ' that are marked Deleted and can change their data_state back.
        sql.Append(String.Format(" WHERE mail_react_id = {0}", Utility.ToSqlValue(biz.Mail_react_id)))

        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region " Delete "

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal mail_react_id As Integer)

        Dim sql As New StringBuilder
        ' Removes the row physically, whatever its data_state is, unlike
        ' LogicalDeleteByMailControlId.
        sql.Append("DELETE FROM mail_react WHERE ")
        sql.Append(String.Format("mail_react_id = {0}", Utility.ToSqlValue(mail_react_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region " DeleteByWhere "

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM mail_react")
        ' Unlike the readers, this adds WHERE even for an empty fragment, so callers must always
        ' pass a condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region " CountAll "

    Public Shared Function CountAll() As Integer

        ' Counts only live rows, matching the set returned by GetAll.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
#End Region

#Region " CountByWhere "

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        ' Follows the same empty-fragment rule as GetByWhere, so an empty argument counts every
        ' row, deleted ones included.
        sql.Append("SELECT COUNT(*) FROM mail_react ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' CInt narrows the scalar to Integer, so a count above Integer.MaxValue would overflow.
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function
#End Region

#Region " GetNewID "

    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL advances the sequence on every call, even when the id is never inserted, so ids
        ' can have gaps but are not handed out twice by the sequence.
        sql.Append("SELECT NEXTVAL('mail_react_mail_react_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function
#End Region

#Region " CountByMailReactKbn "
    ''' <summary>
    ''' 指定された条件のMail_reactリストを件数を取得します。
    ''' </summary>
    ''' <param name="mail_control_id">メールコントロールID</param>
    ''' <param name="mail_react_kbn">メール反応区分</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function CountByMailReactKbn(ByVal mail_control_id As Integer, ByVal mail_react_kbn As Enums.MailReactKbn) As Integer

        Dim sql As New StringBuilder
        ' The WHERE fragment is built here and passed on to CountByWhere, which adds the WHERE
        ' keyword itself.
        sql.Append(String.Format("mail_control_id = {0}", Utility.ToSqlValue(mail_control_id)))

        ' MailReactKbn.Nothing acts as "any kind." For example, control 5 with Nothing counts all
        ' live rows of control 5, while any other value adds an equality test on mail_react_kbn.
        If Not (mail_react_kbn = Enums.MailReactKbn.[Nothing]) Then
            sql.Append(String.Format(" AND mail_react_kbn = {0}", Utility.ToSqlValue(mail_react_kbn)))
        End If
        ' Deleted rows are always excluded, whichever kind is asked for.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return CountByWhere(sql.ToString)

    End Function
#End Region

#Region " LogicalDeleteByMailControlId "
    ''' <summary>
    ''' メールコントロールIDの論理削除を行います。
    ''' </summary>
    ''' <param name="mail_control_id">メールコントロールID</param>
    ''' <param name="update_date">更新日時</param>
    ''' <param name="update_user_id">更新ログインユーザーID</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByMailControlId(ByVal mail_control_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

        Dim sql As New StringBuilder
        ' Marks rows as deleted and stamps who changed them and when, without touching the
        ' creation columns.
        sql.Append("UPDATE mail_react SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE mail_control_id = {0}", Utility.ToSqlValue(mail_control_id)))
        ' Skipping rows that are already deleted keeps their earlier update date and user instead
        ' of restamping them.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        DataHandler.Update(sql.ToString())

    End Sub
#End Region

#Region " GetByMailControlId "

    ''' <summary>
    ''' 指定された条件のMail_reactリストを取得します。
    ''' </summary>
    ''' <param name="mail_control_id">メールコントロールID</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByMailControlId(ByVal mail_control_id As Integer) As List(Of Business.Mail_react)

        Dim sql As New StringBuilder
        sql.Append(String.Format("mail_control_id = {0}", Utility.ToSqlValue(mail_control_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' This works because GetByWhere appends the fragment verbatim after WHERE. Results come
        ' back in ascending id order.
        sql.Append(" ORDER BY mail_react_id")
        Return GetByWhere(sql.ToString)

    End Function
#End Region

#Region " GetByPatientId "

    ''' <summary>
    ''' 指定された条件のMail_reactを1件取得します。
    ''' </summary>
    ''' <param name="patient_id">患者ID</param>
    ''' <returns>Mail_reactBusiness</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatientId(ByVal patient_id As Integer) As Business.Mail_react

        Dim sql As New StringBuilder
        sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Several live rows can match one patient. There is no ORDER BY, so which row ends up
        ' first is up to the database.
        Dim list As List(Of Business.Mail_react) = GetByWhere(sql.ToString)
        If Not list Is Nothing AndAlso _
           list.Count > 0 Then
            ' Only the first matching row is returned, and the others are discarded.
            Return list(0)
        Else
            Return Nothing
        End If
    End Function
#End Region

End Class
End Namespace
