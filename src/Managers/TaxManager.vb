' Reads and writes rows of the tax table by building SQL text and passing it to DataHandler, then
' copying each result row field by field onto either a Tax business object or a typed TaxRow.
' GetAll, GetTable and CountAll hide rows whose data_state is Deleted and hand a fixed condition
' to the ByWhere variants, which place the caller's text verbatim after WHERE. Insert and Update
' validate the object before building any SQL. Insert expects Tax_id to be set already, which
' GetNewID supplies from a database sequence. Delete removes the row physically rather than
' marking it Deleted.
Imports System.Data
Imports System.Data.Common
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Every member is Shared and the class is NotInheritable, so no state carries over between calls;
''' each method builds its statement from scratch.
''' </summary>
Public NotInheritable Class TaxManager

    ''' <summary>
    ''' Returns Nothing both when no row has this tax_id and when the row exists but is marked
    ''' Deleted, so callers cannot tell these apart; only the first row is read, which relies on
    ''' tax_id being unique.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal tax_id As Integer) As Tax

        ' SQL文の作成
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM tax WHERE ")
        sql.Append(String.Format("tax_id = {0}", ToSqlValue(tax_id)))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        ' データの取得
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データがない場合はNothingを返す
        If table.Rows.Count = 0 Then
            Return Nothing
        End If

        ' データの設定
        Dim row As DataRow = table.Rows(0)
        ' Each column is looked up by name and passed through a NullTo helper; enum columns are
        ' then cast with CType, which in VB does not check that the number is a defined member, so
        ' an unknown code is carried through unchanged.
        Dim biz As New Tax
        biz.Tax_id = NullToZero(row("Tax_id"))
        biz.Start_date = NullToDate(row("Start_date"))
        biz.End_date = NullToDate(row("End_date"))
        biz.Tax_kbn = CType(NullToZero(row("Tax_kbn")), TaxKbn)
        biz.Tax_rate = NullToZeroD(row("Tax_rate"))
        biz.Decimals_kbn = CType(NullToZero(row("Decimals_kbn")), DecimalsKbn)
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        biz.Data_state = CType(NullToZero(row("Data_state")), DataState)

        Return biz

    End Function

    ''' <summary>
    ''' whereSQL is spliced in as raw SQL, so it may also carry ORDER BY or other trailing clauses;
    ''' an empty string returns every row including Deleted ones, Nothing throws on .Length, and no
    ''' data_state filter is added here.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Tax)

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tax")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの設定
        Dim bizList As New List(Of Tax)
        ' The list keeps the order the database returned rows in; without an ORDER BY inside
        ' whereSQL that order is not fixed.
        For Each row As DataRow In table.Rows
            Dim biz As New Tax
            biz.Tax_id = NullToZero(row("Tax_id"))
            biz.Start_date = NullToDate(row("Start_date"))
            biz.End_date = NullToDate(row("End_date"))
            biz.Tax_kbn = CType(NullToZero(row("Tax_kbn")), TaxKbn)
            biz.Tax_rate = NullToZeroD(row("Tax_rate"))
            biz.Decimals_kbn = CType(NullToZero(row("Decimals_kbn")), DecimalsKbn)
            biz.Base_id = NullToZero(row("Base_id"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            biz.Data_state = CType(NullToZero(row("Data_state")), DataState)

            bizList.Add(biz)
        Next
        Return bizList

    End Function

    ''' <summary>
    ''' Produces SELECT * FROM tax WHERE data_state &lt;&gt; (the Deleted literal) ORDER BY
    ''' start_date; the ORDER BY works because GetTableByWhere appends the whole string after WHERE.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As TaxTable
        Return GetTableByWhere(String.Format("data_state <> {0} ORDER BY start_date", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Same query path as GetByWhere but fills a typed TaxTable; the two column mappings are
    ''' written separately and must be kept in step when a column changes.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As TaxTable

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tax")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの設定
        Dim dt As New TaxTable
        For Each row As DataRow In table.Rows
            ' NewTaxRow gives a row with the table's schema, but it only becomes part of dt when
            ' AddTaxRow runs below.
            Dim dr As TaxRow = dt.NewTaxRow
            dr.Tax_id = NullToZero(row("Tax_id"))
            dr.Start_date = NullToDate(row("Start_date"))
            dr.End_date = NullToDate(row("End_date"))
            dr.Tax_kbn = CType(NullToZero(row("Tax_kbn")), TaxKbn)
            dr.Tax_rate = NullToZeroD(row("Tax_rate"))
            dr.Decimals_kbn = CType(NullToZero(row("Decimals_kbn")), DecimalsKbn)
            dr.Base_id = NullToZero(row("Base_id"))
            dr.Create_date = NullToDate(row("Create_date"))
            dr.Create_user_id = NullToZero(row("Create_user_id"))
            dr.Update_date = NullToDate(row("Update_date"))
            dr.Update_user_id = NullToZero(row("Update_user_id"))
            dr.Data_state = CType(NullToZero(row("Data_state")), DataState)

            dt.AddTaxRow(dr)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' An invalid object raises InvalidBusinessObjectException carrying the broken-rules text, and
    ''' nothing reaches the database.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Tax)

        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO tax (")
        sql.Append("tax_id")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",tax_kbn")
        sql.Append(",tax_rate")
        sql.Append(",decimals_kbn")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")

        sql.Append(" VALUES (")
        ' tax_id is taken from the object, not generated here, so the caller sets it first, for
        ' example from GetNewID; this value list must stay in the same order as the column list
        ' above.
        sql.Append(ToSqlValue(biz.Tax_id))
        sql.Append(", " & ToSqlValue(biz.Start_date))
        sql.Append(", " & ToSqlValue(biz.End_date))
        sql.Append(", " & ToSqlValue(biz.Tax_kbn))
        sql.Append(", " & ToSqlValue(biz.Tax_rate))
        sql.Append(", " & ToSqlValue(biz.Decimals_kbn))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        ' Audit values are written exactly as they stand on the object; nothing here stamps the
        ' current time or user.
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' データの挿入
        DataHandler.Insert(sql.ToString)
    End Sub

    ''' <summary>
    ''' Every column except tax_id is overwritten, including create_date and create_user_id, so the
    ''' object must carry the original values, for example as loaded by GetByPrimaryKey, or they are
    ''' replaced.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Tax)

        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("UPDATE tax SET ")
        ' AppendLine puts a line break after each assignment, which SQL treats as whitespace; the
        ' leading comma on each later line keeps the SET list valid.
        sql.AppendLine(String.Format("start_date = {0}", ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", tax_kbn = {0}", ToSqlValue(biz.Tax_kbn)))
        sql.AppendLine(String.Format(", tax_rate = {0}", ToSqlValue(biz.Tax_rate)))
        sql.AppendLine(String.Format(", decimals_kbn = {0}", ToSqlValue(biz.Decimals_kbn)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The match is on tax_id alone with no data_state condition, so a row marked Deleted can
        ' still be updated; the number of rows changed is not checked here.
        sql.Append(String.Format(" WHERE tax_id = {0}", ToSqlValue(biz.Tax_id)))

        ' データの更新
        DataHandler.Update(sql.ToString)
    End Sub

    ''' <summary>
    ''' Removes the row physically, whereas the read methods only hide rows whose data_state is
    ''' Deleted.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal tax_id As Integer)

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM tax WHERE ")
        sql.Append(String.Format("tax_id = {0}", ToSqlValue(tax_id)))

        ' データの削除
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' WHERE is always written, so whereSQL has to be a non-empty condition for the statement to be
    ''' complete; matching rows are removed outright with no data_state condition added.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM tax")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' データの削除
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Counts the same rows that GetAll and GetTable return, leaving out Deleted ones.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' An empty whereSQL counts every row, Deleted ones included; the COUNT(*) scalar is converted
    ''' to Integer with CType.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM tax ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

    ''' <summary>
    ''' NEXTVAL advances the PostgreSQL sequence on every call and is not undone by a rollback, so a
    ''' number is used up even when the Insert that follows never runs, leaving gaps in tax_id.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT NEXTVAL('tax_tax_id_seq')")

        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#Region "ユーザー定義メソッド"
    ''' <summary>
    ''' 取得(全件)
    ''' </summary>
    ''' <returns>Taxコレクション</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Tax)
        ' Same filter and ordering as GetTable, returning business objects instead of a typed
        ' table.
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY start_date", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 処理対象日に該当する日付（有効開始日≦処理対象日≦有効日終了）のレコードを返す
    ''' </summary>
    ''' <returns>Taxオブジェクト</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReferenceDate(ByVal reference_date As Date) As Tax

        Dim sql As New StringBuilder

        ' Both bounds are inclusive, so a reference_date equal to start_date or to end_date
        ' matches; a rate running from the first to the last day of a month is found for either of
        ' those days.
        sql.Append(String.Format("start_date <= {0}", ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND end_date >= {0}", ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

        ' Overlapping periods can match together; no ORDER BY is added, so which row comes first
        ' depends on the database, and Nothing is returned when no period covers the date.
        Dim bizList As List(Of Tax) = GetByWhere(sql.ToString)

        If bizList Is Nothing OrElse bizList.Count = 0 Then
            Return Nothing
        Else
            Return bizList(0)
        End If

    End Function

#End Region

End Class
End Namespace
