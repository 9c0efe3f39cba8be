' Reads and writes rows of the auto_mail_log table by building SQL text and passing it to
' DataHandler, then copying each result row field by field into an Auto_mail_log object or an
' Auto_mail_logTable row. Reads that do not take a caller's filter skip rows whose data_state
' equals DataState.Deleted, while the caller-filtered reads and counts add no such filter. Insert
' and Update first check the model's IsValid and stop with InvalidBusinessObjectException when it
' fails. Insert writes the key as given, and GetNewID draws the next value from the table's
' PostgreSQL sequence for callers that need a new key.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

#Region "Auto_mail_logManager"

    ''' <summary>
    ''' Holds only Shared members, so callers use it without creating an instance.
    ''' </summary>
    Public NotInheritable Class Auto_mail_logManager

#Region "Public Methods And Functions"

#Region "GetByPrimaryKey"
        ''' <summary>
        ''' Finds one log entry by key and returns Nothing when no row matches or the matching row
        ''' is marked deleted.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal auto_mail_log_id As Integer) As Auto_mail_log
            Dim objAuto_mail_log As Auto_mail_log

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_mail_log WHERE ")
            sql.Append(String.Format("auto_mail_log_id = {0}", Utility.ToSqlValue(auto_mail_log_id)))
            ' The data_state condition makes a row marked deleted look absent here, even though
            ' the row still exists and Delete can still remove it.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read; auto_mail_log_id is treated as unique, so any further
            ' rows would be ignored.
            Dim dr As DataRow = dt.Rows(0)

            ' The column-to-property mapping below is repeated in GetByWhere and GetTableByWhere,
            ' so a column added or renamed must be changed in all three places.
            objAuto_mail_log = New Auto_mail_log
            With objAuto_mail_log
                .Auto_mail_log_id = Utility.NullToZero(dr("Auto_mail_log_id"))
                .Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
                .Send_date = Utility.NullToDate(dr("Send_date"))
                .Patient_id = Utility.NullToZero(dr("Patient_id"))
                .Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                .Account_id = Utility.NullToZero(dr("Account_id"))
                .Send_body = Utility.NullToString(dr("Send_body"))
                .Send_state = Utility.NullToZero(dr("Send_state"))
                .Base_id = Utility.NullToZero(dr("Base_id"))
                .Create_date = Utility.NullToDate(dr("Create_date"))
                .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                .Update_date = Utility.NullToDate(dr("Update_date"))
                .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                .Data_state = Utility.NullToZero(dr("Data_state"))
            End With
            Return objAuto_mail_log

        End Function

#End Region

#Region "GetAll"
        ''' <summary>
        ''' Returns every entry whose data_state is not Deleted, by handing that condition to
        ''' GetByWhere.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Auto_mail_log)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "GetByWhere"
        ''' <summary>
        ''' whereSQL is pasted into the statement as raw SQL text without the WHERE keyword, for
        ''' example "patient_id = 12", giving "SELECT * FROM auto_mail_log WHERE patient_id = 12".
        ''' Deleted rows are included unless the condition excludes them.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Auto_mail_log)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_mail_log")

            ' An empty string leaves out the WHERE clause and returns the whole table, deleted
            ' rows included; Nothing would throw on .Length.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim auto_mail_logCollection As New List(Of Auto_mail_log)

            Dim objAuto_mail_log As Auto_mail_log
            Dim dr As DataRow
            ' An empty result gives an empty list, never Nothing.
            For Each dr In dt.Rows
                objAuto_mail_log = New Auto_mail_log
                With objAuto_mail_log
                    .Auto_mail_log_id = Utility.NullToZero(dr("Auto_mail_log_id"))
                    .Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
                    .Send_date = Utility.NullToDate(dr("Send_date"))
                    .Patient_id = Utility.NullToZero(dr("Patient_id"))
                    .Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                    .Account_id = Utility.NullToZero(dr("Account_id"))
                    .Send_body = Utility.NullToString(dr("Send_body"))
                    .Send_state = Utility.NullToZero(dr("Send_state"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Utility.NullToZero(dr("Data_state"))
                End With
                auto_mail_logCollection.Add(objAuto_mail_log)
            Next
            Return auto_mail_logCollection

        End Function

#End Region

#Region "GetTable"
        ''' <summary>
        ''' Table form of GetAll: non-deleted rows, returned as an Auto_mail_logTable instead of a
        ''' list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Overloads Shared Function GetTable() As Auto_mail_logTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "GetTableByWhere"
        ''' <summary>
        ''' Same query building and empty-string rule as GetByWhere, but the results fill the typed
        ''' Auto_mail_logTable, which suits binding to grids.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Auto_mail_logTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_mail_log")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim table As New Auto_mail_logTable
            Dim objAuto_mail_logRow As Auto_mail_logRow
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' Each row is created from the table so that it has the table's schema, then
                ' filled and added with AddAuto_mail_logRow.
                objAuto_mail_logRow = table.NewAuto_mail_logRow
                objAuto_mail_logRow.Auto_mail_log_id = Utility.NullToZero(dr("Auto_mail_log_id"))
                objAuto_mail_logRow.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
                objAuto_mail_logRow.Send_date = Utility.NullToDate(dr("Send_date"))
                objAuto_mail_logRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
                objAuto_mail_logRow.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                objAuto_mail_logRow.Account_id = Utility.NullToZero(dr("Account_id"))
                objAuto_mail_logRow.Send_body = Utility.NullToString(dr("Send_body"))
                objAuto_mail_logRow.Send_state = Utility.NullToZero(dr("Send_state"))
                objAuto_mail_logRow.Base_id = Utility.NullToZero(dr("Base_id"))
                objAuto_mail_logRow.Create_date = Utility.NullToDate(dr("Create_date"))
                objAuto_mail_logRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                objAuto_mail_logRow.Update_date = Utility.NullToDate(dr("Update_date"))
                objAuto_mail_logRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                objAuto_mail_logRow.Data_state = Utility.NullToZero(dr("Data_state"))
                table.AddAuto_mail_logRow(objAuto_mail_logRow)
            Next
            Return table

        End Function
#End Region

#Region "Insert"
        ''' <summary>
        ''' Adds one row with every column, the key included, taken from biz as it stands; the key
        ''' is not generated here, so the caller sets Auto_mail_log_id first, for example from
        ''' GetNewID.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Auto_mail_log)
            'ロジックチェック

            If Not biz.IsValid Then
                ' The message is the text of the model's BrokenRulesList, and nothing is sent to
                ' the database when validation fails.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO auto_mail_log (")
            sql.Append("auto_mail_log_id")
            sql.Append(",mail_kbn")
            sql.Append(",send_date")
            sql.Append(",patient_id")
            sql.Append(",reservation_id")
            sql.Append(",account_id")
            sql.Append(",send_body")
            sql.Append(",send_state")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Values are listed in the same order as the column names above, so a new column must
            ' go into both lists at the same position.
            sql.Append(Utility.ToSqlValue(biz.Auto_mail_log_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Mail_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Send_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Reservation_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Send_body))
            sql.Append(", " & Utility.ToSqlValue(biz.Send_state))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' Any error from a duplicate key or constraint comes from DataHandler.Insert and is
            ' not caught here.
            DataHandler.Insert(sql.ToString)
        End Sub
#End Region

#Region "Update"
        ''' <summary>
        ''' Overwrites every column of the row whose key equals biz.Auto_mail_log_id with the values
        ''' in biz.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Auto_mail_log)
            'ロジックチェック

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If


            Dim sql As New StringBuilder
            sql.Append("UPDATE auto_mail_log SET ")
            ' AppendLine puts each assignment on its own line, and the leading comma on the later
            ' ones keeps the SET list valid.
            sql.AppendLine(String.Format("mail_kbn = {0}", Utility.ToSqlValue(biz.Mail_kbn)))
            sql.AppendLine(String.Format(", send_date = {0}", Utility.ToSqlValue(biz.Send_date)))
            sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", reservation_id = {0}", Utility.ToSqlValue(biz.Reservation_id)))
            sql.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
            sql.AppendLine(String.Format(", send_body = {0}", Utility.ToSqlValue(biz.Send_body)))
            sql.AppendLine(String.Format(", send_state = {0}", Utility.ToSqlValue(biz.Send_state)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Create_date and Create_user_id are also written, so biz must still hold the original
            ' values or they are replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key only picks the row and is never changed; if no row has this key, the
            ' statement changes nothing.
            sql.Append(String.Format(" WHERE auto_mail_log_id = {0}", Utility.ToSqlValue(biz.Auto_mail_log_id)))

            DataHandler.Update(sql.ToString)
        End Sub
#End Region

#Region "Delete"
        ''' <summary>
        ''' Removes the row for good with DELETE, whatever its data_state, unlike the soft-delete
        ''' filter used by the reads.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal auto_mail_log_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM auto_mail_log WHERE ")
            sql.Append(String.Format("auto_mail_log_id = {0}", Utility.ToSqlValue(auto_mail_log_id)))

            DataHandler.Delete(sql.ToString)
        End Sub
#End Region

#Region "DeleteByWhere"
        ''' <summary>
        ''' Removes for good every row that matches whereSQL, marked deleted or not.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM auto_mail_log")
            ' Unlike the select and count methods, WHERE is always added, so whereSQL must hold a
            ' condition; an empty string leaves the statement ending in WHERE.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)
        End Sub
#End Region

#Region "CountAll"
        ''' <summary>
        ''' Counts rows whose data_state is not Deleted, by handing that condition to CountByWhere.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "CountByWhere"
        ''' <summary>
        ''' Uses the same raw whereSQL convention as GetByWhere, and an empty string counts every
        ''' row in the table.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM auto_mail_log ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The scalar from COUNT(*) is converted with CInt, for example a count of 42 becomes
            ' the Integer 42.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
#End Region

#Region "GetNewID"
        ''' <summary>
        ''' Each call takes a new value from the sequence, even when the caller never inserts a row
        ''' with it.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' NEXTVAL is the PostgreSQL sequence function, so this query works only on a database
            ' that provides it.
            sql.Append("SELECT NEXTVAL('auto_mail_log_auto_mail_log_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
#End Region

#End Region

    End Class

#End Region

End Namespace
