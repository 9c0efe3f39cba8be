Imports System.Text

Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Gathers the SQL for the division_set_line table as Shared members. Each one builds SQL text with
''' a StringBuilder and hands it to DataHandler, and no state is kept between calls. A column added
''' to the table must be added in the same order in five places: GetByPrimaryKey, GetByWhere and
''' GetTableByWhere (which read it), Insert (its column and value lists) and Update (its SET list).
''' </summary>
Public NotInheritable Class Division_set_lineManager

    ''' <summary>
    ''' Every member is Shared, so the constructor does nothing and an instance carries no state.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "以下 GetByPrimaryKey、GetAll、GetByWhere の 3 メソッドは必須なので変更不可"

    ''' <summary>
    ''' 指定された主キー制約を元に、一意のレコードを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal division_set_line_id As Integer) As FENDAZA.Business.Division_set_line
        ' Unlike GetByWhere, this builds its own statement and returns a single object rather than
        ' a list. Rows whose data_state equals Deleted are excluded, so a logically deleted id
        ' behaves like a missing one. Example: id 12 gives "SELECT * FROM division_set_line WHERE
        ' division_set_line_id = <12 via ToSqlValue> AND data_state <> <Deleted via ToSqlValue>".
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM division_set_line WHERE ")
        sql.Append(String.Format("division_set_line_id = {0}", Utility.ToSqlValue(division_set_line_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' No match, or a match that is marked Deleted, yields Nothing, so callers must test the
        ' result before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        ' Only the first returned row is read, and any further rows are ignored.
        Dim dr As DataRow = dt.Rows(0)

        ' Columns are looked up by name through the DataRow indexer, which falls back to
        ' case-insensitive matching, so "Division_set_line_id" finds the lower-case column. A name
        ' missing from the result set throws ArgumentException. The same pairing of column and
        ' Utility converter is repeated in GetByWhere and GetTableByWhere and must be kept
        ' identical there.
        Dim biz As New FENDAZA.Business.Division_set_line()
        biz.Division_set_line_id = Utility.NullToZero(dr("Division_set_line_id"))
        biz.Division_set_id = Utility.NullToZero(dr("Division_set_id"))
        biz.Zainum = Utility.NullToZero(dr("Zainum"))
        biz.Rennum = Utility.NullToZero(dr("Rennum"))
        biz.Division_category = Utility.NullToZero(dr("Division_category"))
        biz.Syoho_kbn = Utility.NullToZero(dr("Syoho_kbn"))
        biz.Division_code = Utility.NullToString(dr("Division_code"))
        biz.Master_code = Utility.NullToString(dr("Master_code"))
        biz.Master_kind = Utility.NullToString(dr("Master_kind"))
        biz.Suryo = Utility.NullToZeroD(dr("Suryo"))
        biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
        biz.Input_comment = Utility.NullToString(dr("Input_comment"))
        biz.Input_1 = Utility.NullToString(dr("Input_1"))
        biz.Input_2 = Utility.NullToString(dr("Input_2"))
        biz.Input_3 = Utility.NullToString(dr("Input_3"))
        biz.Input_4 = Utility.NullToString(dr("Input_4"))
        biz.Generic_flg = Utility.NullToBool(dr("Generic_flg"))
        biz.Mix_flg = Utility.NullToBool(dr("Mix_flg"))
        biz.Disp_suryo = Utility.NullToZeroD(dr("Disp_suryo"))
        biz.Disp_unit_code = Utility.NullToZero(dr("Disp_unit_code"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = Utility.NullToZero(dr("Data_state"))

        Return biz
    End Function

    ''' <summary>
    ''' 全てのレコードを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Division_set_line)
        ' Filters out only logically deleted rows. The clause is passed without the WHERE keyword
        ' because GetByWhere adds it.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された条件に一致するレコードを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Division_set_line)
        ' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such as
        ' ORDER BY, which GetByDivisionSetId uses. An empty string adds no WHERE at all and
        ' returns every row, deleted ones included, unlike GetAll. Passing Nothing throws
        ' NullReferenceException at .Length.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM division_set_line")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' An empty result set yields an empty list, never Nothing.
        Dim list As List(Of FENDAZA.Business.Division_set_line) = New List(Of FENDAZA.Business.Division_set_line)
        ' Objects are added in the order the database returns the rows. Without an ORDER BY in
        ' whereSQL, that order is not defined by SQL.
        For Each dr As DataRow In dt.Rows
            Dim biz As New FENDAZA.Business.Division_set_line()
            biz.Division_set_line_id = Utility.NullToZero(dr("Division_set_line_id"))
            biz.Division_set_id = Utility.NullToZero(dr("Division_set_id"))
            biz.Zainum = Utility.NullToZero(dr("Zainum"))
            biz.Rennum = Utility.NullToZero(dr("Rennum"))
            biz.Division_category = Utility.NullToZero(dr("Division_category"))
            biz.Syoho_kbn = Utility.NullToZero(dr("Syoho_kbn"))
            biz.Division_code = Utility.NullToString(dr("Division_code"))
            biz.Master_code = Utility.NullToString(dr("Master_code"))
            biz.Master_kind = Utility.NullToString(dr("Master_kind"))
            biz.Suryo = Utility.NullToZeroD(dr("Suryo"))
            biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
            biz.Input_comment = Utility.NullToString(dr("Input_comment"))
            biz.Input_1 = Utility.NullToString(dr("Input_1"))
            biz.Input_2 = Utility.NullToString(dr("Input_2"))
            biz.Input_3 = Utility.NullToString(dr("Input_3"))
            biz.Input_4 = Utility.NullToString(dr("Input_4"))
            biz.Generic_flg = Utility.NullToBool(dr("Generic_flg"))
            biz.Mix_flg = Utility.NullToBool(dr("Mix_flg"))
            biz.Disp_suryo = Utility.NullToZeroD(dr("Disp_suryo"))
            biz.Disp_unit_code = Utility.NullToZero(dr("Disp_unit_code"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            list.Add(biz)
        Next

        Return list
    End Function

#End Region

#Region "以下、DataTable を返すメソッド"

    ''' <summary>
    ''' 全てのレコードを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Division_set_lineTable
        ' Applies the same deleted-row filter as GetAll but returns the typed
        ' Division_set_lineTable instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された条件に一致するレコードを取得します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Division_set_lineTable
        ' Follows GetByWhere's clause rules: the text goes verbatim after WHERE, no WHERE is added
        ' for an empty string, and Nothing fails at .Length.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM division_set_line")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim list As FENDAZA.Schema.Division_set_lineTable = New FENDAZA.Schema.Division_set_lineTable()
        For Each dr As DataRow In dt.Rows
            ' NewDivision_set_lineRow creates a row that has the table's schema but is detached.
            ' It joins the table only at AddDivision_set_lineRow, after all fields are set, so the
            ' returned table holds exactly one row per result row.
            Dim row As FENDAZA.Schema.Division_set_lineRow = list.NewDivision_set_lineRow()
            row.Division_set_line_id = Utility.NullToZero(dr("Division_set_line_id"))
            row.Division_set_id = Utility.NullToZero(dr("Division_set_id"))
            row.Zainum = Utility.NullToZero(dr("Zainum"))
            row.Rennum = Utility.NullToZero(dr("Rennum"))
            row.Division_category = Utility.NullToZero(dr("Division_category"))
            row.Syoho_kbn = Utility.NullToZero(dr("Syoho_kbn"))
            row.Division_code = Utility.NullToString(dr("Division_code"))
            row.Master_code = Utility.NullToString(dr("Master_code"))
            row.Master_kind = Utility.NullToString(dr("Master_kind"))
            row.Suryo = Utility.NullToZeroD(dr("Suryo"))
            row.Tensu = Utility.NullToZeroD(dr("Tensu"))
            row.Input_comment = Utility.NullToString(dr("Input_comment"))
            row.Input_1 = Utility.NullToString(dr("Input_1"))
            row.Input_2 = Utility.NullToString(dr("Input_2"))
            row.Input_3 = Utility.NullToString(dr("Input_3"))
            row.Input_4 = Utility.NullToString(dr("Input_4"))
            row.Generic_flg = Utility.NullToBool(dr("Generic_flg"))
            row.Mix_flg = Utility.NullToBool(dr("Mix_flg"))
            row.Disp_suryo = Utility.NullToZeroD(dr("Disp_suryo"))
            row.Disp_unit_code = Utility.NullToZero(dr("Disp_unit_code"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))

            list.AddDivision_set_lineRow(row)
        Next

        Return list
    End Function

#End Region

#Region "以下、Insert/Update/Delete の基本的なメソッド"

    ''' <summary>
    ''' レコードを登録します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Division_set_line)
        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The exception message is the text of BrokenRulesList.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        Dim sql As StringBuilder = New StringBuilder()
        ' The 26 column names here and the 26 values below are matched by position. Adding or
        ' moving one without the other shifts every later value into the wrong column.
        sql.Append("INSERT INTO division_set_line (")
        sql.Append("division_set_line_id")
        sql.Append(",division_set_id")
        sql.Append(",zainum")
        sql.Append(",rennum")
        sql.Append(",division_category")
        sql.Append(",syoho_kbn")
        sql.Append(",division_code")
        sql.Append(",master_code")
        sql.Append(",master_kind")
        sql.Append(",suryo")
        sql.Append(",tensu")
        sql.Append(",input_comment")
        sql.Append(",input_1")
        sql.Append(",input_2")
        sql.Append(",input_3")
        sql.Append(",input_4")
        sql.Append(",generic_flg")
        sql.Append(",mix_flg")
        sql.Append(",disp_suryo")
        sql.Append(",disp_unit_code")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key is written exactly as biz carries it and is not generated here, so a new row's
        ' Division_set_line_id must be set beforehand, for example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Division_set_line_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Division_set_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Zainum))
        sql.Append(", " & Utility.ToSqlValue(biz.Rennum))
        sql.Append(", " & Utility.ToSqlValue(biz.Division_category))
        sql.Append(", " & Utility.ToSqlValue(biz.Syoho_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Division_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Master_kind))
        sql.Append(", " & Utility.ToSqlValue(biz.Suryo))
        sql.Append(", " & Utility.ToSqlValue(biz.Tensu))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_comment))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_1))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_2))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_3))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_4))
        sql.Append(", " & Utility.ToSqlValue(biz.Generic_flg))
        sql.Append(", " & Utility.ToSqlValue(biz.Mix_flg))
        sql.Append(", " & Utility.ToSqlValue(biz.Disp_suryo))
        sql.Append(", " & Utility.ToSqlValue(biz.Disp_unit_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        DataHandler.Insert(sql.ToString())
    End Sub

    ''' <summary>
    ''' レコードを更新します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Division_set_line)
        ' Same validation as Insert: an invalid object throws before any statement is sent.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        Dim sql As StringBuilder = New StringBuilder()
        ' Every column except the key is overwritten from biz, including create_date and
        ' create_user_id. biz must therefore still hold the values read from the row, or those
        ' values are replaced. AppendLine puts each assignment on its own line, and SQL treats the
        ' line breaks as whitespace.
        sql.Append("UPDATE division_set_line SET ")
        sql.AppendLine(String.Format("division_set_id = {0}", Utility.ToSqlValue(biz.Division_set_id)))
        sql.AppendLine(String.Format(", zainum = {0}", Utility.ToSqlValue(biz.Zainum)))
        sql.AppendLine(String.Format(", rennum = {0}", Utility.ToSqlValue(biz.Rennum)))
        sql.AppendLine(String.Format(", division_category = {0}", Utility.ToSqlValue(biz.Division_category)))
        sql.AppendLine(String.Format(", syoho_kbn = {0}", Utility.ToSqlValue(biz.Syoho_kbn)))
        sql.AppendLine(String.Format(", division_code = {0}", Utility.ToSqlValue(biz.Division_code)))
        sql.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
        sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
        sql.AppendLine(String.Format(", suryo = {0}", Utility.ToSqlValue(biz.Suryo)))
        sql.AppendLine(String.Format(", tensu = {0}", Utility.ToSqlValue(biz.Tensu)))
        sql.AppendLine(String.Format(", input_comment = {0}", Utility.ToSqlValue(biz.Input_comment)))
        sql.AppendLine(String.Format(", input_1 = {0}", Utility.ToSqlValue(biz.Input_1)))
        sql.AppendLine(String.Format(", input_2 = {0}", Utility.ToSqlValue(biz.Input_2)))
        sql.AppendLine(String.Format(", input_3 = {0}", Utility.ToSqlValue(biz.Input_3)))
        sql.AppendLine(String.Format(", input_4 = {0}", Utility.ToSqlValue(biz.Input_4)))
        sql.AppendLine(String.Format(", generic_flg = {0}", Utility.ToSqlValue(biz.Generic_flg)))
        sql.AppendLine(String.Format(", mix_flg = {0}", Utility.ToSqlValue(biz.Mix_flg)))
        sql.AppendLine(String.Format(", disp_suryo = {0}", Utility.ToSqlValue(biz.Disp_suryo)))
        sql.AppendLine(String.Format(", disp_unit_code = {0}", Utility.ToSqlValue(biz.Disp_unit_code)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is chosen by id alone, with no data_state condition, so a row marked Deleted is
        ' still updated, and data_state itself takes whatever biz holds. An id with no row matches
        ' nothing.
        sql.Append(String.Format(" WHERE division_set_line_id = {0}", Utility.ToSqlValue(biz.Division_set_line_id)))

        DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    ''' レコードを削除します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal division_set_line_id As Integer)
        ' Removes the row physically whatever its data_state. LogicalDeleteByDivisionSetId, by
        ' contrast, keeps rows and only marks them Deleted.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM division_set_line WHERE ")
        sql.Append(String.Format("division_set_line_id = {0}", Utility.ToSqlValue(division_set_line_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' 指定された条件に一致するレコードを削除します。
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        ' Unlike the read and count methods, this always appends WHERE, so whereSQL must hold a
        ' condition. The condition text is inserted verbatim.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM division_set_line")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

#End Region

#Region "以下、取得件数を返すメソッド"

    ''' <summary>
    ''' 全レコード数を取得します。
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, whereas CountByWhere("") counts every row.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された条件に一致するレコード数を取得します。
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' Handles the clause the same way GetByWhere does. The trailing space before " WHERE "
        ' only doubles the whitespace.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT COUNT(*) FROM division_set_line ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar from DataHandler is converted to the Integer return type.
        Return DataHandler.GetScalar(sql.ToString())
    End Function

#End Region

#Region "以下、採番メソッド"

    ''' <summary>
    ''' 新しく採番された識別キーを返します。
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        ' NEXTVAL advances the PostgreSQL sequence on every call, even when the caller never
        ' inserts a row with the value. Values are not handed back, so ids can have gaps, but two
        ' calls never return the same number.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT NEXTVAL('division_set_line_division_set_line_id_seq')")
        Return DataHandler.GetScalar(sql.ToString())
    End Function

#End Region

    ''' <summary>
    ''' 指定された区分セットに紐付く明細を取得します
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByDivisionSetId(ByVal division_set_id As Integer) As List(Of FENDAZA.Business.Division_set_line)
        Dim sql As New StringBuilder
        ' Builds only the condition, because GetByWhere prepends "SELECT * FROM division_set_line
        ' WHERE". Example: division_set_id 7 gives "SELECT * FROM division_set_line WHERE
        ' division_set_id = 7 AND data_state <> <Deleted via ToSqlValue> ORDER BY zainum, rennum".
        sql.Append(String.Format("division_set_id = {0}", division_set_id))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Appended after the filter, which works because GetByWhere inserts whereSQL verbatim.
        ' Lines come back sorted by zainum, and by rennum within equal zainum.
        sql.Append(" ORDER BY zainum, rennum")
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 指定された区分セットに紐付く明細をすべて論理削除します
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByDivisionSetId(ByVal division_set_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
        ' Marks every live line of the set as Deleted in one statement and stamps each with the
        ' given update_date and update_user_id. Every other column stays unchanged, so the lines
        ' can still be read through GetByWhere with a condition that does not filter data_state.
        Dim sql As New StringBuilder
        sql.Append("UPDATE division_set_line SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE division_set_id = {0}", Utility.ToSqlValue(division_set_id)))
        ' Rows already marked Deleted are skipped, so their earlier update_date and update_user_id
        ' are kept. A set with no live lines updates nothing.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        DataHandler.Update(sql.ToString())
    End Sub

End Class
End Namespace
