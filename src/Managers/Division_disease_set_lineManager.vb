Imports System.Text
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' 病名セットマスタのデータアクセスを担うクラス
''' </summary>
Public NotInheritable Class Division_disease_set_lineManager

#Region "Create Singe Business Object"

    ''' <summary>
    ''' 主キーによるレコードの取得（削除レコードは取得しない）
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal division_disease_set_line_id As Integer) As Business.Division_disease_set_line


        ' 取得用SQL文字列の作成。
        Dim sql As New System.Text.StringBuilder

        ' The primary key and the data_state condition are combined in one WHERE clause. A row
        ' that exists but is marked deleted therefore gives the same result as an id that is not
        ' in the table.
        sql.Append("SELECT * FROM division_disease_set_line WHERE ")
        ' Every value in this class is turned into SQL text by Utility.ToSqlValue and spliced into
        ' the statement, so reads and writes render a given type the same way.
        sql.Append(String.Format("division_disease_set_line_id = {0}", Utility.ToSqlValue(division_disease_set_line_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' レコードの取得。
        Dim dt As DataTable
        Dim dr As DataRow
        dt = DataHandler.GetDataTable(sql.ToString())

        ' データが存在しない場合の処理。
        If dt.Rows.Count = 0 Then
            ' Callers must check for Nothing, because a missing id and a deleted row both return
            ' Nothing here rather than raising an exception.
            Return Nothing
        End If

        ' 取得レコードをマッピング
        dr = dt.Rows(0)
        ' Only the first row is mapped; the primary key condition means at most one row is
        ' expected. The DataRow indexer falls back to a case-insensitive column lookup, so the
        ' capitalized names find the lower-case columns.
        Dim biz As New Business.Division_disease_set_line()
        ' Each column passes through the Utility helper that matches the property's type before
        ' assignment. The same twelve mappings are repeated in GetByWhere, GetTableByWhere and
        ' GetByDivision_work, so a new or renamed column must be changed in all four places.
        biz.Division_disease_set_line_id = Utility.NullToZero(dr("Division_disease_set_line_id"))
        biz.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
        biz.Disease_code = Utility.NullToString(dr("Disease_code"))
        biz.Disease_name = Utility.NullToString(dr("Disease_name"))
        biz.Set_flg = Utility.NullToBool(dr("Set_flg"))
        biz.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = Utility.NullToZero(dr("Data_state"))

        Return biz

    End Function


#End Region

#Region "Create Business Object List"

    ''' <summary>
    ''' 病名セット明細の全レコードの取得（削除レコードは取得しない）
    ''' </summary>
    ''' <returns>List(Of Business.Division_disease_set_line)オブジェクト</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Division_disease_set_line)
        ' GetAll adds nothing but the deleted-state filter. The resulting statement is "SELECT *
        ' FROM division_disease_set_line WHERE data_state <> " followed by the ToSqlValue literal
        ' of Enums.DataState.Deleted.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された WHERE 句に一致する病名セット明細レコードの取得
    ''' </summary>
    ''' <returns>List(Of Business.Division_disease_set_line)オブジェクト</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Division_disease_set_line)

        ' 取得用SQL文字列の作成。
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM division_disease_set_line")
        ' An empty whereSQL omits the WHERE clause and returns every row, deleted ones included.
        ' Otherwise the text is inserted verbatim, so it must already be a complete SQL condition
        ' with its values formatted, for example by Utility.ToSqlValue. Passing Nothing fails at
        ' .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' レコードの取得。
        Dim dt As DataTable
        dt = DataHandler.GetDataTable(sql.ToString())

        ' When no row matches, the method returns an empty list, never Nothing, so callers can
        ' loop over the result without a check.
        Dim bizList As New List(Of Business.Division_disease_set_line)()

        ' 取得レコードをマッピング
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Division_disease_set_line()
            biz.Division_disease_set_line_id = Utility.NullToZero(dr("Division_disease_set_line_id"))
            biz.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
            biz.Disease_code = Utility.NullToString(dr("Disease_code"))
            biz.Disease_name = Utility.NullToString(dr("Disease_name"))
            biz.Set_flg = Utility.NullToBool(dr("Set_flg"))
            biz.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            bizList.Add(biz)
        Next

        Return bizList
    End Function

#End Region

#Region "Create Business Object Table"


    ''' <summary>
    ''' 病名セット明細の全レコードの取得（削除レコードは取得しない）
    ''' </summary>
    ''' <returns>Schema.Division_disease_set_lineTableオブジェクト</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Division_disease_set_lineTable
        ' This is the typed-table twin of GetAll and applies the same deleted-state filter;
        ' GetTableByWhere, like GetByWhere, adds no filter of its own.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された WHERE 句に一致する病名セット明細レコードの取得
    ''' </summary>
    ''' <returns>Schema.Division_disease_set_lineTableオブジェクト</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Division_disease_set_lineTable

        ' 取得用SQL文字列の作成。
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM division_disease_set_line")
        ' The empty-string rule and the verbatim insertion of whereSQL are the same as in
        ' GetByWhere.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' レコードの取得。
        Dim dt As DataTable
        dt = DataHandler.GetDataTable(sql.ToString())
        Dim tbl As New Schema.Division_disease_set_lineTable

        ' 取得レコードをマッピング
        For Each dr As DataRow In dt.Rows
            ' NewDivision_disease_set_lineRow only creates a row with the table's schema. The row
            ' is not part of tbl until AddDivision_disease_set_lineRow runs at the end of the
            ' loop.
            Dim row As Schema.Division_disease_set_lineRow = tbl.NewDivision_disease_set_lineRow

            row.Division_disease_set_line_id = Utility.NullToZero(dr("Division_disease_set_line_id"))
            row.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
            row.Disease_code = Utility.NullToString(dr("Disease_code"))
            row.Disease_name = Utility.NullToString(dr("Disease_name"))
            row.Set_flg = Utility.NullToBool(dr("Set_flg"))
            row.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))

            ' Without this call the mapped row would be discarded, and the returned table would be
            ' empty while still having the right columns.
            tbl.AddDivision_disease_set_lineRow(row)
        Next

        Return tbl
    End Function

#End Region

#Region "Insert/Update/Delete Business Object"

    ''' <summary>
    ''' 病名セット明細レコードの新規登録
    ''' </summary>
    ''' <param name="biz">Division_disease_set_lineオブジェクト</param>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Division_disease_set_line)

        ' 値の検証を行ない、正しくない場合は例外を発行する
        If Not biz.IsValid Then
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database. The exception message is the text of BrokenRulesList.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Insert用SQL文字列の作成
        Dim sql As New StringBuilder

        sql.Append("INSERT INTO division_disease_set_line (")
        ' The id column is written from biz rather than left to the database. The caller must
        ' therefore set Division_disease_set_line_id first, for example from GetNewID, and the
        ' column order here must match the value order below.
        sql.Append("division_disease_set_line_id")
        sql.Append(",division_disease_set_id")
        sql.Append(",disease_code")
        sql.Append(",disease_name")
        sql.Append(",set_flg")
        sql.Append(",disease_set_id")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The values are appended in exactly the order of the column list above. Moving one line
        ' without the other would store a value in the wrong column.
        sql.Append(Utility.ToSqlValue(biz.Division_disease_set_line_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Division_disease_set_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Disease_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Disease_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Set_flg))
        sql.Append(", " & Utility.ToSqlValue(biz.Disease_set_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        ' Create and update dates and user ids are taken from biz as given. Insert does not stamp
        ' them itself, so the caller fills them before calling.
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' レコードの新規登録
        DataHandler.Insert(sql.ToString())

    End Sub


    ''' <summary>
    ''' 病名セット明細レコードの更新
    ''' </summary>
    ''' <param name="biz">Division_disease_set_lineオブジェクト</param>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Division_disease_set_line)

        ' 値の検証を行ない、正しくない場合は例外を発行する
        If Not biz.IsValid Then
            ' This validation gate is the same as in Insert; an invalid object raises the
            ' exception before any UPDATE is built.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Update用SQL文字列の作成
        Dim sql As New System.Text.StringBuilder

        ' レコードの更新
        sql.Append("UPDATE division_disease_set_line SET ")
        ' AppendLine puts each assignment on its own line. Every fragment after the first begins
        ' with a comma, so the SET list stays a valid comma-separated sequence.
        sql.AppendLine(String.Format("division_disease_set_id = {0}", Utility.ToSqlValue(biz.Division_disease_set_id)))
        sql.AppendLine(String.Format(", disease_code = {0}", Utility.ToSqlValue(biz.Disease_code)))
        sql.AppendLine(String.Format(", disease_name = {0}", Utility.ToSqlValue(biz.Disease_name)))
        sql.AppendLine(String.Format(", set_flg = {0}", Utility.ToSqlValue(biz.Set_flg)))
        sql.AppendLine(String.Format(", disease_set_id = {0}", Utility.ToSqlValue(biz.Disease_set_id)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are overwritten with whatever biz holds. An object loaded
        ' through GetByPrimaryKey keeps the stored values, but a newly built object would replace
        ' them.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' Only the primary key selects the target row. data_state is not checked, so a row marked
        ' deleted can still be updated, and an id with no row matches nothing.
        sql.Append(String.Format(" WHERE division_disease_set_line_id = {0}", Utility.ToSqlValue(biz.Division_disease_set_line_id)))


        ' レコードの更新
        DataHandler.Update(sql.ToString())

    End Sub

    ''' <summary>
    ''' 主キーによる病名セット明細レコードの削除
    ''' </summary>
    ''' <param name="division_disease_set_line_id">対象ID</param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal division_disease_set_line_id As Integer)
        ' 削除用SQL文字列の作成
        Dim sql As New System.Text.StringBuilder

        ' レコードの削除
        sql.Append("DELETE FROM division_disease_set_line WHERE ")
        ' This physically removes the row whatever its data_state is, unlike the read methods,
        ' which only hide rows by the deleted-state filter.
        sql.Append(String.Format("division_disease_set_line_id = {0}", Utility.ToSqlValue(division_disease_set_line_id)))

        ' 削除処理の実行
        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' 指定された WHERE 句に一致する病名セット明細レコードの削除
    ''' </summary>
    ''' <param name="whereSQL">WHERE句</param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        ' 削除用SQL文字列の作成
        Dim sql As New System.Text.StringBuilder

        ' レコードの削除
        sql.Append("DELETE FROM division_disease_set_line")
        ' Unlike the read and count methods, WHERE is always appended here. whereSQL must
        ' therefore be a non-empty condition; there is no case where empty means all rows.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

#End Region

#Region "Count Business Object"

    ''' <summary>
    ''' 病名セット明細レコード数の取得
    ''' </summary>
    ''' <returns>病名セット明細の全レコード数（削除レコードを除く）</returns>
    Public Shared Function CountAll() As Integer
        ' CountAll uses the same filter as GetAll, so both see the same set of rows if nothing
        ' changes between the calls.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された WHERE 句に一致する病名セット明細レコード数の取得
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' 件数取得用SQL文字列の作成。
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT COUNT(*) FROM division_disease_set_line ")

        ' The empty-string and verbatim rules are the same as in GetByWhere. The trailing space
        ' after the table name only doubles the space before WHERE.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' COUNT(*) yields a single value, which GetScalar returns and CInt converts to Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    ''' <summary>
    ''' 新規IDの取得
    ''' </summary>
    ''' <returns>シーケンスから取得した新規ID</returns>
    Public Shared Function GetNewID() As Integer
        ' 新規ID取得用SQL文字列の作成。
        Dim sql As New System.Text.StringBuilder
        ' NEXTVAL advances the database sequence on every call. Each call therefore returns a new
        ' id, even if that id is never used by a later Insert.
        sql.Append("SELECT NEXTVAL('division_disease_set_line_division_disease_set_line_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function


#End Region

    ''' <summary>
    ''' Returns the non-deleted lines of every non-deleted division_disease_set whose master_kind
    ''' and master_code equal those of bizD. For example, a matching header whose data_state is
    ''' Deleted contributes no lines, even if its lines themselves are not deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByDivision_work(ByVal bizD As Business.Division_work) As List(Of Business.Division_disease_set_line)
         ' 取得用SQL文字列の作成。
         Dim sql As New System.Text.StringBuilder
         ' Only dsl.* is selected, so the result has the same columns as
         ' division_disease_set_line, and the mapping below can read them by the same names as
         ' GetByWhere.
         sql.Append("SELECT dsl.* FROM division_disease_set ds ")
         sql.Append(" INNER JOIN division_disease_set_line dsl ON ")
         sql.Append(" dsl.division_disease_set_id = ds.division_disease_set_id ")
         sql.Append(" AND ")
         ' The line's deleted filter sits in the ON clause. With an INNER JOIN this excludes the
         ' same rows as placing it in WHERE.
         sql.Append(String.Format(" dsl.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
         sql.Append(" WHERE ")
         ' bizD must not be Nothing, because its Master_kind and Master_code are read here to
         ' build the filter.
         sql.Append(String.Format(" ds.master_kind = {0}", Utility.ToSqlValue(bizD.Master_kind)))
         sql.Append(" AND ")
         sql.Append(String.Format(" ds.master_code = {0}", Utility.ToSqlValue(bizD.Master_code)))
         sql.Append(" AND ")
         sql.Append(String.Format(" ds.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

         ' レコードの取得。
         Dim dt As DataTable
         dt = DataHandler.GetDataTable(sql.ToString())

         Dim bizList As New List(Of Business.Division_disease_set_line)()


         ' 取得レコードをマッピング
         For Each dr As DataRow In dt.Rows
             Dim biz As New Business.Division_disease_set_line()
             biz.Division_disease_set_line_id = Utility.NullToZero(dr("Division_disease_set_line_id"))
             biz.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
             biz.Disease_code = Utility.NullToString(dr("Disease_code"))
             biz.Disease_name = Utility.NullToString(dr("Disease_name"))
             biz.Set_flg = Utility.NullToBool(dr("Set_flg"))
             biz.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
             biz.Base_id = Utility.NullToZero(dr("Base_id"))
             biz.Create_date = Utility.NullToDate(dr("Create_date"))
             biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
             biz.Update_date = Utility.NullToDate(dr("Update_date"))
             biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
             biz.Data_state = Utility.NullToZero(dr("Data_state"))

             bizList.Add(biz)
         Next
         ' The list is empty, not Nothing, when no header matches or every matching line or header
         ' is marked deleted.
         Return bizList


    End Function



End Class
End Namespace
