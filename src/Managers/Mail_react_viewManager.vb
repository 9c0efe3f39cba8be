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
''' Read-only counterpart for mail_react_view that follows the same SQL-building pattern but only
''' selects and counts. Its sixteen-column mapping adds mail_react_id, mail_control_id, patient_id,
''' send_state and mail_react_kbn to the fields Mail_control carries.
''' </summary>
Public NotInheritable Class Mail_react_viewManager
#Region "Loading Data"

    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetByPrimaryKey(ByVal mail_react_id As Integer) As Mail_react_view
        ' Matches on mail_react_id, not mail_control_id. Returns Nothing when no row matches or
        ' when the row's data_state is Deleted, and reads only the first row.
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_react_view WHERE ")
        sbSQL.Append(String.Format("mail_react_id = {0}", ToSqlValue(mail_react_id)))
        sbSQL.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        Dim row As DataRow = dt.Rows(0)

        Dim biz As New Mail_react_view()
        biz.Mail_react_id = NullToZero(row("Mail_react_id"))
        biz.Mail_control_id = NullToZero(row("Mail_control_id"))
        biz.From_address = NullToString(row("From_address"))
        biz.Subject = NullToString(row("Subject"))
        biz.Body = NullToString(row("Body"))
        biz.Send_kbn = NullToZero(row("Send_kbn"))
        biz.Send_date = NullToDate(row("Send_date"))
        biz.Patient_id = NullToZero(row("Patient_id"))
        biz.Send_state = NullToZero(row("Send_state"))
        biz.Mail_react_kbn = NullToZero(row("Mail_react_kbn"))
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        biz.Data_state = NullToZero(row("Data_state"))

        Return biz
    End Function

    ''' <summary>
    ''' Unlike the mail_control GetAll, no ORDER BY is added, so list order is whatever the database
    ''' returns.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetAll() As List(Of Mail_react_view)
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL is appended as given with no data_state filter, so an empty string returns every
    ''' row, deleted ones too.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Mail_react_view)
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_react_view")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        Dim objList As New List(Of Mail_react_view)

        ' This mapping must stay identical to the ones in GetByPrimaryKey and GetTableByWhere, or
        ' the list and table results will differ for the same row.
        For Each row As DataRow In dt.Rows
            Dim biz As New Mail_react_view()
            biz.Mail_react_id = NullToZero(row("Mail_react_id"))
            biz.Mail_control_id = NullToZero(row("Mail_control_id"))
            biz.From_address = NullToString(row("From_address"))
            biz.Subject = NullToString(row("Subject"))
            biz.Body = NullToString(row("Body"))
            biz.Send_kbn = NullToZero(row("Send_kbn"))
            biz.Send_date = NullToDate(row("Send_date"))
            biz.Patient_id = NullToZero(row("Patient_id"))
            biz.Send_state = NullToZero(row("Send_state"))
            biz.Mail_react_kbn = NullToZero(row("Mail_react_kbn"))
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
    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetTable() As Mail_react_viewTable
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Mail_react_viewTable
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT * FROM mail_react_view")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sbSQL.ToString())
        Dim table As New Mail_react_viewTable()

        For Each row As DataRow In dt.Rows
            ' Rows are built from the typed table and become part of it only after
            ' AddMail_react_viewRow.
            Dim newRow As Mail_react_viewRow = table.NewMail_react_viewRow()
            newRow.Mail_react_id = NullToZero(row("Mail_react_id"))
            newRow.Mail_control_id = NullToZero(row("Mail_control_id"))
            newRow.From_address = NullToString(row("From_address"))
            newRow.Subject = NullToString(row("Subject"))
            newRow.Body = NullToString(row("Body"))
            newRow.Send_kbn = NullToZero(row("Send_kbn"))
            newRow.Send_date = NullToDate(row("Send_date"))
            newRow.Patient_id = NullToZero(row("Patient_id"))
            newRow.Send_state = NullToZero(row("Send_state"))
            newRow.Mail_react_kbn = NullToZero(row("Mail_react_kbn"))
            newRow.Base_id = NullToZero(row("Base_id"))
            newRow.Create_date = NullToDate(row("Create_date"))
            newRow.Create_user_id = NullToZero(row("Create_user_id"))
            newRow.Update_date = NullToDate(row("Update_date"))
            newRow.Update_user_id = NullToZero(row("Update_user_id"))
            newRow.Data_state = NullToZero(row("Data_state"))
            table.AddMail_react_viewRow(newRow)
        Next

        Return table
    End Function

#End Region
#Region "Helper Functions"

    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Counts with COUNT(*) in the database and returns the single scalar, so no rows are
    ''' transferred. An empty whereSQL counts every row, deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sbSQL As New StringBuilder()
        sbSQL.Append("SELECT COUNT(*) FROM mail_react_view ")

        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Return GetScalar(sbSQL.ToString())
    End Function

    ''' <summary>
    ''' Filters by patient and hides Deleted rows, then orders by send_date with mail_control_id
    ''' breaking ties. For example, two rows that share a send_date with mail_control_id 3 and 7
    ''' come back as 3 then 7. The ORDER BY rides inside the where text because GetByWhere appends
    ''' it verbatim.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Mail_react_view)
        Dim sbWHERE As New StringBuilder()
        sbWHERE.Append(String.Format("patient_id = {0}", ToSqlValue(patient_id)))
        sbWHERE.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sbWHERE.Append(" ORDER BY send_date, mail_control_id")
        Return GetByWhere(sbWHERE.ToString())
    End Function
#End Region
End Class
End Namespace
