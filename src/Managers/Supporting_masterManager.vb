Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Reads and writes rows of the supporting_master table by building SQL text and handing it to
''' DataHandler, and it keeps no state between calls. Each row is identified by master_code together
''' with start_date. GetAll, GetTable and CountAll pass a "data_state not Deleted" condition to
''' GetByWhere, GetTableByWhere and CountByWhere, which add no filter of their own; GetByValidCode
''' also goes through GetByWhere, while GetByPrimaryKey queries directly. Insert and Update check
''' the object's IsValid before building any SQL, and Delete and DeleteByWhere remove rows from the
''' table instead of changing data_state. The DataObjectMethod attributes expose these shared
''' methods to design-time data binding, with Insert, Update and Delete marked as the defaults.
''' </summary>
Public NotInheritable Class Supporting_masterManager

    ''' <summary>
    ''' Search and retrieve a <see cref="Supporting_master" /> object that matches primary key.
    ''' </summary>
    ''' <returns>
    ''' Returns a <see cref="Supporting_master" /> object if found,
    ''' Otherwise returns Nothing.
    ''' </returns>
    ''' <param name="master_code">Primary key used to perform search.</param>
    ''' <param name="start_date">Primary key used to perform search.</param>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByPrimaryKey(master_code As String, start_date As DateTime) As Supporting_master
        ' The key lookup adds a data_state condition, so a row marked Deleted is reported as not
        ' found even when both key values match. For code "A01" the text reads SELECT * FROM
        ' supporting_master WHERE master_code = <A01 as SQL> AND start_date = <date as SQL> AND
        ' data_state <> <Deleted as SQL>.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM supporting_master WHERE ")
        sql.Append(String.Format("master_code = {0}", Utility.ToSqlValue(master_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' Nothing is returned when no row survives the filter, so callers must check for Nothing
        ' before using the result.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is mapped. Because master_code and start_date together identify a
        ' row, at most one is expected, and any further rows are ignored.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As New Supporting_master
        ' Columns are read by name, and this block must stay in step with the matching blocks in
        ' GetByWhere and GetTableByWhere. A column added to the table needs a line in all three
        ' blocks, plus a place in Insert and Update. Text columns go through NullToString, numeric
        ' ones through NullToZero and date ones through NullToDate.
        biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
        biz.Master_code = Utility.NullToString(row("Master_code"))
        biz.Master_name = Utility.NullToString(row("Master_name"))
        biz.Inclusive_unit1 = Utility.NullToZero(row("Inclusive_unit1"))
        biz.Inclusive_group1 = Utility.NullToString(row("Inclusive_group1"))
        biz.Inclusive_unit2 = Utility.NullToZero(row("Inclusive_unit2"))
        biz.Inclusive_group2 = Utility.NullToString(row("Inclusive_group2"))
        biz.Inclusive_unit3 = Utility.NullToZero(row("Inclusive_unit3"))
        biz.Inclusive_group3 = Utility.NullToString(row("Inclusive_group3"))
        biz.Revolt_oneday = Utility.NullToString(row("Revolt_oneday"))
        biz.Revolt_month = Utility.NullToString(row("Revolt_month"))
        biz.Revolt_synchro = Utility.NullToString(row("Revolt_synchro"))
        biz.Revolt_week = Utility.NullToString(row("Revolt_week"))
        biz.Revolt_other1 = Utility.NullToString(row("Revolt_other1"))
        biz.Revolt_other2 = Utility.NullToString(row("Revolt_other2"))
        ' Revolt_other3 and Revolt_other5 are the only revolt columns read through NullToZero. The
        ' other revolt columns are read as text.
        biz.Revolt_other3 = Utility.NullToZero(row("Revolt_other3"))
        biz.Revolt_other4 = Utility.NullToString(row("Revolt_other4"))
        biz.Revolt_other5 = Utility.NullToZero(row("Revolt_other5"))
        biz.Revolt_other6 = Utility.NullToString(row("Revolt_other6"))
        biz.Hosp = Utility.NullToString(row("Hosp"))
        biz.Calculate_limit = Utility.NullToString(row("Calculate_limit"))
        biz.Other1 = Utility.NullToString(row("Other1"))
        biz.Other2 = Utility.NullToString(row("Other2"))
        biz.Other3 = Utility.NullToString(row("Other3"))
        biz.Other4 = Utility.NullToString(row("Other4"))
        ' Henkou_date and Haishi_date go through NullToString, not NullToDate, so they are carried
        ' as text, unlike Start_date and End_date.
        biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
        biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
        biz.Start_date = Utility.NullToDate(row("Start_date"))
        biz.End_date = Utility.NullToDate(row("End_date"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' The stored number is cast straight to DataState. CType does not check that the number
        ' names a defined member, so any stored value is accepted.
        biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

        Return biz
    End Function

    ''' <summary>
    ''' Search and retrieve a set of <see cref="Supporting_master" /> objects.
    ''' </summary>
    ''' <returns>Returns a list of <see cref="Supporting_master" /> objects if any, otherwise returns empty List.</returns>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Supporting_master)
		' The data_state condition is the only difference from calling GetByWhere with an empty
		' string, which would also return rows marked Deleted.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Search and retrieve a set of <see cref="Supporting_master" /> objects.
    ''' </summary>
    ''' <returns>Returns a list of <see cref="Supporting_master" /> objects if any, otherwise returns empty List.</returns>
    ''' <param name="whereSQL">SQL where clause to perform search condition.</param>
    ''' <remarks>Use only fields from supporting_master table in the search condition.
    ''' eg. field_name1 = value1 AND field_name2 = value2</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Supporting_master)
        ' whereSQL must not be Nothing, because its Length is read directly and Nothing raises a
        ' NullReferenceException. An empty string selects every row, including rows marked
        ' Deleted.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM supporting_master")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' The caller's text is appended exactly as given. Column names must come from this
            ' table, and values must already be written as SQL literals, as GetByValidCode does
            ' with Utility.ToSqlValue.
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' The query has no ORDER BY, so the list follows whatever row order the database returns.
        Dim list As New List(Of Supporting_master)
        For Each row As DataRow In dt.Rows
            Dim biz As New Supporting_master
            ' Same column-to-property mapping as in GetByPrimaryKey, applied to every returned
            ' row.
            biz.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
            biz.Master_code = Utility.NullToString(row("Master_code"))
            biz.Master_name = Utility.NullToString(row("Master_name"))
            biz.Inclusive_unit1 = Utility.NullToZero(row("Inclusive_unit1"))
            biz.Inclusive_group1 = Utility.NullToString(row("Inclusive_group1"))
            biz.Inclusive_unit2 = Utility.NullToZero(row("Inclusive_unit2"))
            biz.Inclusive_group2 = Utility.NullToString(row("Inclusive_group2"))
            biz.Inclusive_unit3 = Utility.NullToZero(row("Inclusive_unit3"))
            biz.Inclusive_group3 = Utility.NullToString(row("Inclusive_group3"))
            biz.Revolt_oneday = Utility.NullToString(row("Revolt_oneday"))
            biz.Revolt_month = Utility.NullToString(row("Revolt_month"))
            biz.Revolt_synchro = Utility.NullToString(row("Revolt_synchro"))
            biz.Revolt_week = Utility.NullToString(row("Revolt_week"))
            biz.Revolt_other1 = Utility.NullToString(row("Revolt_other1"))
            biz.Revolt_other2 = Utility.NullToString(row("Revolt_other2"))
            biz.Revolt_other3 = Utility.NullToZero(row("Revolt_other3"))
            biz.Revolt_other4 = Utility.NullToString(row("Revolt_other4"))
            biz.Revolt_other5 = Utility.NullToZero(row("Revolt_other5"))
            biz.Revolt_other6 = Utility.NullToString(row("Revolt_other6"))
            biz.Hosp = Utility.NullToString(row("Hosp"))
            biz.Calculate_limit = Utility.NullToString(row("Calculate_limit"))
            biz.Other1 = Utility.NullToString(row("Other1"))
            biz.Other2 = Utility.NullToString(row("Other2"))
            biz.Other3 = Utility.NullToString(row("Other3"))
            biz.Other4 = Utility.NullToString(row("Other4"))
            biz.Henkou_date = Utility.NullToString(row("Henkou_date"))
            biz.Haishi_date = Utility.NullToString(row("Haishi_date"))
            biz.Start_date = Utility.NullToDate(row("Start_date"))
            biz.End_date = Utility.NullToDate(row("End_date"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
            ' Each row becomes a new object. A query with no matches returns an empty list, never
            ' Nothing.
            list.Add(biz)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Search and retrieve a set of <see cref="Supporting_master" /> objects.
    ''' </summary>
    ''' <returns>Returns a list of <see cref="Supporting_master" /> objects if any, otherwise returns empty Table.</returns>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Supporting_masterTable
		' Same filter as GetAll, but the result is the typed table, for callers that bind to rows.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Search and retrieve a set of <see cref="Supporting_master" /> objects.
    ''' </summary>
    ''' <returns>Returns a list of <see cref="Supporting_master" /> objects if any, otherwise returns empty Table.</returns>
    ''' <param name="whereSQL">SQL where clause to perform search condition.</param>
    ''' <remarks>Use only fields from supporting_master table in the search condition.
    ''' eg. field_name1 = value1 AND field_name2 = value2</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Supporting_masterTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM supporting_master")

        ' Same rules as GetByWhere: Nothing raises on Length, and an empty string reads every row
        ' without a data_state filter.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' The typed table starts empty, so a query with no matches returns an empty table rather
        ' than Nothing.
        Dim table As New Supporting_masterTable
        For Each row As DataRow In dt.Rows
            ' NewSupporting_masterRow gives a row with the table's schema that is not yet part of
            ' the table. It joins only when AddSupporting_masterRow runs after all fields are set.
            Dim dataRow As Supporting_masterRow = table.NewSupporting_masterRow
            ' This mapping mirrors the one in GetByPrimaryKey and GetByWhere, but writes to typed
            ' row properties instead of the business object.
            dataRow.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
            dataRow.Master_code = Utility.NullToString(row("Master_code"))
            dataRow.Master_name = Utility.NullToString(row("Master_name"))
            dataRow.Inclusive_unit1 = Utility.NullToZero(row("Inclusive_unit1"))
            dataRow.Inclusive_group1 = Utility.NullToString(row("Inclusive_group1"))
            dataRow.Inclusive_unit2 = Utility.NullToZero(row("Inclusive_unit2"))
            dataRow.Inclusive_group2 = Utility.NullToString(row("Inclusive_group2"))
            dataRow.Inclusive_unit3 = Utility.NullToZero(row("Inclusive_unit3"))
            dataRow.Inclusive_group3 = Utility.NullToString(row("Inclusive_group3"))
            dataRow.Revolt_oneday = Utility.NullToString(row("Revolt_oneday"))
            dataRow.Revolt_month = Utility.NullToString(row("Revolt_month"))
            dataRow.Revolt_synchro = Utility.NullToString(row("Revolt_synchro"))
            dataRow.Revolt_week = Utility.NullToString(row("Revolt_week"))
            dataRow.Revolt_other1 = Utility.NullToString(row("Revolt_other1"))
            dataRow.Revolt_other2 = Utility.NullToString(row("Revolt_other2"))
            dataRow.Revolt_other3 = Utility.NullToZero(row("Revolt_other3"))
            dataRow.Revolt_other4 = Utility.NullToString(row("Revolt_other4"))
            dataRow.Revolt_other5 = Utility.NullToZero(row("Revolt_other5"))
            dataRow.Revolt_other6 = Utility.NullToString(row("Revolt_other6"))
            dataRow.Hosp = Utility.NullToString(row("Hosp"))
            dataRow.Calculate_limit = Utility.NullToString(row("Calculate_limit"))
            dataRow.Other1 = Utility.NullToString(row("Other1"))
            dataRow.Other2 = Utility.NullToString(row("Other2"))
            dataRow.Other3 = Utility.NullToString(row("Other3"))
            dataRow.Other4 = Utility.NullToString(row("Other4"))
            dataRow.Henkou_date = Utility.NullToString(row("Henkou_date"))
            dataRow.Haishi_date = Utility.NullToString(row("Haishi_date"))
            dataRow.Start_date = Utility.NullToDate(row("Start_date"))
            dataRow.End_date = Utility.NullToDate(row("End_date"))
            dataRow.Create_date = Utility.NullToDate(row("Create_date"))
            dataRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            dataRow.Update_date = Utility.NullToDate(row("Update_date"))
            dataRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            dataRow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
            ' Adding the row here keeps the table in the same order as the query result.
            table.AddSupporting_masterRow(dataRow)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Insert supporting_masterManager into database.
    ''' </summary>
    ''' <param name="biz"><see cref="FENDAZA.Models.Supporting_master">Supporting_master</see> business object you want to insert.</param>
    ''' <exception cref="InvalidBusinessObjectException">Thrown when object invalid.</exception>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As FENDAZA.Models.Supporting_master)
        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The exception message is the text of BrokenRulesList.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        ' The column list and the VALUES list are matched only by position. Each holds 34 entries,
        ' from henkou_kbn to data_state, and a column moved in one list must be moved in the
        ' other.
        sql.Append("INSERT INTO supporting_master (")
        sql.Append("henkou_kbn")
        sql.Append(",master_code")
        sql.Append(",master_name")
        sql.Append(",inclusive_unit1")
        sql.Append(",inclusive_group1")
        sql.Append(",inclusive_unit2")
        sql.Append(",inclusive_group2")
        sql.Append(",inclusive_unit3")
        sql.Append(",inclusive_group3")
        sql.Append(",revolt_oneday")
        sql.Append(",revolt_month")
        sql.Append(",revolt_synchro")
        sql.Append(",revolt_week")
        sql.Append(",revolt_other1")
        sql.Append(",revolt_other2")
        sql.Append(",revolt_other3")
        sql.Append(",revolt_other4")
        sql.Append(",revolt_other5")
        sql.Append(",revolt_other6")
        sql.Append(",hosp")
        sql.Append(",calculate_limit")
        sql.Append(",other1")
        sql.Append(",other2")
        sql.Append(",other3")
        sql.Append(",other4")
        sql.Append(",henkou_date")
        sql.Append(",haishi_date")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")

        sql.Append(" VALUES (")
        ' The first value has no leading comma, and every later value is prefixed with ", ". This
        ' keeps the values in line with the comma-prefixed column names above.
        sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Master_code)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Master_name)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_unit1)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_group1)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_unit2)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_group2)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_unit3)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Inclusive_group3)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_oneday)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_month)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_synchro)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_week)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other1)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other2)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other3)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other4)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other5)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Revolt_other6)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Hosp)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Calculate_limit)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Other1)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Other2)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Other3)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Other4)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Henkou_date)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Haishi_date)))
        ' start_date is written from the object as given, so the pair master_code and start_date
        ' chosen by the caller becomes the row's key for later Update and Delete calls.
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Start_date)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.End_date)))
        ' The create and update stamps and data_state are taken from the object as they are,
        ' because nothing here fills them in. The caller must set them before calling Insert.
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.Append(String.Format(", {0}", Utility.ToSqlValue(biz.Data_state)))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
    End Sub

    ''' <summary>
    ''' Update supporting_masterManager information in the database.
    ''' </summary>
    ''' <param name="biz"><see cref="FENDAZA.Models.Supporting_master">Supporting_master</see> business object you want to update.</param>
    ''' <exception cref="InvalidBusinessObjectException">Thrown when object invalid.</exception>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As FENDAZA.Models.Supporting_master)
        ' As in Insert, an invalid object throws before any SQL is built, so the stored row is
        ' left untouched.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        ' The SET list leaves out master_code and start_date, because they pick the row in the
        ' WHERE clause. Changing either key value means a Delete followed by an Insert.
        sql.Append("UPDATE supporting_master SET ")
        ' AppendLine puts each assignment on its own line. The line breaks only act as whitespace
        ' inside the statement.
        sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
        sql.AppendLine(String.Format(", master_name = {0}", Utility.ToSqlValue(biz.Master_name)))
        sql.AppendLine(String.Format(", inclusive_unit1 = {0}", Utility.ToSqlValue(biz.Inclusive_unit1)))
        sql.AppendLine(String.Format(", inclusive_group1 = {0}", Utility.ToSqlValue(biz.Inclusive_group1)))
        sql.AppendLine(String.Format(", inclusive_unit2 = {0}", Utility.ToSqlValue(biz.Inclusive_unit2)))
        sql.AppendLine(String.Format(", inclusive_group2 = {0}", Utility.ToSqlValue(biz.Inclusive_group2)))
        sql.AppendLine(String.Format(", inclusive_unit3 = {0}", Utility.ToSqlValue(biz.Inclusive_unit3)))
        sql.AppendLine(String.Format(", inclusive_group3 = {0}", Utility.ToSqlValue(biz.Inclusive_group3)))
        sql.AppendLine(String.Format(", revolt_oneday = {0}", Utility.ToSqlValue(biz.Revolt_oneday)))
        sql.AppendLine(String.Format(", revolt_month = {0}", Utility.ToSqlValue(biz.Revolt_month)))
        sql.AppendLine(String.Format(", revolt_synchro = {0}", Utility.ToSqlValue(biz.Revolt_synchro)))
        sql.AppendLine(String.Format(", revolt_week = {0}", Utility.ToSqlValue(biz.Revolt_week)))
        sql.AppendLine(String.Format(", revolt_other1 = {0}", Utility.ToSqlValue(biz.Revolt_other1)))
        sql.AppendLine(String.Format(", revolt_other2 = {0}", Utility.ToSqlValue(biz.Revolt_other2)))
        sql.AppendLine(String.Format(", revolt_other3 = {0}", Utility.ToSqlValue(biz.Revolt_other3)))
        sql.AppendLine(String.Format(", revolt_other4 = {0}", Utility.ToSqlValue(biz.Revolt_other4)))
        sql.AppendLine(String.Format(", revolt_other5 = {0}", Utility.ToSqlValue(biz.Revolt_other5)))
        sql.AppendLine(String.Format(", revolt_other6 = {0}", Utility.ToSqlValue(biz.Revolt_other6)))
        sql.AppendLine(String.Format(", hosp = {0}", Utility.ToSqlValue(biz.Hosp)))
        sql.AppendLine(String.Format(", calculate_limit = {0}", Utility.ToSqlValue(biz.Calculate_limit)))
        sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
        sql.AppendLine(String.Format(", other2 = {0}", Utility.ToSqlValue(biz.Other2)))
        sql.AppendLine(String.Format(", other3 = {0}", Utility.ToSqlValue(biz.Other3)))
        sql.AppendLine(String.Format(", other4 = {0}", Utility.ToSqlValue(biz.Other4)))
        sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
        sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        ' create_date and create_user_id are also overwritten from the object. An object loaded
        ' through one of the readers keeps the stored values, but a newly built object must carry
        ' them or they are replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' Writing DataState.Deleted here hides the row from GetAll, GetTable, CountAll and
        ' GetByPrimaryKey while leaving it in the table. Writing another state makes it visible
        ' again.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The WHERE clause matches on the two key values only, without any data_state condition. A
        ' row already marked Deleted can therefore still be updated.
        sql.Append(String.Format(" WHERE master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

        DataHandler.Update(sql.ToString)
    End Sub

    ''' <summary>
    ''' Delete supporting_masterManager from database by primary key(s).
    ''' </summary>
    ''' <param name="master_code">Primary key(s) used to perform delete.</param>
    ''' <param name="start_date">Primary key(s) used to perform delete.</param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(master_code As String, start_date As DateTime)
        ' This removes the row itself rather than setting data_state. Afterwards even the
        ' unfiltered where-clause readers no longer see it.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM supporting_master WHERE ")
        sql.Append(String.Format("master_code = {0}", Utility.ToSqlValue(master_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Delete <see cref="Supporting_master" /> matching search conditions from database.
    ''' </summary>
    ''' <param name="whereSQL">
    ''' SQL where clause to perform deletion condition.
    ''' eg. field_name1 = value1 AND field_name2 = value2
    ''' </param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM supporting_master")

        ' Unlike the read methods, WHERE is added even when whereSQL is empty, so the caller's
        ' text is always placed as a condition. The same literal-formatting rules as GetByWhere
        ' apply.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Count <see cref="Supporting_master" /> objects that are not deleted.
    ''' </summary>
    ''' <returns>
    ''' Returns number of matching objects.
    ''' </returns>
    Public Shared Function CountAll() As Integer
		' Counts the rows that GetAll would return, using the same data_state condition.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Count <see cref="Supporting_master" /> objects matching search conditions.
    ''' </summary>
    ''' <returns>
    ''' Returns number of matching objects.
    ''' </returns>
    ''' <param name="whereSQL">SQL where clause to perform search condition.</param>
    ''' <remarks>Use only fields from supporting_master table in the search condition.
    ''' eg. field_name1 = value1 AND field_name2 = value2</remarks>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sql As New StringBuilder

        ' The trailing space before " WHERE " only doubles the whitespace in the statement.
        sql.Append("SELECT * FROM supporting_master ")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The count is the number of rows actually fetched. It always equals
        ' GetByWhere(whereSQL).Count for the same text, and an empty whereSQL counts rows marked
        ' Deleted too.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Search and retrieve a <see cref="Supporting_master" /> object that matches primary key and reference date.
    ''' </summary>
    ''' <returns>
    ''' Returns a <see cref="Supporting_master" /> object if found,
    ''' Otherwise returns Nothing.
    ''' </returns>
    ''' <param name="code">Primary key used to perform search.</param>
    ''' <param name="reference_date">Hisoty date</param>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidCode(code As String, reference_date As DateTime) As Supporting_master
        ' Only a condition is built here, with no WHERE keyword, because GetByWhere adds " WHERE "
        ' itself.
        Dim sql As New StringBuilder

        sql.Append(String.Format("master_code = {0}", Utility.ToSqlValue(code)))
        ' Together with the end_date condition, this keeps rows whose period contains
        ' reference_date, with both ends counted. A row running from day 1 to day 10 matches day 1
        ' and day 10, but not day 11.
        sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' If several periods for the code contain the reference date, the first row returned wins.
        ' GetByWhere applies no ORDER BY, so the database's order decides which one that is.
        Dim List As List(Of Supporting_master) = GetByWhere(sql.ToString)
        If List.Count > 0 Then
            Return List(0)
        End If
        ' Nothing means no row for the code covers the reference date, or every covering row is
        ' filtered out by the data_state condition.
        Return Nothing
    End Function

End Class
End Namespace
