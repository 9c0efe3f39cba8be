Imports System.Text
Imports System.ComponentModel
Imports System.Data.SqlTypes

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Stateless data-access helper for the insurer_info table, where a row is identified by the pair
''' insurer_no plus start_date. Every method builds its SQL as text with Utility.ToSqlValue for
''' values and hands it to DataHandler. The same 25-column mapping is written out separately in
''' GetByPrimaryKey, GetByWhere, GetTableByWhere, GetInsurerName, Insert and Update, so a schema
''' change must be applied to each of them.
''' </summary>
Public NotInheritable Class Insurer_infoManager

    ''' <summary>
    ''' Every member is Shared, so there is no instance state and creating an instance serves no
    ''' purpose.
    ''' </summary>
    Public Sub New()
    End Sub

#Region " GetByPrimaryKey "
    ''' <summary>
    ''' The DataObjectMethod attributes let design-time data-source tooling list these methods;
    ''' False marks this method as not the default Select.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(insurer_no As String, start_date As DateTime) As Insurer_info
        Dim sb As New StringBuilder

        sb.Append("SELECT * FROM insurer_info WHERE ")
        sb.Append(String.Format("insurer_no = {0}", Utility.ToSqlValue(insurer_no)))
        sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
        ' Rows whose data_state is Deleted are filtered out, so a key that exists only as a
        ' soft-deleted row also gives Nothing.
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        If (dt.Rows.Count = 0) Then Return Nothing
        ' Only the first row is read; if several rows somehow share the key, the others are
        ' ignored silently.
        Dim dr As DataRow = dt.Rows(0)

        Dim biz As New Insurer_info
        ' Each column goes through the Utility conversion matching its property type; the column
        ' names must match the table or the DataRow indexer throws.
        biz.Insurer_no = Utility.NullToString(dr("Insurer_no"))
        biz.Insurer_name = Utility.NullToString(dr("Insurer_name"))
        biz.Insurer_name_short1 = Utility.NullToString(dr("Insurer_name_short1"))
        biz.Insurer_name_short2 = Utility.NullToString(dr("Insurer_name_short2"))
        biz.Insurer_name_short3 = Utility.NullToString(dr("Insurer_name_short3"))
        biz.Insurance_no = Utility.NullToString(dr("Insurance_no"))
        biz.Outpatient_rate = Utility.NullToZero(dr("Outpatient_rate"))
        biz.Hosp_rate = Utility.NullToZero(dr("Hosp_rate"))
        biz.F_outpatient_rate = Utility.NullToZero(dr("F_outpatient_rate"))
        biz.F_hosp_rate = Utility.NullToZero(dr("F_hosp_rate"))
        biz.Post = Utility.NullToString(dr("Post"))
        biz.Address1 = Utility.NullToString(dr("Address1"))
        biz.Address2 = Utility.NullToString(dr("Address2"))
        biz.Tel = Utility.NullToString(dr("Tel"))
        biz.Insure_code = Utility.NullToString(dr("Insure_code"))
        biz.Move = Utility.NullToString(dr("Move"))
        biz.Move_date = Utility.NullToDate(dr("Move_date"))
        biz.Start_date = Utility.NullToDate(dr("Start_date"))
        biz.End_date = Utility.NullToDate(dr("End_date"))
        biz.User_flg = Utility.NullToBool(dr("User_flg"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number and cast to the enum, so it must hold a value that
        ' Enums.DataState defines.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz
    End Function
#End Region

#Region " GetAll, GetByWhere "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Insurer_info)
        ' This is the soft-delete-aware entry point, and it is the same filter string that
        ' GetTable and CountAll use; calling GetByWhere with an empty string instead returns
        ' Deleted rows too.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Insurer_info)
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM insurer_info")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' An empty result gives an empty list, never Nothing, so callers can loop without a null
        ' check.
        Dim insurer_infoList As New List(Of Insurer_info)
        Dim dr As DataRow
        ' No ORDER BY is sent, so list order is whatever the database returns.
        For Each dr In dt.Rows
            Dim biz As New Insurer_info
            biz.Insurer_no = Utility.NullToString(dr("Insurer_no"))
            biz.Insurer_name = Utility.NullToString(dr("Insurer_name"))
            biz.Insurer_name_short1 = Utility.NullToString(dr("Insurer_name_short1"))
            biz.Insurer_name_short2 = Utility.NullToString(dr("Insurer_name_short2"))
            biz.Insurer_name_short3 = Utility.NullToString(dr("Insurer_name_short3"))
            biz.Insurance_no = Utility.NullToString(dr("Insurance_no"))
            biz.Outpatient_rate = Utility.NullToZero(dr("Outpatient_rate"))
            biz.Hosp_rate = Utility.NullToZero(dr("Hosp_rate"))
            biz.F_outpatient_rate = Utility.NullToZero(dr("F_outpatient_rate"))
            biz.F_hosp_rate = Utility.NullToZero(dr("F_hosp_rate"))
            biz.Post = Utility.NullToString(dr("Post"))
            biz.Address1 = Utility.NullToString(dr("Address1"))
            biz.Address2 = Utility.NullToString(dr("Address2"))
            biz.Tel = Utility.NullToString(dr("Tel"))
            biz.Insure_code = Utility.NullToString(dr("Insure_code"))
            biz.Move = Utility.NullToString(dr("Move"))
            biz.Move_date = Utility.NullToDate(dr("Move_date"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.User_flg = Utility.NullToBool(dr("User_flg"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            insurer_infoList.Add(biz)
        Next

        Return insurer_infoList
    End Function

#End Region

#Region " GetTable, GetTableByWhere "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Insurer_infoTable
        ' Gives the same rows as GetAll, but as the typed table for callers that bind to a
        ' DataTable.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Insurer_infoTable
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM insurer_info")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim tbl As New Insurer_infoTable
        Dim dr As DataRow
        For Each dr In dt.Rows
            Dim row As Insurer_infoRow
            ' The row comes from the table's own factory so it carries the table's schema, but it
            ' is not part of the table until AddInsurer_infoRow runs below.
            row = tbl.NewInsurer_infoRow()
            row.Insurer_no = Utility.NullToString(dr("Insurer_no"))
            row.Insurer_name = Utility.NullToString(dr("Insurer_name"))
            row.Insurer_name_short1 = Utility.NullToString(dr("Insurer_name_short1"))
            row.Insurer_name_short2 = Utility.NullToString(dr("Insurer_name_short2"))
            row.Insurer_name_short3 = Utility.NullToString(dr("Insurer_name_short3"))
            row.Insurance_no = Utility.NullToString(dr("Insurance_no"))
            row.Outpatient_rate = Utility.NullToZero(dr("Outpatient_rate"))
            row.Hosp_rate = Utility.NullToZero(dr("Hosp_rate"))
            row.F_outpatient_rate = Utility.NullToZero(dr("F_outpatient_rate"))
            row.F_hosp_rate = Utility.NullToZero(dr("F_hosp_rate"))
            row.Post = Utility.NullToString(dr("Post"))
            row.Address1 = Utility.NullToString(dr("Address1"))
            row.Address2 = Utility.NullToString(dr("Address2"))
            row.Tel = Utility.NullToString(dr("Tel"))
            row.Insure_code = Utility.NullToString(dr("Insure_code"))
            row.Move = Utility.NullToString(dr("Move"))
            row.Move_date = Utility.NullToDate(dr("Move_date"))
            row.Start_date = Utility.NullToDate(dr("Start_date"))
            row.End_date = Utility.NullToDate(dr("End_date"))
            row.User_flg = Utility.NullToBool(dr("User_flg"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            ' Adding after all fields are set means each row enters the table complete.
            tbl.AddInsurer_infoRow(row)
        Next

        Return tbl
    End Function

#End Region

#Region " Insert "

    ''' <summary>
    ''' Marked as the default Insert method for data-source tooling.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Insurer_info)

        ' BEGIN: Validation logic
        If Not biz.IsValid Then
            ' Validation runs before any SQL is built; an invalid object throws with the
            ' broken-rule text and nothing reaches the database.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        ' E N D: Validation logic
        Dim sb As New StringBuilder
        ' The column list and the VALUES list below must stay in the same order and count (25
        ' each), because values are matched by position.
        sb.Append("INSERT INTO insurer_info (")
        sb.Append("insurer_no")
        sb.Append(",insurer_name")
        sb.Append(",insurer_name_short1")
        sb.Append(",insurer_name_short2")
        sb.Append(",insurer_name_short3")
        sb.Append(",insurance_no")
        sb.Append(",outpatient_rate")
        sb.Append(",hosp_rate")
        sb.Append(",f_outpatient_rate")
        sb.Append(",f_hosp_rate")
        sb.Append(",post")
        sb.Append(",address1")
        sb.Append(",address2")
        sb.Append(",tel")
        sb.Append(",insure_code")
        sb.Append(",move")
        sb.Append(",move_date")
        sb.Append(",start_date")
        sb.Append(",end_date")
        sb.Append(",user_flg")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' Each value is turned into SQL text by Utility.ToSqlValue and joined with ", ".
        sb.Append(Utility.ToSqlValue(biz.Insurer_no))
        sb.Append(", " + Utility.ToSqlValue(biz.Insurer_name))
        sb.Append(", " + Utility.ToSqlValue(biz.Insurer_name_short1))
        sb.Append(", " + Utility.ToSqlValue(biz.Insurer_name_short2))
        sb.Append(", " + Utility.ToSqlValue(biz.Insurer_name_short3))
        sb.Append(", " + Utility.ToSqlValue(biz.Insurance_no))
        sb.Append(", " + Utility.ToSqlValue(biz.Outpatient_rate))
        sb.Append(", " + Utility.ToSqlValue(biz.Hosp_rate))
        sb.Append(", " + Utility.ToSqlValue(biz.F_outpatient_rate))
        sb.Append(", " + Utility.ToSqlValue(biz.F_hosp_rate))
        sb.Append(", " + Utility.ToSqlValue(biz.Post))
        sb.Append(", " + Utility.ToSqlValue(biz.Address1))
        sb.Append(", " + Utility.ToSqlValue(biz.Address2))
        sb.Append(", " + Utility.ToSqlValue(biz.Tel))
        sb.Append(", " + Utility.ToSqlValue(biz.Insure_code))
        sb.Append(", " + Utility.ToSqlValue(biz.Move))
        sb.Append(", " + Utility.ToSqlValue(biz.Move_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Start_date))
        sb.Append(", " + Utility.ToSqlValue(biz.End_date))
        sb.Append(", " + Utility.ToSqlValue(biz.User_flg))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        ' Data_state is written from the object as is, so the caller decides whether the new row
        ' starts out as active or as something else.
        sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        ' Create/update dates and user ids come from the object too; this method fills in none of
        ' them.
        DataHandler.Insert(sb.ToString())
    End Sub

#End Region

#Region " Update "

    ''' <summary>
    ''' Rewrites every non-key column of the row matching the object's insurer_no and start_date.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Insurer_info)

        ' BEGIN: Validation logic
        If Not biz.IsValid Then
            ' Same validation gate as Insert: an invalid object throws before any SQL is built.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        ' E N D: Validation logic

        Dim sb As New StringBuilder
        ' The key columns are used only in the WHERE clause and never in SET, so this method
        ' cannot move a row to a new insurer_no or start_date; that needs a Delete followed by an
        ' Insert.
        sb.Append("UPDATE insurer_info SET ")
        ' AppendLine adds a line break after each SET clause; the SQL is unaffected because each
        ' following clause starts with its own comma.
        sb.AppendLine(String.Format("insurer_name = {0}", Utility.ToSqlValue(biz.Insurer_name)))
        sb.AppendLine(String.Format(", insurer_name_short1 = {0}", Utility.ToSqlValue(biz.Insurer_name_short1)))
        sb.AppendLine(String.Format(", insurer_name_short2 = {0}", Utility.ToSqlValue(biz.Insurer_name_short2)))
        sb.AppendLine(String.Format(", insurer_name_short3 = {0}", Utility.ToSqlValue(biz.Insurer_name_short3)))
        sb.AppendLine(String.Format(", insurance_no = {0}", Utility.ToSqlValue(biz.Insurance_no)))
        sb.AppendLine(String.Format(", outpatient_rate = {0}", Utility.ToSqlValue(biz.Outpatient_rate)))
        sb.AppendLine(String.Format(", hosp_rate = {0}", Utility.ToSqlValue(biz.Hosp_rate)))
        sb.AppendLine(String.Format(", f_outpatient_rate = {0}", Utility.ToSqlValue(biz.F_outpatient_rate)))
        sb.AppendLine(String.Format(", f_hosp_rate = {0}", Utility.ToSqlValue(biz.F_hosp_rate)))
        sb.AppendLine(String.Format(", post = {0}", Utility.ToSqlValue(biz.Post)))
        sb.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
        sb.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
        sb.AppendLine(String.Format(", tel = {0}", Utility.ToSqlValue(biz.Tel)))
        sb.AppendLine(String.Format(", insure_code = {0}", Utility.ToSqlValue(biz.Insure_code)))
        sb.AppendLine(String.Format(", move = {0}", Utility.ToSqlValue(biz.Move)))
        sb.AppendLine(String.Format(", move_date = {0}", Utility.ToSqlValue(biz.Move_date)))
        sb.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sb.AppendLine(String.Format(", user_flg = {0}", Utility.ToSqlValue(biz.User_flg)))
        ' create_date and create_user_id are overwritten from the object as well, so the caller
        ' must carry the original values or they will be replaced.
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The WHERE clause does not test data_state, so soft-deleted rows can be updated too.
        sb.Append(String.Format(" WHERE insurer_no = {0}", Utility.ToSqlValue(biz.Insurer_no)))
        sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

        DataHandler.Update(sb.ToString())
    End Sub

#End Region

#Region " Delete, DeleteByWhere "

    ''' <summary>
    ''' Physically removes the row with a DELETE statement, whatever its data_state; the soft-delete
    ''' convention used by the reads is not applied here.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(insurer_no As String, start_date As DateTime)
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM insurer_info WHERE ")
        sb.Append(String.Format("insurer_no = {0}", Utility.ToSqlValue(insurer_no)))
        sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

        DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' Unlike the select and count methods, this one always writes WHERE, so whereSQL must be a
    ''' non-empty SQL condition; it is inserted verbatim.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM insurer_info")
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
    End Sub

#End Region

#Region " CountAll, CountByWhere "

    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, which is the same filter used by GetAll and
        ' GetTable.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Uses the same whereSQL rules as GetByWhere, with an empty string counting every row. The
    ''' scalar result is converted with CInt.
    ''' </summary>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sb As New StringBuilder
        sb.Append("SELECT COUNT(*) FROM insurer_info ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function

#End Region

#Region "カスタマイズ"

    ''' <summary>
    ''' DB接続より保険番号取得処理
    ''' </summary>
    ''' <returns>保険者番号</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetInsuranceNo(InsurerNo As String) As String

        ' Returns one insurance number for an insurer, or String.Empty when the input is empty or
        ' nothing matches.
        Dim sbSQL As New StringBuilder
        Dim dtbResult As DataTable
        Dim drwResult As DataRow

        sbSQL.Append("SELECT insurance_no FROM insurer_info")
        ' Only rows not marked Deleted are considered, and no date range is applied.
        sbSQL.Append(String.Format(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        'WHERE句追記
        If InsurerNo.Length > 0 Then

            '最大桁数(8) に満たない場合、空白文字で 右パディング
            InsurerNo = InsurerNo.PadRight(8)

            ' Padding happens just before this comparison, so a short input such as "1234" is sent
            ' as "1234" plus four trailing spaces to match the fixed-width column. Input of 8 or
            ' more characters is left unchanged, and a Nothing input throws on .Length.
            sbSQL.Append(" AND ")
            sbSQL.Append(String.Format("insurer_no = {0}", Utility.ToSqlValue(InsurerNo)))
        Else
            ' Returns before touching the database, so an empty insurer number never triggers a
            ' query.
            Return String.Empty
        End If

        'データ取得
        dtbResult = DataHandler.GetDataTable(sbSQL.ToString())

        If dtbResult.Rows.Count = 0 Then
            Return String.Empty
        End If

        ' If several start_date versions of the insurer match, there is no ORDER BY, so the row
        ' taken is whichever the database returns first.
        drwResult = dtbResult.Rows(0)

        ' The value goes through Utility.NullToString, the same conversion used for string columns
        ' in the other readers.
        Return Utility.NullToString(drwResult("Insurance_no"))

    End Function

    ''' <summary>
    ''' 保険者マスタから任意の有効期間に該当する保険者名を選択する
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetInsurerName(insurer_no As String, Exdate As DateTime) As List(Of Insurer_info)
        ' Finds every version of the insurer whose validity period contains Exdate, and returns
        ' the full objects rather than just names.
        Dim sb As New StringBuilder

        sb.Append("SELECT * FROM insurer_info WHERE ")
        ' Unlike GetInsuranceNo, insurer_no is not padded here, so the caller must pass it in the
        ' form stored in the column.
        sb.Append(String.Format("insurer_no = {0}", Utility.ToSqlValue(insurer_no)))
        ' Both bounds are inclusive, so a row whose end_date equals Exdate still matches. Under
        ' SQL comparison rules a row with a NULL start_date or end_date never matches.
        sb.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(Exdate)))
        sb.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(Exdate)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        '保険者マスタから任意の有効期間に該当する保険者名を選択する
        Dim Insurer_infoList As New List(Of Insurer_info)
        ' An empty result gives an empty list. Overlapping periods for the same insurer would give
        ' more than one entry.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim dr As DataRow
        For Each dr In dt.Rows
            Dim biz As New Insurer_info
            biz.Insurer_no = Utility.NullToString(dr("Insurer_no"))
            biz.Insurer_name = Utility.NullToString(dr("Insurer_name"))
            biz.Insurer_name_short1 = Utility.NullToString(dr("Insurer_name_short1"))
            biz.Insurer_name_short2 = Utility.NullToString(dr("Insurer_name_short2"))
            biz.Insurer_name_short3 = Utility.NullToString(dr("Insurer_name_short3"))
            biz.Insurance_no = Utility.NullToString(dr("Insurance_no"))
            biz.Outpatient_rate = Utility.NullToZero(dr("Outpatient_rate"))
            biz.Hosp_rate = Utility.NullToZero(dr("Hosp_rate"))
            biz.F_outpatient_rate = Utility.NullToZero(dr("F_outpatient_rate"))
            biz.F_hosp_rate = Utility.NullToZero(dr("F_hosp_rate"))
            biz.Post = Utility.NullToString(dr("Post"))
            biz.Address1 = Utility.NullToString(dr("Address1"))
            biz.Address2 = Utility.NullToString(dr("Address2"))
            biz.Tel = Utility.NullToString(dr("Tel"))
            biz.Insure_code = Utility.NullToString(dr("Insure_code"))
            biz.Move = Utility.NullToString(dr("Move"))
            biz.Move_date = Utility.NullToDate(dr("Move_date"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.User_flg = Utility.NullToBool(dr("User_flg"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            Insurer_infoList.Add(biz)
        Next

        ' The order of the list is whatever the database returns, because no ORDER BY is sent.
        Return Insurer_infoList
    End Function

#End Region

End Class
End Namespace
