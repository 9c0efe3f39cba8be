' Reads and writes rows of the treatmentcheck_line table by building SQL text and passing it to
' DataHandler. Reads run a SELECT and copy each column of each result row into either a
' Business.Treatmentcheck_line object or a typed Treatmentcheck_lineRow. Most convenience readers
' hide rows whose data_state equals DataState.Deleted. Insert and Update first check the
' Models.Treatmentcheck_line's IsValid and then write every column. Callers must obtain the
' primary key from GetNewID before Insert, because Insert writes treatmentcheck_line_id exactly as
' the object holds it.
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Holds no state and has only Shared members, so every call builds and runs its own SQL statement.
''' The same column list appears in three read mappings, in Insert and in Update, so a new column
''' must be added in all five places.
''' </summary>
Public NotInheritable Class Treatmentcheck_lineManager

#Region "Select"

    ''' <summary>
    ''' 主キーで検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal treatmentcheck_line_id As Integer) As Business.Treatmentcheck_line

        Dim ret As Business.Treatmentcheck_line
        Dim dt As DataTable
        Dim dr As DataRow

        Dim sql As New Text.StringBuilder
        sql.Append("SELECT * FROM treatmentcheck_line WHERE ")
        ' Matches the single primary key and also skips soft-deleted rows, so a row whose
        ' data_state is Deleted is reported as not found even though it still exists.
        sql.Append(String.Format("treatmentcheck_line_id = {0}", _
            Common.Utility.ToSqlValue(treatmentcheck_line_id)))
        ' 削除データ以外取得
        sql.Append(String.Format(" AND data_state <> {0}", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        ' SQL実行
        dt = DataHandler.GetDataTable(sql.ToString)

        ' 行が取得できない場合は、nullを返却
        If dt.Rows.Count = 0 Then
            ' Callers must check for Nothing here. No exception is raised for a missing or
            ' soft-deleted id.
            Return Nothing
        End If

        ' インスタンスに値を設定
        dr = dt.Rows(0)
        ' Only the first row is read. The key filter leaves at most one row unless the key is
        ' duplicated.
        ret = New Business.Treatmentcheck_line
        ' DataRow lookup by column name is case-insensitive, so these capitalised names still
        ' match the lower-case column names used in the SQL.
        ret.Treatmentcheck_line_id = Common.Utility.NullToZero(dr("Treatmentcheck_line_id"))
        ret.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
        ret.Treatmentcheck_item_kbn = Common.Utility.NullToZero(dr("Treatmentcheck_item_kbn"))
        ret.Treatment_id = Common.Utility.NullToZero(dr("Treatment_id"))
        ret.Course_id = Common.Utility.NullToZero(dr("Course_id"))
        ret.Goods_id = Common.Utility.NullToZero(dr("Goods_id"))
        ret.Actions_id = Common.Utility.NullToZero(dr("Actions_id"))
        ret.Quantity = Common.Utility.NullToZeroD(dr("Quantity"))
        ret.Amount = Common.Utility.NullToZeroD(dr("Amount"))
        ret.No_tax_flag = Common.Utility.NullToBool(dr("No_tax_flag"))
        ' CType from the integer does not check that the value is a defined member of
        ' CourseAccountKbn, so an unknown stored code passes through unchanged.
        ret.Course_account_kbn = CType(Common.Utility.NullToZero(dr("Course_account_kbn")), Common.Enums.CourseAccountKbn)
        ret.Amount_before = Common.Utility.NullToZeroD(dr("Amount_before"))
        ret.Discount_rate = Common.Utility.NullToZeroD(dr("Discount_rate"))
        ret.Discount_amount = Common.Utility.NullToZeroD(dr("Discount_amount"))
        ret.Amount_other = Common.Utility.NullToZeroD(dr("Amount_other"))
        ret.Staff1_id = Common.Utility.NullToZero(dr("Staff1_id"))
        ret.Staff2_id = Common.Utility.NullToZero(dr("Staff2_id"))
        ret.Seq = Common.Utility.NullToZero(dr("Seq"))
        ret.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        ret.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        ret.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        ret.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        ret.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is copied back as well, so a caller holding this object can pass it to Update
        ' without losing the stored state.
        ret.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)

        Return ret

    End Function

    ''' <summary>
    ''' 全件検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Treatmentcheck_line)
        ' Pre-filters out soft-deleted rows. Calling GetByWhere with an empty string instead
        ' returns every row, deleted ones included.
        Return GetByWhere(String.Format("data_state <> {0}", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 検索条件指定で条件検索（Where文指定）
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Treatmentcheck_line)

        Dim dt As DataTable
        Dim obj As Business.Treatmentcheck_line
        Dim ret As List(Of Business.Treatmentcheck_line)

        Dim sql As New Text.StringBuilder
        sql.Append("SELECT * FROM treatmentcheck_line")

        ' where追加
        If whereSQL.Length > 0 Then
            ' The caller's text is appended verbatim after WHERE, so it may also carry trailing
            ' clauses such as ORDER BY, which GetByTreatmentCheckId relies on. An empty string
            ' means no filter, and Nothing throws a NullReferenceException at Length.
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' SQL実行
        dt = DataHandler.GetDataTable(sql.ToString)
        ' The list is created even when the query returns nothing, so callers get an empty list
        ' rather than Nothing.
        ret = New List(Of Business.Treatmentcheck_line)
        ' データテーブルの行数分インスタンス作成
        For Each dr As DataRow In dt.Rows
            ' A fresh object is made for every row, so no two list entries share an instance.
            obj = New Business.Treatmentcheck_line
            obj.Treatmentcheck_line_id = Common.Utility.NullToZero(dr("Treatmentcheck_line_id"))
            obj.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
            obj.Treatmentcheck_item_kbn = Common.Utility.NullToZero(dr("Treatmentcheck_item_kbn"))
            obj.Treatment_id = Common.Utility.NullToZero(dr("Treatment_id"))
            obj.Course_id = Common.Utility.NullToZero(dr("Course_id"))
            obj.Goods_id = Common.Utility.NullToZero(dr("Goods_id"))
            obj.Actions_id = Common.Utility.NullToZero(dr("Actions_id"))
            obj.Quantity = Common.Utility.NullToZeroD(dr("Quantity"))
            obj.Amount = Common.Utility.NullToZeroD(dr("Amount"))
            obj.No_tax_flag = Common.Utility.NullToBool(dr("No_tax_flag"))
            obj.Course_account_kbn = CType(Common.Utility.NullToZero(dr("Course_account_kbn")), Common.Enums.CourseAccountKbn)
            obj.Amount_before = Common.Utility.NullToZeroD(dr("Amount_before"))
            obj.Discount_rate = Common.Utility.NullToZeroD(dr("Discount_rate"))
            obj.Discount_amount = Common.Utility.NullToZeroD(dr("Discount_amount"))
            obj.Amount_other = Common.Utility.NullToZeroD(dr("Amount_other"))
            obj.Staff1_id = Common.Utility.NullToZero(dr("Staff1_id"))
            obj.Staff2_id = Common.Utility.NullToZero(dr("Staff2_id"))
            obj.Seq = Common.Utility.NullToZero(dr("Seq"))
            obj.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)
            ret.Add(obj)
        Next

        Return ret

    End Function

    ''' <summary>
    ''' 全件検索（テーブル）
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Treatmentcheck_lineTable
        ' Applies the same soft-delete filter as GetAll, but the result comes back as a typed
        ' table, for example for data binding.
        Return GetTableByWhere(String.Format("data_state <> {0}", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 検索条件指定で条件検索（Where文指定、テーブル）
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Treatmentcheck_lineTable

        Dim dt As DataTable

        Dim sql As New Text.StringBuilder
        sql.Append("SELECT * FROM treatmentcheck_line")

        Dim ret As Treatmentcheck_lineTable
        Dim row As Treatmentcheck_lineRow

        ' where追加
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' SQL実行
        dt = DataHandler.GetDataTable(sql.ToString)
        ret = New Treatmentcheck_lineTable
        ' データテーブルの行数分行作成
        For Each dr As DataRow In dt.Rows
            ' NewTreatmentcheck_lineRow only creates a row that carries the table's schema. The
            ' row is not part of the table until AddTreatmentcheck_lineRow below.
            row = ret.NewTreatmentcheck_lineRow()
            row.Treatmentcheck_line_id = Common.Utility.NullToZero(dr("Treatmentcheck_line_id"))
            row.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
            row.Treatmentcheck_item_kbn = Common.Utility.NullToZero(dr("Treatmentcheck_item_kbn"))
            row.Treatment_id = Common.Utility.NullToZero(dr("Treatment_id"))
            row.Course_id = Common.Utility.NullToZero(dr("Course_id"))
            row.Goods_id = Common.Utility.NullToZero(dr("Goods_id"))
            row.Actions_id = Common.Utility.NullToZero(dr("Actions_id"))
            row.Quantity = Common.Utility.NullToZeroD(dr("Quantity"))
            row.Amount = Common.Utility.NullToZeroD(dr("Amount"))
            row.No_tax_flag = Common.Utility.NullToBool(dr("No_tax_flag"))
            row.Course_account_kbn = CType(Common.Utility.NullToZero(dr("Course_account_kbn")), Common.Enums.CourseAccountKbn)
            row.Amount_before = Common.Utility.NullToZeroD(dr("Amount_before"))
            row.Discount_rate = Common.Utility.NullToZeroD(dr("Discount_rate"))
            row.Discount_amount = Common.Utility.NullToZeroD(dr("Discount_amount"))
            row.Amount_other = Common.Utility.NullToZeroD(dr("Amount_other"))
            row.Staff1_id = Common.Utility.NullToZero(dr("Staff1_id"))
            row.Staff2_id = Common.Utility.NullToZero(dr("Staff2_id"))
            row.Seq = Common.Utility.NullToZero(dr("Seq"))
            row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)
            ' Rows are added in the order the database returned them. No ORDER BY is applied
            ' unless whereSQL supplies one.
            ret.AddTreatmentcheck_lineRow(row)
        Next

        Return ret

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' 新規追加
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Treatmentcheck_line)

        ' Validation runs before any SQL is built, so an invalid object raises
        ' InvalidBusinessObjectException carrying its broken-rule text and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New Text.StringBuilder

        sql.Append("INSERT INTO treatmentcheck_line (")
        ' The position of each column name must match the position of its value in the VALUES list
        ' below. Reordering one list without the other stores values in the wrong columns.
        sql.Append("treatmentcheck_line_id")
        sql.Append(",treatmentcheck_id")
        sql.Append(",treatmentcheck_item_kbn")
        sql.Append(",treatment_id")
        sql.Append(",course_id")
        sql.Append(",goods_id")
        sql.Append(",actions_id")
        sql.Append(",quantity")
        sql.Append(",amount")
        sql.Append(",no_tax_flag")
        sql.Append(",course_account_kbn")
        sql.Append(",amount_before")
        sql.Append(",discount_rate")
        sql.Append(",discount_amount")
        sql.Append(",amount_other")
        sql.Append(",staff1_id")
        sql.Append(",staff2_id")
        sql.Append(",seq")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")

        sql.Append(" VALUES (")
        ' The key is taken from the object rather than generated by the database here, so it must
        ' be set beforehand, for example from GetNewID.
        sql.Append(Common.Utility.ToSqlValue(biz.Treatmentcheck_line_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Treatmentcheck_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Treatmentcheck_item_kbn))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Treatment_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Course_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Goods_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Actions_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Quantity))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Amount))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.No_tax_flag))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Course_account_kbn))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Amount_before))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Discount_rate))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Discount_amount))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Amount_other))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Staff1_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Staff2_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
        ' Both the create and update audit fields come from the object, so the caller is
        ' responsible for filling them before Insert.
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' SQL実行
        DataHandler.Insert(sql.ToString)

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' 更新
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Treatmentcheck_line)

        ' Uses the same validation gate as Insert, so a failing object leaves the stored row
        ' untouched.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New Text.StringBuilder

        sql.Append("UPDATE treatmentcheck_line SET ")
        ' AppendLine puts a line break after each SET clause, which SQL treats as whitespace.
        ' Every non-key column is overwritten, including create_date and create_user_id, so the
        ' object must carry the original creation values or they will be replaced.
        sql.AppendLine(String.Format("treatmentcheck_id = {0}", _
            Common.Utility.ToSqlValue(biz.Treatmentcheck_id)))
        sql.AppendLine(String.Format(", treatmentcheck_item_kbn = {0}", _
            Common.Utility.ToSqlValue(biz.Treatmentcheck_item_kbn)))
        sql.AppendLine(String.Format(", treatment_id = {0}", _
            Common.Utility.ToSqlValue(biz.Treatment_id)))
        sql.AppendLine(String.Format(", course_id = {0}", _
            Common.Utility.ToSqlValue(biz.Course_id)))
        sql.AppendLine(String.Format(", goods_id = {0}", _
            Common.Utility.ToSqlValue(biz.Goods_id)))
        sql.AppendLine(String.Format(", actions_id = {0}", _
            Common.Utility.ToSqlValue(biz.Actions_id)))
        sql.AppendLine(String.Format(", quantity = {0}", _
            Common.Utility.ToSqlValue(biz.Quantity)))
        sql.AppendLine(String.Format(", amount = {0}", _
            Common.Utility.ToSqlValue(biz.Amount)))
        sql.AppendLine(String.Format(", no_tax_flag = {0}", _
            Common.Utility.ToSqlValue(biz.No_tax_flag)))
        sql.AppendLine(String.Format(", course_account_kbn = {0}", _
            Common.Utility.ToSqlValue(biz.Course_account_kbn)))
        sql.AppendLine(String.Format(", amount_before = {0}", _
            Common.Utility.ToSqlValue(biz.Amount_before)))
        sql.AppendLine(String.Format(", discount_rate = {0}", _
            Common.Utility.ToSqlValue(biz.Discount_rate)))
        sql.AppendLine(String.Format(", discount_amount = {0}", _
            Common.Utility.ToSqlValue(biz.Discount_amount)))
        sql.AppendLine(String.Format(", amount_other = {0}", _
            Common.Utility.ToSqlValue(biz.Amount_other)))
        sql.AppendLine(String.Format(", staff1_id = {0}", _
            Common.Utility.ToSqlValue(biz.Staff1_id)))
        sql.AppendLine(String.Format(", staff2_id = {0}", _
            Common.Utility.ToSqlValue(biz.Staff2_id)))
        sql.AppendLine(String.Format(", seq = {0}", _
            Common.Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", base_id = {0}", _
            Common.Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", _
            Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", _
            Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", _
            Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", _
            Common.Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", _
            Common.Utility.ToSqlValue(biz.Data_state)))
        ' Only the key is matched, with no data_state condition, so this also updates a row
        ' already marked Deleted and can change its data_state.
        sql.Append(String.Format(" WHERE treatmentcheck_line_id = {0}", _
            Common.Utility.ToSqlValue(biz.Treatmentcheck_line_id)))

        ' SQL実行
        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' 削除
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal treatmentcheck_line_id As Integer)

        Dim sql As New Text.StringBuilder

        ' Removes the row physically, unlike the data_state filtering used by the readers and by
        ' the state-changing Delete overload below.
        sql.Append("DELETE FROM treatmentcheck_line WHERE ")
        sql.Append(String.Format("treatmentcheck_line_id = {0}", _
            Common.Utility.ToSqlValue(treatmentcheck_line_id)))

        ' SQL実行
        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' 条件削除
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New Text.StringBuilder

        sql.Append("DELETE FROM treatmentcheck_line")
        ' WHERE is always appended, unlike in the readers, so the caller must supply a non-empty
        ' condition for the statement to be valid.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' SQL実行
        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "Other"

    ''' <summary>
    ''' 全件数取得
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' Counts only rows that are not soft-deleted, matching the rows GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' 条件件数取得
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New Text.StringBuilder

        sql.Append("SELECT COUNT(*) FROM treatmentcheck_line ")
        ' An empty whereSQL counts every row, deleted ones included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' CInt converts the scalar returned for COUNT(*). A count beyond Integer range would raise
        ' an OverflowException.
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    Public Shared Function GetNewID() As Integer

        Dim sql As New Text.StringBuilder

        ' NEXTVAL advances the database sequence on every call, so each call returns a different
        ' value even if that id is never inserted.
        sql.Append("SELECT NEXTVAL('treatmentcheck_line_treatmentcheck_line_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function


    ''' <summary>
    ''' Treatmentcheck idより検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByTreatmentCheckId(ByVal treatmentCheck_id As Integer) As List(Of Business.Treatmentcheck_line)
        Dim where As New Text.StringBuilder
        ' The id is formatted directly as an integer. For example, an id of 5 gives
        ' "treatmentCheck_id = 5". Unquoted identifiers are matched without regard to case in this
        ' style of SQL, so the mixed-case name reaches the treatmentcheck_id column.
        where.Append(String.Format("treatmentCheck_id = {0}", treatmentCheck_id))
        where.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        ' The ORDER BY is put inside the where text because GetByWhere appends that text after
        ' WHERE. The full statement becomes SELECT … WHERE treatmentCheck_id = 5 AND data_state <>
        ' … ORDER BY seq, ….
        where.Append(" ORDER BY seq, treatmentcheck_item_kbn, treatment_id, course_id, actions_id")

        ' Returns the lines of one header in seq order, with the other listed columns breaking
        ' ties, and leaves out soft-deleted lines.
        Return GetByWhere(where.ToString)
    End Function

    ''' <summary>
    ''' Treatmentcheck idより状態更新
    ''' </summary>
    Public Shared Sub Delete(ByVal treatmentCheck_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_sate As Integer)
        Dim sql As New Text.StringBuilder

        ' Despite the name, this overload deletes nothing. It sets update_date, update_user_id and
        ' data_state on every line of one header in a single statement, and leaves all other
        ' columns as they are.
        sql.Append("UPDATE treatmentcheck_line SET ")
        sql.AppendLine(String.Format("update_date = {0}", _
            Common.Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", _
            Common.Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", _
            Common.Utility.ToSqlValue(data_sate)))

        ' Filters by the header id rather than the line id, and does not filter by current
        ' data_state, so lines already marked Deleted are overwritten with the new state as well.
        sql.Append(String.Format(" WHERE treatmentcheck_id = {0}", _
            Common.Utility.ToSqlValue(treatmentCheck_id)))


        ' SQL実行
        DataHandler.Update(sql.ToString)
    End Sub

#End Region

End Class
End Namespace
