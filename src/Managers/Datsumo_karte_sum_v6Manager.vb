Namespace Managers
''' <summary>
''' Reads and writes rows of the datsumo_karte_sum_v6 table, keyed by the pair patient_no and bui,
''' by building SQL text and passing it to DataHandler. Reads return either business objects, one or
''' a list, or a typed schema table. Each read maps the same 22 columns one by one. GetByPrimaryKey,
''' GetAll, GetTable and CountAll add a condition that hides rows whose data_state is Deleted, while
''' the ByWhere variants apply only the caller's condition. Insert and Update take a model object,
''' refuse it unless IsValid, and write every non-key field, while Delete and DeleteByWhere remove
''' rows outright. All members are Shared and the class keeps no fields, so calls need no set order.
''' </summary>
Public NotInheritable Class Datsumo_karte_sum_v6Manager


#Region "Public Shared Data accesss method"

    ''' <summary>
    ''' Get one Datsumo_karte_sum_v6. Return Nothing when no data found
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal patient_no As Integer, ByVal bui As Integer) As FENDAZA.Business.Datsumo_karte_sum_v6

        ' The WHERE clause has three conditions: both key parts plus a data_state filter. A row
        ' marked Deleted is therefore treated exactly like a missing row and also yields Nothing.
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT * FROM datsumo_karte_sum_v6 WHERE ")
        sql.Append(String.Format("patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_no)))
        sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(bui)))
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' Each key value is passed through ToSqlValue and spliced into the SQL text itself. The
        ' finished string is the only thing handed to DataHandler.
        Dim dt As System.Data.DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

        If dt.Rows.Count = 0 Then
            Return Nothing ' データが無ければ、nothingを返す
        End If

        ' データがあれば、オブジェクトにセット
        Dim dr As System.Data.DataRow = dt.Rows(0)
        ' Only the first returned row is read. If the key pair ever matched more than one live
        ' row, the others would be ignored without notice.
        Dim obj As New FENDAZA.Business.Datsumo_karte_sum_v6

        ' The names used here are capitalised differently from the lowercase SQL. DataRow lookup
        ' by name falls back to a case-insensitive match, which is what lets them resolve. This
        ' 22-column mapping is repeated in GetByWhere and GetTableByWhere, so an added or renamed
        ' column must be changed in all three, and in Insert and Update as well.
        obj.Patient_no = FENDAZA.Common.Utility.NullToZero(dr("Patient_no"))
        obj.Bui = FENDAZA.Common.Utility.NullToZero(dr("Bui"))
        obj.Hihu_shikkan = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan"))
        obj.Hihu_shikkan_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan_memo"))
        obj.Hihu_ijo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo"))
        obj.Hihu_ijo_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo_memo"))
        obj.Ke_hutosa_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_5"))
        obj.Ke_hutosa_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_4"))
        obj.Ke_hutosa_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_3"))
        obj.Ke_hutosa_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_2"))
        obj.Ke_hutosa_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_1"))
        obj.Ke_mitsudo_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_5"))
        obj.Ke_mitsudo_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_4"))
        obj.Ke_mitsudo_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_3"))
        obj.Ke_mitsudo_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_2"))
        obj.Ke_mitsudo_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_1"))
        ' Each column goes through the Null helper that fits its property type before assignment:
        ' numbers through NullToZero, text through NullToString, dates through NullToDate.
        obj.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
        obj.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
        obj.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
        obj.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
        obj.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number and converted with CType to the DataState enum. That
        ' conversion does not check that the number is a defined member, so an unexpected stored
        ' value still produces an enum value.
        obj.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

        Return obj

    End Function ' GetByPrimaryKey

    ''' <summary>
    ''' Get All Datsumo_karte_sum_v6 (except deleted data).
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Datsumo_karte_sum_v6)

        ' GetAll is GetByWhere with only the not-deleted filter. It returns an empty list, not
        ' Nothing, when no row qualifies.
        Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function ' GetAll

    ''' <summary>
    ''' Take the SQL and return the data list through the Datsumo_karte_sum_v6 object
    ''' </summary>
    ''' <param name="whereSQL">whereSQL(ex. patient_name ='dummy')</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Datsumo_karte_sum_v6)

        ' SQL
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM datsumo_karte_sum_v6")
        ' whereSQL is inserted verbatim after WHERE. For example, GetByWhere("bui = 2") runs
        ' "SELECT * FROM datsumo_karte_sum_v6 WHERE bui = 2". An empty string drops the clause, so
        ' every row is returned, deleted ones included. Passing Nothing fails at .Length with a
        ' NullReferenceException.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Get data
        Dim dt As System.Data.DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

        ' Set data to the list.
        Dim list As New List(Of FENDAZA.Business.Datsumo_karte_sum_v6)
        ' Rows are added in the order the query returned them. The SQL text has no ORDER BY, so
        ' that order is up to the database.
        For Each dr As System.Data.DataRow In dt.Rows
            Dim obj As New FENDAZA.Business.Datsumo_karte_sum_v6

            obj.Patient_no = FENDAZA.Common.Utility.NullToZero(dr("Patient_no"))
            obj.Bui = FENDAZA.Common.Utility.NullToZero(dr("Bui"))
            obj.Hihu_shikkan = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan"))
            obj.Hihu_shikkan_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan_memo"))
            obj.Hihu_ijo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo"))
            obj.Hihu_ijo_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo_memo"))
            obj.Ke_hutosa_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_5"))
            obj.Ke_hutosa_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_4"))
            obj.Ke_hutosa_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_3"))
            obj.Ke_hutosa_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_2"))
            obj.Ke_hutosa_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_1"))
            obj.Ke_mitsudo_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_5"))
            obj.Ke_mitsudo_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_4"))
            obj.Ke_mitsudo_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_3"))
            obj.Ke_mitsudo_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_2"))
            obj.Ke_mitsudo_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_1"))
            obj.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            obj.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

            list.Add(obj)
        Next

        ' The list is always a new instance. When no rows matched, it is empty.
        Return list

    End Function ' GetByWhere

    ''' <summary>
    ''' Get All Datsumo_karte_sum_v6 (except deleted data).
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Datsumo_karte_sum_v6Table

        ' This mirrors GetAll but returns the typed schema table instead of a list, with the same
        ' not-deleted filter.
        Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function ' GetTable

    ''' <summary>
    ''' Take the SQL and return the data through the Datsumo_karte_sum_v6 table
    ''' </summary>
    ''' <param name="whereSQL">whereSQL(ex. patient_name ='dummy')</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Datsumo_karte_sum_v6Table

        ' SQL
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM datsumo_karte_sum_v6")
        ' The empty and Nothing cases behave here exactly as in GetByWhere, because the clause is
        ' built the same way.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Get data
        Dim dt As System.Data.DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

        ' Set data to the table.
        Dim list As New FENDAZA.Schema.Datsumo_karte_sum_v6Table
        For Each dr As System.Data.DataRow In dt.Rows
            ' The new row takes the table's columns but is filled completely before
            ' AddDatsumo_karte_sum_v6Row attaches it to the table.
            Dim row As FENDAZA.Schema.Datsumo_karte_sum_v6Row = list.NewDatsumo_karte_sum_v6Row

            row.Patient_no = FENDAZA.Common.Utility.NullToZero(dr("Patient_no"))
            row.Bui = FENDAZA.Common.Utility.NullToZero(dr("Bui"))
            row.Hihu_shikkan = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan"))
            row.Hihu_shikkan_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_shikkan_memo"))
            row.Hihu_ijo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo"))
            row.Hihu_ijo_memo = FENDAZA.Common.Utility.NullToString(dr("Hihu_ijo_memo"))
            row.Ke_hutosa_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_5"))
            row.Ke_hutosa_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_4"))
            row.Ke_hutosa_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_3"))
            row.Ke_hutosa_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_2"))
            row.Ke_hutosa_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_hutosa_1"))
            row.Ke_mitsudo_5 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_5"))
            row.Ke_mitsudo_4 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_4"))
            row.Ke_mitsudo_3 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_3"))
            row.Ke_mitsudo_2 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_2"))
            row.Ke_mitsudo_1 = FENDAZA.Common.Utility.NullToString(dr("Ke_mitsudo_1"))
            row.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

            list.AddDatsumo_karte_sum_v6Row(row)
        Next

        ' The returned table holds only rows copied from this query. Changes made to it are not
        ' written back to the database by anything in this class.
        Return list

    End Function ' GetTableByWhere

    ''' <summary>
    ''' Insert using business object.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Datsumo_karte_sum_v6)

        ' Validation happens before any SQL is built. An invalid object raises
        ' InvalidBusinessObjectException carrying the broken-rules text, and nothing reaches the
        ' database.
        If (Not biz.IsValid) Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New System.Text.StringBuilder

        ' Insert and Update take the FENDAZA.Models type, while the read methods return
        ' FENDAZA.Business objects. Writing back a row that was read requires copying it between
        ' the two types.
        sql.Append("INSERT INTO datsumo_karte_sum_v6 (")
        ' insert columns
        sql.Append("patient_no")
        ' Columns and values are paired by position, 22 of each. Adding or moving one in this list
        ' without the same change in VALUES shifts every later value into the wrong column.
        sql.Append(",bui")
        sql.Append(",hihu_shikkan")
        sql.Append(",hihu_shikkan_memo")
        sql.Append(",hihu_ijo")
        sql.Append(",hihu_ijo_memo")
        sql.Append(",ke_hutosa_5")
        sql.Append(",ke_hutosa_4")
        sql.Append(",ke_hutosa_3")
        sql.Append(",ke_hutosa_2")
        sql.Append(",ke_hutosa_1")
        sql.Append(",ke_mitsudo_5")
        sql.Append(",ke_mitsudo_4")
        sql.Append(",ke_mitsudo_3")
        sql.Append(",ke_mitsudo_2")
        sql.Append(",ke_mitsudo_1")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' insert values
        sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Patient_no))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Bui))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_shikkan))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_shikkan_memo))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_ijo))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_ijo_memo))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_5))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_4))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_3))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_2))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_1))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_5))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_4))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_3))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_2))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_1))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The statement runs as a single call. A duplicate key pair is left for the database and
        ' DataHandler to reject.
        FENDAZA.Common.DataHandler.Insert(sql.ToString)

    End Sub ' Insert

    ''' <summary>
    ''' Update using business object.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Datsumo_karte_sum_v6)


        ' This is the same guard as in Insert. An invalid object throws before any UPDATE text is
        ' built.
        If (Not biz.IsValid) Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New System.Text.StringBuilder

        ' patient_no and bui are absent from SET because they identify the row in the WHERE
        ' clause. Update therefore cannot change a key; that takes Delete followed by Insert.
        sql.Append("UPDATE datsumo_karte_sum_v6 SET ")
        ' AppendLine puts each assignment on its own line, which SQL accepts. The first assignment
        ' has no leading comma and all later ones start with one, so a column placed first must
        ' take over that role.
        sql.AppendLine(String.Format("hihu_shikkan = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_shikkan)))
        sql.AppendLine(String.Format(", hihu_shikkan_memo = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_shikkan_memo)))
        sql.AppendLine(String.Format(", hihu_ijo = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_ijo)))
        sql.AppendLine(String.Format(", hihu_ijo_memo = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihu_ijo_memo)))
        sql.AppendLine(String.Format(", ke_hutosa_5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_5)))
        sql.AppendLine(String.Format(", ke_hutosa_4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_4)))
        sql.AppendLine(String.Format(", ke_hutosa_3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_3)))
        sql.AppendLine(String.Format(", ke_hutosa_2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_2)))
        sql.AppendLine(String.Format(", ke_hutosa_1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_hutosa_1)))
        sql.AppendLine(String.Format(", ke_mitsudo_5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_5)))
        sql.AppendLine(String.Format(", ke_mitsudo_4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_4)))
        sql.AppendLine(String.Format(", ke_mitsudo_3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_3)))
        sql.AppendLine(String.Format(", ke_mitsudo_2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_2)))
        sql.AppendLine(String.Format(", ke_mitsudo_1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ke_mitsudo_1)))
        sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten from biz as well. An object that did not
        ' carry the stored creation values replaces them with its own.
        sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))

        ' The WHERE clause has no data_state condition, so a row marked Deleted can still be
        ' updated. If no row has the pair, zero rows change, and this method does not check the
        ' count.
        sql.Append(String.Format(" WHERE patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Patient_no)))
        sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Bui)))

        FENDAZA.Common.DataHandler.Update(sql.ToString)

    End Sub ' Update

    ''' <summary>
    ''' Delete a Datsumo_karte_sum_v6.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal patient_no As Integer, ByVal bui As Integer)

        ' Delete removes the row from the table whatever its data_state is, rather than setting
        ' data_state to Deleted.
        Dim sql As New System.Text.StringBuilder
        sql.Append("DELETE FROM datsumo_karte_sum_v6 WHERE ")
        sql.Append(String.Format("patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_no)))
        sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(bui)))

        FENDAZA.Common.DataHandler.Delete(sql.ToString)

    End Sub ' Delete

    ''' <summary>
    ''' Delete the data by where
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New System.Text.StringBuilder

        sql.Append("DELETE FROM datsumo_karte_sum_v6")
        ' WHERE is always appended here, unlike in the read and count methods, so whereSQL must
        ' hold a condition. For example, DeleteByWhere("patient_no = 5") runs "DELETE FROM
        ' datsumo_karte_sum_v6 WHERE patient_no = 5" and removes every bui for that patient.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        FENDAZA.Common.DataHandler.Delete(sql.ToString)

    End Sub ' DeleteByWhere

    ''' <summary>
    ''' CountAll uses the same not-deleted filter as GetAll. For unchanged data, CountAll() equals
    ''' GetAll().Count.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New System.Text.StringBuilder

        ' The trailing space plus " WHERE " leaves a double space, which SQL ignores. For example,
        ' CountByWhere("bui = 2") runs "SELECT COUNT(*) FROM datsumo_karte_sum_v6  WHERE bui = 2".
        ' An empty string counts every row, deleted ones included.
        sql.Append("SELECT COUNT(*) FROM datsumo_karte_sum_v6 ")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' CInt converts the scalar returned for COUNT(*) to an Integer. A count above
        ' Integer.MaxValue would make that conversion overflow.
        Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString))

    End Function

#End Region

End Class
End Namespace
