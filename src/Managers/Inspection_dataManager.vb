Option Strict On

Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
Public NotInheritable Class Inspection_dataManager

#Region "Select Methods"


    ''' <summary>
    ''' Returns Nothing both when no row has this id and when the row exists but is marked Deleted,
    ''' so callers cannot tell the two apart. Column names such as "Inspection_data_id" still find
    ''' the lower-case database columns because DataRow name lookup falls back to a case-insensitive
    ''' match.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByPrimaryKey(ByVal inspection_data_id As Integer) As Inspection_data

        Dim bo As Inspection_data
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_data WHERE ")
        sql.Append(String.Format("inspection_data_id = {0}", Utility.ToSqlValue(inspection_data_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' At most one row is expected because the filter is on the key column, so only Rows(0) is
        ' mapped.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        Dim dr As DataRow = dt.Rows(0)
        bo = New Inspection_data
        ' Each column goes through the Utility conversion that matches the property's type. A
        ' database null is converted here and never reaches a typed property directly.
        bo.Inspection_data_id = Utility.NullToZero(dr("Inspection_data_id"))
        bo.Patient_id = Utility.NullToZero(dr("Patient_id"))
        bo.Accept_no = Utility.NullToZero(dr("Accept_no"))
        bo.Accept_date = Utility.NullToDate(dr("Accept_date"))
        bo.Extract_date = Utility.NullToDate(dr("Extract_date"))
        bo.Doctor = Utility.NullToString(dr("Doctor"))
        bo.Inspection = Utility.NullToString(dr("Inspection"))
        bo.Result = Utility.NullToString(dr("Result"))
        bo.Tani = Utility.NullToString(dr("Tani"))
        bo.Standard = Utility.NullToString(dr("Standard"))
        bo.Comment = Utility.NullToString(dr("Comment"))
        bo.Seq = Utility.NullToString(dr("Seq"))
        bo.Base_id = Utility.NullToZero(dr("Base_id"))
        bo.Create_date = Utility.NullToDate(dr("Create_date"))
        bo.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        bo.Update_date = Utility.NullToDate(dr("Update_date"))
        bo.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' The stored integer is cast straight to Enums.DataState. A value with no named member
        ' still casts without error.
        bo.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        Return bo

    End Function

    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetAll() As List(Of Inspection_data)
        ' This is the filtered form of GetByWhere. Rows marked Deleted are left out, while
        ' GetByWhere itself applies no such filter.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    ''' <summary>
    ''' 条件に該当するInspection_dataタイプのコレクションを返す
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Inspection_data)

        ' whereSQL must not be Nothing, because its Length is read. An empty string gives a plain
        ' SELECT of every row, Deleted ones included. The text is appended after WHERE unchanged,
        ' so it may also carry an ORDER BY, which GetByPatient and GetByInspection depend on.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_data")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim l As New List(Of Inspection_data)
        Dim bo As Inspection_data
        Dim dr As DataRow
        ' The list keeps the row order the query returns, so any ORDER BY in whereSQL carries
        ' through to callers.
        For Each dr In dt.Rows
            bo = New Inspection_data
            ' This mapping repeats GetByPrimaryKey field for field. A new column has to be added
            ' in both places and in GetTableByWhere.
            bo.Inspection_data_id = Utility.NullToZero(dr("Inspection_data_id"))
            bo.Patient_id = Utility.NullToZero(dr("Patient_id"))
            bo.Accept_no = Utility.NullToZero(dr("Accept_no"))
            bo.Accept_date = Utility.NullToDate(dr("Accept_date"))
            bo.Extract_date = Utility.NullToDate(dr("Extract_date"))
            bo.Doctor = Utility.NullToString(dr("Doctor"))
            bo.Inspection = Utility.NullToString(dr("Inspection"))
            bo.Result = Utility.NullToString(dr("Result"))
            bo.Tani = Utility.NullToString(dr("Tani"))
            bo.Standard = Utility.NullToString(dr("Standard"))
            bo.Comment = Utility.NullToString(dr("Comment"))
            bo.Seq = Utility.NullToString(dr("Seq"))
            bo.Base_id = Utility.NullToZero(dr("Base_id"))
            bo.Create_date = Utility.NullToDate(dr("Create_date"))
            bo.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            bo.Update_date = Utility.NullToDate(dr("Update_date"))
            bo.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            bo.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            l.Add(bo)
        Next
        Return l

    End Function


    ''' <summary>
    ''' 削除されていないInspection_dataのテーブルを返す
    ''' </summary>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetTable() As Inspection_dataTable

        ' Same Deleted filter as GetAll, but the result is the typed table instead of a list of
        ' objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    ''' <summary>
    ''' 条件に該当するInspection_dataのテーブルを返す
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Inspection_dataTable

        ' Same query building and empty or Nothing whereSQL rules as GetByWhere.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_data")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bt As New Inspection_dataTable
        Dim br As Inspection_dataRow
        Dim dr As DataRow
        For Each dr In dt.Rows
            ' NewInspection_dataRow only creates a row with the table's schema. The row is not
            ' part of the table until AddInspection_dataRow runs at the end of the loop.
            br = bt.NewInspection_dataRow
            br.Inspection_data_id = Utility.NullToZero(dr("Inspection_data_id"))
            br.Patient_id = Utility.NullToZero(dr("Patient_id"))
            br.Accept_no = Utility.NullToZero(dr("Accept_no"))
            br.Accept_date = Utility.NullToDate(dr("Accept_date"))
            br.Extract_date = Utility.NullToDate(dr("Extract_date"))
            br.Doctor = Utility.NullToString(dr("Doctor"))
            br.Inspection = Utility.NullToString(dr("Inspection"))
            br.Result = Utility.NullToString(dr("Result"))
            br.Tani = Utility.NullToString(dr("Tani"))
            br.Standard = Utility.NullToString(dr("Standard"))
            br.Comment = Utility.NullToString(dr("Comment"))
            br.Seq = Utility.NullToString(dr("Seq"))
            br.Base_id = Utility.NullToZero(dr("Base_id"))
            br.Create_date = Utility.NullToDate(dr("Create_date"))
            br.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            br.Update_date = Utility.NullToDate(dr("Update_date"))
            br.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            br.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            bt.AddInspection_dataRow(br)
        Next
        Return bt

    End Function

#End Region

#Region "Insert Method"

    ''' <summary>
    ''' 新規登録用メソッド
    ''' </summary>
    ''' <param name="biz"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Inspection_data)
        ' Validation happens before any SQL is built. An invalid object throws with its broken
        ' rules as the message, and nothing is written.
        If biz.IsValid = False Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sql As New StringBuilder
        ' The column list and the VALUES list are positional and both hold 18 entries. Adding,
        ' removing or reordering a column in one list without the other shifts every later value
        ' into the wrong column.
        sql.Append("INSERT INTO inspection_data (")
        sql.Append("inspection_data_id")
        sql.Append(",patient_id")
        sql.Append(",accept_no")
        sql.Append(",accept_date")
        sql.Append(",extract_date")
        sql.Append(",doctor")
        sql.Append(",inspection")
        sql.Append(",result")
        sql.Append(",tani")
        sql.Append(",standard")
        sql.Append(",comment")
        sql.Append(",seq")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written as supplied rather than generated by the table. Callers must set
        ' Inspection_data_id first, for example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Inspection_data_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Accept_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Accept_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Extract_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Doctor))
        sql.Append(", " & Utility.ToSqlValue(biz.Inspection))
        sql.Append(", " & Utility.ToSqlValue(biz.Result))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani))
        sql.Append(", " & Utility.ToSqlValue(biz.Standard))
        sql.Append(", " & Utility.ToSqlValue(biz.Comment))
        sql.Append(", " & Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        ' Audit fields and data_state are stored exactly as the caller set them; none are filled
        ' in here.
        DataHandler.Insert(sql.ToString)
    End Sub

#End Region

#Region "Update Method"

    ''' <summary>
    ''' 更新用メソッド
    ''' </summary>
    ''' <param name="biz"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Inspection_data)
        ' Same validation gate as Insert: an invalid object throws before any SQL is built.
        If biz.IsValid = False Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sql As New StringBuilder
        ' Every column except the key is overwritten, including create_date and create_user_id.
        ' The object passed in must therefore carry the original creation values, usually by
        ' loading it first with GetByPrimaryKey.
        sql.Append("UPDATE inspection_data SET ")
        ' AppendLine puts a line break after each assignment. It acts only as whitespace inside
        ' the statement.
        sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", accept_no = {0}", Utility.ToSqlValue(biz.Accept_no)))
        sql.AppendLine(String.Format(", accept_date = {0}", Utility.ToSqlValue(biz.Accept_date)))
        sql.AppendLine(String.Format(", extract_date = {0}", Utility.ToSqlValue(biz.Extract_date)))
        sql.AppendLine(String.Format(", doctor = {0}", Utility.ToSqlValue(biz.Doctor)))
        sql.AppendLine(String.Format(", inspection = {0}", Utility.ToSqlValue(biz.Inspection)))
        sql.AppendLine(String.Format(", result = {0}", Utility.ToSqlValue(biz.Result)))
        sql.AppendLine(String.Format(", tani = {0}", Utility.ToSqlValue(biz.Tani)))
        sql.AppendLine(String.Format(", standard = {0}", Utility.ToSqlValue(biz.Standard)))
        sql.AppendLine(String.Format(", comment = {0}", Utility.ToSqlValue(biz.Comment)))
        sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched by id alone, with no data_state condition. A row already marked
        ' Deleted is still updated, and setting Data_state here can bring it back.
        sql.Append(String.Format(" WHERE inspection_data_id = {0}", Utility.ToSqlValue(biz.Inspection_data_id)))
        DataHandler.Update(sql.ToString)
    End Sub

#End Region

#Region "Delete Method"
    ''' <summary>
    ''' Delete用メソッド(主キーによる削除)
    ''' </summary>
    ''' <param name="inspection_data_id"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal inspection_data_id As Integer)

        ' This removes the row physically, unlike LogicalDeleteByAccept_date, which only marks
        ' rows as Deleted. The row's current data_state makes no difference.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_data WHERE ")
        sql.Append(String.Format("inspection_data_id = {0}", Utility.ToSqlValue(inspection_data_id)))
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Delete用メソッド(複数削除)
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' WHERE is always written, so whereSQL must be a non-empty condition. Unlike the select
        ' methods, this one has no empty-string branch.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_data")
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

#End Region

#Region "Other Methods"
    ''' <summary>
    ''' 総数を返す
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' Counts only rows that are not marked Deleted, matching what GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    ''' <summary>
    ''' 条件を満たす件数を返す
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <remarks></remarks>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' The count is taken by loading every matching row and reading Rows.Count, not with SQL
        ' COUNT. The cost grows with the number of rows matched. Empty-string handling is the same
        ' as in GetByWhere.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_data ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' 新規IDを返す
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function. Each call advances the sequence for good,
        ' so an id taken and then not inserted is simply skipped.
        sql.Append("SELECT NEXTVAL('inspection_data_inspection_data_id_seq')")
        ' CType converts the scalar to Integer. Because NEXTVAL returns bigint, a sequence value
        ' above Integer.MaxValue would raise an OverflowException here.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function
#End Region

#Region "Add on"
    ''' <summary>
    ''' 特定の検診データ取得
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <param name="accept_no"></param>
    ''' <param name="accept_date"></param>
    ''' <param name="inspection"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetInspectionData(ByVal patient_id As Integer, ByVal accept_no As Integer, ByVal accept_date As Date, ByVal inspection As String) As List(Of Inspection_data)

        ' This builds only a condition, without the WHERE keyword, because GetByWhere adds it. All
        ' four values must match exactly, and Deleted rows are excluded.
        Dim sql As New StringBuilder
        sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND accept_no = {0}", Utility.ToSqlValue(accept_no)))
        sql.Append(String.Format(" AND accept_date = {0}", Utility.ToSqlValue(accept_date)))
        sql.Append(String.Format(" AND inspection = {0}", Utility.ToSqlValue(inspection)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Return GetByWhere(sql.ToString)

    End Function

    ''' <summary>
    ''' 検診項目リストを取得
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetInspectionListByPatient(ByVal patient_id As Integer) As List(Of String)
        ' The first half of the UNION takes inspections whose view row has a non-empty seq. The
        ' second half takes those whose seq is empty and reports NULL for them. The inner join
        ' with the view means an inspection with no view row appears in neither half.
        Dim sql As New StringBuilder
        sql.Append("SELECT i.inspection, v.seq")
        sql.Append(" FROM inspection_data i, inspection_data_seq_view v")
        sql.Append(String.Format(" WHERE i.patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND i.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(" AND v.inspection = i.inspection")
        sql.Append(" AND v.seq <> ''")
        ' UNION removes duplicate (inspection, seq) pairs. As a result, the many data rows a
        ' patient has for one inspection produce a single entry.
        sql.Append(" UNION")
        sql.Append(" SELECT i.inspection, NULL")
        sql.Append(" FROM inspection_data i, inspection_data_seq_view v")
        sql.Append(String.Format(" WHERE i.patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND i.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(" AND v.inspection = i.inspection")
        sql.Append(" AND v.seq = ''")
        ' Entries with a seq come first in seq order, then the empty-seq entries, which are now
        ' NULL, alphabetically. Example: A with seq '2', B with seq '1' and C with seq '' come out
        ' as B, A, C.
        sql.Append(" ORDER BY seq NULLS LAST, inspection")
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim l As New List(Of String)
        Dim dr As DataRow
        For Each dr In dt.Rows
            ' Only the inspection name is returned. The seq column is used only to set the order.
            l.Add(Utility.NullToString(dr("inspection")))
        Next
        Return l
    End Function

    ''' <summary>
    ''' 検診実施日リスト（昇順）を取得
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetAcceptDateListByPatient(ByVal patient_id As Integer) As List(Of Date)

        ' DISTINCT gives each accept date once, even when several rows or accept numbers share
        ' that date. Rows marked Deleted do not contribute dates.
        Dim sql As New StringBuilder
        sql.Append("SELECT DISTINCT accept_date")
        sql.Append(" FROM inspection_data")
        sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' The list is ascending, so the first element is the earliest date and the last is the
        ' latest.
        sql.Append(" ORDER BY accept_date")
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim l As New List(Of Date)
        Dim dr As DataRow
        For Each dr In dt.Rows
            l.Add(Utility.NullToDate(dr("accept_date")))
        Next
        Return l

    End Function

    ''' <summary>
    ''' 患者IDにより検診データを取得
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Inspection_data)

        Dim sql As New StringBuilder
        ' The ORDER BY is put into the condition text. It works because GetByWhere appends the
        ' text right after WHERE, leaving ORDER BY at the end of the statement.
        sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(" ORDER BY accept_date, accept_no")
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 特定の検診項目の最終検診データを取得する
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <param name="inspection"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByInspection(ByVal patient_id As Integer, ByVal inspection As String) As Inspection_data

        Dim sql As New StringBuilder
        sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND inspection = {0}", Utility.ToSqlValue(inspection)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Sorting newest first lets item 0 be the latest record. A tie on accept_date is broken by
        ' the higher accept_no, so of two rows on the same day with numbers 3 and 5, number 5 is
        ' returned.
        sql.Append(" ORDER BY accept_date DESC, accept_no DESC")
        Dim l As List(Of Inspection_data) = GetByWhere(sql.ToString)
        ' Returns Nothing when the patient has no live row for this inspection.
        If l.Count = 0 Then
            Return Nothing
        End If
        Return l.Item(0)
    End Function

    ''' <summary>
    ''' 検診実施日により、検診データを論理削除する
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <param name="accept_date"></param>
    ''' <param name="update_date"></param>
    ''' <param name="update_user_id"></param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByAccept_date(ByVal patient_id As Integer, ByVal accept_date As Date, ByVal update_date As Date, ByVal update_user_id As Integer)

        ' This marks rows as Deleted instead of removing them. Every live row of the patient on
        ' that date is affected, whatever its accept_no. Only the update stamps and data_state
        ' change.
        Dim sql As New StringBuilder
        sql.Append("UPDATE inspection_data SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND accept_date = {0}", Utility.ToSqlValue(accept_date)))
        ' Rows already marked Deleted are skipped, so their earlier update_date and update_user_id
        ' are kept.
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        DataHandler.Update(sql.ToString)

    End Sub
#End Region

End Class
End Namespace
