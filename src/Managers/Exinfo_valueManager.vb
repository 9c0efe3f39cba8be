Imports System
Imports System.Data
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Exinfo_value のマネージャークラスです.
''' </summary>
Public NotInheritable Class Exinfo_valueManager
    ''' <summary>
    ''' Reads and writes rows of the exinfo_value table by building SQL text and passing it to
    ''' DataHandler, then copying each DataRow field by field into an Exinfo_value object or into an
    ''' Exinfo_valueRow of an Exinfo_valueTable. Soft deletion is tracked in data_state: the
    ''' no-argument reads and counts, and the key and patient lookups, skip rows whose state is
    ''' DataState.Deleted, while Delete and DeleteByWhere remove rows outright. Insert and Update
    ''' check the object's IsValid first and throw InvalidBusinessObjectException carrying its
    ''' broken rules. Apart from the empty constructor every member is Shared and keeps no state,
    ''' and the two layout-based logical deletes write to cg_value using the custom layout managers.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' ビジネスオブジェクトを１件取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal value_id As Integer) As Exinfo_value

        ' The data_state condition means a row that exists but is logically deleted comes back as
        ' Nothing, exactly like a missing row.
        Dim whereSQL As StringBuilder = New StringBuilder()
        whereSQL.Append("SELECT * FROM exinfo_value WHERE ")
        whereSQL.Append(String.Format("value_id = {0}", Utility.ToSqlValue(value_id)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        'SQL文の実行
        Dim dt As DataTable = DataHandler.GetDataTable(whereSQL.ToString())

        ' Callers must check for Nothing, since no exception is raised when nothing matches.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; any further rows are ignored.
        Dim row As DataRow = dt.Rows(0)

        Dim biz As New Exinfo_value()

        'オブジェクトへの格納
        biz.Value_id = Utility.NullToZero(row("Value_id"))
        ' Each column goes through NullToZero, NullToString or NullToDate so a database NULL
        ' becomes a default value instead of a DBNull cast error; a NULL Checked therefore reads
        ' as 0 and cannot be told apart from a stored 0.
        biz.Item_id = Utility.NullToZero(row("Item_id"))
        biz.Option_id = Utility.NullToZero(row("Option_id"))
        biz.Checked = Utility.NullToZero(row("Checked"))
        biz.Text_value = Utility.NullToString(row("Text_value"))
        biz.Patient_id = Utility.NullToZero(row("Patient_id"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' The stored integer is cast to the DataState enum; a NULL becomes 0 and maps to whichever
        ' member has the numeric value 0.
        biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

        Return biz
    End Function

    ''' <summary>
    ''' ビジネスオブジェクトを全件取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Exinfo_value)
        ' Delegates to GetByWhere with only the not-deleted filter, so the mapping logic lives in
        ' one place for lists.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' ビジネスオブジェクトを任意の指定により取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Exinfo_value)

        ' whereSQL is appended verbatim after WHERE, so callers pass a bare condition without the
        ' keyword; an empty string returns every row, deleted ones included, and Nothing fails on
        ' the Length check.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM exinfo_value")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim list As New List(Of Exinfo_value)

        ' This mapping repeats GetByPrimaryKey and GetTableByWhere column for column, so a new or
        ' renamed column must be changed in all three.
        For Each row As DataRow In dt.Rows
            Dim biz As New Exinfo_value()

            'オブジェクトへの格納
            biz.Value_id = Utility.NullToZero(row("Value_id"))
            biz.Item_id = Utility.NullToZero(row("Item_id"))
            biz.Option_id = Utility.NullToZero(row("Option_id"))
            biz.Checked = Utility.NullToZero(row("Checked"))
            biz.Text_value = Utility.NullToString(row("Text_value"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            ' No ORDER BY is added, so the list order is whatever order the database returns.
            list.Add(biz)
        Next

        Return list
    End Function

    ''' <summary>
    ''' テーブルオブジェクトを全件取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Exinfo_valueTable
        ' Table counterpart of GetAll, applying the same not-deleted filter.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' テーブルオブジェクトを任意の指定により取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Exinfo_valueTable
        ' Same query shape as GetByWhere, including the empty-string case, but fills a typed table
        ' instead of a list.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM exinfo_value")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim tbl As New Exinfo_valueTable()

        For Each row As DataRow In dt.Rows
            ' NewExinfo_valueRow only creates a row with the table's schema; it is not part of the
            ' table until AddExinfo_valueRow below.
            Dim rowInfo As Exinfo_valueRow = tbl.NewExinfo_valueRow

            'テーブルオブジェクトへの格納
            rowInfo.Value_id = Utility.NullToZero(row("Value_id"))
            rowInfo.Item_id = Utility.NullToZero(row("Item_id"))
            rowInfo.Option_id = Utility.NullToZero(row("Option_id"))
            rowInfo.Checked = Utility.NullToZero(row("Checked"))
            rowInfo.Text_value = Utility.NullToString(row("Text_value"))
            rowInfo.Patient_id = Utility.NullToZero(row("Patient_id"))
            rowInfo.Base_id = Utility.NullToZero(row("Base_id"))
            rowInfo.Create_date = Utility.NullToDate(row("Create_date"))
            rowInfo.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            rowInfo.Update_date = Utility.NullToDate(row("Update_date"))
            rowInfo.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            rowInfo.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            ' Without this call the filled row would be dropped and the returned table would stay
            ' empty.
            tbl.AddExinfo_valueRow(rowInfo)
        Next

        Return tbl
    End Function

    ''' <summary>
    ''' ビジネスオブジェクトの保存(Insert)を行います.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Exinfo_value)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As StringBuilder = New StringBuilder()

        ' The column list here and the VALUES list below must keep the same order, twelve entries
        ' each, because values are matched by position.
        sql.Append("INSERT INTO exinfo_value (")
        sql.Append("value_id")
        sql.Append(",item_id")
        sql.Append(",option_id")
        sql.Append(",checked")
        sql.Append(",text_value")
        sql.Append(",patient_id")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Value_id is inserted as the caller set it and is not generated here; GetNewID is the
        ' member that draws a fresh number from the sequence.
        sql.Append(Utility.ToSqlValue(biz.Value_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Item_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Option_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Checked))
        sql.Append(", " + Utility.ToSqlValue(biz.Text_value))
        sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        'SQL文の実行
        DataHandler.Insert(sql.ToString())
    End Sub

    ''' <summary>
    ''' ビジネスオブジェクトの保存(Update)を行います.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Exinfo_value)

        ' Same validation gate as Insert.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As StringBuilder = New StringBuilder()

        ' AppendLine adds line breaks inside the statement, which SQL treats as ordinary
        ' whitespace.
        sql.Append("UPDATE exinfo_value SET ")
        sql.AppendLine(String.Format("item_id = {0}", Utility.ToSqlValue(biz.Item_id)))
        sql.AppendLine(String.Format(", option_id = {0}", Utility.ToSqlValue(biz.Option_id)))
        sql.AppendLine(String.Format(", checked = {0}", Utility.ToSqlValue(biz.Checked)))
        sql.AppendLine(String.Format(", text_value = {0}", Utility.ToSqlValue(biz.Text_value)))
        sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten from the object too, so the object must
        ' still carry the values originally loaded, otherwise they are replaced by whatever it
        ' holds.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is chosen by value_id alone, with no data_state filter, so logically deleted
        ' rows can be updated as well; if no row matches, nothing changes.
        sql.Append(String.Format(" WHERE value_id = {0}", Utility.ToSqlValue(biz.Value_id)))

        'SQL文の実行
        DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    ''' ビジネスオブジェクトの削除を行います.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal value_id As Integer)

        ' A physical delete: the row is removed whatever its data_state, unlike the logical
        ' deletes further down.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM exinfo_value WHERE ")
        sql.Append(String.Format("value_id = {0}", Utility.ToSqlValue(value_id)))

        'SQL文の実行
        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' ビジネスオブジェクトの削除を行います.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Unlike GetByWhere there is no empty check, so the caller must always pass a condition to
        ' get a complete WHERE clause.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM exinfo_value")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        'SQL文の実行
        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' データの総件数を取得します.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows that are not logically deleted, matching GetAll.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 任意の指定によるデータの総件数を取得します.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' The trailing space plus the leading space of " WHERE " just give a double space, which
        ' SQL ignores.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT COUNT(*) FROM exinfo_value ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar from COUNT(*) is converted with CInt, so a count beyond the Integer range
        ' would overflow.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    ''' <summary>
    ''' 新しいIDの取得を行います.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        ' NEXTVAL is the PostgreSQL sequence function; each call consumes a number even if it is
        ' never inserted, so ids can have gaps.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT NEXTVAL('exinfo_value_value_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    ''' <summary>
    ''' Returns one patient's rows that are not logically deleted, through GetByWhere.
    ''' </summary>
    Public Shared Function GetByPatientID(ByVal patientID As Integer) As List(Of ExInfo_Value)

        Return GetByWhere(String.Format("data_state <> {0} AND patient_id = {1}", _
                                    Utility.ToSqlValue(DataState.Deleted), _
                                    Utility.ToSqlValue(patientID)))

    End Function


    ''' <summary>
    ''' Only the bare condition is built here; CountByWhere adds the SELECT and the WHERE keyword.
    ''' </summary>
    Public Shared Function CountByItemId(ByVal itemId As Integer) As Integer
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append(String.Format("item_id = {0}", Utility.ToSqlValue(itemId)))
        sql.Append(String.Format(" AND data_state <> {0} ", Utility.ToSqlValue(DataState.Deleted)))
        Return Exinfo_valueManager.CountByWhere(sql.ToString())

    End Function

    Public Shared Sub LogicalDeleteByItemID(ByVal item_id As Integer, _
                                                ByVal update_date As Date, _
                                                ByVal update_user_id As Integer)

        ' Soft-deletes every row of one item by setting data_state to Deleted and stamping the
        ' update date and user.
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("UPDATE exinfo_value SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE item_id = {0}", Utility.ToSqlValue(item_id)))
        ' Excluding rows already deleted keeps their earlier update_date and update_user_id
        ' unchanged.
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        'SQL文の実行
        DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    ''' 論理削除を行います. 
    ''' </summary>
    Public Shared Sub LogicalDeleteByPatientLayoutID(ByVal patient_id As Integer, _
                                                     ByVal layout_id As Integer, _
                                                     ByVal update_date As Date, _
                                                     ByVal update_user_id As Integer)

        ' This statement targets the cg_value table, not exinfo_value, matching rows on both
        ' patient_id and layout_id.
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("UPDATE cg_value SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND layout_id = {0}", Utility.ToSqlValue(layout_id)))
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        'SQL文の実行
        DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    '''カスタムレイアウト削除時に呼ばれる特殊なLogicalDeleteByPatientLayoutID
    ''' </summary>
    Public Shared Sub LogicalDeleteByPatientCustomLayoutID(ByVal patient_id As Integer, _
                                                     ByVal custom_layout_id As Integer, _
                                                     ByVal update_date As Date, _
                                                     ByVal update_user_id As Integer)

        ' Soft-deletes the patient's cg_value rows first for the custom layout's basis sheet and
        ' then for each of its detail sheets.
        Dim sql As StringBuilder = New StringBuilder()


        sql.Append("UPDATE cg_value SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
        ' The layout id is taken from the custom layout's Basis_sheet_id; if GetByPrimaryKey
        ' returns Nothing, reading that property throws before any update runs.
        sql.Append(String.Format(" AND layout_id = {0}", Utility.ToSqlValue(Cg_custom_layoutManager.GetByPrimaryKey(custom_layout_id).Basis_sheet_id)))
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        'SQL文の実行
        DataHandler.Update(sql.ToString())
        ' Each detail sheet gets its own UPDATE with the same stamps and not-deleted filter, using
        ' Detail_sheet_id as layout_id.
        For Each detail As Cg_custom_detail In Cg_custom_detailManager.GetByCustomLayoutID(custom_layout_id)
            ' A fresh builder is required, otherwise the new statement would be appended to the
            ' previous one and sent as a single invalid string.
            sql = New StringBuilder()

            sql.Append("UPDATE cg_value SET ")
            sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND layout_id = {0}", Utility.ToSqlValue(detail.Detail_sheet_id)))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            'SQL文の実行
            DataHandler.Update(sql.ToString())
        Next

    End Sub


End Class
End Namespace
