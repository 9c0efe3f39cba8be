Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
''' <summary>
'''  Clinic_shift Manager 
''' </summary>
Public NotInheritable Class Clinic_shiftManager

#Region " GetByPrimaryKey "
    ''' <summary>
    ''' プライマリーキーで検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
    ByVal clinic_shift_id As Integer _
    ) As Clinic_shift

        'プライマリーキーの条件で検索を行う
        Dim strSQL As New StringBuilder()

        ' The lookup is one SELECT that matches the key and also excludes rows whose data_state is
        ' Deleted. Each value is turned into SQL literal text by Utility.ToSqlValue and placed
        ' straight into the statement.
        strSQL.Append("SELECT * FROM clinic_shift WHERE ")
        strSQL.Append(String.Format("clinic_shift_id = {0}", Utility.ToSqlValue(clinic_shift_id)))
        ' Because of this filter, a row that exists but is marked Deleted is reported the same way
        ' as a missing key. The function returns Nothing for it.
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        'SQLを実行する
        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

        'IF Not found Then Return Nothing
        If dt.Rows.Count = 0 Then
            ' Callers get Nothing rather than an exception when no live row matches, so they must
            ' check the result before using it.
            Return Nothing
        End If

        'DataRowの取得
        Dim dr As DataRow = dt.Rows(0)

        '検索された単一のインスタンスの生成
        Dim biz As Clinic_shift = New Clinic_shift()

        '値が設定されていない場合はそれぞれのデータ型に沿った初期値が代入されます。

        'Clinic_shift_id
        biz.Clinic_shift_id = Utility.NullToZero(dr("Clinic_shift_id"))
        'Clinic_id
        biz.Clinic_id = Utility.NullToZero(dr("Clinic_id"))
        'Shift_date
        biz.Shift_date = Utility.NullToDate(dr("Shift_date"))
        'Start_time
        biz.Start_time = Utility.NullToString(dr("Start_time"))
        'End_time
        biz.End_time = Utility.NullToString(dr("End_time"))
        'Memo
        biz.Memo = Utility.NullToString(dr("Memo"))
        'Dr_dayoff_flg
        biz.Dr_dayoff_flg = Utility.NullToBool(dr("Dr_dayoff_flg"))
        'Base_id
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        'Create_date
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        'Create_user_id
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        'Update_date
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        'Update_user_id
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        'Data_state
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        'Accounting_unit_id
        biz.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))

        ' Only dt.Rows(0) is mapped, so any further matching rows would be ignored. Data_state
        ' comes back as an integer and is cast to Enums.DataState. The same fourteen
        ' column-to-property assignments are repeated in GetByWhere and GetTableByWhere, and
        ' adding a column means changing all three, plus Insert and Update.
        Return biz
    End Function
#End Region

#Region " GetAll "
    ''' <summary>
    ''' 全件取得
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Clinic_shift)
        ' GetAll hides soft-deleted rows by passing this condition to GetByWhere. GetByWhere adds
        ' no data_state filter of its own, so the condition has to be supplied here.
        Dim whereSQL As String
        whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        Return GetByWhere(whereSQL)
    End Function
#End Region

#Region " GetByWhere "
    ''' <summary>
    '''  条件指定検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Clinic_shift)
        'SQL生成
        Dim strSQL As New StringBuilder()

        ' whereSQL is appended as raw SQL text after WHERE. The caller owns its syntax and
        ' quoting, and must include a data_state condition if deleted rows are to be left out.
        strSQL.Append("SELECT * FROM clinic_shift")

        ' An empty string skips the WHERE clause, so the whole table is read, including rows
        ' marked Deleted. A Nothing argument would throw on .Length before any query runs.
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        'SQL実行
        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

        'コレクションの生成
        Dim bizList As New List(Of Clinic_shift)

        ' Rows are mapped in the order the database returns them, since no ORDER BY is added. Each
        ' row becomes a fresh Clinic_shift with its fields copied one by one.
        For Each dr As DataRow In dt.Rows
            '単一インスタンスの生成
            Dim biz As New Clinic_shift()

            '値が設定されていない場合はそれぞれのデータ型に沿った初期値が代入されます。

            'Clinic_shift_id
            biz.Clinic_shift_id = Utility.NullToZero(dr("Clinic_shift_id"))
            'Clinic_id
            biz.Clinic_id = Utility.NullToZero(dr("Clinic_id"))
            'Shift_date
            biz.Shift_date = Utility.NullToDate(dr("Shift_date"))
            'Start_time
            biz.Start_time = Utility.NullToString(dr("Start_time"))
            'End_time
            biz.End_time = Utility.NullToString(dr("End_time"))
            'Memo
            biz.Memo = Utility.NullToString(dr("Memo"))
            'Dr_dayoff_flg
            biz.Dr_dayoff_flg = Utility.NullToBool(dr("Dr_dayoff_flg"))
            'Base_id
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            'Create_date
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            'Create_user_id
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            'Update_date
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            'Update_user_id
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            'Data_state
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            'Accounting_unit_id
            biz.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))

            'コレクションへ追加
            bizList.Add(biz)
        Next
        ' When nothing matches, the result is an empty list, not Nothing.
        Return bizList
    End Function
#End Region

#Region " GetTable "
    ''' <summary>
    ''' 全件取得
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Clinic_shiftTable
        ' GetTable applies the same not-Deleted filter as GetAll. It returns the typed
        ' Schema.Clinic_shiftTable instead of a list of business objects.
        Dim whereSQL As String
        whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        Return GetTableByWhere(whereSQL)
    End Function
#End Region

#Region " GetTableByWhere "
    ''' <summary>
    ''' 条件指定検索
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Clinic_shiftTable
        'SQL生成
        Dim strSQL As New StringBuilder()

        ' This builds the same SELECT as GetByWhere, with the same empty-string rule. Only the
        ' destination differs: a typed table instead of a list.
        strSQL.Append("SELECT * FROM clinic_shift")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        'SQL実行
        Dim resultTable As DataTable = DataHandler.GetDataTable(strSQL.ToString())

        'コレクションの生成
        Dim Clinic_shiftTable As New Schema.Clinic_shiftTable()

        ' NewClinic_shiftRow creates a row with the table's schema that is not yet part of the
        ' table. It only becomes a member when AddClinic_shiftRow is called after all fields are
        ' set.
        For Each resultRow As DataRow In resultTable.Rows
            '単一インスタンスの生成
            Dim Clinic_shiftRow As Schema.Clinic_shiftRow = Clinic_shiftTable.NewClinic_shiftRow()

            '値が設定されていない場合はそれぞれのデータ型に沿った初期値が代入されます。

            'Clinic_shift_id
            Clinic_shiftRow.Clinic_shift_id = Utility.NullToZero(resultRow("Clinic_shift_id"))
            'Clinic_id
            Clinic_shiftRow.Clinic_id = Utility.NullToZero(resultRow("Clinic_id"))
            'Shift_date
            Clinic_shiftRow.Shift_date = Utility.NullToDate(resultRow("Shift_date"))
            'Start_time
            Clinic_shiftRow.Start_time = Utility.NullToString(resultRow("Start_time"))
            'End_time
            Clinic_shiftRow.End_time = Utility.NullToString(resultRow("End_time"))
            'Memo
            Clinic_shiftRow.Memo = Utility.NullToString(resultRow("Memo"))
            'Dr_dayoff_flg
            Clinic_shiftRow.Dr_dayoff_flg = Utility.NullToBool(resultRow("Dr_dayoff_flg"))
            'Base_id
            Clinic_shiftRow.Base_id = Utility.NullToZero(resultRow("Base_id"))
            'Create_date
            Clinic_shiftRow.Create_date = Utility.NullToDate(resultRow("Create_date"))
            'Create_user_id
            Clinic_shiftRow.Create_user_id = Utility.NullToZero(resultRow("Create_user_id"))
            'Update_date
            Clinic_shiftRow.Update_date = Utility.NullToDate(resultRow("Update_date"))
            'Update_user_id
            Clinic_shiftRow.Update_user_id = Utility.NullToZero(resultRow("Update_user_id"))
            'Data_state
            Clinic_shiftRow.Data_state = CType(Utility.NullToZero(resultRow("Data_state")), Enums.DataState)
            'Accounting_unit_id
            Clinic_shiftRow.Accounting_unit_id = Utility.NullToZero(resultRow("Accounting_unit_id"))

            'コレクションへ追加
            Clinic_shiftTable.AddClinic_shiftRow(Clinic_shiftRow)
        Next
        ' The typed table is returned even when it holds no rows.
        Return Clinic_shiftTable
    End Function
#End Region

#Region " Insert "
    ''' <summary>
    '''  新規登録
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert( _
    ByVal biz As Models.Clinic_shift _
    )
        'validate
        If Not biz.IsValid Then
            ' Validation runs before any SQL is built, so an invalid object writes nothing. The
            ' text of BrokenRulesList becomes the exception message.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' The key is taken from biz.Clinic_shift_id and is not generated here. The caller sets it
        ' first, for example from GetNewID.
        Dim strSQL As New StringBuilder()

        ' The column list and the VALUES list are built in the same order, fourteen entries each.
        ' A column added or moved in one list must be matched at the same position in the other.
        strSQL.Append("INSERT INTO clinic_shift (")
        'Clinic_shift_id
        strSQL.Append("clinic_shift_id")
        'Clinic_id
        strSQL.Append(",clinic_id")
        'Shift_date
        strSQL.Append(",shift_date")
        'Start_time
        strSQL.Append(",start_time")
        'End_time
        strSQL.Append(",end_time")
        'Memo
        strSQL.Append(",memo")
        'Dr_dayoff_flg
        strSQL.Append(",dr_dayoff_flg")
        'Base_id
        strSQL.Append(",base_id")
        'Create_date
        strSQL.Append(",create_date")
        'Create_user_id
        strSQL.Append(",create_user_id")
        'Update_date
        strSQL.Append(",update_date")
        'Update_user_id
        strSQL.Append(",update_user_id")
        'Data_state
        strSQL.Append(",data_state")
        'Accounting_unit_id
        strSQL.Append(",accounting_unit_id")
        ' This closes the column list. The first column is written without a leading comma and
        ' every later one starts with ",".
        strSQL.Append(")")

        ' The values follow the column order above, each rendered as a literal by
        ' Utility.ToSqlValue. The first has no separator and the rest are prefixed with ", ".
        strSQL.Append(" VALUES (")
        'Clinic_shift_id
        strSQL.Append(Utility.ToSqlValue(biz.Clinic_shift_id))
        'Clinic_id
        strSQL.Append(", " & Utility.ToSqlValue(biz.Clinic_id))
        'Shift_date
        strSQL.Append(", " & Utility.ToSqlValue(biz.Shift_date))
        'Start_time
        strSQL.Append(", " & Utility.ToSqlValue(biz.Start_time))
        'End_time
        strSQL.Append(", " & Utility.ToSqlValue(biz.End_time))
        'Memo
        strSQL.Append(", " & Utility.ToSqlValue(biz.Memo))
        'Dr_dayoff_flg
        strSQL.Append(", " & Utility.ToSqlValue(biz.Dr_dayoff_flg))
        'Base_id
        strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
        'Create_date
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
        'Create_user_id
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        'Update_date
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
        'Update_user_id
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        'Data_state
        strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
        'Accounting_unit_id
        strSQL.Append(", " & Utility.ToSqlValue(biz.Accounting_unit_id))
        ' This closes the VALUES list, which completes a single-row INSERT statement.
        strSQL.Append(")")

        ' The finished statement text is passed to DataHandler.Insert, which runs it.
        DataHandler.Insert(strSQL.ToString())
    End Sub
#End Region

#Region " Update "
    ''' <summary>
    '''  更新
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update( _
    ByVal biz As Models.Clinic_shift _
    )
        'validate
        If Not biz.IsValid Then
            ' Update uses the same validation gate as Insert and throws before touching the
            ' database.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim strSQL As New StringBuilder()

        ' SET rewrites every column except the key, including create_date and create_user_id. The
        ' object passed in must therefore still carry the original creation values, or they are
        ' replaced. AppendLine puts newlines between clauses, which SQL treats as whitespace.
        strSQL.Append("UPDATE clinic_shift SET ")
        'Clinic_id
        strSQL.AppendLine(String.Format("clinic_id = {0}", Utility.ToSqlValue(biz.Clinic_id)))
        'Shift_date
        strSQL.AppendLine(String.Format(", shift_date = {0}", Utility.ToSqlValue(biz.Shift_date)))
        'Start_time
        strSQL.AppendLine(String.Format(", start_time = {0}", Utility.ToSqlValue(biz.Start_time)))
        'End_time
        strSQL.AppendLine(String.Format(", end_time = {0}", Utility.ToSqlValue(biz.End_time)))
        'Memo
        strSQL.AppendLine(String.Format(", memo = {0}", Utility.ToSqlValue(biz.Memo)))
        'Dr_dayoff_flg
        strSQL.AppendLine(String.Format(", dr_dayoff_flg = {0}", Utility.ToSqlValue(biz.Dr_dayoff_flg)))
        'Base_id
        strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        'Create_date
        strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        'Create_user_id
        strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        'Update_date
        strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        'Update_user_id
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        'Data_state
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        'Accounting_unit_id
        strSQL.AppendLine(String.Format(", accounting_unit_id = {0}", Utility.ToSqlValue(biz.Accounting_unit_id)))

        ' The row is chosen by key alone, with no data_state condition, so a row marked Deleted
        ' can still be updated.
        strSQL.Append(String.Format(" WHERE clinic_shift_id = {0}", Utility.ToSqlValue(biz.Clinic_shift_id)))

        ' The full UPDATE text is handed to DataHandler.Update.
        DataHandler.Update(strSQL.ToString())
    End Sub
#End Region

#Region " Delete "
    ''' <summary>
    '''  主キーで削除
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal clinic_shift_id As Integer)

        ' Delete removes the row physically and ignores data_state. This differs from the readers,
        ' which only hide rows marked Deleted.
        Dim strSQL As New StringBuilder()

        strSQL.Append("DELETE FROM clinic_shift WHERE ")
        strSQL.Append(String.Format("clinic_shift_id = {0}", Utility.ToSqlValue(clinic_shift_id)))

        DataHandler.Delete(strSQL.ToString())
    End Sub

    ''' <summary>
    '''  条件指定削除
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        'SQL生成
        Dim strSQL As New StringBuilder()
        ' There is no empty-string branch here, unlike the readers: WHERE is always written.
        ' whereSQL must therefore hold a real condition.
        strSQL.Append("DELETE FROM clinic_shift")
        ' whereSQL is inserted as raw SQL text after WHERE, just as in GetByWhere.
        strSQL.Append(String.Format(" WHERE {0}", whereSQL))

        'SQL実行
        DataHandler.Delete(strSQL.ToString())
    End Sub
#End Region

#Region " Count "
    ''' <summary>
    ''' 総件数取得
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' CountAll counts only rows not marked Deleted, by passing the same condition used by
        ' GetAll to CountByWhere.
        Dim whereSQL As String
        whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        Return CountByWhere(whereSQL)
    End Function

    ''' <summary>
    ''' 条件指定件数取得
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        'SQL生成
        Dim strSQL As New StringBuilder()

        ' The trailing space here plus the leading space of " WHERE " gives a double space, which
        ' SQL ignores. An empty whereSQL counts every row, including deleted ones.
        strSQL.Append("SELECT COUNT(*) FROM clinic_shift ")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        '件数取得SQL実行
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))
    End Function
#End Region

#Region " GetNewID "
    ''' <summary>
    ''' 新しいシーケンスの取得
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        'SQL生成
        Dim strSQL As New StringBuilder()
        ' NEXTVAL is the PostgreSQL sequence function. Each call consumes a value even if the
        ' following insert never happens, so stored ids can have gaps. The value is converted to
        ' Integer by CInt.
        strSQL.Append("SELECT NEXTVAL('clinic_shift_clinic_shift_id_seq')")
        'SQL実行
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))
    End Function
#End Region

#Region " FENDAZA "

    ''' <summary>
    ''' This selects one clinic's live shifts within a date range. BETWEEN includes both ends, so
    ''' shifts on from_date and on to_date are returned. If from_date is later than to_date, nothing
    ''' matches.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByBetweenDate( _
                                   ByVal clinic_id As Integer, _
                                   ByVal from_date As DateTime, _
                                   ByVal to_date As DateTime _
                                           ) As List(Of Clinic_shift)

        Dim strSQL As New StringBuilder

        ' These fragments make up a whereSQL string without the WHERE keyword, because GetByWhere
        ' adds it. The data_state condition is added here since GetByWhere does not filter deleted
        ' rows itself.
        strSQL.Append(String.Format("clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
        strSQL.Append(String.Format(" AND shift_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return GetByWhere(strSQL.ToString())

    End Function

    ''' <summary>
    ''' This is the same range query as GetByBetweenDate, narrowed by one more equality on
    ''' accounting_unit_id. The leading space in " clinic_id" is harmless whitespace.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByBetweenDateAndAccountingUnitId( _
                                   ByVal clinic_id As Integer, _
                                   ByVal from_date As DateTime, _
                                   ByVal to_date As DateTime, _
                                   ByVal accounting_unit_id As Integer _
                                           ) As List(Of Clinic_shift)

        Dim strSQL As New StringBuilder

        ' Conditions are joined with AND, so a row must match the clinic, the date range, the
        ' accounting unit and be not Deleted.
        strSQL.Append(String.Format(" clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
        strSQL.Append(String.Format(" AND shift_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
        strSQL.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return GetByWhere(strSQL.ToString())

    End Function

    ''' <summary>
    ''' An off day is recognised by start_time being exactly the empty string. A row whose
    ''' start_time is NULL is not returned, because a comparison with NULL is not true in SQL.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetOffDaysByBetweenDate( _
                                   ByVal clinic_id As Integer, _
                                   ByVal from_date As DateTime, _
                                   ByVal to_date As DateTime _
                                           ) As List(Of Clinic_shift)

        Dim strSQL As New StringBuilder

        strSQL.Append(String.Format("clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
        strSQL.Append(String.Format(" AND shift_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
        ' The empty string is written as a literal '' instead of going through Utility.ToSqlValue.
        strSQL.Append(" AND start_time = ''")
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return GetByWhere(strSQL.ToString())

    End Function

    ''' <summary>
    ''' This combines the off-day test on an empty start_time with the accounting_unit_id filter, on
    ''' top of the clinic, date-range and not-Deleted conditions.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetOffDaysByBetweenDateAndAccountingUnitId( _
                                   ByVal clinic_id As Integer, _
                                   ByVal from_date As DateTime, _
                                   ByVal to_date As DateTime, _
                                   ByVal accounting_unit_id As Integer _
                                           ) As List(Of Clinic_shift)

        Dim strSQL As New StringBuilder

        strSQL.Append(String.Format(" clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
        strSQL.Append(String.Format(" AND shift_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
        strSQL.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
        ' As in GetOffDaysByBetweenDate, NULL start_time values do not satisfy this equality.
        strSQL.Append(" AND start_time = ''")
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return GetByWhere(strSQL.ToString())

    End Function

    ''' <summary>
    ''' This selects live shifts in the range whose doctor day-off flag is set. The flag is compared
    ''' with the literal 1, while Insert and Update write it through Utility.ToSqlValue. The query
    ''' therefore depends on the stored true value comparing equal to 1. start_time is not checked,
    ''' so a row can match both this query and the off-day queries.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
       Public Shared Function GetDrOffDaysByBetweenDate( _
                                      ByVal clinic_id As Integer, _
                                      ByVal from_date As DateTime, _
                                      ByVal to_date As DateTime _
                                              ) As List(Of Clinic_shift)

        Dim strSQL As New StringBuilder

        strSQL.Append(String.Format("clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
        strSQL.Append(String.Format(" AND shift_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
        ' The flag test is the only condition that separates this result from GetByBetweenDate for
        ' the same clinic and range.
        strSQL.Append(" AND dr_dayoff_flg = 1")
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return GetByWhere(strSQL.ToString())

    End Function

#End Region

End Class
End Namespace
