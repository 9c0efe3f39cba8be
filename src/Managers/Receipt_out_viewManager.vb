' Gives the same read-only access to the receipt_out_view view, returning single Receipt_out_view
' objects, lists of them, a typed Receipt_out_viewTable, or a row count. The key lookup filters by
' patient_id. Every read copies eleven columns through Utility converters after DataHandler runs
' the built SQL. The parameterless methods pass a condition that excludes DataState.Deleted rows
' to the ByWhere methods, which append any caller text after WHERE unchanged. Nothing is cached,
' so each call queries the database again.
Imports System
Imports System.Data
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Every member is Shared and holds no state, so the class name is used directly.
''' </summary>
Public NotInheritable Class Receipt_out_viewManager
    Public Sub New()
    End Sub

    '===============================================================================
    '= GetByPrimaryKey
    '===============================================================================
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal patient_id As Integer) As Receipt_out_view
        ' Setup the SQL string
        Dim sqlTxt As New System.Text.StringBuilder
        sqlTxt.Append("SELECT * FROM receipt_out_view WHERE ")
        sqlTxt.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        ' Soft-deleted rows are filtered out here, so a patient whose only rows are deleted yields
        ' Nothing.
        sqlTxt.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Fill the table
        Dim dt As DataTable = DataHandler.GetDataTable(sqlTxt.ToString)

        ' Step 3: Check the return table
        If dt.Rows.Count = 0 Then
            ' Callers must test for Nothing; it is the only signal that no live row matched.
            Return Nothing
        End If

        ' オブジェクトの設定
        Dim row As DataRow = dt.Rows(0)

        ' If several rows share the patient_id, only the first one returned is mapped, and with no
        ' ORDER BY its choice is up to the database.
        Dim item As New Receipt_out_view
        ' Columns are read by name, so a missing view column throws ArgumentException. This
        ' eleven-field mapping also appears in GetByWhere and GetTableByWhere and must be kept in
        ' step.
        item.Patient_id = Utility.NullToZero(row("Patient_id"))
        item.Medical_no = Utility.NullToString(row("Medical_no"))
        item.First_name = Utility.NullToString(row("First_name"))
        item.Last_name = Utility.NullToString(row("Last_name"))
        item.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
        item.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
        item.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
        item.Total_score_month = Utility.NullToZero(row("Total_score_month"))
        item.Receipt_daycount = Utility.NullToZero(row("Receipt_daycount"))
        item.Fault_kbn = Utility.NullToZero(row("Fault_kbn"))
        ' Examination_month is read as a string through NullToString, unlike the numeric fields
        ' around it.
        item.Examination_month = Utility.NullToString(row("Examination_month"))

        Return item
    End Function

#Region "Default Implementation"
    ''' <summary>
    ''' 削除されていないデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータを返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Receipt_out_view)
        ' Passes only the soft-delete condition, so the object mapping exists just in GetByWhere.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、それに一致するデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータを返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_out_view)
        Dim sqlTxt As New System.Text.StringBuilder
        Dim dt As DataTable
        sqlTxt.Append("SELECT * FROM receipt_out_view")
        ' An empty string returns every row, deleted ones included, while Nothing throws
        ' NullReferenceException on .Length.
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            sqlTxt.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlTxt.ToString)
        Dim items As New List(Of Receipt_out_view)
        ' With zero rows the loop never runs and an empty list is returned.
        For Each row As DataRow In dt.Rows
            Dim item As New Receipt_out_view
            item.Patient_id = Utility.NullToZero(row("Patient_id"))
            item.Medical_no = Utility.NullToString(row("Medical_no"))
            item.First_name = Utility.NullToString(row("First_name"))
            item.Last_name = Utility.NullToString(row("Last_name"))
            item.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            item.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            item.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
            item.Total_score_month = Utility.NullToZero(row("Total_score_month"))
            item.Receipt_daycount = Utility.NullToZero(row("Receipt_daycount"))
            item.Fault_kbn = Utility.NullToZero(row("Fault_kbn"))
            item.Examination_month = Utility.NullToString(row("Examination_month"))
            items.Add(item)
        Next
        Return items
    End Function

    ''' <summary>
    ''' 削除されていないデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータをテーブルで返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Receipt_out_viewTable
        ' Same filter as GetAll, with the rows placed in a typed table.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、それに一致するデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータをテーブルで返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Receipt_out_viewTable
        Dim sqlTxt As New System.Text.StringBuilder
        Dim dt As DataTable
        sqlTxt.Append("SELECT * FROM receipt_out_view")
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            sqlTxt.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlTxt.ToString)
        Dim table As New Receipt_out_viewTable
        For Each row As DataRow In dt.Rows
            ' The row is created from the table's schema but only becomes part of it when
            ' AddReceipt_out_viewRow runs.
            Dim record As Receipt_out_viewRow = table.NewReceipt_out_viewRow
            record.Patient_id = Utility.NullToZero(row("Patient_id"))
            record.Medical_no = Utility.NullToString(row("Medical_no"))
            record.First_name = Utility.NullToString(row("First_name"))
            record.Last_name = Utility.NullToString(row("Last_name"))
            record.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            record.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            record.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
            record.Total_score_month = Utility.NullToZero(row("Total_score_month"))
            record.Receipt_daycount = Utility.NullToZero(row("Receipt_daycount"))
            record.Fault_kbn = Utility.NullToZero(row("Fault_kbn"))
            record.Examination_month = Utility.NullToString(row("Examination_month"))
            table.AddReceipt_out_viewRow(record)
        Next
        Return table
    End Function

    ''' <summary>
    ''' 指定されたテーブルにDELETE以外でレコードがいくつ存在するか返す
    ''' </summary>
    ''' <returns>レコード数</returns>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked DataState.Deleted, the same set GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、該当するレコード数を返す
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sqlTxt As New System.Text.StringBuilder
        ' This selects every column and counts the rows of the returned DataTable, so the whole
        ' result set is transferred. The where handling matches GetByWhere.
        sqlTxt.Append("SELECT * FROM receipt_out_view ")
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            sqlTxt.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlTxt.ToString)
        ' The row count of the filled table is the result, so no matches give 0.
        Dim totalcount As Integer = dt.Rows.Count
        Return totalcount
    End Function
#End Region

End Class
End Namespace
