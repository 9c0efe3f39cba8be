Imports System.Collections.Generic
Imports System.Data
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Static data-access gateway for the calculate_limit_user table: apart from the empty constructor,
''' every member is Shared and builds a SQL string that is passed to DataHandler. Reads map result
''' rows into Business.Calculate_limit_user objects or a Calculate_limit_userTable, while Insert and
''' Update take a Models.Calculate_limit_user. Methods without a where argument skip rows whose
''' data_state equals Enums.DataState.Deleted; the Where variants apply only the condition the
''' caller passes.
''' </summary>
Public NotInheritable Class Calculate_limit_userManager
    ''' <summary>
    ''' The constructor is empty and the class holds no fields, so an instance carries no state;
    ''' callers use the Shared methods directly.
    ''' </summary>
    Public Sub New()
    End Sub
#Region " GetByPrimaryKey "
    ''' <summary>
    ''' 计算的最小，最大的批号设置
    ''' </summary>
    ''' <param name="calculate_limit_user_id">计算下限上限ID</param>
    ''' <returns>Calculate_limit_user</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal calculate_limit_user_id As Integer) As Business.Calculate_limit_user
        ' The statement is built as concatenated text, and the id is formatted through
        ' Utility.ToSqlValue, the same helper Insert, Update and Delete use for their literals.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM calculate_limit_user WHERE ")
        sql.Append(String.Format("calculate_limit_user_id = {0}", Utility.ToSqlValue(calculate_limit_user_id)))
        ' Soft-deleted rows are filtered out here, so an id whose row has data_state equal to
        ' Deleted returns Nothing just like an id that does not exist.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' A missing or Deleted row yields Nothing rather than an exception, so callers must test
        ' the result before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        ' Only the first row is read; if the same id appeared on more than one live row, the later
        ' ones would be ignored.
        Dim row As DataRow = dt.Rows(0)
        Dim returnValue As New Business.Calculate_limit_user
        ' The property names are capitalised while the SQL uses lower case; DataRow lookup by name
        ' falls back to case-insensitive matching, which lets this work. Each column goes through
        ' the Utility conversion that matches the property's type. This mapping must be kept in
        ' step with GetByWhere, GetTableByWhere, Insert and Update whenever the table gains or
        ' loses a column.
        returnValue.Calculate_limit_user_id = Utility.NullToZero(row("Calculate_limit_user_id"))
        returnValue.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
        returnValue.Master_code = Utility.NullToString(row("Master_code"))
        returnValue.Master_name = Utility.NullToString(row("Master_name"))
        returnValue.Calculate_code = Utility.NullToZero(row("Calculate_code"))
        returnValue.Calculate_name = Utility.NullToString(row("Calculate_name"))
        returnValue.Calculate_limit = Utility.NullToZero(row("Calculate_limit"))
        returnValue.Special_case = Utility.NullToString(row("Special_case"))
        returnValue.Other1 = Utility.NullToZero(row("Other1"))
        returnValue.Other2 = Utility.NullToZero(row("Other2"))
        returnValue.Other3 = Utility.NullToString(row("Other3"))
        returnValue.Other4 = Utility.NullToString(row("Other4"))
        returnValue.Other5 = Utility.NullToString(row("Other5"))
        returnValue.Henkou_date = Utility.NullToString(row("Henkou_date"))
        returnValue.Haishi_date = Utility.NullToString(row("Haishi_date"))
        returnValue.Start_date = Utility.NullToDate(row("Start_date"))
        returnValue.End_date = Utility.NullToDate(row("End_date"))
        returnValue.Create_date = Utility.NullToDate(row("Create_date"))
        returnValue.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        returnValue.Update_date = Utility.NullToDate(row("Update_date"))
        returnValue.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        returnValue.Data_state = Utility.NullToZero(row("Data_state"))
        Return returnValue
    End Function

#End Region
#Region " GetAll "
    ''' <summary>
    ''' 取得所有的有效記錄
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Calculate_limit_user)
        ' Delegates to GetByWhere with the same not-Deleted condition GetByPrimaryKey uses; for
        ' example, with three live rows and one Deleted row the list holds three items.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
#End Region
#Region " GetByWhere "
    ''' <summary>
    ''' 根據條件查詢符合條件的記錄
    ''' </summary>
    ''' <param name="whereSQL">The SQL WHERE clause.</param>
    ''' <returns>Matched records.</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Calculate_limit_user)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM calculate_limit_user")
        ' An empty whereSQL drops the WHERE keyword and returns every row, Deleted ones included,
        ' while Nothing would throw on .Length. The text is appended verbatim, so it must be a
        ' complete SQL predicate without the WHERE keyword itself.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim returnValue As New List(Of Business.Calculate_limit_user)
        ' One business object is produced per row, in the order the database returns them because
        ' no ORDER BY is issued; zero matching rows give an empty list, never Nothing.
        For Each row As DataRow In dt.Rows
            Dim tmp As New Business.Calculate_limit_user
            tmp.Calculate_limit_user_id = Utility.NullToZero(row("Calculate_limit_user_id"))
            tmp.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
            tmp.Master_code = Utility.NullToString(row("Master_code"))
            tmp.Master_name = Utility.NullToString(row("Master_name"))
            tmp.Calculate_code = Utility.NullToZero(row("Calculate_code"))
            tmp.Calculate_name = Utility.NullToString(row("Calculate_name"))
            tmp.Calculate_limit = Utility.NullToZero(row("Calculate_limit"))
            tmp.Special_case = Utility.NullToString(row("Special_case"))
            tmp.Other1 = Utility.NullToZero(row("Other1"))
            tmp.Other2 = Utility.NullToZero(row("Other2"))
            tmp.Other3 = Utility.NullToString(row("Other3"))
            tmp.Other4 = Utility.NullToString(row("Other4"))
            tmp.Other5 = Utility.NullToString(row("Other5"))
            tmp.Henkou_date = Utility.NullToString(row("Henkou_date"))
            tmp.Haishi_date = Utility.NullToString(row("Haishi_date"))
            tmp.Start_date = Utility.NullToDate(row("Start_date"))
            tmp.End_date = Utility.NullToDate(row("End_date"))
            tmp.Create_date = Utility.NullToDate(row("Create_date"))
            tmp.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            tmp.Update_date = Utility.NullToDate(row("Update_date"))
            tmp.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            tmp.Data_state = Utility.NullToZero(row("Data_state"))
            returnValue.Add(tmp)
        Next
        Return returnValue
    End Function
#End Region
#Region " GetTable "
    ''' <summary>
    ''' Typed-table counterpart of GetAll, for callers that bind to a Calculate_limit_userTable: it
    ''' applies the same not-Deleted filter, but the rows land in the table instead of a list.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Calculate_limit_userTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' The query is built exactly as in GetByWhere, including the rule that an empty whereSQL means
    ''' no filter; only the destination of the rows differs.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Calculate_limit_userTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM calculate_limit_user")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim returnValue As New Calculate_limit_userTable
        For Each row As DataRow In dt.Rows
            ' Each row is created from the returned table, filled field by field with the same
            ' conversions as GetByWhere, and only then added with AddCalculate_limit_userRow.
            Dim tmp As Calculate_limit_userRow = returnValue.NewCalculate_limit_userRow
            tmp.Calculate_limit_user_id = Utility.NullToZero(row("Calculate_limit_user_id"))
            tmp.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
            tmp.Master_code = Utility.NullToString(row("Master_code"))
            tmp.Master_name = Utility.NullToString(row("Master_name"))
            tmp.Calculate_code = Utility.NullToZero(row("Calculate_code"))
            tmp.Calculate_name = Utility.NullToString(row("Calculate_name"))
            tmp.Calculate_limit = Utility.NullToZero(row("Calculate_limit"))
            tmp.Special_case = Utility.NullToString(row("Special_case"))
            tmp.Other1 = Utility.NullToZero(row("Other1"))
            tmp.Other2 = Utility.NullToZero(row("Other2"))
            tmp.Other3 = Utility.NullToString(row("Other3"))
            tmp.Other4 = Utility.NullToString(row("Other4"))
            tmp.Other5 = Utility.NullToString(row("Other5"))
            tmp.Henkou_date = Utility.NullToString(row("Henkou_date"))
            tmp.Haishi_date = Utility.NullToString(row("Haishi_date"))
            tmp.Start_date = Utility.NullToDate(row("Start_date"))
            tmp.End_date = Utility.NullToDate(row("End_date"))
            tmp.Create_date = Utility.NullToDate(row("Create_date"))
            tmp.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            tmp.Update_date = Utility.NullToDate(row("Update_date"))
            tmp.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            tmp.Data_state = Utility.NullToZero(row("Data_state"))
            returnValue.AddCalculate_limit_userRow(tmp)
        Next

        Return returnValue
    End Function
#End Region
#Region " Insert "
    ''' <summary>
    ''' 把新的數據保存到數據庫
    ''' </summary>
    ''' <param name="biz">要保存的新數據</param>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Calculate_limit_user)
        ' Validation runs before any SQL is built, so an object whose rules fail never reaches the
        ' database; the exception message is the text of BrokenRulesList.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' The primary key is written explicitly, so the caller must set Calculate_limit_user_id
        ' beforehand, for example from GetNewID; whatever value the property holds is what gets
        ' inserted.
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO calculate_limit_user (")
        sql.Append("calculate_limit_user_id")
        sql.Append(",henkou_kbn")
        sql.Append(",master_code")
        sql.Append(",master_name")
        sql.Append(",calculate_code")
        sql.Append(",calculate_name")
        sql.Append(",calculate_limit")
        sql.Append(",special_case")
        sql.Append(",other1")
        sql.Append(",other2")
        sql.Append(",other3")
        sql.Append(",other4")
        sql.Append(",other5")
        sql.Append(",henkou_date")
        sql.Append(",haishi_date")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        ' Values are appended in the same order as the column list above; a new column must be
        ' added at the same position in both lists, or every later value shifts into the wrong
        ' column.
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Calculate_limit_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Henkou_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Master_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Calculate_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Calculate_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Calculate_limit))
        sql.Append(", " & Utility.ToSqlValue(biz.Special_case))
        sql.Append(", " & Utility.ToSqlValue(biz.Other1))
        sql.Append(", " & Utility.ToSqlValue(biz.Other2))
        sql.Append(", " & Utility.ToSqlValue(biz.Other3))
        sql.Append(", " & Utility.ToSqlValue(biz.Other4))
        sql.Append(", " & Utility.ToSqlValue(biz.Other5))
        sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
    End Sub
#End Region
#Region " Update "
    ''' <summary>
    ''' 保存數據，更新到數據庫
    ''' </summary>
    ''' <param name="biz">包含要保存數據的 Calculate_limit_user 對象</param>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Calculate_limit_user)
        ' The same validation gate as Insert: an invalid object throws before the UPDATE is built
        ' or sent.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE calculate_limit_user SET ")
        ' AppendLine puts each assignment on its own line, which SQL treats as whitespace. Every
        ' column except the key is overwritten, including create_date and create_user_id, so the
        ' object must still carry the values originally stored for them, as returned by
        ' GetByPrimaryKey.
        sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
        sql.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
        sql.AppendLine(String.Format(", master_name = {0}", Utility.ToSqlValue(biz.Master_name)))
        sql.AppendLine(String.Format(", calculate_code = {0}", Utility.ToSqlValue(biz.Calculate_code)))
        sql.AppendLine(String.Format(", calculate_name = {0}", Utility.ToSqlValue(biz.Calculate_name)))
        sql.AppendLine(String.Format(", calculate_limit = {0}", Utility.ToSqlValue(biz.Calculate_limit)))
        sql.AppendLine(String.Format(", special_case = {0}", Utility.ToSqlValue(biz.Special_case)))
        sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
        sql.AppendLine(String.Format(", other2 = {0}", Utility.ToSqlValue(biz.Other2)))
        sql.AppendLine(String.Format(", other3 = {0}", Utility.ToSqlValue(biz.Other3)))
        sql.AppendLine(String.Format(", other4 = {0}", Utility.ToSqlValue(biz.Other4)))
        sql.AppendLine(String.Format(", other5 = {0}", Utility.ToSqlValue(biz.Other5)))
        sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
        sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
        sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key only selects the row and is never changed. If no row has this id the statement
        ' changes nothing, and data_state is not checked here, so a row marked Deleted is updated
        ' too.
        sql.Append(String.Format(" WHERE calculate_limit_user_id = {0}", Utility.ToSqlValue(biz.Calculate_limit_user_id)))

        DataHandler.Update(sql.ToString)
    End Sub
#End Region
#Region " Delete "
    ''' <summary>
    ''' 刪除指定 primary key 的數據
    ''' </summary>
    ''' <param name="calculate_limit_user_id">計算下限上限ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal calculate_limit_user_id As Integer)
        ' This is a physical delete: the row is removed outright instead of having data_state set
        ' to Deleted, and no check is made that the id exists first.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM calculate_limit_user WHERE ")
        sql.Append(String.Format("calculate_limit_user_id = {0}", Utility.ToSqlValue(calculate_limit_user_id)))
        DataHandler.Delete(sql.ToString)
    End Sub
    ''' <summary>
    ''' whereSQL is placed after WHERE unchanged, so it alone decides which rows are removed;
    ''' Deleted rows are not excluded, and every matching row is physically removed.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM calculate_limit_user")
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub
#End Region
#Region " CountAll "
    Public Shared Function CountAll() As Integer
        ' Counts live rows only, using the same condition as GetAll, so CountAll equals
        ' GetAll().Count whenever nothing changes the table between the two calls.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' The count is taken by loading the matching rows and returning dt.Rows.Count, so it equals
    ''' the length GetByWhere would return for the same whereSQL. An empty whereSQL counts every
    ''' row, including those marked Deleted.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM calculate_limit_user ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count
    End Function

#End Region
#Region " GetNewID "
    ''' <summary>
    ''' 取得新的計算下限上限ID
    ''' </summary>
    ''' <returns>新的計算下限上限ID</returns>
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, even if no insert follows or the
        ' insert later fails, so ids obtained here are unique but may leave gaps.
        sql.Append("SELECT NEXTVAL('calculate_limit_user_calculate_limit_user_id_seq')")
        ' GetScalar's result is converted with CInt, so a sequence value beyond the Integer range
        ' would raise an OverflowException instead of returning a wrapped id.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region
End Class
End Namespace
