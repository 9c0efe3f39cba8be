' Reads the receipt_list_view database view into single Receipt_list_view objects, lists of them
' or a typed Receipt_list_viewTable, and counts its rows. Each read builds a SELECT string, runs
' it through DataHandler, and copies every result column into the target through a Utility
' converter. GetAll, GetTable and CountAll only supply a data_state condition that drops rows
' marked DataState.Deleted, then hand it to their ByWhere counterparts. GetByPrimaryKey adds the
' same filter to its key condition itself. No state is kept between calls, so the methods can be
' called in any order.
Imports System
Imports System.Data
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Every member is Shared and holds no state, so the empty public constructor is never needed to
''' use the class.
''' </summary>
Public NotInheritable Class Receipt_list_viewManager
    Public Sub New()
    End Sub

    '2017/09/20 新しく作ったメソッド
    '===============================================================================
    '= GetByPrimaryKey
    '===============================================================================
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal division_receipt_sum_id As Integer) As Receipt_list_view
        ' Setup the SQL string
        Dim sqlTxt As New System.Text.StringBuilder
        sqlTxt.Append("SELECT * FROM receipt_list_view WHERE ")
        sqlTxt.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
        ' Rows whose data_state equals DataState.Deleted are excluded, so a soft-deleted id
        ' behaves exactly like a missing one and yields Nothing.
        sqlTxt.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Fill the table
        Dim dt As DataTable = DataHandler.GetDataTable(sqlTxt.ToString)

        ' Step 3: Check the return table
        If dt.Rows.Count = 0 Then
            ' Nothing, not an empty object, signals that no live row exists, so callers must test
            ' for it before reading properties.
            Return Nothing
        End If

        ' オブジェクトの設定
        Dim row As DataRow = dt.Rows(0)

        ' Only the first returned row is mapped. The query has no ORDER BY, so if several rows
        ' share the id, the database decides which one comes first.
        Dim item As New Receipt_list_view
        ' Columns are looked up by name, so a renamed or dropped view column throws
        ' ArgumentException here. This sixteen-field mapping is repeated in GetByWhere and
        ' GetTableByWhere, and all three copies must be changed together.
        item.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
        item.Patient_id = Utility.NullToZero(row("Patient_id"))
        item.Examination_date = Utility.NullToDate(row("Examination_date"))
        item.Medical_seq = Utility.NullToZero(row("Medical_seq"))
        item.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
        item.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
        item.Master_code = Utility.NullToString(row("Master_code"))
        item.Master_kind = Utility.NullToString(row("Master_kind"))
        ' Suryo is the only field read with NullToZeroD rather than NullToZero; keep that pairing
        ' in all three mappings.
        item.Suryo = Utility.NullToZeroD(row("Suryo"))
        item.Medical_no = Utility.NullToString(row("Medical_no"))
        item.First_name = Utility.NullToString(row("First_name"))
        item.Last_name = Utility.NullToString(row("Last_name"))
        item.Patient_name = Utility.NullToString(row("Patient_name"))
        item.Medical_name = Utility.NullToString(row("Medical_name"))
        item.Tensu = Utility.NullToZero(row("Tensu"))
        item.Data_state = Utility.NullToZero(row("Data_state"))

        Return item
    End Function

#Region "Default Implementation"
    ''' <summary>
    ''' 削除されていないデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータを返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Receipt_list_view)
        ' The soft-delete filter is passed as a where clause, so the row-to-object mapping lives
        ' only in GetByWhere.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、それに一致するデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータを返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_list_view)
        Dim sqlTxt As New System.Text.StringBuilder
        Dim dt As DataTable
        sqlTxt.Append("SELECT * FROM receipt_list_view")
        ' An empty string adds no WHERE and returns every row, deleted ones included. Nothing is
        ' not accepted, because .Length on it throws NullReferenceException.
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            ' The text is appended unchanged, so it must be complete SQL, and callers that want to
            ' skip deleted rows must add the data_state condition themselves. For example,
            ' "patient_id = 5" gives SELECT * FROM receipt_list_view WHERE patient_id = 5.
            sqlTxt.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlTxt.ToString)
        Dim items As New List(Of Receipt_list_view)
        ' No matching rows give an empty list, never Nothing.
        For Each row As DataRow In dt.Rows
            Dim item As New Receipt_list_view
            item.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
            item.Patient_id = Utility.NullToZero(row("Patient_id"))
            item.Examination_date = Utility.NullToDate(row("Examination_date"))
            item.Medical_seq = Utility.NullToZero(row("Medical_seq"))
            item.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            item.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            item.Master_code = Utility.NullToString(row("Master_code"))
            item.Master_kind = Utility.NullToString(row("Master_kind"))
            item.Suryo = Utility.NullToZeroD(row("Suryo"))
            item.Medical_no = Utility.NullToString(row("Medical_no"))
            item.First_name = Utility.NullToString(row("First_name"))
            item.Last_name = Utility.NullToString(row("Last_name"))
            item.Patient_name = Utility.NullToString(row("Patient_name"))
            item.Medical_name = Utility.NullToString(row("Medical_name"))
            item.Tensu = Utility.NullToZero(row("Tensu"))
            item.Data_state = Utility.NullToZero(row("Data_state"))
            items.Add(item)
        Next
        Return items
    End Function

    ''' <summary>
    ''' 削除されていないデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータをテーブルで返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Receipt_list_viewTable
        ' Same filter as GetAll, but the result is a typed table instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、それに一致するデータを全て返す
    ''' </summary>
    ''' <returns>条件に一致するデータをテーブルで返す</returns>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Receipt_list_viewTable
        Dim sqlTxt As New System.Text.StringBuilder
        Dim dt As DataTable
        sqlTxt.Append("SELECT * FROM receipt_list_view")
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            sqlTxt.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlTxt.ToString)
        Dim table As New Receipt_list_viewTable
        For Each row As DataRow In dt.Rows
            ' The new row carries the table's schema but is not part of the table until
            ' AddReceipt_list_viewRow runs at the end of the loop.
            Dim record As Receipt_list_viewRow = table.NewReceipt_list_viewRow
            record.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
            record.Patient_id = Utility.NullToZero(row("Patient_id"))
            record.Examination_date = Utility.NullToDate(row("Examination_date"))
            record.Medical_seq = Utility.NullToZero(row("Medical_seq"))
            record.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
            record.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            record.Master_code = Utility.NullToString(row("Master_code"))
            record.Master_kind = Utility.NullToString(row("Master_kind"))
            record.Suryo = Utility.NullToZeroD(row("Suryo"))
            record.Medical_no = Utility.NullToString(row("Medical_no"))
            record.First_name = Utility.NullToString(row("First_name"))
            record.Last_name = Utility.NullToString(row("Last_name"))
            record.Patient_name = Utility.NullToString(row("Patient_name"))
            record.Medical_name = Utility.NullToString(row("Medical_name"))
            record.Tensu = Utility.NullToZero(row("Tensu"))
            record.Data_state = Utility.NullToZero(row("Data_state"))
            table.AddReceipt_list_viewRow(record)
        Next
        Return table
    End Function

    ''' <summary>
    ''' 指定されたテーブルにDELETE以外でレコードがいくつ存在するか返す
    ''' </summary>
    ''' <returns>レコード数</returns>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked DataState.Deleted, matching what GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を引数として渡し、該当するレコード数を返す
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sqlTxt As New System.Text.StringBuilder
        ' The trailing space here plus the leading space of " WHERE " makes a double space, which
        ' SQL ignores.
        sqlTxt.Append("SELECT COUNT(*) FROM receipt_list_view ")
        If whereSQL.Length > 0 Then
            sqlTxt.Append(" WHERE ")
            sqlTxt.Append(whereSQL)
        End If
        ' The database does the counting and only the scalar comes back, whereas
        ' Receipt_out_viewManager.CountByWhere loads every matching row.
        Return DataHandler.GetScalar(sqlTxt.ToString)
    End Function
#End Region

End Class
End Namespace
