Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Static data-access helper for the toyokeiro table, built the same way as the other managers.
    ''' Statements are assembled as text and executed through DataHandler. Reads are mapped into
    ''' Toyokeiro objects or a typed ToyokeiroTable. The parameterless read and count methods hide
    ''' rows whose data_state is Enums.DataState.Deleted, while the ...ByWhere methods use only the
    ''' condition passed in.
    ''' </summary>
    Public NotInheritable Class ToyokeiroManager

#Region " Fields "

#End Region

#Region " Constructors "

#End Region

#Region " Methods "


        ''' <summary>
        ''' データをすべて取得
        ''' </summary>
        ''' <remarks>
        ''' [ObjectDataSource]用
        ''' </remarks>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Toyokeiro)

            ' Soft-delete filter applied by default. A caller who wants deleted rows too must call
            ' GetByWhere with its own condition or an empty string.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' データを取得する
        ''' </summary>
        ''' <param name="whereSQL">Where狼y</param>
        ''' <remarks>
        ''' [ObjectDataSource]用
        ''' </remarks>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Toyokeiro)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM toyokeiro")

            ' Only a non-empty condition adds WHERE. For example, GetByWhere("") runs "SELECT *
            ' FROM toyokeiro" and returns every row. Passing Nothing throws, since Length is read.
            ' The condition is inserted as raw SQL text, without the keyword.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim result As New List(Of Toyokeiro)

            ' Result rows are copied one by one into new Toyokeiro objects. No rows yields an
            ' empty list.
            For Each _row As DataRow In dt.Rows

                Dim _obj As New Toyokeiro

                ' Lookups use mixed-case column names against lowercase SQL names and rely on
                ' DataRow's case-insensitive fallback. The two daibunrui columns are read as text
                ' like the code and name columns; the ids and data_state go through the numeric
                ' helper and the two dates through the date helper.
                _obj.Toyokeiro_code = Utility.NullToString(_row("Toyokeiro_code"))
                _obj.Toyokeiro_mei = Utility.NullToString(_row("Toyokeiro_mei"))
                _obj.Toyokeiro_daibunrui_code = Utility.NullToString(_row("Toyokeiro_daibunrui_code"))
                _obj.Toyokeiro_daibunrui_mei = Utility.NullToString(_row("Toyokeiro_daibunrui_mei"))
                _obj.Base_id = Utility.NullToZero(_row("Base_id"))
                _obj.Create_date = Utility.NullToDate(_row("Create_date"))
                _obj.Create_user_id = Utility.NullToZero(_row("Create_user_id"))
                _obj.Update_date = Utility.NullToDate(_row("Update_date"))
                _obj.Update_user_id = Utility.NullToZero(_row("Update_user_id"))
                _obj.Data_state = Utility.NullToZero(_row("Data_state"))

                result.Add(_obj)
            Next

            Return result

        End Function


        ''' <summary>
        ''' Typed-table counterpart of GetAll, using the same not-Deleted condition.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As ToyokeiroTable

            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Also a non-default select for ObjectDataSource. It differs from GetByWhere only in the
        ''' container it fills.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As ToyokeiroTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM toyokeiro")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim result As New ToyokeiroTable

            For Each _row As DataRow In dt.Rows

                ' The new row takes the ToyokeiroTable schema but stays detached until
                ' AddToyokeiroRow appends it at the end of the loop body.
                Dim _rowNew As ToyokeiroRow = result.NewToyokeiroRow

                _rowNew.Toyokeiro_code = Utility.NullToString(_row("Toyokeiro_code"))
                _rowNew.Toyokeiro_mei = Utility.NullToString(_row("Toyokeiro_mei"))
                _rowNew.Toyokeiro_daibunrui_code = Utility.NullToString(_row("Toyokeiro_daibunrui_code"))
                _rowNew.Toyokeiro_daibunrui_mei = Utility.NullToString(_row("Toyokeiro_daibunrui_mei"))
                _rowNew.Base_id = Utility.NullToZero(_row("Base_id"))
                _rowNew.Create_date = Utility.NullToDate(_row("Create_date"))
                _rowNew.Create_user_id = Utility.NullToZero(_row("Create_user_id"))
                _rowNew.Update_date = Utility.NullToDate(_row("Update_date"))
                _rowNew.Update_user_id = Utility.NullToZero(_row("Update_user_id"))
                _rowNew.Data_state = Utility.NullToZero(_row("Data_state"))

                result.AddToyokeiroRow(_rowNew)
            Next

            Return result

        End Function


        ''' <summary>
        ''' データを挿入する
        ''' </summary>
        ''' <param name="biz">挿入するBusinessObject</param>
        ''' <remarks>
        ''' [ObjectDataSource]用
        ''' </remarks>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Toyokeiro)

            ' Nothing reaches the database unless biz.IsValid is true. Otherwise the exception
            ' message is built from BrokenRulesList.
            If Not biz.IsValid Then _
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

            Dim sql As New StringBuilder

            ' Ten columns are listed here, and the VALUES list below supplies exactly ten values
            ' in the same order. The two lists must be edited together.
            sql.Append("INSERT INTO toyokeiro (")
            sql.Append("toyokeiro_code")
            sql.Append(",toyokeiro_mei")
            sql.Append(",toyokeiro_daibunrui_code")
            sql.Append(",toyokeiro_daibunrui_mei")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Values are rendered by Utility.ToSqlValue and concatenated into the statement text;
            ' the first value has no leading comma, all others do.
            sql.Append(Utility.ToSqlValue(biz.Toyokeiro_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Toyokeiro_mei))
            sql.Append(", " & Utility.ToSqlValue(biz.Toyokeiro_daibunrui_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Toyokeiro_daibunrui_mei))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

        ''' <summary>
        ''' データを更新する
        ''' </summary>
        ''' <param name="biz">更新するBusinessObject</param>
        ''' <remarks>
        ''' [ObjectDataSource]用
        ''' </remarks>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Toyokeiro)

            ' Same validity check as Insert, performed before any SQL is assembled.
            If Not biz.IsValid Then _
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

            Dim sql As New StringBuilder

            sql.Append("UPDATE toyokeiro SET ")
            ' Every column, including the key and the create_* audit fields, is rewritten from the
            ' object, so the object must carry the current values of fields the caller does not
            ' mean to change.
            sql.AppendLine(String.Format("toyokeiro_code = {0}", Utility.ToSqlValue(biz.Toyokeiro_code)))
            sql.AppendLine(String.Format(", toyokeiro_mei = {0}", Utility.ToSqlValue(biz.Toyokeiro_mei)))
            sql.AppendLine(String.Format(", toyokeiro_daibunrui_code = {0}", Utility.ToSqlValue(biz.Toyokeiro_daibunrui_code)))
            sql.AppendLine(String.Format(", toyokeiro_daibunrui_mei = {0}", Utility.ToSqlValue(biz.Toyokeiro_daibunrui_mei)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The WHERE uses the same toyokeiro_code value that the SET list writes, so the code
            ' acts as the key and cannot itself be changed through this method. If no row has that
            ' code, no row changes.
            sql.AppendLine(String.Format(" WHERE toyokeiro_code = {0}", Utility.ToSqlValue(biz.Toyokeiro_code)))

            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' データを削除する
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()

            Dim sql As New StringBuilder
            ' No condition is added: every row in toyokeiro is deleted outright, not marked with a
            ' data_state.
            sql.Append("DELETE FROM toyokeiro")

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' データを削除する
        ''' </summary>
        ''' <remarks>
        ''' [ObjectDataSource]用
        ''' </remarks>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM toyokeiro")
            ' Unlike the select and count methods, there is no empty check before WHERE, so the
            ' caller must always pass a predicate.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' データの件数を返す
        ''' </summary>
        ''' <returns>件数</returns>
        Public Shared Function CountAll() As Integer

            ' Uses the same not-Deleted condition as GetAll, so the count matches the length of
            ' its list.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' データの件数を返す
        ''' </summary>
        ''' <param name="whereSQL">Where狼y</param>
        ''' <returns>件数</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' With a condition, the text becomes "SELECT COUNT(*) FROM toyokeiro  WHERE ..." with
            ' a harmless double space. Without one, the whole table is counted, deleted rows
            ' included.
            sql.Append("SELECT COUNT(*) FROM toyokeiro ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The scalar returned by DataHandler is narrowed with CInt, so a count beyond the
            ' Integer range would fail here.
            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

#End Region

    End Class

End Namespace
