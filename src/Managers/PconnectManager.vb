' Provides shared data-access methods for the pconnect table. Each method builds SQL text by
' concatenation, formats values through Utility.ToSqlValue, and hands the statement to
' DataHandler. Reads copy every column through the Utility.NullTo helpers into either a Pconnect
' business object or a typed PconnectTable row. GetByWhere, GetTableByWhere and CountByWhere take
' raw where-clause text, and GetAll, GetByReferenceDate, GetTable and CountAll build on them with
' a data_state filter. Insert and Update validate the object before any SQL is built, while Delete
' and DeleteByWhere remove rows outright instead of changing data_state.
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data

Namespace Managers

''' <summary>
''' Class for managing pconnect
''' </summary>
Public NotInheritable Class PconnectManager

    ''' <summary>
    ''' Gets a Pconnect object from the pconnect_id key
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal pconnect_id As Integer) As FENDAZA.Business.Pconnect
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM pconnect WHERE ")
        ' The key and the Deleted state are both formatted by ToSqlValue and joined with AND, so a
        ' row whose data_state is Deleted gives the same Nothing result as a missing key.
        sql.Append(String.Format("pconnect_id = {0}", Utility.ToSqlValue(pconnect_id)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        ' use the shared utility function to execute the query
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Callers must test for Nothing, because an unknown or soft-deleted id does not raise an
        ' error.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first returned row is read, and any further matches are ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim bizObject As New FENDAZA.Business.Pconnect
            ' load all the data from the data row
            bizObject.Pconnect_id = Utility.NullToZero(dr("Pconnect_id"))
            ' The NullTo helpers convert DBNull into plain values, so properties never receive
            ' DBNull. Each dr lookup uses a column name that must exist in the SELECT * result,
            ' otherwise DataRow raises an error for the unknown column.
            bizObject.Start_date = Utility.NullToDate(dr("Start_date"))
            bizObject.End_date = Utility.NullToDate(dr("End_date"))
            bizObject.Point_entry = Utility.NullToZeroD(dr("Point_entry"))
            bizObject.Point_visit = Utility.NullToZeroD(dr("Point_visit"))
            bizObject.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
            bizObject.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
            bizObject.Location_id = Utility.NullToZero(dr("Location_id"))
            bizObject.Location_name = Utility.NullToString(dr("Location_name"))
            bizObject.Latitude = Utility.NullToZeroD(dr("Latitude"))
            bizObject.Longitude = Utility.NullToZeroD(dr("Longitude"))
            bizObject.Mail_address = Utility.NullToString(dr("Mail_address"))
            bizObject.Base_id = Utility.NullToZero(dr("Base_id"))
            bizObject.Create_date = Utility.NullToDate(dr("Create_date"))
            bizObject.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            bizObject.Update_date = Utility.NullToDate(dr("Update_date"))
            bizObject.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            bizObject.Data_state = Utility.NullToZero(dr("Data_state"))
            ' return the business object
            Return bizObject
        End If

    End Function

    ''' <summary>
    ''' Gets a collection of Pconnect objects based on a valid SQL where clause
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Pconnect)
        ' create the sql statement
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM pconnect")
        ' An empty whereSQL selects every row, including those marked Deleted. A Nothing whereSQL
        ' fails on .Length before any query runs.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' The clause is appended verbatim, so it can carry trailing text such as the ORDER BY
            ' that GetAll adds.
            sql.Append(whereSQL)
        End If

        ' use the shared utility function to execute the query
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' create a collection of Pconnect objects from the results
        Dim collection As New List(Of FENDAZA.Business.Pconnect)
        Dim bizObject As FENDAZA.Business.Pconnect
        For Each dr As DataRow In dt.Rows
            ' A fresh instance is created for each row, so the objects added to the list never
            ' share state.
            bizObject = New FENDAZA.Business.Pconnect
			' load all the data from the data rows
            bizObject.Pconnect_id = Utility.NullToZero(dr("Pconnect_id"))
            bizObject.Start_date = Utility.NullToDate(dr("Start_date"))
            bizObject.End_date = Utility.NullToDate(dr("End_date"))
            bizObject.Point_entry = Utility.NullToZeroD(dr("Point_entry"))
            bizObject.Point_visit = Utility.NullToZeroD(dr("Point_visit"))
            bizObject.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
            bizObject.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
            bizObject.Location_id = Utility.NullToZero(dr("Location_id"))
            bizObject.Location_name = Utility.NullToString(dr("Location_name"))
            bizObject.Latitude = Utility.NullToZeroD(dr("Latitude"))
            bizObject.Longitude = Utility.NullToZeroD(dr("Longitude"))
            bizObject.Mail_address = Utility.NullToString(dr("Mail_address"))
            bizObject.Base_id = Utility.NullToZero(dr("Base_id"))
            bizObject.Create_date = Utility.NullToDate(dr("Create_date"))
            bizObject.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            bizObject.Update_date = Utility.NullToDate(dr("Update_date"))
            bizObject.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The column-to-property mapping here repeats the one in GetByPrimaryKey and
            ' GetTableByWhere, so a column change has to be made in all three places.
            bizObject.Data_state = Utility.NullToZero(dr("Data_state"))
            ' add the object to the collection
			collection.Add(bizObject)
        Next

        ' return the collection
        Return collection

    End Function

	''' <summary>
	''' Gets a populated System.Data.DataTable of all records that are not deleted
	''' </summary>
	''' <remarks></remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As FENDAZA.Schema.PconnectTable
		' Filters on data_state so soft-deleted rows are left out of the table, unlike a direct
		' GetTableByWhere call with an empty clause.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Gets a populated System.Data.DataTable based on an optional parameter
	''' </summary>
	''' <remarks></remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.PconnectTable
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM pconnect")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' The result is the typed schema table rather than the raw DataTable, so callers get named
		' row properties instead of string column lookups.
		Dim result As New PconnectTable()
		For Each dr As DataRow In dt.Rows
			' NewPconnectRow creates a row with the table's schema that is not yet part of the
			' table. AddPconnectRow below attaches it, and without that call the row would be
			' dropped.
			Dim row As PconnectRow = result.NewPconnectRow()
			row.Pconnect_id = Utility.NullToZero(dr("Pconnect_id"))
			row.Start_date = Utility.NullToDate(dr("Start_date"))
			row.End_date = Utility.NullToDate(dr("End_date"))
			row.Point_entry = Utility.NullToZeroD(dr("Point_entry"))
			row.Point_visit = Utility.NullToZeroD(dr("Point_visit"))
			row.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
			row.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
			row.Location_id = Utility.NullToZero(dr("Location_id"))
			row.Location_name = Utility.NullToString(dr("Location_name"))
			row.Latitude = Utility.NullToZeroD(dr("Latitude"))
			row.Longitude = Utility.NullToZeroD(dr("Longitude"))
			row.Mail_address = Utility.NullToString(dr("Mail_address"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = Utility.NullToZero(dr("Data_state"))

			result.AddPconnectRow(row)
		Next

		' An empty result table is returned when no rows match, never Nothing.
		Return result

	End Function

	''' <summary>
	''' Accepts a Pconnect business object for insert
	''' </summary>
	''' <remarks></remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Pconnect)

		' first make sure the object is valid
		If Not biz.IsValid Then
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database, and the exception message carries the broken-rule text.
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		sql.Append("INSERT INTO pconnect (")
		' The insert writes whatever Pconnect_id the object holds. A new id can be taken from
		' GetNewID before calling Insert.
		sql.Append("pconnect_id")
		sql.Append(",start_date")
		sql.Append(",end_date")
		sql.Append(",point_entry")
		sql.Append(",point_visit")
		sql.Append(",birthmonth_cnt")
		sql.Append(",point_birthmonth")
		sql.Append(",location_id")
		sql.Append(",location_name")
		sql.Append(",latitude")
		sql.Append(",longitude")
		sql.Append(",mail_address")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		' The column list must stay in the same order as the value list below: column n receives
		' the nth value, so swapping one pair without the other stores data in the wrong columns.
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' The first value has no leading comma, and each later value adds ", " before itself,
		' matching the comma layout of the column list.
		sql.Append(Utility.ToSqlValue(biz.Pconnect_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Point_entry))
        sql.Append(", " & Utility.ToSqlValue(biz.Point_visit))
        sql.Append(", " & Utility.ToSqlValue(biz.Birthmonth_cnt))
        sql.Append(", " & Utility.ToSqlValue(biz.Point_birthmonth))
        sql.Append(", " & Utility.ToSqlValue(biz.Location_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Location_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Latitude))
        sql.Append(", " & Utility.ToSqlValue(biz.Longitude))
        sql.Append(", " & Utility.ToSqlValue(biz.Mail_address))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		' Create and update dates and user ids are written exactly as set on the object, because
		' this method does not fill them in.
		DataHandler.Insert(sql.ToString)
	End Sub

    ''' <summary>
    ''' Accepts a Pconnect object to update
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Pconnect)

        ' check to make sure the object is valid
        If Not biz.IsValid Then
			' Update applies the same validation gate as Insert, and the statement is built only
			' when the object is valid.
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' create the SQL statement
        Dim sql As New StringBuilder
        sql.Append("UPDATE pconnect SET ")
        ' list all the columns and their values here
        sql.AppendLine(String.Format("start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
		sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
		sql.AppendLine(String.Format(", point_entry = {0}", Utility.ToSqlValue(biz.Point_entry)))
		sql.AppendLine(String.Format(", point_visit = {0}", Utility.ToSqlValue(biz.Point_visit)))
		sql.AppendLine(String.Format(", birthmonth_cnt = {0}", Utility.ToSqlValue(biz.Birthmonth_cnt)))
		sql.AppendLine(String.Format(", point_birthmonth = {0}", Utility.ToSqlValue(biz.Point_birthmonth)))
		sql.AppendLine(String.Format(", location_id = {0}", Utility.ToSqlValue(biz.Location_id)))
		sql.AppendLine(String.Format(", location_name = {0}", Utility.ToSqlValue(biz.Location_name)))
		sql.AppendLine(String.Format(", latitude = {0}", Utility.ToSqlValue(biz.Latitude)))
		sql.AppendLine(String.Format(", longitude = {0}", Utility.ToSqlValue(biz.Longitude)))
		sql.AppendLine(String.Format(", mail_address = {0}", Utility.ToSqlValue(biz.Mail_address)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' Every non-key column is overwritten, including create_date and create_user_id, so the
		' object must still hold the values originally loaded or they are replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The row is matched only by pconnect_id. If no row has that id, the statement completes
		' without changing anything.
		sql.Append(String.Format(" WHERE pconnect_id = {0}", Utility.ToSqlValue(biz.Pconnect_id)))

        ' execute the update
        DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes a Pconnect object based on primary key
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal pconnect_id As Integer)
        Dim sql As New StringBuilder
        ' The row is physically removed, whatever its data_state, rather than being marked Deleted
        ' the way the read filters expect.
        sql.Append("DELETE FROM pconnect WHERE ")
        sql.Append(String.Format("pconnect_id = {0}", Utility.ToSqlValue(pconnect_id)))
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Accepts a valid SQL where clause and deletes Pconnect records
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM pconnect")
        ' WHERE is added unconditionally, so whereSQL must hold a complete condition for the
        ' statement to be well formed.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

    Public Shared Function CountAll() As Integer
		' Counts only rows not marked Deleted, using the same filter text as GetTable.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Returns the count of Pconnect records based on where clause
	''' </summary>
	''' <remarks></remarks>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' Create the SQL statement
        Dim sql As New StringBuilder
        ' With an empty whereSQL every row is counted, soft-deleted ones included.
        sql.Append("SELECT COUNT(*) FROM pconnect ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' execute the scalar
		Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    ''' <summary>
    ''' Returns the next val from the sequence for a new object
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the sequence on every call. A value drawn here is consumed even if the
        ' insert that uses it never happens, so ids can have gaps.
        sql.Append("SELECT NEXTVAL('pconnect_pconnect_id_seq')")
        ' The scalar from DataHandler is converted with CInt, so the sequence value must fit in an
        ' Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    ''' <summary>
    ''' Gets all objects (except deleted)
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Pconnect)
		' The ORDER BY is passed inside the where text and works only because GetByWhere appends
		' that text verbatim after WHERE, giving periods in start_date order.
		Return GetByWhere(String.Format("data_state <> {0} ORDER BY start_date", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets a PeriodConnect from specified date.
    ''' </summary>
    ''' <param name="reference_date"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReferenceDate(ByVal reference_date As Date) As FENDAZA.Business.Pconnect
        Dim sql As New StringBuilder
        ' Both bounds are inclusive. For example, a period whose end_date equals reference_date
        ' still matches, and so does one whose start_date equals it.
        sql.Append(String.Format("start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        ' The filter goes through GetByWhere, so the full column mapping and null handling are
        ' shared with the other list reads.
        Dim collection As List(Of FENDAZA.Business.Pconnect) = GetByWhere(sql.ToString)
        ' When several periods contain the date, the first row returned is used. No ORDER BY is
        ' given, so which one that is depends on the database's row order.
        If collection Is Nothing OrElse collection.Count = 0 Then
            Return Nothing
        Else
            Return collection(0)
        End If

    End Function

End Class

End Namespace
