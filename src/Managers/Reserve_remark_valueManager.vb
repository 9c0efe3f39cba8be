Imports System.Text

Namespace Managers
''' <summary>
''' Every member is Shared, so callers use the class name. The methods share no state between calls.
''' Each one builds a complete SQL string against the reserve_remark_value table and hands it to
''' Common.DataHandler, which runs it.
''' </summary>
Public NotInheritable Class Reserve_remark_valueManager

    ''' <summary>
    ''' The constructor is empty and sets nothing, because no method here reads instance data.
    ''' </summary>
    Public Sub New()

    End Sub

#Region " Select文実行関数 "

    ''' <summary>
    ''' プライマリキーに対する検索を実行する
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
    Public Shared Function GetByPrimaryKey(ByVal value_id As Int32) As FENDAZA.Business.Reserve_remark_value

        ' The query finds one record by key. The data_state filter is added as part of the same
        ' SELECT.
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM reserve_remark_value WHERE ")
        ' The result of ToSqlValue is placed directly into the SQL text, so the statement is
        ' complete before DataHandler sees it.
        sb.Append([String].Format("value_id = {0}", Common.Utility.ToSqlValue(value_id)))
        ' Rows whose data_state equals Deleted are treated as absent. A logically deleted record
        ' returns Nothing here, even though it stays in the table until Delete removes it.
        sb.Append([String].Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sb.ToString())
        ' Callers must check for Nothing, because no exception marks a missing or deleted record.
        If dt.Rows.Count = 0 Then Return Nothing

        ' value_id is the lookup key, so at most one row is expected. Any further rows would be
        ' ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As FENDAZA.Business.Reserve_remark_value = New FENDAZA.Business.Reserve_remark_value

        ' Each column is read by name and passed through the Common.Utility helper that matches
        ' the property's type. The same thirteen-column mapping is repeated in GetByWhere and
        ' GetTableByWhere, and written out again in Insert and Update. A column change must be
        ' made in all five places.
        biz.Value_id = Common.Utility.NullToZero(dr("Value_id"))
        biz.Item_id = Common.Utility.NullToZero(dr("Item_id"))
        biz.Option_id = Common.Utility.NullToZero(dr("Option_id"))
        biz.Checked = Common.Utility.NullToZero(dr("Checked"))
        biz.Text_value = Common.Utility.NullToString(dr("Text_value"))
        biz.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
        biz.Reservation_id = Common.Utility.NullToZero(dr("Reservation_id"))
        biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        ' The state is read through the numeric helper and then cast to the DataState enum.
        ' Comparing this value with DataState.Deleted therefore matches the SQL filters above.
        biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

        Return biz
    End Function

    ''' <summary>
    ''' 全件検索を実行する
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
    Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Reserve_remark_value)

        ' GetAll supplies only the soft-delete condition to GetByWhere. It therefore returns every
        ' record not marked Deleted.
        Return GetByWhere([String].Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where条件に対する検索を実行する
    ''' </summary>
    ''' <param name="whereSQL">Where条件文字列</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Reserve_remark_value)

        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM reserve_remark_value")

        ' whereSQL must not be Nothing, because Length is read first. An empty string skips the
        ' WHERE clause and returns every row, including those marked Deleted.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            ' The condition is appended verbatim. Any data_state filter therefore has to be part
            ' of the caller's string, as GetAll does.
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sb.ToString())

        Dim list As System.Collections.Generic.List(Of FENDAZA.Business.Reserve_remark_value) = New System.Collections.Generic.List(Of FENDAZA.Business.Reserve_remark_value)
        ' One object is built per returned row. There is no ORDER BY, so the list order is
        ' whatever the database returns.
        For Each dr As DataRow In dt.Rows
            Dim biz As FENDAZA.Business.Reserve_remark_value = New FENDAZA.Business.Reserve_remark_value

            biz.Value_id = Common.Utility.NullToZero(dr("Value_id"))
            biz.Item_id = Common.Utility.NullToZero(dr("Item_id"))
            biz.Option_id = Common.Utility.NullToZero(dr("Option_id"))
            biz.Checked = Common.Utility.NullToZero(dr("Checked"))
            biz.Text_value = Common.Utility.NullToString(dr("Text_value"))
            biz.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            biz.Reservation_id = Common.Utility.NullToZero(dr("Reservation_id"))
            biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

            list.Add(biz)
        Next

        ' When nothing matches, an empty list is returned rather than Nothing.
        Return list
    End Function

    ''' <summary>
    ''' 全件検索を実行し、DataTableで返す
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
    Public Shared Function GetTable() As FENDAZA.Schema.Reserve_remark_valueTable

        ' This behaves like GetAll, but returns the typed schema table instead of business
        ' objects.
        Return GetTableByWhere([String].Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where条件に対する検索を実行し、DataTableで返す
    ''' </summary>
    ''' <param name="whereSQL">Where条件文字列</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Reserve_remark_valueTable

        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM reserve_remark_value")

        ' This follows the same rule as GetByWhere: an empty condition means no filter at all.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sb.ToString())
        Dim table As FENDAZA.Schema.Reserve_remark_valueTable = New FENDAZA.Schema.Reserve_remark_valueTable()

        For Each dr As DataRow In dt.Rows
            ' The new row takes the table's schema, but it only becomes part of the table when
            ' AddReserve_remark_valueRow runs below.
            Dim row As FENDAZA.Schema.Reserve_remark_valueRow = table.NewReserve_remark_valueRow()

            row.Value_id = Common.Utility.NullToZero(dr("Value_id"))
            row.Item_id = Common.Utility.NullToZero(dr("Item_id"))
            row.Option_id = Common.Utility.NullToZero(dr("Option_id"))
            row.Checked = Common.Utility.NullToZero(dr("Checked"))
            row.Text_value = Common.Utility.NullToString(dr("Text_value"))
            row.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            row.Reservation_id = Common.Utility.NullToZero(dr("Reservation_id"))
            row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

            ' Rows are added in the same order the query returned them.
            table.AddReserve_remark_valueRow(row)
        Next

        Return table
    End Function

#End Region

#Region " Insert文実行関数 "

    ''' <summary>
    ''' Insert文を実行する
    ''' </summary>
    ''' <param name="biz">挿入するBizオブジェクト</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Reserve_remark_value)

        '有効チェック
        If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        ' The INSERT lists its columns explicitly. The VALUES list below must keep exactly this
        ' order, or values will land in the wrong columns.
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("INSERT INTO reserve_remark_value (")
        sb.Append("value_id")
        sb.Append(",item_id")
        sb.Append(",option_id")
        sb.Append(",checked")
        sb.Append(",text_value")
        sb.Append(",patient_id")
        sb.Append(",reservation_id")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' value_id is written from the object, not generated by the database here. The caller sets
        ' it first, for example from GetNewID.
        sb.Append(Common.Utility.ToSqlValue(biz.Value_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Item_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Option_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Checked))
        ' Text_value is passed through ToSqlValue like the numeric fields, so the helper's output
        ' must form a valid SQL literal for text.
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Text_value))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Patient_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Reservation_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " + Common.Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        ' The statement is sent only after IsValid passes. An invalid object raises
        ' InvalidBusinessObjectException and reaches the database not at all.
        Common.DataHandler.Insert(sb.ToString())
    End Sub

#End Region

#Region " Update文実行関数 "

    ''' <summary>
    ''' Update文を実行する
    ''' </summary>
    ''' <param name="biz">更新するBizオブジェクト</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)>
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Reserve_remark_value)

        '有効チェック
        If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sb As StringBuilder = New StringBuilder

        ' value_id is left out of the SET list because it identifies the target row in the WHERE
        ' clause below.
        sb.Append("UPDATE reserve_remark_value SET ")
        ' AppendLine puts line breaks between assignments. SQL treats these as whitespace, so each
        ' comma-led line continues the SET list.
        sb.AppendLine([String].Format("item_id = {0}", Common.Utility.ToSqlValue(biz.Item_id)))
        sb.AppendLine([String].Format(", option_id = {0}", Common.Utility.ToSqlValue(biz.Option_id)))
        sb.AppendLine([String].Format(", checked = {0}", Common.Utility.ToSqlValue(biz.Checked)))
        sb.AppendLine([String].Format(", text_value = {0}", Common.Utility.ToSqlValue(biz.Text_value)))
        sb.AppendLine([String].Format(", patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
        sb.AppendLine([String].Format(", reservation_id = {0}", Common.Utility.ToSqlValue(biz.Reservation_id)))
        sb.AppendLine([String].Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten from the object too. An object built from
        ' scratch rather than loaded will overwrite the stored creation values.
        sb.AppendLine([String].Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine([String].Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine([String].Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine([String].Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
        ' Setting Data_state to Deleted and calling Update performs the soft delete that the read
        ' methods filter on.
        sb.AppendLine([String].Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
        ' If no row has this value_id, the statement changes nothing. No error is raised here.
        sb.Append([String].Format(" WHERE value_id = {0}", Common.Utility.ToSqlValue(biz.Value_id)))

        Common.DataHandler.Update(sb.ToString())
    End Sub

#End Region

#Region " Delete文実行関数 "

    ''' <summary>
    ''' プライマリキーに対するDelete文を実行する
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(ByVal value_id As Int32)

        Dim sb As StringBuilder = New StringBuilder

        ' This removes the row physically, whatever its data_state. This differs from the
        ' soft-delete filter the read methods apply.
        sb.Append("DELETE FROM reserve_remark_value WHERE ")
        sb.Append([String].Format("value_id = {0}", Common.Utility.ToSqlValue(value_id)))

        Common.DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' Where条件に対するDelete文を実行する
    ''' </summary>
    ''' <param name="whereSQL">Where条件文字列</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sb As StringBuilder = New StringBuilder

        sb.Append("DELETE FROM reserve_remark_value")
        ' WHERE is always emitted, with no empty check as in the read methods. A usable call
        ' therefore needs a non-empty condition.
        sb.Append([String].Format(" WHERE {0}", whereSQL))

        Common.DataHandler.Delete(sb.ToString())
    End Sub

#End Region

#Region " 件数確認関数 "

    ''' <summary>
    ''' 全件数の件数を返す
    ''' </summary>
    Public Shared Function CountAll() As Int32
        ' Only rows not marked Deleted are counted. This matches the set that GetAll returns.
        Return CountByWhere([String].Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where条件に対するカウントを実行する
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

        Dim sb As StringBuilder = New StringBuilder
        ' The trailing space plus " WHERE " gives a double space, which SQL ignores.
        sb.Append("SELECT COUNT(*) FROM reserve_remark_value ")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' The COUNT(*) scalar is converted with CInt, so the result is limited to the Int32 range.
        Return CInt(Common.DataHandler.GetScalar(sb.ToString()))
    End Function

#End Region

#Region " NewID取得関数 "

    ''' <summary>
    ''' 現在のシーケンサに基づいた新しいIDを返す
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sb As StringBuilder = New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function. It advances the sequence on every call and
        ' the increase is not undone, so ids fetched but never inserted leave gaps.
        sb.Append("SELECT NEXTVAL('reserve_remark_value_value_id_seq')")

        ' Each call returns a different value, which Insert can then use as value_id.
        Return CInt(Common.DataHandler.GetScalar(sb.ToString()))
    End Function

#End Region

End Class
End Namespace
