#Region "Using statements"

Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Collections.Generic
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports System.ComponentModel

#End Region

Namespace Managers
''' <summary>
''' Groups shared-only data access for the sales_target table, so the class is NotInheritable and
''' never instantiated. Every method builds its SQL text by concatenation, formats each value with
''' Utility.ToSqlValue and hands the string to DataHandler. GetByPrimaryKey, GetAll, GetTable,
''' CountAll and GetSumSalesTarget add a filter that excludes rows whose data_state equals
''' DataState.Deleted. GetByWhere, GetTableByWhere and CountByWhere apply only the caller's
''' condition, so a caller who wants deleted rows hidden must include that filter. Delete and
''' DeleteByWhere remove rows outright instead of changing data_state.
''' </summary>
Public NotInheritable Class Sales_targetManager

#Region "Get one record from sales_target table based on primary key"

    ''' <summary>
    ''' Creates and fills an instance of the Sales_target class based on the unique key fields for the sales_target table
    '''</summary>
    ''' <exception cref="System.ArgumentException" />
    ''' <param name="sales_target_id"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    '''
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
         ByVal sales_target_id As Integer) _
         As Sales_target

        ' Left unassigned until a row is found, because the method returns Nothing early when the
        ' query comes back empty.
        Dim result As Sales_target
        Dim dt As DataTable

        Dim sqlBuilder As New StringBuilder
        ' SELECT * means the mapping below reads columns by name, so each name used in dr(...)
        ' must exist in the table or the indexer throws.
        sqlBuilder.Append("SELECT * FROM sales_target WHERE ")
        sqlBuilder.Append(String.Format("sales_target_id = {0}", Utility.ToSqlValue(sales_target_id)))
        ' Adds the soft-delete filter, so a key whose row exists but has data_state set to Deleted
        ' is treated the same as a missing key and yields Nothing.
        sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' DataHandler runs the finished text as one statement; the key is formatted by ToSqlValue
        ' rather than passed as a parameter.
        dt = DataHandler.GetDataTable(sqlBuilder.ToString)

        ' No match gives Nothing rather than an exception, so callers must test the result before
        ' using it.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read; the filter is on the primary key, so at most one row is
        ' expected.
        Dim dr As DataRow = dt.Rows(0)

        result = New Sales_target

        ' Every column goes through a Utility.NullTo* helper, so the object never receives DBNull.
        ' The same column-to-property mapping is repeated in GetByWhere and GetTableByWhere and
        ' mirrored in Insert and Update, so a new column must be added in all five places.
        result.Sales_target_id = Utility.NullToZero(dr("Sales_target_id"))
        result.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
        ' Month is kept as a string, not a date; GetSumSalesTarget matches it by plain equality,
        ' so the same text format must be used when saving and when summing.
        result.Month = Utility.NullToString(dr("Month"))
        result.Sales_target_amount = Utility.NullToZeroD(dr("Sales_target_amount"))
        ' The 31 day columns are copied one by one, day1 through day31; every row carries all 31
        ' whatever the length of its month.
        result.Reservation_amount_day1 = Utility.NullToZeroD(dr("Reservation_amount_day1"))
        result.Reservation_amount_day2 = Utility.NullToZeroD(dr("Reservation_amount_day2"))
        result.Reservation_amount_day3 = Utility.NullToZeroD(dr("Reservation_amount_day3"))
        result.Reservation_amount_day4 = Utility.NullToZeroD(dr("Reservation_amount_day4"))
        result.Reservation_amount_day5 = Utility.NullToZeroD(dr("Reservation_amount_day5"))
        result.Reservation_amount_day6 = Utility.NullToZeroD(dr("Reservation_amount_day6"))
        result.Reservation_amount_day7 = Utility.NullToZeroD(dr("Reservation_amount_day7"))
        result.Reservation_amount_day8 = Utility.NullToZeroD(dr("Reservation_amount_day8"))
        result.Reservation_amount_day9 = Utility.NullToZeroD(dr("Reservation_amount_day9"))
        result.Reservation_amount_day10 = Utility.NullToZeroD(dr("Reservation_amount_day10"))
        result.Reservation_amount_day11 = Utility.NullToZeroD(dr("Reservation_amount_day11"))
        result.Reservation_amount_day12 = Utility.NullToZeroD(dr("Reservation_amount_day12"))
        result.Reservation_amount_day13 = Utility.NullToZeroD(dr("Reservation_amount_day13"))
        result.Reservation_amount_day14 = Utility.NullToZeroD(dr("Reservation_amount_day14"))
        result.Reservation_amount_day15 = Utility.NullToZeroD(dr("Reservation_amount_day15"))
        result.Reservation_amount_day16 = Utility.NullToZeroD(dr("Reservation_amount_day16"))
        result.Reservation_amount_day17 = Utility.NullToZeroD(dr("Reservation_amount_day17"))
        result.Reservation_amount_day18 = Utility.NullToZeroD(dr("Reservation_amount_day18"))
        result.Reservation_amount_day19 = Utility.NullToZeroD(dr("Reservation_amount_day19"))
        result.Reservation_amount_day20 = Utility.NullToZeroD(dr("Reservation_amount_day20"))
        result.Reservation_amount_day21 = Utility.NullToZeroD(dr("Reservation_amount_day21"))
        result.Reservation_amount_day22 = Utility.NullToZeroD(dr("Reservation_amount_day22"))
        result.Reservation_amount_day23 = Utility.NullToZeroD(dr("Reservation_amount_day23"))
        result.Reservation_amount_day24 = Utility.NullToZeroD(dr("Reservation_amount_day24"))
        result.Reservation_amount_day25 = Utility.NullToZeroD(dr("Reservation_amount_day25"))
        result.Reservation_amount_day26 = Utility.NullToZeroD(dr("Reservation_amount_day26"))
        result.Reservation_amount_day27 = Utility.NullToZeroD(dr("Reservation_amount_day27"))
        result.Reservation_amount_day28 = Utility.NullToZeroD(dr("Reservation_amount_day28"))
        result.Reservation_amount_day29 = Utility.NullToZeroD(dr("Reservation_amount_day29"))
        result.Reservation_amount_day30 = Utility.NullToZeroD(dr("Reservation_amount_day30"))
        result.Reservation_amount_day31 = Utility.NullToZeroD(dr("Reservation_amount_day31"))
        ' The audit columns follow, with dates read through NullToDate and user ids through
        ' NullToZero.
        result.Base_id = Utility.NullToZero(dr("Base_id"))
        result.Create_date = Utility.NullToDate(dr("Create_date"))
        result.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        result.Update_date = Utility.NullToDate(dr("Update_date"))
        result.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Because of the filter above, Data_state here is never the Deleted value.
        result.Data_state = Utility.NullToZero(dr("Data_state"))

        Return result

    End Function

#End Region

#Region "Get all records from sales_target table"

    ''' <summary>
    ''' Returns a collection of Sales_target instances based on all records from sales_target table.
    '''</summary>
    ''' <returns>List of Sales_target</returns>
    ''' <remarks>
    ''' </remarks>
    '''
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Sales_target)

        ' Delegates to GetByWhere with only the soft-delete filter, so the list holds every row
        ' not marked Deleted, in no defined order.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

#End Region

#Region "Get selected records from sales_target table"

    ''' <summary>
    ''' Returns a collection of Sales_target instances based on a WHERE condition.
    '''</summary>
    ''' <param name="whereSQL">A valid SQL WHERE condition</param>
    ''' <returns>List of Sales_target</returns>
    ''' <remarks>
    ''' </remarks>
    '''
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Sales_target)

        ' Builds a new list on every call; rows are mapped exactly as in GetByPrimaryKey.
        Dim result As List(Of Sales_target)
        Dim dt As DataTable

        Dim sqlBuilder As New StringBuilder
        ' No ORDER BY is added, so row order is whatever the database returns unless the caller's
        ' condition includes an ORDER BY clause.
        sqlBuilder.Append("SELECT * FROM sales_target")
        ' An empty whereSQL drops the WHERE keyword and returns every row, deleted ones included.
        ' A Nothing value throws a NullReferenceException when .Length is read.
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            ' The condition is appended as given, so it must be complete SQL using the table's
            ' column names, for example "accounting_unit_id = 3 AND data_state <> ..." with the
            ' Deleted value formatted the same way ToSqlValue formats it.
            sqlBuilder.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlBuilder.ToString)
        result = New List(Of Sales_target)

        Dim biz As Sales_target
        ' Creates one new Sales_target per returned row.
        For Each dr As DataRow In dt.Rows
            biz = New Sales_target

            biz.Sales_target_id = Utility.NullToZero(dr("Sales_target_id"))
            biz.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
            biz.Month = Utility.NullToString(dr("Month"))
            biz.Sales_target_amount = Utility.NullToZeroD(dr("Sales_target_amount"))
            biz.Reservation_amount_day1 = Utility.NullToZeroD(dr("Reservation_amount_day1"))
            biz.Reservation_amount_day2 = Utility.NullToZeroD(dr("Reservation_amount_day2"))
            biz.Reservation_amount_day3 = Utility.NullToZeroD(dr("Reservation_amount_day3"))
            biz.Reservation_amount_day4 = Utility.NullToZeroD(dr("Reservation_amount_day4"))
            biz.Reservation_amount_day5 = Utility.NullToZeroD(dr("Reservation_amount_day5"))
            biz.Reservation_amount_day6 = Utility.NullToZeroD(dr("Reservation_amount_day6"))
            biz.Reservation_amount_day7 = Utility.NullToZeroD(dr("Reservation_amount_day7"))
            biz.Reservation_amount_day8 = Utility.NullToZeroD(dr("Reservation_amount_day8"))
            biz.Reservation_amount_day9 = Utility.NullToZeroD(dr("Reservation_amount_day9"))
            biz.Reservation_amount_day10 = Utility.NullToZeroD(dr("Reservation_amount_day10"))
            biz.Reservation_amount_day11 = Utility.NullToZeroD(dr("Reservation_amount_day11"))
            biz.Reservation_amount_day12 = Utility.NullToZeroD(dr("Reservation_amount_day12"))
            biz.Reservation_amount_day13 = Utility.NullToZeroD(dr("Reservation_amount_day13"))
            biz.Reservation_amount_day14 = Utility.NullToZeroD(dr("Reservation_amount_day14"))
            biz.Reservation_amount_day15 = Utility.NullToZeroD(dr("Reservation_amount_day15"))
            biz.Reservation_amount_day16 = Utility.NullToZeroD(dr("Reservation_amount_day16"))
            biz.Reservation_amount_day17 = Utility.NullToZeroD(dr("Reservation_amount_day17"))
            biz.Reservation_amount_day18 = Utility.NullToZeroD(dr("Reservation_amount_day18"))
            biz.Reservation_amount_day19 = Utility.NullToZeroD(dr("Reservation_amount_day19"))
            biz.Reservation_amount_day20 = Utility.NullToZeroD(dr("Reservation_amount_day20"))
            biz.Reservation_amount_day21 = Utility.NullToZeroD(dr("Reservation_amount_day21"))
            biz.Reservation_amount_day22 = Utility.NullToZeroD(dr("Reservation_amount_day22"))
            biz.Reservation_amount_day23 = Utility.NullToZeroD(dr("Reservation_amount_day23"))
            biz.Reservation_amount_day24 = Utility.NullToZeroD(dr("Reservation_amount_day24"))
            biz.Reservation_amount_day25 = Utility.NullToZeroD(dr("Reservation_amount_day25"))
            biz.Reservation_amount_day26 = Utility.NullToZeroD(dr("Reservation_amount_day26"))
            biz.Reservation_amount_day27 = Utility.NullToZeroD(dr("Reservation_amount_day27"))
            biz.Reservation_amount_day28 = Utility.NullToZeroD(dr("Reservation_amount_day28"))
            biz.Reservation_amount_day29 = Utility.NullToZeroD(dr("Reservation_amount_day29"))
            biz.Reservation_amount_day30 = Utility.NullToZeroD(dr("Reservation_amount_day30"))
            biz.Reservation_amount_day31 = Utility.NullToZeroD(dr("Reservation_amount_day31"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            ' When nothing matches, the loop never runs and the caller gets an empty list, never
            ' Nothing.
            result.Add(biz)
        Next

        Return result

    End Function

#End Region

#Region "Get Data Table of sales_target table by where condition"

    ''' <summary>
    ''' Returns a Sales_targetTable object filled with the data taken from the table "sales_target".
    '''</summary>
    ''' <returns>A Sales_targetTable object filled with the data taken from the table "sales_target"</returns>
    ''' <remarks>
    ''' </remarks>
    '''
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Sales_targetTable

        ' Same filter as GetAll, but returns the typed Sales_targetTable instead of a list, for
        ' consumers that bind to a DataTable.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns a Sales_targetTable object filled with the data taken from the table "sales_target" based on a WHERE condition.
    '''</summary>
    ''' <param name="whereSQL">A valid SQL WHERE condition</param>
    ''' <returns>A Sales_targetTable object filled with the data taken from the table "sales_target"</returns>
    ''' <remarks>
    ''' </remarks>
    '''
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Sales_targetTable

        ' The query is built exactly as in GetByWhere, with the same empty-string and Nothing
        ' behaviour for whereSQL.
        Dim dt As DataTable

        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT * FROM sales_target")
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            sqlBuilder.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(sqlBuilder.ToString)

        Dim result As New Sales_targetTable
        Dim newRow As Sales_targetRow
        For Each dr As DataRow In dt.Rows
            ' NewSales_targetRow creates a row with the table's schema but does not add it; the
            ' values are filled in first and the row joins the table only through
            ' AddSales_targetRow below.
            newRow = result.NewSales_targetRow
            newRow.Sales_target_id = Utility.NullToZero(dr("Sales_target_id"))
            newRow.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
            newRow.Month = Utility.NullToString(dr("Month"))
            newRow.Sales_target_amount = Utility.NullToZeroD(dr("Sales_target_amount"))
            newRow.Reservation_amount_day1 = Utility.NullToZeroD(dr("Reservation_amount_day1"))
            newRow.Reservation_amount_day2 = Utility.NullToZeroD(dr("Reservation_amount_day2"))
            newRow.Reservation_amount_day3 = Utility.NullToZeroD(dr("Reservation_amount_day3"))
            newRow.Reservation_amount_day4 = Utility.NullToZeroD(dr("Reservation_amount_day4"))
            newRow.Reservation_amount_day5 = Utility.NullToZeroD(dr("Reservation_amount_day5"))
            newRow.Reservation_amount_day6 = Utility.NullToZeroD(dr("Reservation_amount_day6"))
            newRow.Reservation_amount_day7 = Utility.NullToZeroD(dr("Reservation_amount_day7"))
            newRow.Reservation_amount_day8 = Utility.NullToZeroD(dr("Reservation_amount_day8"))
            newRow.Reservation_amount_day9 = Utility.NullToZeroD(dr("Reservation_amount_day9"))
            newRow.Reservation_amount_day10 = Utility.NullToZeroD(dr("Reservation_amount_day10"))
            newRow.Reservation_amount_day11 = Utility.NullToZeroD(dr("Reservation_amount_day11"))
            newRow.Reservation_amount_day12 = Utility.NullToZeroD(dr("Reservation_amount_day12"))
            newRow.Reservation_amount_day13 = Utility.NullToZeroD(dr("Reservation_amount_day13"))
            newRow.Reservation_amount_day14 = Utility.NullToZeroD(dr("Reservation_amount_day14"))
            newRow.Reservation_amount_day15 = Utility.NullToZeroD(dr("Reservation_amount_day15"))
            newRow.Reservation_amount_day16 = Utility.NullToZeroD(dr("Reservation_amount_day16"))
            newRow.Reservation_amount_day17 = Utility.NullToZeroD(dr("Reservation_amount_day17"))
            newRow.Reservation_amount_day18 = Utility.NullToZeroD(dr("Reservation_amount_day18"))
            newRow.Reservation_amount_day19 = Utility.NullToZeroD(dr("Reservation_amount_day19"))
            newRow.Reservation_amount_day20 = Utility.NullToZeroD(dr("Reservation_amount_day20"))
            newRow.Reservation_amount_day21 = Utility.NullToZeroD(dr("Reservation_amount_day21"))
            newRow.Reservation_amount_day22 = Utility.NullToZeroD(dr("Reservation_amount_day22"))
            newRow.Reservation_amount_day23 = Utility.NullToZeroD(dr("Reservation_amount_day23"))
            newRow.Reservation_amount_day24 = Utility.NullToZeroD(dr("Reservation_amount_day24"))
            newRow.Reservation_amount_day25 = Utility.NullToZeroD(dr("Reservation_amount_day25"))
            newRow.Reservation_amount_day26 = Utility.NullToZeroD(dr("Reservation_amount_day26"))
            newRow.Reservation_amount_day27 = Utility.NullToZeroD(dr("Reservation_amount_day27"))
            newRow.Reservation_amount_day28 = Utility.NullToZeroD(dr("Reservation_amount_day28"))
            newRow.Reservation_amount_day29 = Utility.NullToZeroD(dr("Reservation_amount_day29"))
            newRow.Reservation_amount_day30 = Utility.NullToZeroD(dr("Reservation_amount_day30"))
            newRow.Reservation_amount_day31 = Utility.NullToZeroD(dr("Reservation_amount_day31"))
            newRow.Base_id = Utility.NullToZero(dr("Base_id"))
            newRow.Create_date = Utility.NullToDate(dr("Create_date"))
            newRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            newRow.Update_date = Utility.NullToDate(dr("Update_date"))
            newRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            newRow.Data_state = Utility.NullToZero(dr("Data_state"))
            ' Adding after all the fields are set means the table never holds a partly filled row.
            result.AddSales_targetRow(newRow)
        Next

        Return result

    End Function

#End Region

#Region "Insert a record into sales_target table"

    ''' <summary>
    ''' Inserts a record into the sales_target table.
    '''</summary>
    ''' <param name="biz">Sales_target instance</param>
    ''' <remarks>
    ''' </remarks>
    '''   
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Sales_target)

        ' Validation runs before any SQL is built. A broken rule throws
        ' InvalidBusinessObjectException carrying BrokenRulesList as text, and nothing is sent to
        ' the database.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString))
        End If

        Dim sqlBuilder As New StringBuilder
        ' The column list and the VALUES list below are matched purely by position. A column
        ' added, removed or reordered in one list must change in the other, or values land in the
        ' wrong columns.
        sqlBuilder.Append("INSERT INTO sales_target (")
        ' The key is written explicitly, so Sales_target_id must already hold a fresh value, for
        ' example one taken from GetNewID, before Insert is called.
        sqlBuilder.Append("sales_target_id")
        sqlBuilder.Append(",accounting_unit_id")
        sqlBuilder.Append(",month")
        sqlBuilder.Append(",sales_target_amount")
        sqlBuilder.Append(",reservation_amount_day1")
        sqlBuilder.Append(",reservation_amount_day2")
        sqlBuilder.Append(",reservation_amount_day3")
        sqlBuilder.Append(",reservation_amount_day4")
        sqlBuilder.Append(",reservation_amount_day5")
        sqlBuilder.Append(",reservation_amount_day6")
        sqlBuilder.Append(",reservation_amount_day7")
        sqlBuilder.Append(",reservation_amount_day8")
        sqlBuilder.Append(",reservation_amount_day9")
        sqlBuilder.Append(",reservation_amount_day10")
        sqlBuilder.Append(",reservation_amount_day11")
        sqlBuilder.Append(",reservation_amount_day12")
        sqlBuilder.Append(",reservation_amount_day13")
        sqlBuilder.Append(",reservation_amount_day14")
        sqlBuilder.Append(",reservation_amount_day15")
        sqlBuilder.Append(",reservation_amount_day16")
        sqlBuilder.Append(",reservation_amount_day17")
        sqlBuilder.Append(",reservation_amount_day18")
        sqlBuilder.Append(",reservation_amount_day19")
        sqlBuilder.Append(",reservation_amount_day20")
        sqlBuilder.Append(",reservation_amount_day21")
        sqlBuilder.Append(",reservation_amount_day22")
        sqlBuilder.Append(",reservation_amount_day23")
        sqlBuilder.Append(",reservation_amount_day24")
        sqlBuilder.Append(",reservation_amount_day25")
        sqlBuilder.Append(",reservation_amount_day26")
        sqlBuilder.Append(",reservation_amount_day27")
        sqlBuilder.Append(",reservation_amount_day28")
        sqlBuilder.Append(",reservation_amount_day29")
        sqlBuilder.Append(",reservation_amount_day30")
        sqlBuilder.Append(",reservation_amount_day31")
        sqlBuilder.Append(",base_id")
        sqlBuilder.Append(",create_date")
        sqlBuilder.Append(",create_user_id")
        sqlBuilder.Append(",update_date")
        sqlBuilder.Append(",update_user_id")
        sqlBuilder.Append(",data_state")
        sqlBuilder.Append(")")
        sqlBuilder.Append(" VALUES (")
        ' Each value goes through ToSqlValue in the same order as the column names above, with ",
        ' " between values.
        sqlBuilder.Append(Utility.ToSqlValue(biz.Sales_target_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Accounting_unit_id))
        ' Month is written in whatever string form the object holds, which is the form
        ' GetSumSalesTarget must later match.
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Month))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Sales_target_amount))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day1))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day2))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day3))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day4))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day5))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day6))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day7))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day8))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day9))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day10))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day11))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day12))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day13))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day14))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day15))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day16))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day17))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day18))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day19))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day20))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day21))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day22))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day23))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day24))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day25))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day26))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day27))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day28))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day29))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day30))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Reservation_amount_day31))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Base_id))
        ' Create and update dates and user ids are stored exactly as set on the object; this
        ' method fills none of them in.
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        ' Data_state is taken from the object too, so an insert with the Deleted value creates a
        ' row that the filtered reads in this class never return.
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlBuilder.Append(")")

        ' The whole statement goes to DataHandler.Insert as a single string.
        DataHandler.Insert(sqlBuilder.ToString)

    End Sub

#End Region

#Region "Update a record in sales_target table"

    ''' <summary>
    ''' Updates a record in the sales_target table.
    '''</summary>
    ''' <param name="biz">Sales_target instance</param>
    ''' <remarks>
    ''' </remarks>
    '''   
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Sales_target)

        ' Same validation as Insert; an invalid object throws before any SQL is built.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString))
        End If

        Dim sqlBuilder As New StringBuilder
        ' SET assigns every column except the key. Each assignment after the first starts with a
        ' comma, and AppendLine adds a line break that SQL treats as whitespace.
        sqlBuilder.Append("UPDATE sales_target SET ")
        sqlBuilder.AppendLine(String.Format("accounting_unit_id = {0}", Utility.ToSqlValue(biz.Accounting_unit_id)))
        ' Every column is overwritten, not just changed ones, so the object should come from
        ' GetByPrimaryKey or GetByWhere with all properties filled. Otherwise unset properties
        ' replace stored values.
        sqlBuilder.AppendLine(String.Format(", month = {0}", Utility.ToSqlValue(biz.Month)))
        sqlBuilder.AppendLine(String.Format(", sales_target_amount = {0}", Utility.ToSqlValue(biz.Sales_target_amount)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day1 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day1)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day2 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day2)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day3 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day3)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day4 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day4)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day5 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day5)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day6 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day6)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day7 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day7)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day8 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day8)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day9 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day9)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day10 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day10)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day11 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day11)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day12 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day12)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day13 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day13)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day14 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day14)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day15 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day15)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day16 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day16)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day17 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day17)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day18 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day18)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day19 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day19)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day20 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day20)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day21 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day21)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day22 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day22)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day23 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day23)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day24 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day24)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day25 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day25)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day26 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day26)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day27 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day27)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day28 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day28)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day29 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day29)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day30 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day30)))
        sqlBuilder.AppendLine(String.Format(", reservation_amount_day31 = {0}", Utility.ToSqlValue(biz.Reservation_amount_day31)))
        sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten along with everything else, so they keep
        ' their original values only if the object still carries what was read.
        sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' data_state is written like any other column, so an update can change a row's soft-delete
        ' status.
        sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched on the key alone, without the data_state filter, so an update also
        ' reaches a row already marked Deleted.
        sqlBuilder.Append(String.Format(" WHERE sales_target_id = {0}", Utility.ToSqlValue(biz.Sales_target_id)))

        DataHandler.Update(sqlBuilder.ToString)

    End Sub

#End Region

#Region "Delete a record from sales_target table by primary key"

    ''' <summary>
    ''' Deletes a record from the sales_target table by primary key.
    '''</summary>
    ''' <param name="sales_target_id"></param>
    ''' <remarks>
    ''' </remarks>
    ''' 
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete( _
         ByVal sales_target_id As Integer)

        ' Removes the row physically, whatever its data_state, unlike the reads, which only hide
        ' Deleted rows.
        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("DELETE FROM sales_target WHERE ")
        ' Formats the key with ToSqlValue, as GetByPrimaryKey does.
        sqlBuilder.Append(String.Format("sales_target_id = {0}", Utility.ToSqlValue(sales_target_id)))
        DataHandler.Delete(sqlBuilder.ToString)

    End Sub

#End Region

#Region "Delete selected records from sales_target table"

    ''' <summary>
    ''' Deletes selected records from the sales_target table based on a WHERE condition.
    '''</summary>
    ''' <param name="whereSQL">A valid SQL WHERE condition</param>
    ''' <remarks>
    ''' </remarks>
    ''' 
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sqlBuilder As New StringBuilder
        ' Unlike the read and count methods, WHERE is appended unconditionally. An empty whereSQL
        ' therefore leaves a bare WHERE with no condition rather than becoming a delete of the
        ' whole table.
        sqlBuilder.Append("DELETE FROM sales_target")
        ' The condition is inserted as given; it is not combined with the data_state filter, so
        ' matching rows are removed whether or not they are marked Deleted.
        sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sqlBuilder.ToString)

    End Sub

#End Region

#Region "Count all records from sales_target table"

    ''' <summary>
    ''' Counts only rows not marked Deleted, matching what GetAll returns.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

#End Region

#Region "Count selected records from sales_target table"

    ''' <summary>
    ''' Counts selected records from the sales_target table based on a WHERE condition.
    '''</summary>
    ''' <param name="whereSQL">A valid SQL WHERE condition</param>
    ''' <returns>An integer value representing the number of records</returns>
    ''' <remarks>
    ''' </remarks>
    '''
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sqlBuilder As New StringBuilder()
        ' The trailing space plus " WHERE " gives a double space, which SQL ignores. An empty
        ' whereSQL counts every row, deleted ones included.
        sqlBuilder.Append("SELECT COUNT(*) FROM sales_target ")
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            sqlBuilder.Append(whereSQL)
        End If

        ' COUNT(*) always returns exactly one value, so GetScalar yields a number even when no row
        ' matches, and CType converts it to Integer.
        Return CType(DataHandler.GetScalar(sqlBuilder.ToString), Integer)

    End Function

#End Region

#Region "Get a value for a new primary key"

    ''' <summary>
    ''' Returns an integer value for the primary key field.
    '''</summary>
    ''' <returns>An integer value for the primary key field</returns>
    ''' <remarks>
    ''' </remarks>
    ''' 
    Public Shared Function GetNewID() As Integer

        ' Each call runs NEXTVAL on the sales_target_sales_target_id_seq sequence, which advances
        ' it. Two calls return two different ids, and an id fetched but never inserted is not
        ' handed out again.
        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT NEXTVAL('sales_target_sales_target_id_seq')")
        ' The value is meant to be put in Sales_target_id before Insert, which writes the key
        ' explicitly.
        Return CType(DataHandler.GetScalar(sqlBuilder.ToString), Integer)

    End Function

#End Region

#Region "Get a value Sum All Sales Target by Month and Unit Bisnis (optional)"

    ''' <summary>
    ''' Adds up sales_target_amount for one Month value over rows not marked Deleted. When
    ''' AccountingUnitId is Nothing, all accounting units are summed; when it is given, only that
    ''' unit's rows are summed. The unit id is taken as a string and formatted by ToSqlValue, so it
    ''' may be quoted differently from the integer ids used elsewhere in this class.
    ''' </summary>
    Public Shared Function GetSumSalesTarget(ByVal Month As String, Optional ByVal AccountingUnitId As String = Nothing) As Long

        Dim sqlBuilder As New StringBuilder
        ' The alias gives the summed column the name sales_target_amount, which is the name read
        ' back from the row below.
        sqlBuilder.Append("SELECT SUM(sales_target_amount) sales_target_amount FROM sales_target")
        sqlBuilder.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        ' Month is compared by exact equality with the stored string, so a value written in a
        ' different format matches nothing and gives 0.
        sqlBuilder.Append(String.Format(" AND month = {0}", Utility.ToSqlValue(Month)))
        ' Only Nothing skips the filter; an empty string still adds the condition and would match
        ' only rows whose unit id compares equal to it.
        If AccountingUnitId IsNot Nothing Then
            sqlBuilder.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(AccountingUnitId)))
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString)
        ' An aggregate without GROUP BY returns one row even when no rows match, with a NULL sum.
        ' The no-match case is therefore normally handled by NullToZeroD below, which turns that
        ' NULL into zero, not by this check.
        If dt.Rows.Count = 0 Then Return 0

        Dim dr As DataRow = dt.Rows(0)
        ' A Sales_target instance is used only to hold the converted amount; it is never saved or
        ' returned.
        Dim result As New Sales_target

        result.Sales_target_amount = Utility.NullToZeroD(dr("sales_target_amount"))

        ' The amount is converted to Long on return. If the property holds a fractional type, VB's
        ' conversion rounds half to even, so 1500.5 becomes 1500 and 1501.5 becomes 1502.
        Return result.Sales_target_amount

    End Function
#End Region

End Class
End Namespace
