Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
    ''' <summary>
    ''' Groups every read, write, count and key lookup for the disease_bookmark table behind shared
    ''' methods, so callers never build its SQL themselves. Each method assembles one SQL string
    ''' with StringBuilder, formats values through Utility.ToSqlValue, and hands the text to
    ''' DataHandler.
    ''' </summary>
    Public NotInheritable Class Disease_bookmarkManager

#Region "Public Methods"

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal disease_bookmark_id As Integer) As Business.Disease_bookmark

            ' Rows whose data_state is Deleted are filtered out here. An id that exists only as a
            ' deleted row therefore returns Nothing, exactly like an id that is not in the table.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM disease_bookmark WHERE ")
            sql.Append(String.Format("disease_bookmark_id = {0}", Utility.ToSqlValue(disease_bookmark_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' An empty result gives Nothing, not an empty object, so callers must check for
            ' Nothing before reading fields.
            If dt.Rows.Count = 0 Then Return Nothing

            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Business.Disease_bookmark

            ' The Null helpers turn database nulls into 0, an empty string or a default date, so a
            ' null column can't be told apart from a stored zero. Casting a null Data_state this
            ' way gives the enum member with value 0.
            biz.Disease_bookmark_id = Common.Utility.NullToZero(dr("Disease_bookmark_id"))
            biz.Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
            biz.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
            biz.Seq = Common.Utility.NullToZero(dr("Seq"))
            biz.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
            biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = DirectCast(Common.Utility.NullToZero(dr("Data_state")), DataState)

            Return biz

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Disease_bookmark)

            ' This is the same deleted-row filter that GetByPrimaryKey uses. Going through
            ' GetByWhere keeps the column mapping in one place.
            Return Disease_bookmarkManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Disease_bookmark)

            ' whereSQL is appended word for word after WHERE, so it may also carry trailing
            ' clauses such as ORDER BY, as GetByStaff relies on. An empty string adds no WHERE and
            ' returns every row, including deleted ones. Nothing throws at the Length check.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM disease_bookmark")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Business.Disease_bookmark)

            ' Each row becomes a new object filled with the same mapping as GetByPrimaryKey. An
            ' empty result gives an empty list, never Nothing, and the list keeps the order the
            ' database returns.
            For Each dr As DataRow In dt.Rows

                Dim biz As New Business.Disease_bookmark

                biz.Disease_bookmark_id = Common.Utility.NullToZero(dr("Disease_bookmark_id"))
                biz.Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
                biz.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                biz.Seq = Common.Utility.NullToZero(dr("Seq"))
                biz.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
                biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = DirectCast(Common.Utility.NullToZero(dr("Data_state")), DataState)

                list.Add(biz)

            Next

            Return list

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Disease_bookmarkTable

            ' Same filter as GetAll, but the result goes into the typed Disease_bookmarkTable
            ' instead of a list.
            Return Disease_bookmarkManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Disease_bookmarkTable

            ' This builds the same SQL as GetByWhere, with the same handling of an empty whereSQL.
            ' The rows are copied column by column into new rows of a typed table, not into
            ' business objects.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM disease_bookmark")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Disease_bookmarkTable

            For Each dr As DataRow In dt.Rows

                ' The row is created from this table and then added to it. That keeps it inside
                ' the typed table that is returned.
                Dim row As Disease_bookmarkRow = table.NewDisease_bookmarkRow

                row.Disease_bookmark_id = Common.Utility.NullToZero(dr("Disease_bookmark_id"))
                row.Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
                row.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                row.Seq = Common.Utility.NullToZero(dr("Seq"))
                row.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
                row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = DirectCast(Common.Utility.NullToZero(dr("Data_state")), DataState)

                table.AddDisease_bookmarkRow(row)

            Next

            Return table

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Disease_bookmark)

            ' The object is validated before any SQL is built. On failure, the broken-rule text
            ' goes into the exception, and nothing is written.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            ' The column list and the VALUES list below must stay in the same order, one value per
            ' column. Adding a field means changing both.
            sql.Append("INSERT INTO disease_bookmark (")
            sql.Append("disease_bookmark_id")
            sql.Append(",staff_id")
            sql.Append(",disease_code_kbn")
            sql.Append(",seq")
            sql.Append(",disease_code")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' The primary key is taken from the object, not generated by the insert. The caller
            ' must set Disease_bookmark_id first, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Disease_bookmark_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Disease_code_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Disease_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)


        End Sub

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Disease_bookmark)

            ' The same validation gate as Insert runs here, so an invalid object never reaches the
            ' database.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so the object must still carry the original creation values.
            ' AppendLine only adds line breaks between the SET clauses, which the SQL treats as
            ' whitespace.
            sql.Append("UPDATE disease_bookmark SET ")
            sql.AppendLine(String.Format("staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", disease_code_kbn = {0}", Utility.ToSqlValue(biz.Disease_code_kbn)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", disease_code = {0}", Utility.ToSqlValue(biz.Disease_code)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Data_state is written from the object. Setting it to Deleted and calling Update
            ' hides the row from every read here that filters out deleted rows.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key only selects the row and is never changed. An id that matches nothing
            ' changes no rows.
            sql.Append(String.Format(" WHERE disease_bookmark_id = {0}", Utility.ToSqlValue(biz.Disease_bookmark_id)))

            DataHandler.Update(sql.ToString)


        End Sub

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal disease_bookmark_id As Integer)

            ' This removes the row itself. It does not set data_state, unlike the filter the read
            ' methods apply.
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM disease_bookmark WHERE ")
            sql.Append(String.Format("disease_bookmark_id = {0}", Utility.ToSqlValue(disease_bookmark_id)))

            DataHandler.Delete(sql.ToString)


        End Sub

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' WHERE is always added, even when whereSQL is empty, so unlike the read methods the
            ' caller must supply a condition.
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM disease_bookmark")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)


        End Sub


        Public Shared Function CountAll() As Integer

            ' Counts only rows that are not deleted, matching what GetAll would return.
            Return Disease_bookmarkManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder

            ' The same empty-string rule as GetByWhere applies: with no condition, deleted rows
            ' are counted too. The single COUNT value comes back as a scalar and is converted with
            ' CInt.
            sql.Append("SELECT COUNT(*) FROM disease_bookmark ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim obj As Object = DataHandler.GetScalar(sql.ToString)

            Return CInt(obj)

        End Function

        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder

            ' NEXTVAL advances the database sequence on every call. A value fetched but never
            ' inserted is not reused, which leaves a gap in the ids.
            sql.Append("SELECT NEXTVAL('disease_bookmark_disease_bookmark_id_seq')")

            Dim obj As Object = DataHandler.GetScalar(sql.ToString)

            Return CInt(obj)

        End Function


#Region "Add 2012/06/14"
        ''' <summary>
        ''' スタッフ毎検索
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByStaff(ByVal staff_id As Integer) As List(Of Business.Disease_bookmark)

            ' Only a condition is built here, with ORDER BY added after it. This works because
            ' GetByWhere appends the string directly after WHERE. The result is grouped by
            ' disease_code_kbn and then by seq.
            Dim sql As New StringBuilder
            sql.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY staff_id, disease_code_kbn, seq")

            Return GetByWhere(sql.ToString)

        End Function
        ''' <summary>
        ''' スタッフ毎、種別毎、病名コードでの１件検索処理
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <param name="disease_code_kbn"></param>
        ''' <param name="disease_code"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByDisease_code(ByVal staff_id As Integer, ByVal disease_code_kbn As DiseaseCodeKbn, ByVal disease_code As String) As Business.Disease_bookmark


            ' Matches on staff, code kind and exact code, and skips deleted rows.
            Dim sql As New StringBuilder
            sql.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND disease_code_kbn = {0}", Utility.ToSqlValue(disease_code_kbn)))
            sql.Append(String.Format(" AND disease_code = {0}", Utility.ToSqlValue(disease_code)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' With no ORDER BY, if more than one row matches, which one list(0) returns depends on
            ' the database.
            Dim list As List(Of Business.Disease_bookmark) = GetByWhere(sql.ToString)

            If list.Count = 0 Then Return Nothing

            Return list(0)

        End Function
        ''' <summary>
        ''' 病名コード種別[1]病名（長期）
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <param name="reference_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetDisease_Kbn1(ByVal staff_id As Integer, ByVal reference_date As DateTime) As List(Of Business.Disease_bookmark)


            ' Joins bookmarks of kind 1 to modifier by code. A row is kept only when the reference
            ' date falls inside the modifier's start and end dates, both ends inclusive. DISTINCT
            ' works over seq, kind, code and name, so one bookmark appears twice if two modifier
            ' rows valid on that date carry different names.
            Dim sql As New StringBuilder
            sql.Append("select distinct DB.seq,DB.disease_code_kbn,DB.disease_code,m.modifier_name from disease_bookmark DB,modifier m")
            sql.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND db.disease_code=m.modifier_code"))
            sql.Append(String.Format(" AND db.disease_code_kbn = 1"))
            sql.Append(String.Format(" AND m.start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND m.end_date >= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND db.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY db.seq")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Business.Disease_bookmark)

            ' Only the kind and the code are filled in. Every other field keeps its default, so
            ' these objects are meant for display lists and not for Update.
            For Each dr As DataRow In dt.Rows

                Dim biz As New Business.Disease_bookmark
                biz.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                ' The code and the joined name are packed into Disease_code, separated by a caret.
                ' For example, code "A1" with name "X" becomes "A1^X". A null name leaves a
                ' trailing caret, as in "A1^".
                biz.Disease_code = (Common.Utility.NullToString(dr("Disease_code")) & "^" & Common.Utility.NullToString(dr("modifier_name")))
                list.Add(biz)
            Next
            Return list

        End Function
        ''' <summary>
        ''' 病名コード種別[2]傷病名
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <param name="reference_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetDisease_Kbn2(ByVal staff_id As Integer, ByVal reference_date As DateTime) As List(Of Business.Disease_bookmark)

            ' This follows the same pattern as GetDisease_Kbn1, but for kind 2 it joins the
            ' disease table by disease_code. It checks the date against that table's own start and
            ' end dates.
            Dim sql As New StringBuilder
            sql.Append("select distinct DB.seq,DB.disease_code_kbn,DB.disease_code,d.disease_name,d.tokuteitaisyo_kbn from disease_bookmark DB,disease d")
            sql.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND db.disease_code=d.disease_code"))
            sql.Append(String.Format(" AND db.disease_code_kbn = 2"))
            sql.Append(String.Format(" AND d.start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND d.end_date >= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND db.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY db.seq")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Business.Disease_bookmark)

            For Each dr As DataRow In dt.Rows

                Dim biz As New Business.Disease_bookmark
                biz.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                ' The disease name is packed in with a caret in the same way. Tokuteitaisyo_kbn is
                ' copied as a string, with null becoming empty.
                biz.Disease_code = (Common.Utility.NullToString(dr("Disease_code")) & "^" & Common.Utility.NullToString(dr("Disease_name")))
                biz.Tokuteitaisyo_kbn = Common.Utility.NullToString(dr("tokuteitaisyo_kbn"))
                list.Add(biz)
            Next

            Return list

        End Function
        ''' <summary>
        ''' 病名コード種別[3]補正
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <param name="reference_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetDisease_Kbn3(ByVal staff_id As Integer, ByVal reference_date As DateTime) As List(Of Business.Disease_bookmark)

            ' This is the same query and mapping as GetDisease_Kbn1, joined to modifier. Only the
            ' kind filter changes, to 3.
            Dim sql As New StringBuilder
            sql.Append("select distinct DB.seq,DB.disease_code_kbn,DB.disease_code,m.modifier_name from disease_bookmark DB,modifier m")
            sql.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND db.disease_code=m.modifier_code"))
            sql.Append(String.Format(" AND db.disease_code_kbn = 3"))
            sql.Append(String.Format(" AND m.start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND m.end_date >= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND db.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY db.seq")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Business.Disease_bookmark)

            For Each dr As DataRow In dt.Rows

                Dim biz As New Business.Disease_bookmark
                biz.Disease_code_kbn = DirectCast(Common.Utility.NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                biz.Disease_code = (Common.Utility.NullToString(dr("Disease_code")) & "^" & Common.Utility.NullToString(dr("modifier_name")))
                list.Add(biz)
            Next

            Return list

        End Function
        ''' <summary>
        ''' 次に使用するSEQの取得
        ''' </summary>
        ''' <param name="staff_id"></param>
        ''' <param name="disease_code_kbn"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetNewSEQ(ByVal staff_id As Integer, ByVal disease_code_kbn As DiseaseCodeKbn) As Integer

            Dim sql As New StringBuilder

            ' COALESCE turns the NULL that MAX gives over no rows into 0, so a staff member's
            ' first bookmark of a kind gets 1. For example, stored seq values 1, 2 and 5 give 6.
            sql.Append("SELECT COALESCE(MAX(seq),0) + 1 FROM disease_bookmark")
            sql.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND disease_code_kbn = {0}", Utility.ToSqlValue(disease_code_kbn)))
            ' Deleted rows are left out of MAX. A seq held only by deleted rows can therefore be
            ' handed out again.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim obj As Object = DataHandler.GetScalar(sql.ToString)

            Return CInt(obj)

        End Function
#End Region


#End Region


    End Class



End Namespace
