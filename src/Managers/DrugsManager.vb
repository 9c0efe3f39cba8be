' Reads and writes rows of the drugs table by building SQL text and handing it to DataHandler,
' then turning each result row into a Business.Drugs object, a typed DrugsRow or a count. A row is
' addressed by the pair drug_code and start_date, so one drug code can hold several rows with
' different start dates. The key lookup, the all-rows helpers and the validity lookups skip rows
' whose data_state equals Enums.DataState.Deleted, while the free-condition methods return
' whatever the caller's clause matches. Insert and the two full updates take a Models.Drugs and
' check IsValid before any SQL is built. GetAll, GetByValidCode and GetByValidCodeMs pass their
' clauses to GetByWhere, and GetTable and CountAll do the same with GetTableByWhere and
' CountByWhere.
Imports System.Text
Imports System.ComponentModel


Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Models
Imports FENDAZA.Business

Namespace Managers

    ''' <summary>
    ''' DrugsテーブルのObjectManager層
    ''' </summary>
    Public NotInheritable Class DrugsManager


        ''' <summary>
        ''' Primary Key をもとにBOを取得する
        ''' </summary>
        ''' <param name="drug_code"></param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal drug_code As String, ByVal start_date As DateTime) As Business.Drugs
            ' 条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' The lookup needs an exact match on both key columns, drug_code and start_date. A row
            ' marked deleted is treated as absent, so a deleted key returns Nothing just as a
            ' missing one does.
            sql.Append("SELECT * FROM drugs WHERE ")
            ' Each argument is turned into SQL text by Utility.ToSqlValue. Update and Delete
            ' format their key values with the same helper, so a lookup and a later write on the
            ' same key compare the same literal text.
            sql.Append(String.Format("drug_code = {0}", Utility.ToSqlValue(drug_code)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            ' This deleted-row condition is what separates this method from Delete, which matches
            ' the key whatever its data_state.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' テーブルを取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty table means no live row exists for that key. Only the first row is ever
            ' read; the class treats drug_code plus start_date as the identity of a row in every
            ' write.
            If dt.Rows.Count = 0 Then
                ' Callers must test for Nothing before using the result, because an absent key
                ' produces no exception.
                Return Nothing
            Else
                ' The block copies all 44 columns into a new Business.Drugs. Each column goes
                ' through the Utility converter used for that property (string, zero, zero-D, date
                ' or bool variant). Columns are looked up by name, so a column that is renamed or
                ' dropped in the table makes the DataRow indexer throw ArgumentException here.
                Dim row As DataRow = dt.Rows(0)
                Dim biz As New Business.Drugs
                biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
                biz.Master_kind = Utility.NullToString(row("Master_kind"))
                biz.Drug_code = Utility.NullToString(row("Drug_code"))
                biz.Drug_name_keta = Utility.NullToZero(row("Drug_name_keta"))
                biz.Drug_name = Utility.NullToString(row("Drug_name"))
                biz.Drug_kananame_keta = Utility.NullToZero(row("Drug_kananame_keta"))
                biz.Drug_kananame = Utility.NullToString(row("Drug_kananame"))
                biz.Kikaku_code = Utility.NullToZero(row("Kikaku_code"))
                biz.Kikaku_name_keta = Utility.NullToString(row("Kikaku_name_keta"))
                biz.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
                biz.Amount_kind = Utility.NullToString(row("Amount_kind"))
                biz.Amount = Utility.NullToZeroD(row("Amount"))
                biz.Yobi1 = Utility.NullToZero(row("Yobi1"))
                biz.Mayakudokuyaku = Utility.NullToString(row("Mayakudokuyaku"))
                biz.Shinkeihakai = Utility.NullToString(row("Shinkeihakai"))
                biz.Seibutugaku = Utility.NullToString(row("Seibutugaku"))
                biz.Kouhatu = Utility.NullToString(row("Kouhatu"))
                biz.Yobi2 = Utility.NullToString(row("Yobi2"))
                biz.Dental_drugs = Utility.NullToString(row("Dental_drugs"))
                biz.Contrast_medium = Utility.NullToString(row("Contrast_medium"))
                biz.Injection_capacity = Utility.NullToZero(row("Injection_capacity"))
                biz.Syusai_discrimination = Utility.NullToString(row("Syusai_discrimination"))
                biz.Syohin_name = Utility.NullToZero(row("Syohin_name"))
                biz.Old_amount_kind = Utility.NullToString(row("Old_amount_kind"))
                biz.Old_amount = Utility.NullToZeroD(row("Old_amount"))
                biz.Kanjihenkou_kbn = Utility.NullToString(row("Kanjihenkou_kbn"))
                biz.Kanahenkou_kbn = Utility.NullToString(row("Kanahenkou_kbn"))
                biz.Zaikei = Utility.NullToString(row("Zaikei"))
                biz.Yobi3 = Utility.NullToString(row("Yobi3"))
                ' Henkou_date, Haishi_date and Keika_date are read as strings, while Start_date,
                ' End_date, Create_date and Update_date go through the date converter.
                ' GetByValidCode compares haishi_date against eight-digit yyyyMMdd text.
                biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
                biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
                biz.Yakkakizyun_code = Utility.NullToString(row("Yakkakizyun_code"))
                biz.Order_no = Utility.NullToZero(row("Order_no"))
                biz.Keika_date = Utility.NullToString(row("Keika_date"))
                biz.Base_name = Utility.NullToString(row("Base_name"))
                biz.User_flg = Utility.NullToZero(row("User_flg"))
                ' Start_date is half of the key. The value read back here must be passed to
                ' Update, Delete or GetByPrimaryKey to reach the same row again.
                biz.Start_date = Utility.NullToDate(row("Start_date"))
                biz.End_date = Utility.NullToDate(row("End_date"))
                biz.Hidden_flag = Utility.NullToBool(row("Hidden_flag"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                ' Data_state is copied as read. Callers of the unfiltered Where methods can use it
                ' to tell deleted rows from live ones.
                biz.Data_state = Utility.NullToZero(row("Data_state"))
                Return biz
            End If
        End Function


        ''' <summary>
        ''' 条件によりListオブジェクトを取得する
        ''' </summary>
        ''' <param name="whereSQL">条件句</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Drugs)
            ' Where条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' The statement selects every column so that the by-name reads below find all 44
            ' names. The caller's clause is appended verbatim and nothing follows it, so the
            ' clause may end in ORDER BY, as GetAll and GetByValidCodeMs rely on.
            sql.Append("SELECT * FROM drugs")
            ' An empty whereSQL reads every row, including logically deleted ones. whereSQL must
            ' not be Nothing, because reading Length on a null reference throws
            ' NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' テーブルを取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' When nothing matches, the method returns an empty list rather than Nothing, so
            ' callers test Count instead of checking for null.
            Dim list As New List(Of Business.Drugs)
            ' Rows are mapped in the order the DataTable holds them, which is the database's
            ' result order. Only an ORDER BY in the clause fixes that order.
            For Each row As DataRow In dt.Rows
                Dim biz As New Business.Drugs
                ' The same 44 assignments appear in all five mapping blocks of this class. A
                ' column added to the table must be added to each block to appear in every read
                ' path.
                biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
                biz.Master_kind = Utility.NullToString(row("Master_kind"))
                biz.Drug_code = Utility.NullToString(row("Drug_code"))
                biz.Drug_name_keta = Utility.NullToZero(row("Drug_name_keta"))
                biz.Drug_name = Utility.NullToString(row("Drug_name"))
                biz.Drug_kananame_keta = Utility.NullToZero(row("Drug_kananame_keta"))
                biz.Drug_kananame = Utility.NullToString(row("Drug_kananame"))
                biz.Kikaku_code = Utility.NullToZero(row("Kikaku_code"))
                biz.Kikaku_name_keta = Utility.NullToString(row("Kikaku_name_keta"))
                biz.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
                biz.Amount_kind = Utility.NullToString(row("Amount_kind"))
                biz.Amount = Utility.NullToZeroD(row("Amount"))
                biz.Yobi1 = Utility.NullToZero(row("Yobi1"))
                biz.Mayakudokuyaku = Utility.NullToString(row("Mayakudokuyaku"))
                biz.Shinkeihakai = Utility.NullToString(row("Shinkeihakai"))
                biz.Seibutugaku = Utility.NullToString(row("Seibutugaku"))
                biz.Kouhatu = Utility.NullToString(row("Kouhatu"))
                biz.Yobi2 = Utility.NullToString(row("Yobi2"))
                biz.Dental_drugs = Utility.NullToString(row("Dental_drugs"))
                biz.Contrast_medium = Utility.NullToString(row("Contrast_medium"))
                biz.Injection_capacity = Utility.NullToZero(row("Injection_capacity"))
                biz.Syusai_discrimination = Utility.NullToString(row("Syusai_discrimination"))
                biz.Syohin_name = Utility.NullToZero(row("Syohin_name"))
                biz.Old_amount_kind = Utility.NullToString(row("Old_amount_kind"))
                biz.Old_amount = Utility.NullToZeroD(row("Old_amount"))
                biz.Kanjihenkou_kbn = Utility.NullToString(row("Kanjihenkou_kbn"))
                biz.Kanahenkou_kbn = Utility.NullToString(row("Kanahenkou_kbn"))
                biz.Zaikei = Utility.NullToString(row("Zaikei"))
                biz.Yobi3 = Utility.NullToString(row("Yobi3"))
                biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
                biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
                biz.Yakkakizyun_code = Utility.NullToString(row("Yakkakizyun_code"))
                biz.Order_no = Utility.NullToZero(row("Order_no"))
                biz.Keika_date = Utility.NullToString(row("Keika_date"))
                biz.Base_name = Utility.NullToString(row("Base_name"))
                biz.User_flg = Utility.NullToZero(row("User_flg"))
                biz.Start_date = Utility.NullToDate(row("Start_date"))
                biz.End_date = Utility.NullToDate(row("End_date"))
                biz.Hidden_flag = Utility.NullToBool(row("Hidden_flag"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))
                ' Each row becomes its own new object, so changing one list entry never affects
                ' another.
                list.Add(biz)
            Next
            Return list
        End Function

        ''' <summary>
        ''' 全件取得（論理削除を除く）
        ''' </summary>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As DrugsTable
            ' This is the same deleted-row filter as GetByPrimaryKey, passed as a clause so that
            ' GetTableByWhere builds the table.
            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return GetTableByWhere(whereSQL)
        End Function
        ''' <summary>
        ''' 条件によりテーブルを取得する
        ''' </summary>
        ''' <param name="whereSQL">条件句</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As DrugsTable
            ' Where条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' The statement shape and the empty-clause rule match GetByWhere, and so does the
            ' requirement that whereSQL is not Nothing. The result is a typed DrugsTable instead
            ' of a list.
            sql.Append("SELECT * FROM drugs")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' テーブルを取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' A new DrugsTable is made on every call. Values are copied field by field into new
            ' rows, so the returned table shares no row objects with dt.
            Dim tbl As New DrugsTable
            For Each row As DataRow In dt.Rows
                ' NewDrugsRow creates a row that carries the table's schema but does not belong to
                ' it yet. It joins the table only when AddDrugsRow runs after all fields are set.
                Dim r As DrugsRow = tbl.NewDrugsRow
                r.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
                r.Master_kind = Utility.NullToString(row("Master_kind"))
                r.Drug_code = Utility.NullToString(row("Drug_code"))
                r.Drug_name_keta = Utility.NullToZero(row("Drug_name_keta"))
                r.Drug_name = Utility.NullToString(row("Drug_name"))
                r.Drug_kananame_keta = Utility.NullToZero(row("Drug_kananame_keta"))
                r.Drug_kananame = Utility.NullToString(row("Drug_kananame"))
                r.Kikaku_code = Utility.NullToZero(row("Kikaku_code"))
                r.Kikaku_name_keta = Utility.NullToString(row("Kikaku_name_keta"))
                r.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
                r.Amount_kind = Utility.NullToString(row("Amount_kind"))
                r.Amount = Utility.NullToZeroD(row("Amount"))
                r.Yobi1 = Utility.NullToZero(row("Yobi1"))
                r.Mayakudokuyaku = Utility.NullToString(row("Mayakudokuyaku"))
                r.Shinkeihakai = Utility.NullToString(row("Shinkeihakai"))
                r.Seibutugaku = Utility.NullToString(row("Seibutugaku"))
                r.Kouhatu = Utility.NullToString(row("Kouhatu"))
                r.Yobi2 = Utility.NullToString(row("Yobi2"))
                r.Dental_drugs = Utility.NullToString(row("Dental_drugs"))
                r.Contrast_medium = Utility.NullToString(row("Contrast_medium"))
                r.Injection_capacity = Utility.NullToZero(row("Injection_capacity"))
                r.Syusai_discrimination = Utility.NullToString(row("Syusai_discrimination"))
                r.Syohin_name = Utility.NullToZero(row("Syohin_name"))
                r.Old_amount_kind = Utility.NullToString(row("Old_amount_kind"))
                r.Old_amount = Utility.NullToZeroD(row("Old_amount"))
                r.Kanjihenkou_kbn = Utility.NullToString(row("Kanjihenkou_kbn"))
                r.Kanahenkou_kbn = Utility.NullToString(row("Kanahenkou_kbn"))
                r.Zaikei = Utility.NullToString(row("Zaikei"))
                r.Yobi3 = Utility.NullToString(row("Yobi3"))
                r.Henkou_date = Utility.NullToString(row("Henkou_date"))
                r.Haishi_date = Utility.NullToString(row("Haishi_date"))
                r.Yakkakizyun_code = Utility.NullToString(row("Yakkakizyun_code"))
                r.Order_no = Utility.NullToZero(row("Order_no"))
                r.Keika_date = Utility.NullToString(row("Keika_date"))
                r.Base_name = Utility.NullToString(row("Base_name"))
                r.User_flg = Utility.NullToZero(row("User_flg"))
                r.Start_date = Utility.NullToDate(row("Start_date"))
                r.End_date = Utility.NullToDate(row("End_date"))
                r.Hidden_flag = Utility.NullToBool(row("Hidden_flag"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = Utility.NullToZero(row("Data_state"))
                ' A row that is filled but never added would be left out of the returned table.
                tbl.AddDrugsRow(r)
            Next
            Return tbl
        End Function

        ''' <summary>
        ''' オブジェクトの登録
        ''' </summary>
        ''' <param name="biz"></param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Drugs)
            ' Validation runs first. If IsValid is False, no SQL is sent and an
            ' InvalidBusinessObjectException carries BrokenRulesList as text, so the caller sees
            ' which rules failed.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder
            ' The column list and the VALUES list are two parallel sequences of 44 entries. An
            ' entry added, removed or moved in one must be mirrored at the same position in the
            ' other, or values land in the wrong columns or the counts stop matching.
            sql.Append("INSERT INTO drugs (")

            ' Only the first entry lacks a leading comma; every later entry starts with one, so
            ' the list never needs trimming.
            sql.Append("henkou_kbn")
            sql.Append(",master_kind")
            sql.Append(",drug_code")
            sql.Append(",drug_name_keta")
            sql.Append(",drug_name")
            sql.Append(",drug_kananame_keta")
            sql.Append(",drug_kananame")
            sql.Append(",kikaku_code")
            sql.Append(",kikaku_name_keta")
            sql.Append(",kikaku_name")
            sql.Append(",amount_kind")
            sql.Append(",amount")
            sql.Append(",yobi1")
            sql.Append(",mayakudokuyaku")
            sql.Append(",shinkeihakai")
            sql.Append(",seibutugaku")
            sql.Append(",kouhatu")
            sql.Append(",yobi2")
            sql.Append(",dental_drugs")
            sql.Append(",contrast_medium")
            sql.Append(",injection_capacity")
            sql.Append(",syusai_discrimination")
            sql.Append(",syohin_name")
            sql.Append(",old_amount_kind")
            sql.Append(",old_amount")
            sql.Append(",kanjihenkou_kbn")
            sql.Append(",kanahenkou_kbn")
            sql.Append(",zaikei")
            sql.Append(",yobi3")
            sql.Append(",henkou_date")
            sql.Append(",haishi_date")
            sql.Append(",yakkakizyun_code")
            sql.Append(",order_no")
            sql.Append(",keika_date")
            sql.Append(",base_name")
            sql.Append(",user_flg")
            ' start_date is taken from the object. Together with drug_code it fixes the key that
            ' Update, Delete and GetByPrimaryKey later use.
            sql.Append(",start_date")
            sql.Append(",end_date")
            sql.Append(",hidden_flag")
            ' The create and update stamps and data_state are written exactly as the object holds
            ' them. This method fills in none of them itself.
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The values follow the column order above one for one. Each is rendered by
            ' Utility.ToSqlValue and prefixed with a comma and space after the first.
            sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_kind))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_name_keta))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_kananame_keta))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_kananame))
            sql.Append(", " & Utility.ToSqlValue(biz.Kikaku_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Kikaku_name_keta))
            sql.Append(", " & Utility.ToSqlValue(biz.Kikaku_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount_kind))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount))
            sql.Append(", " & Utility.ToSqlValue(biz.Yobi1))
            sql.Append(", " & Utility.ToSqlValue(biz.Mayakudokuyaku))
            sql.Append(", " & Utility.ToSqlValue(biz.Shinkeihakai))
            sql.Append(", " & Utility.ToSqlValue(biz.Seibutugaku))
            sql.Append(", " & Utility.ToSqlValue(biz.Kouhatu))
            sql.Append(", " & Utility.ToSqlValue(biz.Yobi2))
            sql.Append(", " & Utility.ToSqlValue(biz.Dental_drugs))
            sql.Append(", " & Utility.ToSqlValue(biz.Contrast_medium))
            sql.Append(", " & Utility.ToSqlValue(biz.Injection_capacity))
            sql.Append(", " & Utility.ToSqlValue(biz.Syusai_discrimination))
            sql.Append(", " & Utility.ToSqlValue(biz.Syohin_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Old_amount_kind))
            sql.Append(", " & Utility.ToSqlValue(biz.Old_amount))
            sql.Append(", " & Utility.ToSqlValue(biz.Kanjihenkou_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Kanahenkou_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Zaikei))
            sql.Append(", " & Utility.ToSqlValue(biz.Yobi3))
            sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Yakkakizyun_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Order_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Keika_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_name))
            sql.Append(", " & Utility.ToSqlValue(biz.User_flg))
            sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
            sql.Append(", " & Utility.ToSqlValue(biz.End_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Hidden_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            ' DataHandler.Insert receives the finished statement. Any exception it throws, for
            ' example on a duplicate key, propagates to the caller, since nothing here catches it.
            DataHandler.Insert(sql.ToString)
        End Sub


        ''' <summary>
        ''' BOを更新する
        ''' </summary>
        ''' <param name="biz"></param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Drugs)
            ' The same IsValid gate as Insert applies: a failing object raises
            ' InvalidBusinessObjectException before any SQL is built.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder
            ' The SET list covers every column except drug_code and start_date, which identify the
            ' row in the WHERE clause instead. This method therefore cannot move a row to a new
            ' key; Update_User can.
            sql.Append("UPDATE drugs SET ")
            ' AppendLine puts each assignment on its own line, which SQL treats as plain
            ' whitespace. The leading comma on every later line keeps the list well formed.
            sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
            sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
            sql.AppendLine(String.Format(", drug_name_keta = {0}", Utility.ToSqlValue(biz.Drug_name_keta)))
            sql.AppendLine(String.Format(", drug_name = {0}", Utility.ToSqlValue(biz.Drug_name)))
            sql.AppendLine(String.Format(", drug_kananame_keta = {0}", Utility.ToSqlValue(biz.Drug_kananame_keta)))
            sql.AppendLine(String.Format(", drug_kananame = {0}", Utility.ToSqlValue(biz.Drug_kananame)))
            sql.AppendLine(String.Format(", kikaku_code = {0}", Utility.ToSqlValue(biz.Kikaku_code)))
            sql.AppendLine(String.Format(", kikaku_name_keta = {0}", Utility.ToSqlValue(biz.Kikaku_name_keta)))
            sql.AppendLine(String.Format(", kikaku_name = {0}", Utility.ToSqlValue(biz.Kikaku_name)))
            sql.AppendLine(String.Format(", amount_kind = {0}", Utility.ToSqlValue(biz.Amount_kind)))
            sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
            sql.AppendLine(String.Format(", yobi1 = {0}", Utility.ToSqlValue(biz.Yobi1)))
            sql.AppendLine(String.Format(", mayakudokuyaku = {0}", Utility.ToSqlValue(biz.Mayakudokuyaku)))
            sql.AppendLine(String.Format(", shinkeihakai = {0}", Utility.ToSqlValue(biz.Shinkeihakai)))
            sql.AppendLine(String.Format(", seibutugaku = {0}", Utility.ToSqlValue(biz.Seibutugaku)))
            sql.AppendLine(String.Format(", kouhatu = {0}", Utility.ToSqlValue(biz.Kouhatu)))
            sql.AppendLine(String.Format(", yobi2 = {0}", Utility.ToSqlValue(biz.Yobi2)))
            sql.AppendLine(String.Format(", dental_drugs = {0}", Utility.ToSqlValue(biz.Dental_drugs)))
            sql.AppendLine(String.Format(", contrast_medium = {0}", Utility.ToSqlValue(biz.Contrast_medium)))
            sql.AppendLine(String.Format(", injection_capacity = {0}", Utility.ToSqlValue(biz.Injection_capacity)))
            sql.AppendLine(String.Format(", syusai_discrimination = {0}", Utility.ToSqlValue(biz.Syusai_discrimination)))
            sql.AppendLine(String.Format(", syohin_name = {0}", Utility.ToSqlValue(biz.Syohin_name)))
            sql.AppendLine(String.Format(", old_amount_kind = {0}", Utility.ToSqlValue(biz.Old_amount_kind)))
            sql.AppendLine(String.Format(", old_amount = {0}", Utility.ToSqlValue(biz.Old_amount)))
            sql.AppendLine(String.Format(", kanjihenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanjihenkou_kbn)))
            sql.AppendLine(String.Format(", kanahenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanahenkou_kbn)))
            sql.AppendLine(String.Format(", zaikei = {0}", Utility.ToSqlValue(biz.Zaikei)))
            sql.AppendLine(String.Format(", yobi3 = {0}", Utility.ToSqlValue(biz.Yobi3)))
            sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
            sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
            sql.AppendLine(String.Format(", yakkakizyun_code = {0}", Utility.ToSqlValue(biz.Yakkakizyun_code)))
            sql.AppendLine(String.Format(", order_no = {0}", Utility.ToSqlValue(biz.Order_no)))
            sql.AppendLine(String.Format(", keika_date = {0}", Utility.ToSqlValue(biz.Keika_date)))
            sql.AppendLine(String.Format(", base_name = {0}", Utility.ToSqlValue(biz.Base_name)))
            sql.AppendLine(String.Format(", user_flg = {0}", Utility.ToSqlValue(biz.User_flg)))
            sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
            ' create_date and create_user_id are overwritten with whatever the object holds. The
            ' object should come from a read if the stored creation values are to survive.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is found by the object's own drug_code and start_date. There is no
            ' data_state condition, so a logically deleted row with that key is updated too, and a
            ' key with no row leaves the statement matching nothing.
            sql.Append(String.Format(" WHERE drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            DataHandler.Update(sql.ToString)
        End Sub

        ''' <summary>
        ''' Primary Key をもとにオブジェクトを削除する
        ''' </summary>
        ''' <param name="drug_code">drug_code</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal drug_code As String, ByVal start_date As DateTime)
            ' This removes the row itself rather than setting data_state. With no data_state
            ' filter, it also removes a row that is already marked deleted.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM drugs WHERE ")
            sql.Append(String.Format("drug_code = {0}", Utility.ToSqlValue(drug_code)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            DataHandler.Delete(sql.ToString)
        End Sub
        ''' <summary>
        ''' 条件によりオブジェクトを削除する
        ''' </summary>
        ''' <param name="whereSQL">条件句</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' Unlike the select and count helpers, this method always appends WHERE. An empty
            ' whereSQL leaves WHERE with no condition, so callers must supply a real one. The text
            ' is used verbatim, so a condition true for every row empties the table.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM drugs")
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString)
        End Sub

        ''' <summary>
        ''' 全件数を取得する（論理削除レコードは除く）
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Function CountAll() As Integer
            ' Only rows not marked deleted are counted, using the same filter text as GetTable and
            ' GetAll.
            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function

        ''' <summary>
        ''' 条件により件数を取得する
        ''' </summary>
        ''' <param name="whereSQL">条件句</param>
        ''' <remarks></remarks>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' The trailing space after the table name plus the leading space of " WHERE " gives
            ' two spaces, which SQL ignores. An empty whereSQL counts every row, deleted ones
            ' included, and whereSQL must not be Nothing.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM drugs ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' CInt accepts an Integer, Long or Decimal from GetScalar and converts it. It throws
            ' OverflowException above 2147483647, and InvalidCastException if the value is DBNull.
            Dim obj As Object = DataHandler.GetScalar(sql.ToString)
            Return CInt(obj)
        End Function
        ''' <summary>
        ''' 有効なBOを取得する
        ''' </summary>
        ''' <param name="code">コード</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As DateTime) As Business.Drugs
            ' 条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' rs is the reference date as eight-digit yyyyMMdd text, used only against
            ' haishi_date, which rows hold as a string. The text is fixed width with the year
            ' first, so comparing it as text gives the same order as comparing dates.
            Dim rs As String = reference_date.ToString("yyyyMMdd")
            ' The clause picks rows valid on reference_date. start_date must be on or before it
            ' and end_date on or after it, with both bounds inclusive. For example, a row whose
            ' start_date equals reference_date qualifies, while one whose end_date is the day
            ' before does not.
            sql.Append(String.Format("drug_code = {0}", Utility.ToSqlValue(code)))
            sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
            ' haishi_date must be equal to or later than rs as text. A value equal to rs still
            ' counts as valid, and one a day earlier excludes the row.
            sql.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(rs)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The conditions go through GetByWhere, so mapping and the empty-list result are
            ' shared. No ORDER BY is given, so when several rows qualify, the row returned is
            ' whichever the database yields first.
            Dim list As List(Of Business.Drugs) = GetByWhere(sql.ToString)
            ' Nothing means no row is valid for that code on that date; otherwise the first listed
            ' row is returned.
            If list.Count > 0 Then
                Return list.Item(0)
            Else
                Return Nothing
            End If
        End Function
        ''' <summary>
        ''' 有効なBOを取得する
        ''' </summary>
        ''' <param name="code">コード</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidCodeMs(ByVal code As String, ByVal reference_date As DateTime) As Business.Drugs
            ' 条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' The validity test is the same as in GetByValidCode, including the inclusive bounds
            ' and the yyyyMMdd text compare on haishi_date. Only the ordering differs.
            Dim rs As String = reference_date.ToString("yyyyMMdd")
            sql.Append(String.Format("drug_code = {0}", Utility.ToSqlValue(code)))
            sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(rs)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The ORDER BY is appended after the conditions, so it ends up last in GetByWhere's
            ' statement. Descending order puts the latest start_date at index 0. If two periods
            ' both cover reference_date, the one that began later is returned.
            sql.Append(String.Format(" ORDER BY start_date desc ", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim list As List(Of Business.Drugs) = GetByWhere(sql.ToString)
            ' An empty list gives Nothing, the same as in GetByValidCode, so callers handle both
            ' methods alike.
            If list.Count > 0 Then
                Return list.Item(0)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' This sets hidden_flag and the update stamp by drug_code alone, with no start_date
        ''' condition. Every live row that shares the code, across all its periods, changes at once,
        ''' while rows marked deleted are left alone. Unlike Update, it takes plain values and runs
        ''' no IsValid check.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, _
        ByVal drug_code As String, ByVal update_date As DateTime, ByVal update_user_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("UPDATE drugs SET ")
            sql.AppendLine(String.Format("hidden_flag = {0}", Utility.ToSqlValue(hidden_flag)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            ' WHERE is added with Append after the last AppendLine, so it starts on a new line.
            ' The data_state condition after it uses AppendLine, which only adds trailing
            ' whitespace.
            sql.Append(String.Format(" WHERE drug_code = {0}", Utility.ToSqlValue(drug_code)))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            DataHandler.Update(sql.ToString)
        End Sub

        ''' <summary>
        ''' 全データ取得
        ''' </summary>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Drugs)
            ' The ORDER BY travels inside the clause and lands last in GetByWhere's statement.
            ' Rows come back grouped by drug_code, with each code's periods in start_date order.
            Dim whereSQL As String = String.Format("data_state <> {0} ORDER BY drug_code, start_date", Utility.ToSqlValue(Enums.DataState.Deleted))
            ' 条件を追加してClauseを作成
            Return GetByWhere(whereSQL)
        End Function


        ''' <summary>
        ''' ユーザー変換マスタ修正用メソッド
        ''' </summary>
        ''' <param name="biz"></param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update_User(ByVal biz As Models.Drugs, ByVal code As String, ByVal start_date As DateTime)
            ' The same IsValid gate as Insert and Update applies before any SQL is built.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder
            ' Unlike Update, the SET list includes drug_code and start_date, so this method can
            ' move a row to a new key. The new key comes from biz, while the row to change is
            ' found by the separate code and start_date arguments.
            sql.Append("UPDATE drugs SET ")
            sql.AppendLine(String.Format("drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
            sql.AppendLine(String.Format(", henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
            sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
            sql.AppendLine(String.Format(", drug_name_keta = {0}", Utility.ToSqlValue(biz.Drug_name_keta)))
            sql.AppendLine(String.Format(", drug_name = {0}", Utility.ToSqlValue(biz.Drug_name)))
            sql.AppendLine(String.Format(", drug_kananame_keta = {0}", Utility.ToSqlValue(biz.Drug_kananame_keta)))
            sql.AppendLine(String.Format(", drug_kananame = {0}", Utility.ToSqlValue(biz.Drug_kananame)))
            sql.AppendLine(String.Format(", kikaku_code = {0}", Utility.ToSqlValue(biz.Kikaku_code)))
            sql.AppendLine(String.Format(", kikaku_name_keta = {0}", Utility.ToSqlValue(biz.Kikaku_name_keta)))
            sql.AppendLine(String.Format(", kikaku_name = {0}", Utility.ToSqlValue(biz.Kikaku_name)))
            sql.AppendLine(String.Format(", amount_kind = {0}", Utility.ToSqlValue(biz.Amount_kind)))
            sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
            sql.AppendLine(String.Format(", yobi1 = {0}", Utility.ToSqlValue(biz.Yobi1)))
            sql.AppendLine(String.Format(", mayakudokuyaku = {0}", Utility.ToSqlValue(biz.Mayakudokuyaku)))
            sql.AppendLine(String.Format(", shinkeihakai = {0}", Utility.ToSqlValue(biz.Shinkeihakai)))
            sql.AppendLine(String.Format(", seibutugaku = {0}", Utility.ToSqlValue(biz.Seibutugaku)))
            sql.AppendLine(String.Format(", kouhatu = {0}", Utility.ToSqlValue(biz.Kouhatu)))
            sql.AppendLine(String.Format(", yobi2 = {0}", Utility.ToSqlValue(biz.Yobi2)))
            sql.AppendLine(String.Format(", dental_drugs = {0}", Utility.ToSqlValue(biz.Dental_drugs)))
            sql.AppendLine(String.Format(", contrast_medium = {0}", Utility.ToSqlValue(biz.Contrast_medium)))
            sql.AppendLine(String.Format(", injection_capacity = {0}", Utility.ToSqlValue(biz.Injection_capacity)))
            sql.AppendLine(String.Format(", syusai_discrimination = {0}", Utility.ToSqlValue(biz.Syusai_discrimination)))
            sql.AppendLine(String.Format(", syohin_name = {0}", Utility.ToSqlValue(biz.Syohin_name)))
            sql.AppendLine(String.Format(", old_amount_kind = {0}", Utility.ToSqlValue(biz.Old_amount_kind)))
            sql.AppendLine(String.Format(", old_amount = {0}", Utility.ToSqlValue(biz.Old_amount)))
            sql.AppendLine(String.Format(", kanjihenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanjihenkou_kbn)))
            sql.AppendLine(String.Format(", kanahenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanahenkou_kbn)))
            sql.AppendLine(String.Format(", zaikei = {0}", Utility.ToSqlValue(biz.Zaikei)))
            sql.AppendLine(String.Format(", yobi3 = {0}", Utility.ToSqlValue(biz.Yobi3)))
            sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
            sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
            sql.AppendLine(String.Format(", yakkakizyun_code = {0}", Utility.ToSqlValue(biz.Yakkakizyun_code)))
            sql.AppendLine(String.Format(", order_no = {0}", Utility.ToSqlValue(biz.Order_no)))
            sql.AppendLine(String.Format(", keika_date = {0}", Utility.ToSqlValue(biz.Keika_date)))
            sql.AppendLine(String.Format(", base_name = {0}", Utility.ToSqlValue(biz.Base_name)))
            sql.AppendLine(String.Format(", user_flg = {0}", Utility.ToSqlValue(biz.User_flg)))
            ' start_date is rewritten from biz. If biz holds the same values as the key arguments,
            ' the key simply stays as it was.
            sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' code and start_date name the row as it is stored now. Pass the old key here and the
            ' new key in biz to change it.
            sql.Append(String.Format(" WHERE drug_code = {0}", Utility.ToSqlValue(code)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            ' Only a row whose user_flg equals EnumsReceipt.UserFlg.user is changed. For any other
            ' row the statement matches nothing and the row is left as it was.
            sql.Append(String.Format(" AND user_flg = {0}", Utility.ToSqlValue(EnumsReceipt.UserFlg.user)))
            DataHandler.Update(sql.ToString)
        End Sub


        ''' <summary>
        ''' 全件取得（DataReader）
        ''' </summary>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAllDataReader() As List(Of Business.Drugs)
            ' The filter matches GetTable's live-row condition, but rows are streamed from a
            ' DbDataReader instead of being loaded into a DataTable first. The WHERE is fixed and
            ' has no ORDER BY.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM drugs")
            sql.Append(" WHERE ")
            sql.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' DataReaderを取得
            Dim dr As System.Data.Common.DbDataReader = _
                DataHandler.GetDataReader(sql.ToString)
            Dim list As New List(Of Business.Drugs)
            ' A Nothing reader from DataHandler counts as no data and yields an empty list.
            ' Returning here also skips the Close call below.
            If dr Is Nothing Then
                Return list
            End If
            ' HasRows guards the loop. Read moves one row forward and returns False after the
            ' last, so each pass maps exactly one row.
            If dr.HasRows Then
                While dr.Read()
                    Dim biz As New Business.Drugs
                    ' The reader's indexer looks columns up by name, like the DataRow version. A
                    ' missing name throws IndexOutOfRangeException.
                    biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                    biz.Master_kind = Utility.NullToString(dr("Master_kind"))
                    biz.Drug_code = Utility.NullToString(dr("Drug_code"))
                    biz.Drug_name_keta = Utility.NullToZero(dr("Drug_name_keta"))
                    biz.Drug_name = Utility.NullToString(dr("Drug_name"))
                    biz.Drug_kananame_keta = Utility.NullToZero(dr("Drug_kananame_keta"))
                    biz.Drug_kananame = Utility.NullToString(dr("Drug_kananame"))
                    biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
                    biz.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
                    biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
                    biz.Amount_kind = Utility.NullToString(dr("Amount_kind"))
                    biz.Amount = Utility.NullToZeroD(dr("Amount"))
                    biz.Yobi1 = Utility.NullToZero(dr("Yobi1"))
                    biz.Mayakudokuyaku = Utility.NullToString(dr("Mayakudokuyaku"))
                    biz.Shinkeihakai = Utility.NullToString(dr("Shinkeihakai"))
                    biz.Seibutugaku = Utility.NullToString(dr("Seibutugaku"))
                    biz.Kouhatu = Utility.NullToString(dr("Kouhatu"))
                    biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
                    biz.Dental_drugs = Utility.NullToString(dr("Dental_drugs"))
                    biz.Contrast_medium = Utility.NullToString(dr("Contrast_medium"))
                    biz.Injection_capacity = Utility.NullToZero(dr("Injection_capacity"))
                    biz.Syusai_discrimination = Utility.NullToString(dr("Syusai_discrimination"))
                    biz.Syohin_name = Utility.NullToZero(dr("Syohin_name"))
                    biz.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
                    biz.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
                    biz.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
                    biz.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
                    biz.Zaikei = Utility.NullToString(dr("Zaikei"))
                    biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
                    biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                    biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                    biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
                    biz.Order_no = Utility.NullToZero(dr("Order_no"))
                    biz.Keika_date = Utility.NullToString(dr("Keika_date"))
                    biz.Base_name = Utility.NullToString(dr("Base_name"))
                    biz.User_flg = Utility.NullToZero(dr("User_flg"))
                    biz.Start_date = Utility.NullToDate(dr("Start_date"))
                    biz.End_date = Utility.NullToDate(dr("End_date"))
                    biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
                    biz.Create_date = Utility.NullToDate(dr("Create_date"))
                    biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    biz.Update_date = Utility.NullToDate(dr("Update_date"))
                    biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    biz.Data_state = Utility.NullToZero(dr("Data_state"))
                    list.Add(biz)
                End While
            End If
            ' Close ends the result set once every row is copied. The list holds plain objects, so
            ' it stays usable after the reader is gone.
            dr.Close()
            If Not (dr Is Nothing) Then
                dr = Nothing
            End If
            Return list
        End Function


        ''' <summary>
        ''' 条件によりListオブジェクトを取得する
        ''' </summary>
        ''' <param name="whereSQL">条件句</param>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhereDataReader(ByVal whereSQL As String) As List(Of Business.Drugs)
            ' Where条件を追加してClauseを作成
            Dim sql As New StringBuilder
            ' This is the reader-based form of GetByWhere. It has the same optional WHERE, the
            ' same verbatim clause that may end in ORDER BY, and the same rule that whereSQL is
            ' not Nothing, but rows are streamed instead of buffered.
            sql.Append("SELECT * FROM drugs")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' DataReaderを取得
            Dim dr As System.Data.Common.DbDataReader = _
                DataHandler.GetDataReader(sql.ToString)
            Dim list As New List(Of Business.Drugs)
            ' A Nothing reader yields an empty list, the same as a query with no matches.
            If dr Is Nothing Then
                Return list
            End If
            If dr.HasRows Then
                ' Each Read call moves to the next row. Mapping must finish before the next call,
                ' because the reader exposes only its current row.
                While dr.Read()
                    Dim biz As New Business.Drugs
                    biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                    biz.Master_kind = Utility.NullToString(dr("Master_kind"))
                    biz.Drug_code = Utility.NullToString(dr("Drug_code"))
                    biz.Drug_name_keta = Utility.NullToZero(dr("Drug_name_keta"))
                    biz.Drug_name = Utility.NullToString(dr("Drug_name"))
                    biz.Drug_kananame_keta = Utility.NullToZero(dr("Drug_kananame_keta"))
                    biz.Drug_kananame = Utility.NullToString(dr("Drug_kananame"))
                    biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
                    biz.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
                    biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
                    biz.Amount_kind = Utility.NullToString(dr("Amount_kind"))
                    biz.Amount = Utility.NullToZeroD(dr("Amount"))
                    biz.Yobi1 = Utility.NullToZero(dr("Yobi1"))
                    biz.Mayakudokuyaku = Utility.NullToString(dr("Mayakudokuyaku"))
                    biz.Shinkeihakai = Utility.NullToString(dr("Shinkeihakai"))
                    biz.Seibutugaku = Utility.NullToString(dr("Seibutugaku"))
                    biz.Kouhatu = Utility.NullToString(dr("Kouhatu"))
                    biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
                    biz.Dental_drugs = Utility.NullToString(dr("Dental_drugs"))
                    biz.Contrast_medium = Utility.NullToString(dr("Contrast_medium"))
                    biz.Injection_capacity = Utility.NullToZero(dr("Injection_capacity"))
                    biz.Syusai_discrimination = Utility.NullToString(dr("Syusai_discrimination"))
                    biz.Syohin_name = Utility.NullToZero(dr("Syohin_name"))
                    biz.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
                    biz.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
                    biz.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
                    biz.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
                    biz.Zaikei = Utility.NullToString(dr("Zaikei"))
                    biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
                    biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                    biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                    biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
                    biz.Order_no = Utility.NullToZero(dr("Order_no"))
                    biz.Keika_date = Utility.NullToString(dr("Keika_date"))
                    biz.Base_name = Utility.NullToString(dr("Base_name"))
                    biz.User_flg = Utility.NullToZero(dr("User_flg"))
                    biz.Start_date = Utility.NullToDate(dr("Start_date"))
                    biz.End_date = Utility.NullToDate(dr("End_date"))
                    biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
                    biz.Create_date = Utility.NullToDate(dr("Create_date"))
                    biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    biz.Update_date = Utility.NullToDate(dr("Update_date"))
                    biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    biz.Data_state = Utility.NullToZero(dr("Data_state"))
                    list.Add(biz)
                End While
            End If
            ' Close runs after the loop has copied every row, so no later call needs the reader.
            dr.Close()
            If Not (dr Is Nothing) Then
                dr = Nothing
            End If
            ' As in GetByWhere, the list is never Nothing; an empty list means no row matched the
            ' clause.
            Return list
        End Function

    End Class
End Namespace
