Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Managers
''' <summary>
''' Each Shared method builds SQL for the drugallergy_yakutbl table and runs it through DataHandler;
''' the class keeps no state between calls.
''' </summary>
Public NotInheritable Class Drugallergy_yakutblManager

    ''' <summary>
    ''' False means designers that read this attribute do not treat it as the default select method.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Drugallergy_yakutbl)
        ' Rows whose data_state equals DataState.Deleted are excluded, so this lists only the live
        ' rows.
        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return GetByWhere(whereSQL)

    End Function

    ''' <summary>
    ''' whereSQL is inserted unchanged after WHERE. An empty string returns all rows, including
    ''' those marked deleted, and Nothing fails on the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Drugallergy_yakutbl)

        ' Build query text
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM drugallergy_yakutbl")

        ' Execute 
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            ' For example, "allergy_num = 5" produces "SELECT * FROM drugallergy_yakutbl WHERE
            ' allergy_num = 5".
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim _theList As New List(Of Drugallergy_yakutbl)
        ' An empty result gives an empty list, never Nothing.
        For Each row As DataRow In dt.Rows
            Dim biz As New Drugallergy_yakutbl
            ' Each column is looked up by name, so a result without one of these columns makes the
            ' indexer throw ArgumentException.
            biz.Allergy_num = Utility.NullToZero(row("Allergy_num"))
            biz.Toroku_code = Utility.NullToString(row("Toroku_code"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            _theList.Add(biz)
        Next

        Return _theList

    End Function

    ''' <summary>
    ''' Applies the GetAll filter but fills the typed table.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Drugallergy_yakutblTable

        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return GetTableByWhere(whereSQL)

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Drugallergy_yakutblTable

        ' Build query text
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM drugallergy_yakutbl")

        ' Execute 
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim _theTable As New Drugallergy_yakutblTable
        For Each row As DataRow In dt.Rows
            ' The row gets the typed table's schema from NewDrugallergy_yakutblRow and is only
            ' added to the table by the AddDrugallergy_yakutblRow call at the end of the loop.
            Dim drugallergy_yakutbl_row As Drugallergy_yakutblRow = _theTable.NewDrugallergy_yakutblRow()
            drugallergy_yakutbl_row.Allergy_num = Utility.NullToZero(row("Allergy_num"))
            drugallergy_yakutbl_row.Toroku_code = Utility.NullToString(row("Toroku_code"))
            drugallergy_yakutbl_row.Base_id = Utility.NullToZero(row("Base_id"))
            drugallergy_yakutbl_row.Create_date = Utility.NullToDate(row("Create_date"))
            drugallergy_yakutbl_row.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            drugallergy_yakutbl_row.Update_date = Utility.NullToDate(row("Update_date"))
            drugallergy_yakutbl_row.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            drugallergy_yakutbl_row.Data_state = Utility.NullToZero(row("Data_state"))

            _theTable.AddDrugallergy_yakutblRow(drugallergy_yakutbl_row)

        Next

        Return _theTable

    End Function

    ''' <summary>
    ''' True marks this as the default insert method for data-source designers.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Drugallergy_yakutbl)

        ' An object that fails its rules throws InvalidBusinessObjectException with the
        ' broken-rules text before any SQL is sent.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        'Build query text
        Dim sb As New StringBuilder

        ' The column order here must match the value order after VALUES; both lists hold eight
        ' entries.
        sb.Append("INSERT INTO drugallergy_yakutbl (")
        sb.Append("allergy_num")
        sb.Append(",toroku_code")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' ToSqlValue renders each property as SQL literal text; the date and user fields are
        ' stored as biz supplies them.
        sb.Append(Utility.ToSqlValue(biz.Allergy_num))
        sb.Append(", " + Utility.ToSqlValue(biz.Toroku_code))
        sb.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        ' Insert 
        DataHandler.Insert(sb.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Drugallergy_yakutbl)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Build query text
        Dim sb As New StringBuilder

        sb.Append("UPDATE drugallergy_yakutbl SET ")

        ' Both key columns are set to the same values the WHERE matches, so an update can never
        ' move a row to another allergy_num or toroku_code pair.
        sb.AppendLine(String.Format("allergy_num = {0}", Utility.ToSqlValue(biz.Allergy_num)))
        sb.AppendLine(String.Format(", toroku_code = {0}", Utility.ToSqlValue(biz.Toroku_code)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The leading spaces on WHERE and AND, together with the line breaks from AppendLine, keep
        ' the clauses apart.
        sb.AppendLine(String.Format(" WHERE allergy_num = {0}", Utility.ToSqlValue(biz.Allergy_num)))
        ' The row is found by allergy_num and toroku_code together. A pair that matches no row
        ' changes nothing.
        sb.AppendLine(String.Format(" AND toroku_code = {0}", Utility.ToSqlValue(biz.Toroku_code)))


        ' Update 
        DataHandler.Update(sb.ToString())
    End Sub


    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete()

        ' Build query text
        Dim sb As New StringBuilder

        ' With no condition, every row is removed, including rows whose data_state marks them
        ' deleted.
        sb.Append("DELETE FROM drugallergy_yakutbl")

        ' Delete 
        DataHandler.Delete(sb.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)

        ' Build query text
        Dim sb As New StringBuilder

        ' Delete 
        sb.Append("DELETE FROM drugallergy_yakutbl")
        ' The condition is placed after WHERE exactly as passed.
        sb.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sb.ToString())

    End Sub

    ''' <summary>
    ''' Gives the number of rows that GetAll would return.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return CountByWhere(whereSQL)

    End Function

    Public Shared Function CountByWhere(whereSQL As String) As Integer

        ' Build query text
        Dim sb As New StringBuilder
        ' CInt converts the COUNT(*) scalar, which is 0 when no row matches.
        sb.Append("SELECT COUNT(*) FROM drugallergy_yakutbl ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' Execute 
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function


End Class
End Namespace
