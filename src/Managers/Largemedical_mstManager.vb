Imports System.Text
Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Data-access helper for the largemedical_mst table, with only shared members. Every method builds
''' a SQL string and passes it to DataHandler. Column values are mapped onto Largemedical_mst
''' objects or Largemedical_mstTable rows. The default readers skip rows whose data_state equals
''' Enums.DataState.Deleted.
''' </summary>
Public NotInheritable Class Largemedical_mstManager

#Region "Constructors"
    ''' <summary>
    ''' The class is NotInheritable and every member is Shared, so callers use the methods through
    ''' the class name and never need an instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Public Shared Methods"

    ''' <summary>
    ''' Returns Nothing both when no row has the id and when the only match is marked Deleted, so
    ''' callers cannot tell those two cases apart.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
    System.ComponentModel.DataObjectMethodType.Select, _
    False)> _
    Public Shared Function GetByPrimaryKey( _
    ByVal largemedical_id As Int32 _
    ) As Largemedical_mst

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM largemedical_mst WHERE ")
        sql.Append(String.Format("largemedical_id = {0}", _
            Utility.ToSqlValue(largemedical_id)))
        sql.Append(String.Format(" AND data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))


        ' The data_state filter is part of the query, so deleted rows never reach the mapping
        ' below.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        If dt.Rows.Count = 0 Then

            Return Nothing

        End If

        ' Only the first row is read. With largemedical_id as the key, at most one row is
        ' expected.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As New Largemedical_mst
        ' Each database NULL becomes a default through Utility's NullTo* helpers, so a row with
        ' NULL amounts yields zero-valued properties rather than an error. This column list must
        ' match the ones in GetByWhere, GetTableByWhere, Insert and Update.
        biz.Largemedical_id = Utility.NullToZero(row.Item("Largemedical_id"))
        biz.Largemedical_name = Utility.NullToString(row.Item("Largemedical_name"))
        biz.Calc_kbn = Utility.NullToString(row.Item("Calc_kbn"))
        biz.Age_kbn = Utility.NullToString(row.Item("Age_kbn"))
        biz.Fixed_amount = Utility.NullToZeroD(row.Item("Fixed_amount"))
        biz.Amount1 = Utility.NullToZeroD(row.Item("Amount1"))
        biz.Amount2 = Utility.NullToZeroD(row.Item("Amount2"))
        biz.Many_amount = Utility.NullToZeroD(row.Item("Many_amount"))
        biz.Start_date = Utility.NullToDate(row.Item("Start_date"))
        biz.End_date = Utility.NullToDate(row.Item("End_date"))
        biz.User_flg = Utility.NullToBool(row.Item("User_flg"))
        biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row.Item("Data_state"))


        Return biz

    End Function


    ''' <summary>
    ''' Same result as GetByWhere with the standard not-deleted filter. Rows come back in whatever
    ''' order the database returns them, because no ORDER BY is added.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, _
        False)> _
    Public Shared Function GetAll() As List(Of Largemedical_mst)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL is appended after "WHERE" exactly as given, and it is the last text in the
    ''' statement. That lets callers such as GetAlllargeMedical add an ORDER BY at its end. An empty
    ''' string returns every row, including deleted ones. A Nothing value throws on .Length.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, _
        False)> _
    Public Shared Function GetByWhere( _
        ByVal whereSQL As String _
        ) As List(Of Largemedical_mst)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM largemedical_mst")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If


        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim ret As New List(Of Largemedical_mst)
        Dim biz As Largemedical_mst
        ' A new Largemedical_mst is created for each row, so the list holds independent objects.
        ' An empty result gives an empty list, not Nothing.
        For Each row As DataRow In dt.Rows

            biz = New Largemedical_mst
            biz.Largemedical_id = Utility.NullToZero(row.Item("Largemedical_id"))
            biz.Largemedical_name = Utility.NullToString(row.Item("Largemedical_name"))
            biz.Calc_kbn = Utility.NullToString(row.Item("Calc_kbn"))
            biz.Age_kbn = Utility.NullToString(row.Item("Age_kbn"))
            biz.Fixed_amount = Utility.NullToZeroD(row.Item("Fixed_amount"))
            biz.Amount1 = Utility.NullToZeroD(row.Item("Amount1"))
            biz.Amount2 = Utility.NullToZeroD(row.Item("Amount2"))
            biz.Many_amount = Utility.NullToZeroD(row.Item("Many_amount"))
            biz.Start_date = Utility.NullToDate(row.Item("Start_date"))
            biz.End_date = Utility.NullToDate(row.Item("End_date"))
            biz.User_flg = Utility.NullToBool(row.Item("User_flg"))
            biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row.Item("Data_state"))

            ret.Add(biz)
        Next

        Return ret

    End Function


    ''' <summary>
    ''' Typed-table counterpart of GetAll, for callers that bind to Largemedical_mstTable instead of
    ''' a List.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, _
        False)> _
    Public Shared Function GetTable() As Largemedical_mstTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function


    ''' <summary>
    ''' Follows the same WHERE rules as GetByWhere: empty means no filter, and the text is appended
    ''' last.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, _
        False)> _
    Public Shared Function GetTableByWhere( _
        ByVal whereSQL As String _
        ) As Largemedical_mstTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM largemedical_mst")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If


        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim ret As New Largemedical_mstTable
        Dim row As Largemedical_mstRow
        For Each dr As DataRow In dt.Rows

            ' NewLargemedical_mstRow only creates a row that matches the table's schema. The row
            ' is not part of the table until AddLargemedical_mstRow runs at the end of the loop.
            row = ret.NewLargemedical_mstRow
            row.Largemedical_id = Utility.NullToZero(dr.Item("Largemedical_id"))
            row.Largemedical_name = Utility.NullToString(dr.Item("Largemedical_name"))
            row.Calc_kbn = Utility.NullToString(dr.Item("Calc_kbn"))
            row.Age_kbn = Utility.NullToString(dr.Item("Age_kbn"))
            row.Fixed_amount = Utility.NullToZeroD(dr.Item("Fixed_amount"))
            row.Amount1 = Utility.NullToZeroD(dr.Item("Amount1"))
            row.Amount2 = Utility.NullToZeroD(dr.Item("Amount2"))
            row.Many_amount = Utility.NullToZeroD(dr.Item("Many_amount"))
            row.Start_date = Utility.NullToDate(dr.Item("Start_date"))
            row.End_date = Utility.NullToDate(dr.Item("End_date"))
            row.User_flg = Utility.NullToBool(dr.Item("User_flg"))
            row.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr.Item("Data_state"))

            ret.AddLargemedical_mstRow(row)
        Next

        Return ret

    End Function

    ''' <summary>
    ''' The caller supplies largemedical_id, which is written as given. GetMaxId returns one above
    ''' the current maximum id.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Insert, _
        True)> _
    Public Shared Sub Insert( _
        ByVal biz As FENDAZA.Models.Largemedical_mst _
        )

        ' Validation comes before any SQL is built, so an invalid object never reaches the
        ' database. The exception message carries the text of BrokenRulesList.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' The order of the column names must match the order of the VALUES list built after it.
        ' Inserting or removing a column on only one side shifts every value that follows into the
        ' wrong column.
        Dim sql As New StringBuilder()
        sql.Append("INSERT INTO largemedical_mst (")
        sql.Append("largemedical_id")
        sql.Append(",largemedical_name")
        sql.Append(",calc_kbn")
        sql.Append(",age_kbn")
        sql.Append(",fixed_amount")
        sql.Append(",amount1")
        sql.Append(",amount2")
        sql.Append(",many_amount")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",user_flg")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Largemedical_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Largemedical_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Calc_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Age_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Fixed_amount))
        sql.Append(", " & Utility.ToSqlValue(biz.Amount1))
        sql.Append(", " & Utility.ToSqlValue(biz.Amount2))
        sql.Append(", " & Utility.ToSqlValue(biz.Many_amount))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.User_flg))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' All 16 columns are written, including the create/update audit fields and data_state.
        ' They are taken from biz as given and none are filled in here.
        DataHandler.Insert(sql.ToString())

    End Sub


    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Update, _
        True)> _
    Public Shared Sub Update( _
        ByVal biz As FENDAZA.Models.Largemedical_mst _
        )

        ' Update has the same validation gate as Insert.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()
        sql.Append("UPDATE largemedical_mst SET ")
        ' AppendLine puts a line break after each assignment, and the database accepts these
        ' breaks as whitespace. largemedical_id is left out of SET because it identifies the row
        ' in the WHERE clause.
        sql.AppendLine(String.Format("largemedical_name = {0}", Utility.ToSqlValue(biz.Largemedical_name)))
        sql.AppendLine(String.Format(", calc_kbn = {0}", Utility.ToSqlValue(biz.Calc_kbn)))
        sql.AppendLine(String.Format(", age_kbn = {0}", Utility.ToSqlValue(biz.Age_kbn)))
        sql.AppendLine(String.Format(", fixed_amount = {0}", Utility.ToSqlValue(biz.Fixed_amount)))
        sql.AppendLine(String.Format(", amount1 = {0}", Utility.ToSqlValue(biz.Amount1)))
        sql.AppendLine(String.Format(", amount2 = {0}", Utility.ToSqlValue(biz.Amount2)))
        sql.AppendLine(String.Format(", many_amount = {0}", Utility.ToSqlValue(biz.Many_amount)))
        sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", user_flg = {0}", Utility.ToSqlValue(biz.User_flg)))
        ' create_date and create_user_id are overwritten with whatever biz holds. A caller that
        ' builds a fresh object must copy the original creation values, or they are lost.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' The WHERE clause matches by id only. A row already marked Deleted is still updated,
        ' which includes setting data_state back to another value.
        sql.Append(String.Format(" WHERE largemedical_id = {0}", _
            Utility.ToSqlValue(biz.Largemedical_id)))

        DataHandler.Update(sql.ToString())

    End Sub

    ''' <summary>
    ''' Runs a real SQL DELETE that removes the row. It does not set data_state to Deleted, unlike
    ''' the filters that the readers apply.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Delete, _
        True)> _
    Public Shared Sub Delete( _
        ByVal largemedical_id As Int32 _
        )

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM largemedical_mst WHERE ")
        sql.Append(String.Format("largemedical_id = {0}", _
            Utility.ToSqlValue(largemedical_id)))

        DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' Unlike the readers, this always appends " WHERE ", so whereSQL must contain a condition. An
    ''' empty string leaves a dangling WHERE.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Delete, _
        True)> _
    Public Shared Sub DeleteByWhere( _
        ByVal whereSQL As String _
        )

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM largemedical_mst")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' Counts only rows that are not marked Deleted, matching what GetAll would return.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Same WHERE rules as GetByWhere. COUNT(*) always returns exactly one value, so the CType
    ''' conversion sees a number even when no rows match.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM largemedical_mst ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

    End Function



    ''' <summary>
    ''' 満年齢大項目取得
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, _
        False)> _
   Public Shared Function GetAlllargeMedical(ByVal agekbn As Enums.Agekbn, ByVal referencedate As Date) As List(Of Largemedical_mst)


        ' The three conditions are joined with AND, so a row must match the age category, still be
        ' valid on referencedate and not be deleted.
        Dim wheresql As New StringBuilder

        wheresql.Append(String.Format(" age_kbn = '{0}' ", _
            Utility.ToSqlValue(agekbn)))
        ' Only end_date is compared with referencedate, and start_date is not checked. For
        ' example, with referencedate 2020-04-01, a row ending 2020-03-31 is excluded, while one
        ' ending 2020-04-01 or later is kept.
        wheresql.Append(String.Format(" and end_date >= {0}", Utility.ToSqlValue(referencedate)))
        ' The ORDER BY is placed inside the where text. This works because GetByWhere appends
        ' whereSQL as the final part of the statement. The list is sorted by largemedical_id
        ' ascending.
        wheresql.Append(String.Format(" and data_state <> '{0}' ORDER BY largemedical_id", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Return GetByWhere(wheresql.ToString)


    End Function

    ''' <summary>
    ''' 大項目IDの最大数取得
    ''' </summary>
    ''' <remarks>conv#19　大項目数の最大＋１を返す</remarks>
    <System.ComponentModel.DataObjectMethodAttribute( _
       System.ComponentModel.DataObjectMethodType.Select, _
       False)> _
    Public Shared Function GetMaxId() As Integer

        ' The query has no data_state filter, so ids of rows marked Deleted still count toward the
        ' maximum. A new id therefore does not reuse theirs.
        Dim sql As New StringBuilder
        sql.Append("SELECT MAX(largemedical_id) FROM largemedical_mst")

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' MAX returns a single row even on an empty table, so Rows(0) always exists. Its value is
        ' NULL in that case, and the result depends on how NullToZero treats it.
        Dim ret As Integer = Utility.NullToZero(dt.Rows(0).Item("max"))
        ' Adds one to the highest existing id, so a table whose largest id is 12 yields 13.
        Return ret + 1

    End Function


#End Region


End Class
End Namespace
