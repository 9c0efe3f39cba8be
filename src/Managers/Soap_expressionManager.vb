Option Explicit On

Imports System
Imports System.Data
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Data access for the soap_expression table. Every method builds SQL text with StringBuilder,
''' formats values through Utility.ToSqlValue and passes the string to DataHandler. GetByPrimaryKey,
''' GetAll, GetTable, CountAll and GetNewSEQ skip rows whose data_state equals
''' Enums.DataState.Deleted, while Delete and DeleteByWhere remove rows physically.
''' </summary>
Public NotInheritable Class Soap_expressionManager
#Region "Select"
    ''' <summary>
    ''' 戻り値のＤＴＯを取得します。
    ''' </summary>
    ''' <param name="expression_id">ID</param>
    ''' <returns>Soap_expression</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal expression_id As Int32) As Soap_expression

        ' SQLの生成
        Dim sb As New StringBuilder
        ' The primary-key lookup also excludes Deleted rows, so an id that exists only in the
        ' Deleted state yields Nothing rather than a DTO.
        sb.Append("SELECT * FROM soap_expression WHERE ")
        sb.Append(String.Format("expression_id = {0}", Utility.ToSqlValue(expression_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        ' 値が取得できない時はNothingを返す
        If (dt.Rows.Count = 0) Then
            Return Nothing
        End If
        ' Only the first row is read; any further rows with the same expression_id are ignored.
        Dim dr As DataRow = dt.Rows(0)

        ' Each column is copied by name through a Utility Null* helper matching the property type:
        ' NullToString for expression, NullToDate for the two dates and NullToZero for the rest.
        ' GetByWhere and GetTableByWhere use the same mapping, so a column added to the table must
        ' be added in all three places.
        Dim ret As New Soap_expression

        ' プロパティへの設定
        ret.Expression_id = Utility.NullToZero(dr("Expression_id"))
        ret.Soap_kbn = Utility.NullToZero(dr("Soap_kbn"))
        ret.Expression = Utility.NullToString(dr("Expression"))
        ret.Seq = Utility.NullToZero(dr("Seq"))
        ret.Base_id = Utility.NullToZero(dr("Base_id"))
        ret.Create_date = Utility.NullToDate(dr("Create_date"))
        ret.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        ret.Update_date = Utility.NullToDate(dr("Update_date"))
        ret.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ret.Data_state = Utility.NullToZero(dr("Data_state"))

        Return ret
    End Function

    ''' <summary>
    ''' 戻り値のＤＴＯのリストを取得します。
    ''' </summary>
    ''' <returns>Soap_expressionの配列</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Soap_expression)
        ' GetAll is GetByWhere with the Deleted filter as its only condition; no ORDER BY is
        ' given, so row order is whatever the database returns.
        Return Soap_expressionManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 戻り値のＤＴＯのリストを取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>Soap_expression</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Soap_expression)

        ' SQLの生成
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM soap_expression")
        ' An empty whereSQL skips the WHERE keyword and returns every row, including Deleted ones;
        ' a Nothing argument fails at .Length before any SQL runs. whereSQL is appended verbatim,
        ' so it may also carry trailing clauses such as ORDER BY, which GetBySoapExpression relies
        ' on.
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim ret As New List(Of Soap_expression)

        ' Each DataRow becomes a new DTO, added in result order; an empty result gives an empty
        ' list, not Nothing.
        For Each dr As DataRow In dt.Rows
            Dim obj As New Soap_expression
            ' プロパティへの設定
            obj.Expression_id = Utility.NullToZero(dr("Expression_id"))
            obj.Soap_kbn = Utility.NullToZero(dr("Soap_kbn"))
            obj.Expression = Utility.NullToString(dr("Expression"))
            obj.Seq = Utility.NullToZero(dr("Seq"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr("Data_state"))

            ret.Add(obj)
        Next

        Return ret
    End Function
#End Region

#Region "Table"
    ''' <summary>
    ''' 戻り値のＤＴＯのテーブルを取得します。
    ''' </summary>
    ''' <returns>Soap_expressionTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Soap_expressionTable
        ' Same filter as GetAll, but the rows are collected into the typed Soap_expressionTable
        ' instead of a list.
        Return Soap_expressionManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 戻り値のＤＴＯのテーブルを取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>Soap_expressionTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Soap_expressionTable

        ' SQLの生成
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM soap_expression")
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim ret As New Soap_expressionTable
        For Each dr As DataRow In dt.Rows
            ' Each row is created from the target table so it carries that table's schema, then
            ' filled and attached with AddSoap_expressionRow; a row that is filled but never added
            ' would not appear in the result.
            Dim obj As Soap_expressionRow = ret.NewSoap_expressionRow
            ' プロパティへの設定
            obj.Expression_id = Utility.NullToZero(dr("Expression_id"))
            obj.Soap_kbn = Utility.NullToZero(dr("Soap_kbn"))
            obj.Expression = Utility.NullToString(dr("Expression"))
            obj.Seq = Utility.NullToZero(dr("Seq"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr("Data_state"))

            ret.AddSoap_expressionRow(obj)
        Next

        Return ret
    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Soap_expression オブジェクトを挿入します。
    ''' </summary>
    ''' <param name="biz">登録するDtoクラスのインスタンス</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Soap_expression)
        ' Validation runs before any SQL is built; an invalid object raises
        ' InvalidBusinessObjectException with the broken-rule text and nothing is written.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sb As New StringBuilder

        ' SQLの生成
        sb.Append("INSERT INTO soap_expression (")
        ' expression_id is written from the object rather than generated here, so the caller must
        ' set Expression_id first, for example from GetNewID; seq can likewise come from
        ' GetNewSEQ.
        sb.Append("expression_id")
        sb.Append(",soap_kbn")
        sb.Append(",expression")
        sb.Append(",seq")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        sb.Append(Utility.ToSqlValue(biz.Expression_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Soap_kbn))
        sb.Append(", " & Utility.ToSqlValue(biz.Expression))
        sb.Append(", " & Utility.ToSqlValue(biz.Seq))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        ' SQLの実行
        DataHandler.Insert(sb.ToString)
    End Sub
#End Region

#Region "Update"
    ''' <summary>
    ''' Soap_expression オブジェクトを更新します。
    ''' </summary>
    ''' <param name="biz">更新するDtoクラスのインスタンス</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Soap_expression)
        ' Same validation gate as Insert: nothing is sent to the database when the object is
        ' invalid.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sb As New StringBuilder

        ' SQLの生成
        sb.Append("UPDATE soap_expression SET ")
        ' Every non-key column is overwritten, including create_date and create_user_id, so the
        ' object must carry the original creation values, for example by being loaded with
        ' GetByPrimaryKey first. AppendLine only adds line breaks between the SET items, which SQL
        ' treats as whitespace.
        sb.AppendLine(String.Format("soap_kbn = {0}", Utility.ToSqlValue(biz.Soap_kbn)))
        sb.AppendLine(String.Format(", expression = {0}", Utility.ToSqlValue(biz.Expression)))
        sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched only by expression_id; if no row has that id, the statement changes
        ' nothing and no error is raised here.
        sb.Append(String.Format(" WHERE expression_id = {0}", Utility.ToSqlValue(biz.Expression_id)))

        ' SQLの実行
        DataHandler.Update(sb.ToString)
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Soap_expression を削除します。
    ''' </summary>
    ''' <param name="expression_id">ID</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal expression_id As Int32)

        ' SQLの生成
        Dim sb As New StringBuilder
        ' Physical delete: the row is removed whatever its data_state, unlike the Deleted-state
        ' filter the read methods apply.
        sb.Append("DELETE FROM soap_expression WHERE ")
        sb.Append(String.Format("expression_id = {0}", Utility.ToSqlValue(expression_id)))

        ' SQLの実行
        DataHandler.Delete(sb.ToString)
    End Sub

    ''' <summary>
    ''' Soap_expression を削除します。
    ''' </summary>
    ''' <param name="whereSQL">削除条件(WHERE句に続く条件式)</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        ' SQLの生成
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM soap_expression")
        ' Unlike GetByWhere, an empty whereSQL is not special-cased, so " WHERE " is still
        ' appended with no condition after it.
        sb.Append(String.Format(" WHERE {0}", whereSQL))


        ' SQLの実行
        DataHandler.Delete(sb.ToString)
    End Sub

#End Region

#Region "CountAll"
    ''' <summary>
    ''' 全件数を取得します。
    ''' </summary>
    ''' <returns>全件数(Int32)</returns>
    Public Shared Function CountAll() As Int32
        ' Counts only rows whose data_state is not Deleted.
        Return Soap_expressionManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

#End Region


#Region "CountByWhere"
    ''' <summary>
    ''' 条件に該当する件数を取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>件数(Int32)</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

        ' SQLの生成
        Dim sb As New StringBuilder
        ' The count is obtained by loading every matching row into a DataTable and reading
        ' Rows.Count, so all columns of all matching rows are transferred. The same empty-string
        ' rule as GetByWhere applies.
        sb.Append("SELECT * FROM soap_expression ")
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        Return dt.Rows.Count
    End Function
#End Region

#Region "SequenceNumber"
    ''' <summary>
    ''' 連番を取得します。
    ''' </summary>
    Public Shared Function GetNewID() As Int32
        Dim sb As New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function; each call advances the sequence, so a value
        ' fetched and never inserted leaves a gap in expression_id.
        sb.Append("SELECT NEXTVAL('soap_expression_expression_id_seq')")
        Return DataHandler.GetScalar(sb.ToString)
    End Function

    ''' <summary>
    ''' 連番を取得する.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
        Dim sb As New StringBuilder
        Dim newSEQ As Integer

        ' The next seq is one past the largest seq among rows not in the Deleted state, taken
        ' across the whole table rather than per soap_kbn. For example, live seq values 2, 5 and 9
        ' give 10.
        sb.Append("SELECT MAX(seq) FROM soap_expression")
        sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

        ' When no rows qualify, MAX yields SQL NULL, which is passed through NullToZero before 1
        ' is added.
        newSEQ = Utility.NullToZero(DataHandler.GetScalar(sb.ToString))

        '新しいシーケンス番号を返す.
        Return (newSEQ + 1)
    End Function
#End Region


#Region "対象区分検索"

    ''' <summary>
    ''' 戻り値のＤＴＯのリストを取得します。
    ''' </summary>
    ''' <returns>Soap_expressionの配列</returns>
    Public Shared Function GetBySoapExpression(ByVal soap_kbn As Enums.SoapExpression) As List(Of Soap_expression)
        ' The ORDER BY travels inside the where string because GetByWhere appends it verbatim
        ' after WHERE, producing "SELECT * FROM soap_expression WHERE soap_kbn = <value> ORDER BY
        ' seq". No data_state condition is added here.
        Return Soap_expressionManager.GetByWhere(String.Format("soap_kbn = {0} ORDER BY seq", Utility.ToSqlValue(soap_kbn)))
    End Function

#End Region

End Class
End Namespace
