Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' 検索文字 で データベース処理を行うクラス
''' </summary>
Public NotInheritable Class Search_stringManager

    ''' <summary>
    ''' IDで データを１件取得します。
    ''' </summary>
    ''' <param name="search_string_id">Search_string_id</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(search_string_id As Integer) As Search_string
        ' Reads one row by primary key, skipping rows whose data_state is Deleted. A missing id
        ' and a soft-deleted id both end in the same Nothing result, so callers cannot tell the
        ' two apart.
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM search_string WHERE ")
        sb.Append(String.Format("search_string_id = {0}", Utility.ToSqlValue(search_string_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Only the first row is read. The id is the table's key here, so at most one row is
        ' expected. An empty result returns Nothing rather than an empty object, so callers must
        ' check for Nothing before using the result.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        Dim row As DataRow = dt.Rows(0)
        Dim biz As Search_string = New Search_string()

        ' Each column is read through a Utility Null* helper rather than cast directly. The column
        ' names must match the table exactly, or the DataRow indexer throws.
        biz.Search_string_id = Utility.NullToZero(row("Search_string_id"))
        biz.App_kbn = Utility.NullToZero(row("App_kbn"))
        biz.User_id = Utility.NullToZero(row("User_id"))
        biz.Search_name = Utility.NullToString(row("Search_name"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' The stored number is cast to Enums.DataState with CType, which does no range check. A
        ' number outside the enum still produces a value instead of an error.
        biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

        Return biz
    End Function

    ''' <summary>
    ''' 全てのデータを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Search_string)
        ' GetAll is GetByWhere with only the soft-delete filter. Calling GetByWhere with an empty
        ' string would also return Deleted rows.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を指定してデータを取得します。
    ''' </summary>
    ''' <param name="whereSQL">where条件式</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Search_string)
        ' The condition text is appended as given. A blank whereSQL drops the WHERE clause
        ' entirely, and Nothing throws NullReferenceException on the Length check. Callers must
        ' pass an empty string, not Nothing, for "no condition".
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM search_string")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        Dim list As List(Of Search_string) = New List(Of Search_string)

        ' Produces one Search_string per returned row in database order. An empty result gives an
        ' empty list, never Nothing, unlike GetByPrimaryKey.
        For Each row As DataRow In dt.Rows
            Dim biz As Search_string = New Search_string()

            biz.Search_string_id = Utility.NullToZero(row("Search_string_id"))
            biz.App_kbn = Utility.NullToZero(row("App_kbn"))
            biz.User_id = Utility.NullToZero(row("User_id"))
            biz.Search_name = Utility.NullToString(row("Search_name"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            list.Add(biz)
        Next

        Return list
    End Function

    ''' <summary>
    ''' 全てのデータをSearch_stringTableで取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Search_stringTable
        ' Same soft-delete filter as GetAll, but the rows are returned in a typed
        ' Search_stringTable for data binding instead of a List.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を指定してのデータをSearch_stringTableで取得します。
    ''' </summary>
    ''' <param name="whereSQL">where条件式</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Search_stringTable
        ' Uses the same empty/Nothing rules for whereSQL as GetByWhere.
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM search_string")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        Dim table As Search_stringTable = New Search_stringTable()

        For Each row As DataRow In dt.Rows
            ' The row is created from this table so it has the table's schema. It only becomes
            ' part of the table when AddSearch_stringRow runs after all fields are set. Skipping
            ' that call would leave the returned table empty.
            Dim biz As Search_stringRow = table.NewSearch_stringRow()

            biz.Search_string_id = Utility.NullToZero(row("Search_string_id"))
            biz.App_kbn = Utility.NullToZero(row("App_kbn"))
            biz.User_id = Utility.NullToZero(row("User_id"))
            biz.Search_name = Utility.NullToString(row("Search_name"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            table.AddSearch_stringRow(biz)
        Next

        Return table
    End Function


    ''' <summary>
    ''' データを登録します。
    ''' </summary>
    ''' <param name="biz">biz Search_string</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Search_string)
        ' Validation runs before any SQL is built. An invalid object throws
        ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing reaches
        ' the database.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sb As StringBuilder = New StringBuilder

        sb.Append("INSERT INTO search_string (")
        sb.Append("search_string_id")
        sb.Append(",app_kbn")
        sb.Append(",user_id")
        sb.Append(",search_name")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' The key is taken from the object, not generated here. Callers normally fill
        ' Search_string_id from GetNewID before calling Insert.
        sb.Append(Utility.ToSqlValue(biz.Search_string_id))
        sb.Append(", " & Utility.ToSqlValue(biz.App_kbn))
        sb.Append(", " & Utility.ToSqlValue(biz.User_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Search_name))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        ' Each value's SQL text comes from Utility.ToSqlValue. The value order must match the
        ' column list above one for one.
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString())
    End Sub


    ''' <summary>
    ''' データを更新します。
    ''' </summary>
    ''' <param name="biz">biz Search_string</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Search_string)
        ' Uses the same validation gate as Insert, so an invalid object never produces an UPDATE.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE search_string SET ")
        ' Every column except the key is overwritten, including create_date and create_user_id.
        ' The object passed in must carry the original creation values, typically by loading it
        ' with GetByPrimaryKey first.
        sb.AppendLine(String.Format("app_kbn = {0}", Utility.ToSqlValue(biz.App_kbn)))
        sb.AppendLine(String.Format(", user_id = {0}", Utility.ToSqlValue(biz.User_id)))
        sb.AppendLine(String.Format(", search_name = {0}", Utility.ToSqlValue(biz.Search_name)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' Only the row whose key equals biz.Search_string_id is targeted. An id with no matching
        ' row changes nothing and raises no error here.
        sb.Append(String.Format(" WHERE search_string_id = {0}", Utility.ToSqlValue(biz.Search_string_id)))

        DataHandler.Update(sb.ToString())
    End Sub

    ''' <summary>
    ''' IDで データを削除します。
    ''' </summary>
    ''' <param name="search_string_id">Search_string_id</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(search_string_id As Integer)
        Dim sb As StringBuilder = New StringBuilder

        ' Issues a physical DELETE rather than setting data_state to Deleted. The row disappears
        ' even for the Count and Get methods that would otherwise still see soft-deleted rows
        ' through GetByWhere.
        sb.Append("DELETE FROM search_string WHERE ")
        sb.Append(String.Format("search_string_id = {0}", Utility.ToSqlValue(search_string_id)))

        DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' 条件を指定してデータを削除します。
    ''' </summary>
    ''' <param name="whereSQL">where条件式</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("DELETE FROM search_string")
        ' The WHERE keyword is always written, and whereSQL is inserted verbatim as the condition.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' （データ状態が削除以外の）件数を取得します。
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, matching what GetAll and GetTable return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件を指定してデータの件数を取得します。
    ''' </summary>
    ''' <param name="whereSQL">SQL文のwhere条件</param>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT COUNT(*) FROM search_string ")

        ' Uses the same rule as GetByWhere: an empty condition counts every row, including
        ' soft-deleted ones.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' The scalar result is converted with CInt, which throws OverflowException if the count
        ' exceeds Int32.MaxValue.
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function


    ''' <summary>
    ''' 新規IDを取得する。
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sb As StringBuilder = New StringBuilder

        ' NEXTVAL is the PostgreSQL sequence function. Every call advances the sequence even if
        ' the id is never inserted, so ids can have gaps. Two concurrent callers never receive the
        ' same value.
        sb.Append("SELECT NEXTVAL('search_string_search_string_id_seq')")

        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function

End Class
End Namespace
