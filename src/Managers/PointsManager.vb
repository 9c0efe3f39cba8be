Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Shared-only data access for the points table. Every statement is built as SQL text, with values
''' formatted through Utility.ToSqlValue. Soft deletion uses data_state, and only Delete and
''' DeleteByWhere remove rows.
''' </summary>
Public NotInheritable Class PointsManager

#Region " Get Methods By DataReader "

#Region " GetByPrimaryKey "

    ''' <summary>
    ''' Looks up one rule by key with a single SELECT that also filters on data_state, then copies
    ''' the first returned row into a new Points object. The attribute marks the method as a
    ''' non-default Select for designers that read System.ComponentModel data-object metadata. A
    ''' Points object returned from here can be edited and passed to Update, which rewrites every
    ''' column from it.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal points_id As Integer) As Points

        ' The statement is built as plain text. The key goes through Utility.ToSqlValue, the same
        ' formatter Insert, Update and Delete use, so a key written by one method is matched the
        ' same way by the others.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM points WHERE ")
        sql.Append(String.Format("points_id = {0}", Utility.ToSqlValue(points_id)))
        ' Rows marked Deleted count as missing, so a soft-deleted ID returns Nothing, the same as
        ' an ID that never existed.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' DataHandler runs the text once and returns the full result as a DataTable. No exception
        ' is caught here, so a database or SQL error reaches the caller instead of turning into
        ' Nothing.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' Only the first row is used. With no matching row the result is Nothing, never an empty
        ' object.
        If dt.Rows.Count = 0 Then Return Nothing
        ' The reads below look up columns by name. DataRow name lookup falls back to a
        ' case-insensitive match, so "Points_id" finds the column points_id used in the SQL text.
        ' A name with no matching column throws ArgumentException, so renaming a column in the
        ' table breaks every reader in this class.
        Dim dr As DataRow = dt.Rows(0)

        ' The object is filled field by field. Property types have to accept what each helper
        ' returns, so a column read with NullToZeroD cannot be given to an Integer property
        ' without a conversion.
        Dim biz As New Points
        ' Null columns are replaced by the Utility defaults rather than kept as DBNull. After
        ' loading, a stored null cannot be told apart from a stored zero or empty value. This
        ' mapping is repeated in GetByWhere and GetTableByWhere, so a new column must be added in
        ' all three places.
        biz.Points_id = Utility.NullToZero(dr("Points_id"))
        ' NullToDate handles the period bounds that GetByReferenceDate compares against, so a rule
        ' stored with a null bound gets whatever date the helper substitutes.
        biz.Start_date = Utility.NullToDate(dr("Start_date"))
        biz.End_date = Utility.NullToDate(dr("End_date"))
        biz.Tax_kbn = Utility.NullToZero(dr("Tax_kbn"))
        ' The four payment-type rates use the D variant of the zero helper, like the other rate,
        ' transfer and amount columns. The kbn, count, month and ID columns use the plain
        ' NullToZero.
        biz.Cash_rate = Utility.NullToZeroD(dr("Cash_rate"))
        biz.Bank_rate = Utility.NullToZeroD(dr("Bank_rate"))
        biz.Card_rate = Utility.NullToZeroD(dr("Card_rate"))
        biz.Goods_rate = Utility.NullToZeroD(dr("Goods_rate"))
        biz.Decimals_kbn = Utility.NullToZero(dr("Decimals_kbn"))
        biz.Transfer = Utility.NullToZeroD(dr("Transfer"))
        biz.Expire_kbn = Utility.NullToZero(dr("Expire_kbn"))
        biz.Expire_month = Utility.NullToZero(dr("Expire_month"))
        ' Flags use NullToBool, so a null flag loads as the helper's default, not as a third
        ' state.
        biz.Member_init_flag = Utility.NullToBool(dr("Member_init_flag"))
        biz.Display_date_kbn = Utility.NullToZero(dr("Display_date_kbn"))
        biz.Point_introduce = Utility.NullToZeroD(dr("Point_introduce"))
        biz.Introduce_flag = Utility.NullToBool(dr("Introduce_flag"))
        biz.Amount = Utility.NullToZeroD(dr("Amount"))
        ' Message columns load through NullToString, so a caller never needs a null check before
        ' using them as text.
        biz.Message1 = Utility.NullToString(dr("Message1"))
        biz.Message2 = Utility.NullToString(dr("Message2"))
        biz.Message3 = Utility.NullToString(dr("Message3"))
        biz.Birthmonth_flag = Utility.NullToBool(dr("Birthmonth_flag"))
        biz.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
        biz.Birthmonth_kbn = Utility.NullToZero(dr("Birthmonth_kbn"))
        biz.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
        biz.Birthmonth_rate = Utility.NullToZeroD(dr("Birthmonth_rate"))
        ' The ten visit-time from/to pairs are copied as raw strings. Nothing here parses them,
        ' checks their format or checks that a "from" comes before its "to".
        biz.Visit_time_from1 = Utility.NullToString(dr("Visit_time_from1"))
        biz.Visit_time_to1 = Utility.NullToString(dr("Visit_time_to1"))
        biz.Visit_time_from2 = Utility.NullToString(dr("Visit_time_from2"))
        biz.Visit_time_to2 = Utility.NullToString(dr("Visit_time_to2"))
        biz.Visit_time_from3 = Utility.NullToString(dr("Visit_time_from3"))
        biz.Visit_time_to3 = Utility.NullToString(dr("Visit_time_to3"))
        biz.Visit_time_from4 = Utility.NullToString(dr("Visit_time_from4"))
        biz.Visit_time_to4 = Utility.NullToString(dr("Visit_time_to4"))
        biz.Visit_time_from5 = Utility.NullToString(dr("Visit_time_from5"))
        biz.Visit_time_to5 = Utility.NullToString(dr("Visit_time_to5"))
        biz.Visit_time_from6 = Utility.NullToString(dr("Visit_time_from6"))
        biz.Visit_time_to6 = Utility.NullToString(dr("Visit_time_to6"))
        biz.Visit_time_from7 = Utility.NullToString(dr("Visit_time_from7"))
        biz.Visit_time_to7 = Utility.NullToString(dr("Visit_time_to7"))
        biz.Visit_time_from8 = Utility.NullToString(dr("Visit_time_from8"))
        biz.Visit_time_to8 = Utility.NullToString(dr("Visit_time_to8"))
        biz.Visit_time_from9 = Utility.NullToString(dr("Visit_time_from9"))
        biz.Visit_time_to9 = Utility.NullToString(dr("Visit_time_to9"))
        biz.Visit_time_from10 = Utility.NullToString(dr("Visit_time_from10"))
        biz.Visit_time_to10 = Utility.NullToString(dr("Visit_time_to10"))
        biz.Freemessage1 = Utility.NullToString(dr("Freemessage1"))
        biz.Freemessage2 = Utility.NullToString(dr("Freemessage2"))
        biz.Freemessage3 = Utility.NullToString(dr("Freemessage3"))
        ' Base_id is read like the other integer columns. A null becomes the NullToZero default.
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        ' Create_date and Create_user_id are loaded so the object still carries them when it is
        ' passed to Update, which writes them back.
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number. The state filters in this class compare it against
        ' DataState.Deleted through ToSqlValue.
        biz.Data_state = Utility.NullToZero(dr("Data_state"))

        ' The object is only a copy of the row. Changes to it reach the database only through
        ' Update.
        Return biz

    End Function

#End Region

#Region " GetByWehere "

    ''' <summary>
    ''' Returns one Points per row for any caller-written condition. whereSQL is appended to the
    ''' statement as written, with no quoting or checks, so it may also carry trailing clauses such
    ''' as ORDER BY (GetAll depends on this). Pass "" for no condition. Nothing is accepted as
    ''' whereSQL only if the caller avoids it, because reading .Length on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Points)

        ' Unlike GetByPrimaryKey, no condition is added to the SELECT here before the caller's
        ' text.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM points")
        ' Rows are not filtered on data_state here. Callers that want to hide deleted rules must
        ' put that condition in whereSQL themselves.
        If whereSQL.Length > 0 Then
            ' WHERE is added only for a non-empty condition, so "" gives "SELECT * FROM points"
            ' and returns every row, deleted ones included.
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The whole result is loaded into memory before any objects are built. A very broad
        ' whereSQL therefore costs a full read of the table.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' The list starts empty. With no matching rows the method returns this empty list, never
        ' Nothing.
        Dim list As New List(Of Points)
        ' Objects are added in the order the database returned the rows, so ordering comes only
        ' from an ORDER BY inside whereSQL.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Points
            ' Same column-to-property mapping as GetByPrimaryKey, with the same null defaults.
            biz.Points_id = Utility.NullToZero(dr("Points_id"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.Tax_kbn = Utility.NullToZero(dr("Tax_kbn"))
            biz.Cash_rate = Utility.NullToZeroD(dr("Cash_rate"))
            biz.Bank_rate = Utility.NullToZeroD(dr("Bank_rate"))
            biz.Card_rate = Utility.NullToZeroD(dr("Card_rate"))
            biz.Goods_rate = Utility.NullToZeroD(dr("Goods_rate"))
            biz.Decimals_kbn = Utility.NullToZero(dr("Decimals_kbn"))
            biz.Transfer = Utility.NullToZeroD(dr("Transfer"))
            biz.Expire_kbn = Utility.NullToZero(dr("Expire_kbn"))
            biz.Expire_month = Utility.NullToZero(dr("Expire_month"))
            biz.Member_init_flag = Utility.NullToBool(dr("Member_init_flag"))
            biz.Display_date_kbn = Utility.NullToZero(dr("Display_date_kbn"))
            biz.Point_introduce = Utility.NullToZeroD(dr("Point_introduce"))
            biz.Introduce_flag = Utility.NullToBool(dr("Introduce_flag"))
            biz.Amount = Utility.NullToZeroD(dr("Amount"))
            biz.Message1 = Utility.NullToString(dr("Message1"))
            biz.Message2 = Utility.NullToString(dr("Message2"))
            biz.Message3 = Utility.NullToString(dr("Message3"))
            biz.Birthmonth_flag = Utility.NullToBool(dr("Birthmonth_flag"))
            biz.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
            biz.Birthmonth_kbn = Utility.NullToZero(dr("Birthmonth_kbn"))
            biz.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
            biz.Birthmonth_rate = Utility.NullToZeroD(dr("Birthmonth_rate"))
            biz.Visit_time_from1 = Utility.NullToString(dr("Visit_time_from1"))
            biz.Visit_time_to1 = Utility.NullToString(dr("Visit_time_to1"))
            biz.Visit_time_from2 = Utility.NullToString(dr("Visit_time_from2"))
            biz.Visit_time_to2 = Utility.NullToString(dr("Visit_time_to2"))
            biz.Visit_time_from3 = Utility.NullToString(dr("Visit_time_from3"))
            biz.Visit_time_to3 = Utility.NullToString(dr("Visit_time_to3"))
            biz.Visit_time_from4 = Utility.NullToString(dr("Visit_time_from4"))
            biz.Visit_time_to4 = Utility.NullToString(dr("Visit_time_to4"))
            biz.Visit_time_from5 = Utility.NullToString(dr("Visit_time_from5"))
            biz.Visit_time_to5 = Utility.NullToString(dr("Visit_time_to5"))
            biz.Visit_time_from6 = Utility.NullToString(dr("Visit_time_from6"))
            biz.Visit_time_to6 = Utility.NullToString(dr("Visit_time_to6"))
            biz.Visit_time_from7 = Utility.NullToString(dr("Visit_time_from7"))
            biz.Visit_time_to7 = Utility.NullToString(dr("Visit_time_to7"))
            biz.Visit_time_from8 = Utility.NullToString(dr("Visit_time_from8"))
            biz.Visit_time_to8 = Utility.NullToString(dr("Visit_time_to8"))
            biz.Visit_time_from9 = Utility.NullToString(dr("Visit_time_from9"))
            biz.Visit_time_to9 = Utility.NullToString(dr("Visit_time_to9"))
            biz.Visit_time_from10 = Utility.NullToString(dr("Visit_time_from10"))
            biz.Visit_time_to10 = Utility.NullToString(dr("Visit_time_to10"))
            biz.Freemessage1 = Utility.NullToString(dr("Freemessage1"))
            biz.Freemessage2 = Utility.NullToString(dr("Freemessage2"))
            biz.Freemessage3 = Utility.NullToString(dr("Freemessage3"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            ' Each object is independent. Changing one does not touch the others or the database.
            list.Add(biz)
        Next

        ' The caller owns the list. No cache keeps a reference to it.
        Return list

    End Function

#End Region

#End Region

#Region " Get Methods By DataTable "

    ''' <summary>
    ''' Fills a PointsTable rather than a list, for callers that bind to typed tables. The
    ''' not-Deleted filter is built here and passed down as the where text.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As PointsTable

        ' Lists only rules whose data_state is not Deleted. Use GetTableByWhere with "" to include
        ' them.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' The table counterpart of GetByWhere. It builds the same SELECT with the same whereSQL rules:
    ''' the text is appended as written, "" means no filter, and Nothing fails at .Length.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As PointsTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM points")
        ' Same empty-condition branch as GetByWhere, so "" lists deleted rules as well.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The result comes back untyped and is copied below into the typed table, one column at a
        ' time.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' A fresh typed table each call. With no matching rows it is returned empty, not Nothing.
        Dim tbl As New PointsTable
        For Each dr As DataRow In dt.Rows
            ' NewPointsRow gives a row with the table's schema, but the row belongs to the table
            ' only after AddPointsRow. Rows keep the order the query returned them in.
            Dim row As PointsRow = tbl.NewPointsRow
            ' Same mapping and null defaults as the object readers, applied to typed row
            ' properties.
            row.Points_id = Utility.NullToZero(dr("Points_id"))
            row.Start_date = Utility.NullToDate(dr("Start_date"))
            row.End_date = Utility.NullToDate(dr("End_date"))
            row.Tax_kbn = Utility.NullToZero(dr("Tax_kbn"))
            row.Cash_rate = Utility.NullToZeroD(dr("Cash_rate"))
            row.Bank_rate = Utility.NullToZeroD(dr("Bank_rate"))
            row.Card_rate = Utility.NullToZeroD(dr("Card_rate"))
            row.Goods_rate = Utility.NullToZeroD(dr("Goods_rate"))
            row.Decimals_kbn = Utility.NullToZero(dr("Decimals_kbn"))
            row.Transfer = Utility.NullToZeroD(dr("Transfer"))
            row.Expire_kbn = Utility.NullToZero(dr("Expire_kbn"))
            row.Expire_month = Utility.NullToZero(dr("Expire_month"))
            row.Member_init_flag = Utility.NullToBool(dr("Member_init_flag"))
            row.Display_date_kbn = Utility.NullToZero(dr("Display_date_kbn"))
            row.Point_introduce = Utility.NullToZeroD(dr("Point_introduce"))
            row.Introduce_flag = Utility.NullToBool(dr("Introduce_flag"))
            row.Amount = Utility.NullToZeroD(dr("Amount"))
            row.Message1 = Utility.NullToString(dr("Message1"))
            row.Message2 = Utility.NullToString(dr("Message2"))
            row.Message3 = Utility.NullToString(dr("Message3"))
            row.Birthmonth_flag = Utility.NullToBool(dr("Birthmonth_flag"))
            row.Birthmonth_cnt = Utility.NullToZero(dr("Birthmonth_cnt"))
            row.Birthmonth_kbn = Utility.NullToZero(dr("Birthmonth_kbn"))
            row.Point_birthmonth = Utility.NullToZeroD(dr("Point_birthmonth"))
            row.Birthmonth_rate = Utility.NullToZeroD(dr("Birthmonth_rate"))
            row.Visit_time_from1 = Utility.NullToString(dr("Visit_time_from1"))
            row.Visit_time_to1 = Utility.NullToString(dr("Visit_time_to1"))
            row.Visit_time_from2 = Utility.NullToString(dr("Visit_time_from2"))
            row.Visit_time_to2 = Utility.NullToString(dr("Visit_time_to2"))
            row.Visit_time_from3 = Utility.NullToString(dr("Visit_time_from3"))
            row.Visit_time_to3 = Utility.NullToString(dr("Visit_time_to3"))
            row.Visit_time_from4 = Utility.NullToString(dr("Visit_time_from4"))
            row.Visit_time_to4 = Utility.NullToString(dr("Visit_time_to4"))
            row.Visit_time_from5 = Utility.NullToString(dr("Visit_time_from5"))
            row.Visit_time_to5 = Utility.NullToString(dr("Visit_time_to5"))
            row.Visit_time_from6 = Utility.NullToString(dr("Visit_time_from6"))
            row.Visit_time_to6 = Utility.NullToString(dr("Visit_time_to6"))
            row.Visit_time_from7 = Utility.NullToString(dr("Visit_time_from7"))
            row.Visit_time_to7 = Utility.NullToString(dr("Visit_time_to7"))
            row.Visit_time_from8 = Utility.NullToString(dr("Visit_time_from8"))
            row.Visit_time_to8 = Utility.NullToString(dr("Visit_time_to8"))
            row.Visit_time_from9 = Utility.NullToString(dr("Visit_time_from9"))
            row.Visit_time_to9 = Utility.NullToString(dr("Visit_time_to9"))
            row.Visit_time_from10 = Utility.NullToString(dr("Visit_time_from10"))
            row.Visit_time_to10 = Utility.NullToString(dr("Visit_time_to10"))
            row.Freemessage1 = Utility.NullToString(dr("Freemessage1"))
            row.Freemessage2 = Utility.NullToString(dr("Freemessage2"))
            row.Freemessage3 = Utility.NullToString(dr("Freemessage3"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))
            ' AddPointsRow attaches the row to tbl. AcceptChanges is never called, so every row in
            ' the returned table reports RowState Added even though it came from the database.
            tbl.AddPointsRow(row)
        Next

        ' The table is detached from the database. Edits to its rows must be turned into Points
        ' objects and sent through Update to persist.
        Return tbl

    End Function

#End Region

#Region " Insert "

    ''' <summary>
    ''' The default Insert method for data-object designers. It writes exactly one row built from
    ''' every property of biz, including points_id and all audit columns. Nothing is stamped here.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Points)

        ' Validation runs before any SQL is built. An invalid object throws
        ' InvalidBusinessObjectException carrying the broken rules text, and no row is written.
        If Not biz.IsValid Then
            ' BrokenRulesList.ToString becomes the exception message, so callers can show the rule
            ' text directly.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' The column list and the value list are built in two passes over the same fields. A
        ' column added to one pass must go into the other at the same position.
        Dim sql As New StringBuilder

        ' The column names are written out in lowercase, as in the table. The readers use mixed
        ' case and match only through DataRow's case-insensitive lookup.
        sql.Append("INSERT INTO points (")
        sql.Append("points_id")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",tax_kbn")
        sql.Append(",cash_rate")
        sql.Append(",bank_rate")
        sql.Append(",card_rate")
        sql.Append(",goods_rate")
        sql.Append(",decimals_kbn")
        sql.Append(",transfer")
        sql.Append(",expire_kbn")
        sql.Append(",expire_month")
        sql.Append(",member_init_flag")
        sql.Append(",display_date_kbn")
        sql.Append(",point_introduce")
        sql.Append(",introduce_flag")
        sql.Append(",amount")
        sql.Append(",message1")
        sql.Append(",message2")
        sql.Append(",message3")
        sql.Append(",birthmonth_flag")
        sql.Append(",birthmonth_cnt")
        sql.Append(",birthmonth_kbn")
        sql.Append(",point_birthmonth")
        sql.Append(",birthmonth_rate")
        sql.Append(",visit_time_from1")
        sql.Append(",visit_time_to1")
        sql.Append(",visit_time_from2")
        sql.Append(",visit_time_to2")
        sql.Append(",visit_time_from3")
        sql.Append(",visit_time_to3")
        sql.Append(",visit_time_from4")
        sql.Append(",visit_time_to4")
        sql.Append(",visit_time_from5")
        sql.Append(",visit_time_to5")
        sql.Append(",visit_time_from6")
        sql.Append(",visit_time_to6")
        sql.Append(",visit_time_from7")
        sql.Append(",visit_time_to7")
        sql.Append(",visit_time_from8")
        sql.Append(",visit_time_to8")
        sql.Append(",visit_time_from9")
        sql.Append(",visit_time_to9")
        sql.Append(",visit_time_from10")
        sql.Append(",visit_time_to10")
        sql.Append(",freemessage1")
        sql.Append(",freemessage2")
        sql.Append(",freemessage3")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        ' The column list closes here. Every name from points_id to data_state appears once.
        sql.Append(")")
        sql.Append(" VALUES (")
        ' points_id is written as given rather than left to the database, so the caller must set
        ' it first, for example from GetNewID. The column list above and this value list must keep
        ' the same order, with 54 entries in each.
        sql.Append(Utility.ToSqlValue(biz.Points_id))
        ' Each later value is prefixed with ", ", and the first one is not, which keeps the list
        ' free of a leading comma.
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Tax_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Cash_rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Bank_rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Card_rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Goods_rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Decimals_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Transfer))
        sql.Append(", " & Utility.ToSqlValue(biz.Expire_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Expire_month))
        sql.Append(", " & Utility.ToSqlValue(biz.Member_init_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Display_date_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Point_introduce))
        sql.Append(", " & Utility.ToSqlValue(biz.Introduce_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Amount))
        sql.Append(", " & Utility.ToSqlValue(biz.Message1))
        sql.Append(", " & Utility.ToSqlValue(biz.Message2))
        sql.Append(", " & Utility.ToSqlValue(biz.Message3))
        sql.Append(", " & Utility.ToSqlValue(biz.Birthmonth_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Birthmonth_cnt))
        sql.Append(", " & Utility.ToSqlValue(biz.Birthmonth_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Point_birthmonth))
        sql.Append(", " & Utility.ToSqlValue(biz.Birthmonth_rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from1))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to1))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from2))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to2))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from3))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to3))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from4))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to4))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from5))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to5))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from6))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to6))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from7))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to7))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from8))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to8))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from9))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to9))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_from10))
        sql.Append(", " & Utility.ToSqlValue(biz.Visit_time_to10))
        sql.Append(", " & Utility.ToSqlValue(biz.Freemessage1))
        sql.Append(", " & Utility.ToSqlValue(biz.Freemessage2))
        sql.Append(", " & Utility.ToSqlValue(biz.Freemessage3))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        ' The creation and update stamps come from the object as set by the caller. Leaving them
        ' unset writes whatever defaults the Points properties hold.
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        ' data_state comes from the object too. A rule inserted with the Deleted state is at once
        ' hidden from GetByPrimaryKey, GetTable, CountAll, GetAll and GetByReferenceDate.
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        ' Closes the VALUES list. The statement is complete only after this, and nothing is sent
        ' before it.
        sql.Append(")")

        ' No ID is read back. The key is the points_id the caller already put on biz, and a
        ' duplicate key fails in the database, not here.
        DataHandler.Insert(sql.ToString())

    End Sub

#End Region

#Region " Update "

    ''' <summary>
    ''' The default Update method for data-object designers. It rewrites every non-key column of the
    ''' row whose points_id matches biz. Soft deletion goes through here: set Data_state to the
    ''' Deleted value and call Update, as Delete removes the row for good.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Points)

        ' Same check as Insert. An invalid object leaves the stored row untouched.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' "SET " ends with a space, so the first assignment can follow directly, and each later
        ' one starts with its own comma.
        sql.Append("UPDATE points SET ")

        ' Every column is overwritten, create_date and create_user_id included. The object must
        ' still carry the values that were loaded, or the creation stamp is replaced.
        sql.AppendLine(String.Format("start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
        ' AppendLine puts a line break after each assignment. SQL reads it as whitespace, so the
        ' lines only make the text easier to read when it is logged or debugged.
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", tax_kbn = {0}", Utility.ToSqlValue(biz.Tax_kbn)))
        sql.AppendLine(String.Format(", cash_rate = {0}", Utility.ToSqlValue(biz.Cash_rate)))
        sql.AppendLine(String.Format(", bank_rate = {0}", Utility.ToSqlValue(biz.Bank_rate)))
        sql.AppendLine(String.Format(", card_rate = {0}", Utility.ToSqlValue(biz.Card_rate)))
        sql.AppendLine(String.Format(", goods_rate = {0}", Utility.ToSqlValue(biz.Goods_rate)))
        sql.AppendLine(String.Format(", decimals_kbn = {0}", Utility.ToSqlValue(biz.Decimals_kbn)))
        sql.AppendLine(String.Format(", transfer = {0}", Utility.ToSqlValue(biz.Transfer)))
        sql.AppendLine(String.Format(", expire_kbn = {0}", Utility.ToSqlValue(biz.Expire_kbn)))
        sql.AppendLine(String.Format(", expire_month = {0}", Utility.ToSqlValue(biz.Expire_month)))
        sql.AppendLine(String.Format(", member_init_flag = {0}", Utility.ToSqlValue(biz.Member_init_flag)))
        sql.AppendLine(String.Format(", display_date_kbn = {0}", Utility.ToSqlValue(biz.Display_date_kbn)))
        sql.AppendLine(String.Format(", point_introduce = {0}", Utility.ToSqlValue(biz.Point_introduce)))
        sql.AppendLine(String.Format(", introduce_flag = {0}", Utility.ToSqlValue(biz.Introduce_flag)))
        sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
        sql.AppendLine(String.Format(", message1 = {0}", Utility.ToSqlValue(biz.Message1)))
        sql.AppendLine(String.Format(", message2 = {0}", Utility.ToSqlValue(biz.Message2)))
        sql.AppendLine(String.Format(", message3 = {0}", Utility.ToSqlValue(biz.Message3)))
        sql.AppendLine(String.Format(", birthmonth_flag = {0}", Utility.ToSqlValue(biz.Birthmonth_flag)))
        sql.AppendLine(String.Format(", birthmonth_cnt = {0}", Utility.ToSqlValue(biz.Birthmonth_cnt)))
        sql.AppendLine(String.Format(", birthmonth_kbn = {0}", Utility.ToSqlValue(biz.Birthmonth_kbn)))
        sql.AppendLine(String.Format(", point_birthmonth = {0}", Utility.ToSqlValue(biz.Point_birthmonth)))
        sql.AppendLine(String.Format(", birthmonth_rate = {0}", Utility.ToSqlValue(biz.Birthmonth_rate)))
        sql.AppendLine(String.Format(", visit_time_from1 = {0}", Utility.ToSqlValue(biz.Visit_time_from1)))
        sql.AppendLine(String.Format(", visit_time_to1 = {0}", Utility.ToSqlValue(biz.Visit_time_to1)))
        sql.AppendLine(String.Format(", visit_time_from2 = {0}", Utility.ToSqlValue(biz.Visit_time_from2)))
        sql.AppendLine(String.Format(", visit_time_to2 = {0}", Utility.ToSqlValue(biz.Visit_time_to2)))
        sql.AppendLine(String.Format(", visit_time_from3 = {0}", Utility.ToSqlValue(biz.Visit_time_from3)))
        sql.AppendLine(String.Format(", visit_time_to3 = {0}", Utility.ToSqlValue(biz.Visit_time_to3)))
        sql.AppendLine(String.Format(", visit_time_from4 = {0}", Utility.ToSqlValue(biz.Visit_time_from4)))
        sql.AppendLine(String.Format(", visit_time_to4 = {0}", Utility.ToSqlValue(biz.Visit_time_to4)))
        sql.AppendLine(String.Format(", visit_time_from5 = {0}", Utility.ToSqlValue(biz.Visit_time_from5)))
        sql.AppendLine(String.Format(", visit_time_to5 = {0}", Utility.ToSqlValue(biz.Visit_time_to5)))
        sql.AppendLine(String.Format(", visit_time_from6 = {0}", Utility.ToSqlValue(biz.Visit_time_from6)))
        sql.AppendLine(String.Format(", visit_time_to6 = {0}", Utility.ToSqlValue(biz.Visit_time_to6)))
        sql.AppendLine(String.Format(", visit_time_from7 = {0}", Utility.ToSqlValue(biz.Visit_time_from7)))
        sql.AppendLine(String.Format(", visit_time_to7 = {0}", Utility.ToSqlValue(biz.Visit_time_to7)))
        sql.AppendLine(String.Format(", visit_time_from8 = {0}", Utility.ToSqlValue(biz.Visit_time_from8)))
        sql.AppendLine(String.Format(", visit_time_to8 = {0}", Utility.ToSqlValue(biz.Visit_time_to8)))
        sql.AppendLine(String.Format(", visit_time_from9 = {0}", Utility.ToSqlValue(biz.Visit_time_from9)))
        sql.AppendLine(String.Format(", visit_time_to9 = {0}", Utility.ToSqlValue(biz.Visit_time_to9)))
        sql.AppendLine(String.Format(", visit_time_from10 = {0}", Utility.ToSqlValue(biz.Visit_time_from10)))
        sql.AppendLine(String.Format(", visit_time_to10 = {0}", Utility.ToSqlValue(biz.Visit_time_to10)))
        sql.AppendLine(String.Format(", freemessage1 = {0}", Utility.ToSqlValue(biz.Freemessage1)))
        sql.AppendLine(String.Format(", freemessage2 = {0}", Utility.ToSqlValue(biz.Freemessage2)))
        sql.AppendLine(String.Format(", freemessage3 = {0}", Utility.ToSqlValue(biz.Freemessage3)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are written with the rest. A Points built from scratch
        ' instead of loaded would replace the stored creation stamp with its own values.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        ' update_date and update_user_id are not set here. The caller must set them on biz before
        ' calling, or the old values are written back.
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' This is the last assignment, and the WHERE clause below follows it directly after the
        ' AppendLine break.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' points_id appears only in the WHERE clause, so Update never changes a row's key.
        sql.Append(String.Format(" WHERE points_id = {0}", Utility.ToSqlValue(biz.Points_id)))

        ' Nothing here checks how many rows changed, so an unknown points_id passes without any
        ' error raised by this method.
        DataHandler.Update(sql.ToString())

    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' Removes the row for good, whatever its data_state, with no validation step. Afterwards even
    ''' GetByWhere("") cannot see it, unlike a soft-deleted row.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal points_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM points WHERE ")
        ' The key is formatted the same way as in GetByPrimaryKey, so the same value finds the
        ' same row.
        sql.Append(String.Format("points_id = {0}", Utility.ToSqlValue(points_id)))

        ' An ID with no row deletes nothing, and this method raises no error for it.
        DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' Removes every row matching caller-written SQL, deleted-state rows included, since no
    ''' data_state condition is added.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        ' "DELETE FROM points" alone would remove the whole table. The next step always adds
        ' WHERE, which is what limits the statement.
        sql.Append("DELETE FROM points")
        ' whereSQL is always placed after WHERE. Unlike the readers there is no branch for an
        ' empty string, so the caller must pass a real condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' Whatever the condition matches is gone at once, with no soft-delete step and no count
        ' returned.
        DataHandler.Delete(sql.ToString())

    End Sub

#End Region

#Region " CountAll / CountByWhere "

    ''' <summary>
    ''' A count with the same filter text as GetTable, so paging or totals agree with the listed
    ''' rows.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rules whose data_state is not Deleted, to match GetTable and GetAll.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Runs SELECT COUNT(*) with the same whereSQL rules as the readers. The text is appended as
    ''' written, "" means no filter, and Nothing fails at .Length. An ORDER BY carried in the where
    ''' text, as GetAll uses, may be rejected by the database in a COUNT query.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        ' The trailing space here plus the one before WHERE gives a double space. SQL ignores it.
        sql.Append("SELECT COUNT(*) FROM points ")
        ' Same empty-condition branch as GetByWhere and GetTableByWhere.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The extra space before WHERE does no harm. With an empty whereSQL every row is counted,
        ' deleted ones too. CInt throws OverflowException if the count exceeds Integer.MaxValue.
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region

#Region " ID採番 "

    ''' <summary>
    ''' Every call advances the points_id_seq sequence, even if the ID is never inserted. Gaps in
    ''' points_id are therefore normal, and no number is handed out twice.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        ' The sequence name is fixed text. If the table's sequence is renamed, this method alone
        ' must change.
        Dim sql As New StringBuilder
        ' NEXTVAL is the PostgreSQL call that takes the next sequence value. It is not undone by a
        ' rollback, which is why unused IDs leave gaps.
        sql.Append("SELECT NEXTVAL('points_points_id_seq')")

        ' CInt converts the scalar the sequence returns. A sequence value above Integer.MaxValue
        ' throws OverflowException here.
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region

#Region " 拡張メソッド "

#Region " ポイント一覧 "

    ''' <summary>
    ''' Lists every rule that is not soft-deleted, sorted by start_date ascending, through
    ''' GetByWhere.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Points)

        ' The ORDER BY rides inside the where text. This works only because GetByWhere appends
        ' that text unchanged at the end of the statement.
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY start_date", Utility.ToSqlValue(DataState.Deleted)))

    End Function

#End Region

    ''' <summary>
    ''' Finds the rule whose period covers reference_date, using start_date and end_date as
    ''' inclusive bounds and leaving out soft-deleted rules. For a rule running from day A to day B,
    ''' any reference date from A through B inclusive matches. A date before A or after B does not.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByReferenceDate(ByVal reference_date As Date) As Points

        ' The condition is built as text for GetByWhere, so it gets GetByWhere's unfiltered base
        ' SELECT with only these conditions added.
        Dim sbWhere As New System.Text.StringBuilder
        ' The first bound keeps rules that have started by the reference date. The comparison uses
        ' whatever time part ToSqlValue writes for the date.
        sbWhere.Append(String.Format("start_date <= {0}", Utility.ToSqlValue(reference_date)))
        ' The second bound keeps rules that have not yet ended, with end_date equal to the
        ' reference date still counting.
        sbWhere.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        ' Both bounds are inclusive, so a rule whose end_date equals the reference date still
        ' matches, and so does the next rule if its start_date is that same day.
        sbWhere.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' The full object list is loaded, but only its first entry is used.
        Dim oList As List(Of Points) = GetByWhere(sbWhere.ToString)

        ' Returns Nothing when no rule that is not deleted covers the reference date. Callers must
        ' handle that case before reading any rates.
        If oList Is Nothing OrElse oList.Count = 0 Then
            ' A date before the first rule, after the last one, or in a gap between periods takes
            ' this branch.
            Return Nothing
        End If

        ' When rule periods overlap, several rows match and the first one is returned. No ORDER BY
        ' is sent, so the database does not fix which rule comes first.
        Return oList(0)

    End Function

#End Region

End Class
End Namespace
