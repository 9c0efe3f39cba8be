Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel
Imports System.Data

Imports FENDAZA.Common

Namespace Managers

#Region " Drugs_genericManager "

''' <summary>
''' Groups the data-access routines for the drugs_generic table as Shared members, so callers use
''' them without an instance. Every query is assembled as SQL text and run through DataHandler, and
''' the full read paths copy the same sixteen columns into either Business.Drugs_generic objects or
''' a typed Schema.Drugs_genericTable.
''' </summary>
Public NotInheritable Class Drugs_genericManager

    ''' <summary>
    ''' The constructor holds no state; all members are Shared, so an instance is never needed.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' DataObjectMethod marks the method for data-binding designers such as ObjectDataSource; False
    ''' means it is not the default select method for the type.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(drugs_generic_id As Integer) As Business.Drugs_generic
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM drugs_generic WHERE ")
        sql.Append(String.Format("drugs_generic_id = {0}", Utility.ToSqlValue(drugs_generic_id)))
        ' Rows whose data_state equals Deleted are excluded, so a soft-deleted id reads back as
        ' Nothing, just like a missing one.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' Callers must handle Nothing rather than an exception when the id is absent or deleted.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read; the id is expected to identify at most one row.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Business.Drugs_generic()

        ' These column names differ in case from the lowercase names used in the SQL; DataRow
        ' lookup by name falls back to a case-insensitive match, so they resolve. Each value
        ' passes through the Utility converter that matches the property type.
        biz.Drugs_generic_id = Utility.NullToZero(dr("Drugs_generic_id"))
        biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
        biz.Ingredients_name = Utility.NullToString(dr("Ingredients_name"))
        biz.Name = Utility.NullToString(dr("Name"))
        biz.Generic_kbn = Utility.NullToString(dr("Generic_kbn"))
        biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
        biz.Keika_date = Utility.NullToString(dr("Keika_date"))
        biz.Remark = Utility.NullToString(dr("Remark"))
        biz.Start_date = Utility.NullToDate(dr("Start_date"))
        biz.End_date = Utility.NullToDate(dr("End_date"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number first and then cast to Enums.DataState, so any stored
        ' integer is accepted even if no enum member has that value.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Drugs_generic)
        ' This is GetByWhere with the soft-delete filter, so it returns all non-deleted rows in
        ' database order, with no sorting applied.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL is inserted verbatim after WHERE, so it must be a complete, already-quoted
    ''' condition. An empty string skips the WHERE and returns every row, including soft-deleted
    ''' ones, and Nothing fails on the Length call.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Drugs_generic)
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM drugs_generic")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizList As New List(Of Business.Drugs_generic)

        ' Builds one new object per row with the same mapping as GetByPrimaryKey; zero rows give
        ' an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Drugs_generic()

            biz.Drugs_generic_id = Utility.NullToZero(dr("Drugs_generic_id"))
            biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
            biz.Ingredients_name = Utility.NullToString(dr("Ingredients_name"))
            biz.Name = Utility.NullToString(dr("Name"))
            biz.Generic_kbn = Utility.NullToString(dr("Generic_kbn"))
            biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            biz.Keika_date = Utility.NullToString(dr("Keika_date"))
            biz.Remark = Utility.NullToString(dr("Remark"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            bizList.Add(biz)
        Next

        Return bizList
    End Function

    ''' <summary>
    ''' Uses the same filter as GetAll, but returns a typed table for binding instead of a list.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Drugs_genericTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Drugs_genericTable
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM drugs_generic")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' Rows are copied field by field into a fresh typed table rather than returning dt, so the
        ' result carries the Schema column types.
        Dim table As New Schema.Drugs_genericTable()

        For Each dr As DataRow In dt.Rows
            ' NewDrugs_genericRow only creates a detached row with the table's schema; it joins
            ' the table when AddDrugs_genericRow runs, after all fields are set.
            Dim row As Schema.Drugs_genericRow = table.NewDrugs_genericRow()

            row.Drugs_generic_id = Utility.NullToZero(dr("Drugs_generic_id"))
            row.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
            row.Ingredients_name = Utility.NullToString(dr("Ingredients_name"))
            row.Name = Utility.NullToString(dr("Name"))
            row.Generic_kbn = Utility.NullToString(dr("Generic_kbn"))
            row.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            row.Keika_date = Utility.NullToString(dr("Keika_date"))
            row.Remark = Utility.NullToString(dr("Remark"))
            row.Start_date = Utility.NullToDate(dr("Start_date"))
            row.End_date = Utility.NullToDate(dr("End_date"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            table.AddDrugs_genericRow(row)
        Next

        Return table
    End Function

    ''' <summary>
    ''' True marks this as the default insert method for data-binding designers. The parameter type
    ''' is Models.Drugs_generic, while the reads return Business.Drugs_generic.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Drugs_generic)
        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception message is the text of its broken rules.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder

        ' The column list and the VALUES list must stay in the same order, with sixteen entries
        ' each; a new column has to be added to both at the same position.
        sql.Append("INSERT INTO drugs_generic (")
        sql.Append("drugs_generic_id")
        sql.Append(",yakkakizyun_code")
        sql.Append(",ingredients_name")
        sql.Append(",name")
        sql.Append(",generic_kbn")
        sql.Append(",henkou_date")
        sql.Append(",keika_date")
        sql.Append(",remark")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")

        ' The id is written as supplied, so the caller must set it beforehand, for example from
        ' GetNewID; it is not generated here.
        sql.Append(Utility.ToSqlValue(biz.Drugs_generic_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Yakkakizyun_code))
        sql.Append(", " + Utility.ToSqlValue(biz.Ingredients_name))
        sql.Append(", " + Utility.ToSqlValue(biz.Name))
        sql.Append(", " + Utility.ToSqlValue(biz.Generic_kbn))
        sql.Append(", " + Utility.ToSqlValue(biz.Henkou_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Keika_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Remark))
        sql.Append(", " + Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " + Utility.ToSqlValue(biz.End_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Drugs_generic)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder

        ' AppendLine places each assignment on its own line. Every assignment after the first
        ' starts with a comma, so the first one must stay without it.
        sql.Append("UPDATE drugs_generic SET ")
        sql.AppendLine(String.Format("yakkakizyun_code = {0}", Utility.ToSqlValue(biz.Yakkakizyun_code)))
        sql.AppendLine(String.Format(", ingredients_name = {0}", Utility.ToSqlValue(biz.Ingredients_name)))
        sql.AppendLine(String.Format(", name = {0}", Utility.ToSqlValue(biz.Name)))
        sql.AppendLine(String.Format(", generic_kbn = {0}", Utility.ToSqlValue(biz.Generic_kbn)))
        sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
        sql.AppendLine(String.Format(", keika_date = {0}", Utility.ToSqlValue(biz.Keika_date)))
        sql.AppendLine(String.Format(", remark = {0}", Utility.ToSqlValue(biz.Remark)))
        sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column except the id is overwritten, including create_date and create_user_id, so
        ' the object must carry the values originally loaded or they are replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched by id alone, with no data_state condition, so a soft-deleted row is
        ' updated too.
        sql.Append(String.Format(" WHERE drugs_generic_id = {0}", Utility.ToSqlValue(biz.Drugs_generic_id)))

        DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    ''' This removes the row physically, unlike the data_state filter the read methods rely on, so
    ''' the row disappears from every query, including GetByWhere with an empty condition.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(drugs_generic_id As Integer)
        Dim sql As New StringBuilder

        sql.Append("DELETE FROM drugs_generic WHERE ")
        sql.Append(String.Format("drugs_generic_id = {0}", Utility.ToSqlValue(drugs_generic_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sql As New StringBuilder

        sql.Append("DELETE FROM drugs_generic")
        ' Unlike GetByWhere, WHERE is always appended here, so the caller must pass a non-empty
        ' condition; it is used verbatim.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' Counts the same rows GetAll would return.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' An empty whereSQL counts every row, soft-deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sql As New StringBuilder

        sql.Append("SELECT COUNT(*) FROM drugs_generic ")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' COUNT(*) comes back as a single value, which CInt converts to Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, so each call yields a new id
        ' even if no row is ever inserted with it, and values skipped this way are not handed out
        ' again.
        sql.Append("SELECT NEXTVAL('drugs_generic_drugs_generic_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    ''' <summary>
    ''' Returns the entries for one code that are valid on reference_date; overlapping entries yield
    ''' more than one item.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByYakkakizyunCode(code As String, reference_date As DateTime) As List(Of Business.Drugs_generic)
        Dim sql As New StringBuilder

        Dim tmp_reference_date As String = CType(reference_date, DateTime).ToString("yyyyMMdd")

        ' The clause is built without the WHERE keyword because GetByWhere adds it.
        sql.Append(String.Format("yakkakizyun_code = {0}", Utility.ToSqlValue(code)))
        ' Both bounds are inclusive, so a row is returned when reference_date equals its
        ' start_date or its end_date, as well as on any day between.
        sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim returnvalue As List(Of Business.Drugs_generic) = GetByWhere(sql.ToString())

        Return returnvalue
    End Function

    ''' <summary>
    ''' 薬価基準収載品目コードをキーに、薬剤マスタにある全データの中から
    '''    後発医薬品の報告に対象となるかのチェックを行います
    ''' </summary>
    ''' <param name="code">薬価基準収載品目コード</param>
    ''' <returns>判定対象となった場合はTrueが返ります</returns>
    ''' <remarks>レセコンに基づいたチェックを行います</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function CheckGenericKbn(code As String, reference_date As DateTime) As Boolean

        ' The query starts from the drugs table, matching code against drugs.drug_code, and
        ' reaches drugs_generic through the shared yakkakizyun_code.
        Dim sql As New StringBuilder

        Dim tmp_reference_date As String = CType(reference_date, DateTime).ToString("yyyyMMdd")

        sql.Append("SELECT dg.generic_kbn FROM drugs pp ")
        sql.Append(" LEFT JOIN drugs_generic dg ")
        sql.Append("ON pp.yakkakizyun_code = dg.yakkakizyun_code ")
        sql.Append(String.Format(" WHERE pp.drug_code = {0}", Utility.ToSqlValue(code)))
        sql.Append(String.Format(" AND pp.start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND pp.end_date >= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND pp.data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Because the drugs_generic date conditions sit in WHERE, a drugs row with no matching
        ' drugs_generic row has NULL dates and fails these comparisons. It therefore produces no
        ' row, so the LEFT JOIN acts like an inner join here.
        sql.Append(String.Format(" AND dg.start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND dg.end_date >= {0}", Utility.ToSqlValue(reference_date)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizList As New List(Of Business.Drugs_generic)

        ' Only Generic_kbn is copied; the other properties stay at their defaults.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Drugs_generic()
            biz.Generic_kbn = Utility.NullToString(dr("Generic_kbn"))
            bizList.Add(biz)
        Next

        ' The result depends on the first row only, and the query has no ORDER BY, so with several
        ' matches the row chosen follows the database's order. For example, no rows gives False, a
        ' first value of "1" gives False, and "2" or an empty string gives True.
        Dim returnvalue As Boolean = False
        If bizList.Count <> 0 Then
            If bizList(0).Generic_kbn <> "1" Then returnvalue = True
        End If
        Return returnvalue

    End Function

    ''' <summary>
    ''' 薬価基準収載品目コードをキーに、レセプトマスタにある全データの中から
    '''    後発医薬品の報告に対象となるかのチェックを行います
    ''' </summary>
    ''' <param name="code">薬価基準収載品目コード</param>
    ''' <remarks>レセコンに基づいたチェックを行います</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function CheckGenericKbn_str(code As String, reference_date As DateTime) As String

        Dim sql As New StringBuilder

        Dim tmp_reference_date As String = CType(reference_date, DateTime).ToString("yyyyMMdd")

        ' This is the same query as CheckGenericKbn; only the way the first row is turned into a
        ' result differs.
        sql.Append("SELECT dg.generic_kbn FROM drugs pp ")
        sql.Append(" LEFT JOIN drugs_generic dg ")
        sql.Append("ON pp.yakkakizyun_code = dg.yakkakizyun_code ")
        sql.Append(String.Format(" WHERE pp.drug_code = {0}", Utility.ToSqlValue(code)))
        sql.Append(String.Format(" AND pp.start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND pp.end_date >= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND pp.data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" AND dg.start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND dg.end_date >= {0}", Utility.ToSqlValue(reference_date)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizList As New List(Of Business.Drugs_generic)

        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Drugs_generic()
            biz.Generic_kbn = Utility.NullToString(dr("Generic_kbn"))
            bizList.Add(biz)
        Next

        Dim returnvalue As Boolean = False
        ' For example, no rows gives String.Empty, a single space gives "0", and "1" stays "1";
        ' callers can tell the no-match case apart by the empty string.
        If bizList.Count <> 0 Then
            If bizList(0).Generic_kbn = " " Then
                Return "0"
            Else
                Return bizList(0).Generic_kbn
            End If
        Else
            Return String.Empty
        End If

    End Function

End Class

#End Region

End Namespace
