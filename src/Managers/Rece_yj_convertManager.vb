Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers

    ''' <summary>
    ''' Maps the rece_yj_convert table to Rece_yj_convert objects and to a Rece_yj_convertTable by
    ''' building SQL text with StringBuilder and handing it to DataHandler to run. Every value
    ''' written into the SQL passes through Utility.ToSqlValue, and every value read back passes
    ''' through a Utility null-conversion helper chosen by the column's type. Rows carry a
    ''' data_state column: the parameterless readers and counters skip rows in the DataState.Deleted
    ''' state, while the ByWhere variants apply only the condition the caller passes. Insert takes
    ''' its key from the object, so the id must be set beforehand, and GetNewID draws one from the
    ''' database sequence. The class has no fields, only Shared members, so no state is kept between
    ''' calls.
    ''' </summary>
    Public NotInheritable Class Rece_yj_convertManager

        ''' <summary>
        ''' Reads one live row by key and returns Nothing when no row matches, so callers must check
        ''' for Nothing before using the result. The DataObjectMethod attributes on this and the
        ''' other members let design-time data source tools list them as select, insert, update or
        ''' delete operations, and True marks the default one of that kind.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal rece_yj_convert_id As Integer) As Rece_yj_convert

            ' The key and the Deleted state are both rendered by Utility.ToSqlValue, so the query
            ' matches only a row with this id that is not marked deleted.
            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("SELECT * FROM rece_yj_convert WHERE ")
            sqlBuilder.Append(String.Format("rece_yj_convert_id = {0}", Utility.ToSqlValue(rece_yj_convert_id)))
            sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
            ' If more than one row came back, only the first would be mapped and the rest ignored.
            If dt.Rows.Count = 0 Then Return Nothing

            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Rece_yj_convert()
            ' The columns are looked up with capitalised names although the SQL uses lower case;
            ' DataRow lookup by name falls back to a case-insensitive match, which makes this
            ' work. Ids and the state go through NullToZero, dates through NullToDate and text
            ' through NullToString, but Master_update_date is read as text rather than as a date.
            biz.Rece_yj_convert_id = Utility.NullToZero(dr("Rece_yj_convert_id"))
            biz.Hot9_code = Utility.NullToString(dr("Hot9_code"))
            biz.Hot7_code = Utility.NullToString(dr("Hot7_code"))
            biz.Company_no = Utility.NullToString(dr("Company_no"))
            biz.Prepare_no = Utility.NullToString(dr("Prepare_no"))
            biz.Logistical_no = Utility.NullToString(dr("Logistical_no"))
            biz.Jan_code = Utility.NullToString(dr("Jan_code"))
            biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
            biz.Yj_code = Utility.NullToString(dr("Yj_code"))
            biz.Drug_code = Utility.NullToString(dr("Drug_code"))
            biz.Drug_code_2 = Utility.NullToString(dr("Drug_code_2"))
            biz.Notice_name = Utility.NullToString(dr("Notice_name"))
            biz.Sales_name = Utility.NullToString(dr("Sales_name"))
            biz.Rece_name = Utility.NullToString(dr("Rece_name"))
            biz.Unit = Utility.NullToString(dr("Unit"))
            biz.Packing_form = Utility.NullToString(dr("Packing_form"))
            biz.Packing_num = Utility.NullToString(dr("Packing_num"))
            biz.Packing_unit = Utility.NullToString(dr("Packing_unit"))
            biz.Packing_quantity = Utility.NullToString(dr("Packing_quantity"))
            biz.Packing_volume_unit = Utility.NullToString(dr("Packing_volume_unit"))
            biz.Zaikei = Utility.NullToString(dr("Zaikei"))
            biz.Manufacturer = Utility.NullToString(dr("Manufacturer"))
            biz.Sales_company = Utility.NullToString(dr("Sales_company"))
            biz.Record_kbn = Utility.NullToString(dr("Record_kbn"))
            biz.Master_update_date = Utility.NullToString(dr("Master_update_date"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            Return biz

        End Function

        ''' <summary>
        ''' Returns every live row by passing the not-deleted filter to GetByWhere; call GetByWhere
        ''' with an empty string to include deleted rows as well.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Rece_yj_convert)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is inserted verbatim after WHERE, so it must be valid SQL for this table with
        ''' its literals already formatted, as the other members do with Utility.ToSqlValue. An
        ''' empty string drops the WHERE clause and returns all rows, deleted ones included, and
        ''' Nothing cannot be passed because its Length is read.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Rece_yj_convert)

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("SELECT * FROM rece_yj_convert")

            If (whereSQL.Length > 0) Then
                sqlBuilder.Append(" WHERE ")
                sqlBuilder.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
            ' When the query finds nothing, the result is an empty list rather than Nothing.
            Dim ls As New List(Of Rece_yj_convert)()
            Dim biz As Rece_yj_convert

            For Each dr As DataRow In dt.Rows
                ' A new object is created for each row; reusing one instance would leave the list
                ' holding many references to the last row read.
                biz = New Rece_yj_convert()
                ' This mapping matches the one in GetByPrimaryKey and GetTableByWhere, so a column
                ' added to the table has to be added to all three mapping blocks as well as to
                ' Insert and Update.
                biz.Rece_yj_convert_id = Utility.NullToZero(dr("Rece_yj_convert_id"))
                biz.Hot9_code = Utility.NullToString(dr("Hot9_code"))
                biz.Hot7_code = Utility.NullToString(dr("Hot7_code"))
                biz.Company_no = Utility.NullToString(dr("Company_no"))
                biz.Prepare_no = Utility.NullToString(dr("Prepare_no"))
                biz.Logistical_no = Utility.NullToString(dr("Logistical_no"))
                biz.Jan_code = Utility.NullToString(dr("Jan_code"))
                biz.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
                biz.Yj_code = Utility.NullToString(dr("Yj_code"))
                biz.Drug_code = Utility.NullToString(dr("Drug_code"))
                biz.Drug_code_2 = Utility.NullToString(dr("Drug_code_2"))
                biz.Notice_name = Utility.NullToString(dr("Notice_name"))
                biz.Sales_name = Utility.NullToString(dr("Sales_name"))
                biz.Rece_name = Utility.NullToString(dr("Rece_name"))
                biz.Unit = Utility.NullToString(dr("Unit"))
                biz.Packing_form = Utility.NullToString(dr("Packing_form"))
                biz.Packing_num = Utility.NullToString(dr("Packing_num"))
                biz.Packing_unit = Utility.NullToString(dr("Packing_unit"))
                biz.Packing_quantity = Utility.NullToString(dr("Packing_quantity"))
                biz.Packing_volume_unit = Utility.NullToString(dr("Packing_volume_unit"))
                biz.Zaikei = Utility.NullToString(dr("Zaikei"))
                biz.Manufacturer = Utility.NullToString(dr("Manufacturer"))
                biz.Sales_company = Utility.NullToString(dr("Sales_company"))
                biz.Record_kbn = Utility.NullToString(dr("Record_kbn"))
                biz.Master_update_date = Utility.NullToString(dr("Master_update_date"))
                biz.Start_date = Utility.NullToDate(dr("Start_date"))
                biz.End_date = Utility.NullToDate(dr("End_date"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                ls.Add(biz)
            Next

            Return ls
        End Function

        ''' <summary>
        ''' Same live-row filter as GetAll, but the result is the typed table produced by
        ''' GetTableByWhere instead of a list.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Rece_yj_convertTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Follows the same query rules as GetByWhere: the condition is used verbatim, and an empty
        ''' string means no filter, deleted rows included. An empty result yields an empty table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Rece_yj_convertTable

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("SELECT * FROM rece_yj_convert")

            If (whereSQL.Length > 0) Then
                sqlBuilder.Append(" WHERE ")
                sqlBuilder.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
            Dim table As New Rece_yj_convertTable()
            Dim row As Rece_yj_convertRow

            For Each dr As DataRow In dt.Rows
                ' The row is created from the table and added to it explicitly at the end of the
                ' loop body; without that Add call it would not appear in the returned table.
                row = table.NewRece_yj_convertRow()
                row.Rece_yj_convert_id = Utility.NullToZero(dr("Rece_yj_convert_id"))
                row.Hot9_code = Utility.NullToString(dr("Hot9_code"))
                row.Hot7_code = Utility.NullToString(dr("Hot7_code"))
                row.Company_no = Utility.NullToString(dr("Company_no"))
                row.Prepare_no = Utility.NullToString(dr("Prepare_no"))
                row.Logistical_no = Utility.NullToString(dr("Logistical_no"))
                row.Jan_code = Utility.NullToString(dr("Jan_code"))
                row.Yakkakizyun_code = Utility.NullToString(dr("Yakkakizyun_code"))
                row.Yj_code = Utility.NullToString(dr("Yj_code"))
                row.Drug_code = Utility.NullToString(dr("Drug_code"))
                row.Drug_code_2 = Utility.NullToString(dr("Drug_code_2"))
                row.Notice_name = Utility.NullToString(dr("Notice_name"))
                row.Sales_name = Utility.NullToString(dr("Sales_name"))
                row.Rece_name = Utility.NullToString(dr("Rece_name"))
                row.Unit = Utility.NullToString(dr("Unit"))
                row.Packing_form = Utility.NullToString(dr("Packing_form"))
                row.Packing_num = Utility.NullToString(dr("Packing_num"))
                row.Packing_unit = Utility.NullToString(dr("Packing_unit"))
                row.Packing_quantity = Utility.NullToString(dr("Packing_quantity"))
                row.Packing_volume_unit = Utility.NullToString(dr("Packing_volume_unit"))
                row.Zaikei = Utility.NullToString(dr("Zaikei"))
                row.Manufacturer = Utility.NullToString(dr("Manufacturer"))
                row.Sales_company = Utility.NullToString(dr("Sales_company"))
                row.Record_kbn = Utility.NullToString(dr("Record_kbn"))
                row.Master_update_date = Utility.NullToString(dr("Master_update_date"))
                row.Start_date = Utility.NullToDate(dr("Start_date"))
                row.End_date = Utility.NullToDate(dr("End_date"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))
                table.AddRece_yj_convertRow(row)
            Next

            Return table

        End Function

        ''' <summary>
        ''' Validation comes first: an invalid object raises InvalidBusinessObjectException carrying
        ''' the broken-rule text, and nothing reaches the database. The key is written from biz
        ''' rather than generated here, so Rece_yj_convert_id must already hold a value, such as one
        ''' taken from GetNewID.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Rece_yj_convert)

            If (Not biz.IsValid) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sqlBuilder As StringBuilder = New StringBuilder()
            ' The column list and the VALUES list are matched only by position, with 33 entries
            ' each in the same order, so a column must be added, removed or moved in both lists
            ' together.
            sqlBuilder.Append("INSERT INTO rece_yj_convert (")
            sqlBuilder.Append("rece_yj_convert_id")
            sqlBuilder.Append(",hot9_code")
            sqlBuilder.Append(",hot7_code")
            sqlBuilder.Append(",company_no")
            sqlBuilder.Append(",prepare_no")
            sqlBuilder.Append(",logistical_no")
            sqlBuilder.Append(",jan_code")
            sqlBuilder.Append(",yakkakizyun_code")
            sqlBuilder.Append(",yj_code")
            sqlBuilder.Append(",drug_code")
            sqlBuilder.Append(",drug_code_2")
            sqlBuilder.Append(",notice_name")
            sqlBuilder.Append(",sales_name")
            sqlBuilder.Append(",rece_name")
            sqlBuilder.Append(",unit")
            sqlBuilder.Append(",packing_form")
            sqlBuilder.Append(",packing_num")
            sqlBuilder.Append(",packing_unit")
            sqlBuilder.Append(",packing_quantity")
            sqlBuilder.Append(",packing_volume_unit")
            sqlBuilder.Append(",zaikei")
            sqlBuilder.Append(",manufacturer")
            sqlBuilder.Append(",sales_company")
            sqlBuilder.Append(",record_kbn")
            sqlBuilder.Append(",master_update_date")
            sqlBuilder.Append(",start_date")
            sqlBuilder.Append(",end_date")
            sqlBuilder.Append(",base_id")
            sqlBuilder.Append(",create_date")
            sqlBuilder.Append(",create_user_id")
            sqlBuilder.Append(",update_date")
            sqlBuilder.Append(",update_user_id")
            sqlBuilder.Append(",data_state")
            sqlBuilder.Append(")")

            ' The first value has no leading comma and each later one starts with ", ", which
            ' mirrors the column list above.
            sqlBuilder.Append(" VALUES (")
            sqlBuilder.Append(Utility.ToSqlValue(biz.Rece_yj_convert_id))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Hot9_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Hot7_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Company_no))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Prepare_no))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Logistical_no))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Jan_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Yakkakizyun_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Yj_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Drug_code))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Drug_code_2))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Notice_name))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Sales_name))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Rece_name))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Unit))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Packing_form))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Packing_num))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Packing_unit))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Packing_quantity))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Packing_volume_unit))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Zaikei))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Manufacturer))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Sales_company))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Record_kbn))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Master_update_date))
            ' Dates are rendered by the same ToSqlValue call as text and numbers, so their SQL
            ' format depends entirely on that helper.
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Start_date))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.End_date))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sqlBuilder.Append(")")

            DataHandler.Insert(sqlBuilder.ToString())

        End Sub

        ''' <summary>
        ''' Validates the same way as Insert, then overwrites every column except the key on the row
        ''' whose id equals biz.Rece_yj_convert_id. create_date and create_user_id are written too,
        ''' so biz must still carry the values first read, or they will be replaced. There is no
        ''' data_state filter, so a row marked deleted is updated like any other, and an id that
        ''' matches nothing changes no rows.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Rece_yj_convert)

            If (Not biz.IsValid) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("UPDATE rece_yj_convert SET ")
            ' AppendLine ends each assignment with a line break, which SQL treats as plain
            ' whitespace; the leading comma on each later assignment keeps the SET list valid.
            sqlBuilder.AppendLine(String.Format("hot9_code = {0}", Utility.ToSqlValue(biz.Hot9_code)))
            sqlBuilder.AppendLine(String.Format(", hot7_code = {0}", Utility.ToSqlValue(biz.Hot7_code)))
            sqlBuilder.AppendLine(String.Format(", company_no = {0}", Utility.ToSqlValue(biz.Company_no)))
            sqlBuilder.AppendLine(String.Format(", prepare_no = {0}", Utility.ToSqlValue(biz.Prepare_no)))
            sqlBuilder.AppendLine(String.Format(", logistical_no = {0}", Utility.ToSqlValue(biz.Logistical_no)))
            sqlBuilder.AppendLine(String.Format(", jan_code = {0}", Utility.ToSqlValue(biz.Jan_code)))
            sqlBuilder.AppendLine(String.Format(", yakkakizyun_code = {0}", Utility.ToSqlValue(biz.Yakkakizyun_code)))
            sqlBuilder.AppendLine(String.Format(", yj_code = {0}", Utility.ToSqlValue(biz.Yj_code)))
            sqlBuilder.AppendLine(String.Format(", drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
            sqlBuilder.AppendLine(String.Format(", drug_code_2 = {0}", Utility.ToSqlValue(biz.Drug_code_2)))
            sqlBuilder.AppendLine(String.Format(", notice_name = {0}", Utility.ToSqlValue(biz.Notice_name)))
            sqlBuilder.AppendLine(String.Format(", sales_name = {0}", Utility.ToSqlValue(biz.Sales_name)))
            sqlBuilder.AppendLine(String.Format(", rece_name = {0}", Utility.ToSqlValue(biz.Rece_name)))
            sqlBuilder.AppendLine(String.Format(", unit = {0}", Utility.ToSqlValue(biz.Unit)))
            sqlBuilder.AppendLine(String.Format(", packing_form = {0}", Utility.ToSqlValue(biz.Packing_form)))
            sqlBuilder.AppendLine(String.Format(", packing_num = {0}", Utility.ToSqlValue(biz.Packing_num)))
            sqlBuilder.AppendLine(String.Format(", packing_unit = {0}", Utility.ToSqlValue(biz.Packing_unit)))
            sqlBuilder.AppendLine(String.Format(", packing_quantity = {0}", Utility.ToSqlValue(biz.Packing_quantity)))
            sqlBuilder.AppendLine(String.Format(", packing_volume_unit = {0}", Utility.ToSqlValue(biz.Packing_volume_unit)))
            sqlBuilder.AppendLine(String.Format(", zaikei = {0}", Utility.ToSqlValue(biz.Zaikei)))
            sqlBuilder.AppendLine(String.Format(", manufacturer = {0}", Utility.ToSqlValue(biz.Manufacturer)))
            sqlBuilder.AppendLine(String.Format(", sales_company = {0}", Utility.ToSqlValue(biz.Sales_company)))
            sqlBuilder.AppendLine(String.Format(", record_kbn = {0}", Utility.ToSqlValue(biz.Record_kbn)))
            sqlBuilder.AppendLine(String.Format(", master_update_date = {0}", Utility.ToSqlValue(biz.Master_update_date)))
            sqlBuilder.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            sqlBuilder.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' This key condition is the only thing limiting the statement; without it every row in
            ' the table would receive these values.
            sqlBuilder.Append(String.Format(" WHERE rece_yj_convert_id = {0}", Utility.ToSqlValue(biz.Rece_yj_convert_id)))

            DataHandler.Update(sqlBuilder.ToString())
        End Sub

        ''' <param name="rece_yj_convert_id">primary key</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal rece_yj_convert_id As Integer)
            ' Removes the row physically instead of setting data_state to Deleted, so it
            ' disappears from every reader, including the ByWhere ones that would otherwise still
            ' return deleted rows.
            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("DELETE FROM rece_yj_convert WHERE ")
            sqlBuilder.Append(String.Format("rece_yj_convert_id = {0}", Utility.ToSqlValue(rece_yj_convert_id)))
            DataHandler.Delete(sqlBuilder.ToString())
        End Sub

        ''' <summary>
        ''' Unlike the readers, this method appends WHERE unconditionally, so whereSQL must hold a
        ''' condition. The text is used verbatim, and every matching row is removed physically
        ''' whatever its data_state.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("DELETE FROM rece_yj_convert")
            sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sqlBuilder.ToString())

        End Sub

        Public Shared Function CountAll() As Integer
            ' Uses the same live-row filter as GetAll, so with no changes between the calls the
            ' count equals the number of objects GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Same condition rules as GetByWhere: the text is used verbatim, and an empty string
        ''' counts every row, deleted ones included. The trailing space after the table name plus "
        ''' WHERE " leaves a double space, which SQL ignores.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("SELECT COUNT(*) FROM rece_yj_convert ")
            If (whereSQL.Length > 0) Then
                sqlBuilder.Append(" WHERE ")
                sqlBuilder.Append(whereSQL)
            End If

            ' COUNT(*) yields zero rather than null when nothing matches, so CInt always has a
            ' number to convert.
            Return CInt(DataHandler.GetScalar(sqlBuilder.ToString()))

        End Function

        ''' <summary>
        ''' NEXTVAL is the PostgreSQL sequence function. Each call advances the sequence even if the
        ''' id is never inserted, so the stored ids can have gaps, and callers running at the same
        ''' time receive different values.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("SELECT NEXTVAL('rece_yj_convert_rece_yj_convert_id_seq')")

            ' The sequence returns a bigint; CInt narrows it and raises an overflow error once the
            ' value passes the Integer range.
            Return CInt(DataHandler.GetScalar(sqlBuilder.ToString()))

        End Function

        ''' <summary>
        ''' 期間の重なる内容を更新する
        ''' </summary>
        ''' <param name="start_date">開始日付</param>
        ''' <param name="end_date">終了日付</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Sub Update_EndDate(ByVal start_date As DateTime, ByVal end_date As DateTime, ByVal UpdateStuffId As Integer, ByVal UpdateDate As DateTime)

            ' Acts on the whole table rather than on one row: every live row whose end_date is on
            ' or after start_date gets end_date replaced and its update fields stamped. For
            ' example, with start_date on day 10 and end_date on day 9, live rows ending on day 15
            ' and on day 10 both end on day 9 afterwards, while a row ending on day 9 is left as
            ' it was.
            Dim sqlBuilder As StringBuilder = New StringBuilder()
            sqlBuilder.Append("UPDATE rece_yj_convert")
            ' Only update_date, update_user_id and end_date change; start_date and all other
            ' columns keep their stored values.
            sqlBuilder.AppendLine(String.Format(" SET update_date = {0}", Utility.ToSqlValue(UpdateDate)))
            sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(UpdateStuffId)))
            sqlBuilder.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(end_date)))
            ' Rows marked deleted keep their end_date even when their period overlaps.
            sqlBuilder.AppendLine(String.Format(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' Rows whose end_date is null are not matched, because a comparison with NULL is never
            ' true in SQL.
            sqlBuilder.AppendLine(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(start_date)))

            DataHandler.Update(sqlBuilder.ToString())

        End Sub

    End Class

End Namespace
