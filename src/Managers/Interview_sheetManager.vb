Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers

''' <summary>
''' interview_sheetテーブルを操作するクラスです.
''' </summary>
Public NotInheritable Class Interview_sheetManager

#Region " Select Methods "

    ''' <summary>
    ''' interview_sheetテーブルから、主キーをキーにしてデータを１件取得します.
    ''' </summary>
    ''' <returns>存在しない場合は、Nothingを返します.</returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
     ByVal interview_sheet_id As Integer _
    ) As Interview_sheet

        ' Builds the lookup from the primary key and also excludes rows whose data_state equals
        ' DataState.Deleted, so a soft-deleted row gives the same Nothing result as a missing one.
        Dim sql As StringBuilder = New StringBuilder

        sql.Append("SELECT * FROM interview_sheet WHERE ")
        sql.Append(String.Format("interview_sheet_id = {0}", Utility.ToSqlValue(interview_sheet_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' Only the first returned row is read; an empty table means no live row has this id, and
        ' the function returns Nothing instead of an empty object.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        Dim dr As DataRow = dt.Rows(0)

        ' Each column passes through a Utility conversion before it is assigned, and Data_state is
        ' cast from the converted integer to the DataState enum. This ten-column mapping is
        ' repeated in GetByWhere, GetTableByWhere and GetBySql, so a column added to the table
        ' must be added in all four places.
        Dim biz As Interview_sheet = New Interview_sheet()
        biz.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
        biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
        biz.Recording_date = Utility.NullToDate(dr("Recording_date"))
        biz.Memo = Utility.NullToString(dr("Memo"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

        Return biz

    End Function

    ''' <summary>
    ''' interview_sheetテーブルから全件のデータを取得します.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
     Public Shared Function GetAll() As List(Of Interview_sheet)

        ' The ORDER BY clause travels inside the where text and works only because GetByWhere
        ' appends that text verbatim after WHERE. Rows come back sorted by id, with deleted rows
        ' left out.
        Return Interview_sheetManager.GetByWhere(String.Format("data_state <> {0} ORDER BY interview_sheet_id", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' interview_sheetテーブルから条件に一致するデータを取得します.
    ''' </summary>
    ''' <param name="whereSQL">条件のSQL文</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Interview_sheet)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM interview_sheet")

        ' An empty condition adds no WHERE, so every row is returned, including rows marked
        ' Deleted. Passing Nothing throws a NullReferenceException on .Length. Unlike GetAll, this
        ' method adds no data_state filter of its own.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' The list is always created, so a query that matches nothing returns an empty list, never
        ' Nothing.
        Dim list As List(Of Interview_sheet) = New List(Of Interview_sheet)()

        For Each dr As DataRow In dt.Rows
            Dim biz As Interview_sheet = New Interview_sheet()
            biz.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
            biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
            biz.Recording_date = Utility.NullToDate(dr("Recording_date"))
            biz.Memo = Utility.NullToString(dr("Memo"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            list.Add(biz)
        Next

        Return list

    End Function

    ''' <summary>
    ''' interview_sheetテーブルから全件のデータを取得します.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Interview_sheetTable

        ' It applies the same deleted-row filter as GetAll but adds no ORDER BY, so row order is
        ' whatever the database returns.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' interview_sheetテーブルから条件に一致するデータを取得します.
    ''' </summary>
    ''' <param name="whereSQL">条件のSQL文</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Interview_sheetTable

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM interview_sheet")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' Each row is created from this table with NewInterview_sheetRow, filled, and then added
        ' with AddInterview_sheetRow; a row created but not added would not appear in the returned
        ' table.
        Dim tbl As Interview_sheetTable = New Interview_sheetTable()

        For Each dr As DataRow In dt.Rows
            Dim row As Interview_sheetRow = tbl.NewInterview_sheetRow()
            row.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
            row.Patient_no = Utility.NullToZero(dr("Patient_no"))
            row.Recording_date = Utility.NullToDate(dr("Recording_date"))
            row.Memo = Utility.NullToString(dr("Memo"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            tbl.AddInterview_sheetRow(row)
        Next

        Return tbl

    End Function

#End Region

#Region " Insert Method "

    ''' <summary>
    ''' interview_sheetテーブルに1行のデータを登録します.
    ''' </summary>
    ''' <param name="biz">登録内容</param>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert( _
        ByVal biz As FENDAZA.Models.Interview_sheet)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception message carries the text of its broken rules.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As StringBuilder = New StringBuilder

        ' The column list and the VALUES list must stay in the same order. interview_sheet_id is
        ' taken from the object and is not generated here, so the caller sets it first, for
        ' example from GetNewID.
        sql.Append("INSERT INTO interview_sheet (")
        sql.Append("interview_sheet_id")
        sql.Append(",patient_no")
        sql.Append(",recording_date")
        sql.Append(",memo")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Each value is formatted by Utility.ToSqlValue and written straight into the statement
        ' text. Reordering these lines without also reordering the column names would put values
        ' into the wrong columns.
        sql.Append(Utility.ToSqlValue(biz.Interview_sheet_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Recording_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Memo))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())
    End Sub

#End Region

#Region " Update Method "

    ''' <summary>
    ''' interview_sheetテーブルを１行更新します.
    ''' </summary>
    ''' <param name="biz">更新内容</param>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update( _
        ByVal biz As FENDAZA.Models.Interview_sheet)

        ' The same validation gate as Insert applies, so an invalid object throws before any
        ' UPDATE is issued.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As StringBuilder = New StringBuilder

        ' The first SET clause has no leading comma and each later clause starts with one.
        ' AppendLine places a line break between clauses, which SQL treats as whitespace.
        sql.Append("UPDATE interview_sheet SET ")
        sql.AppendLine( _
             String.Format("patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))
        sql.AppendLine( _
             String.Format(", recording_date = {0}", Utility.ToSqlValue(biz.Recording_date)))
        sql.AppendLine( _
             String.Format(", memo = {0}", Utility.ToSqlValue(biz.Memo)))
        sql.AppendLine( _
             String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column is overwritten, including create_date and create_user_id. The caller must
        ' therefore pass an object that still holds the original creation values, typically one
        ' loaded with GetByPrimaryKey.
        sql.AppendLine( _
             String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine( _
             String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine( _
             String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine( _
             String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine( _
             String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' Only the key selects the row. An id that matches no row makes the UPDATE affect nothing,
        ' and data_state is not checked here, so soft-deleted rows can be updated as well.
        sql.Append(String.Format(" WHERE interview_sheet_id = {0}", Utility.ToSqlValue(biz.Interview_sheet_id)))

        DataHandler.Update(sql.ToString())
    End Sub

#End Region

#Region " DeleteByPrimaryKey Method "

    ''' <summary>
    ''' interview_sheetテーブルから１行を物理削除します.
    ''' </summary>
    ''' <param name="interview_sheet_id">削除データの主キー値</param>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete( _
        ByVal interview_sheet_id As Integer)

        ' This removes the row physically and does not check data_state. It differs from the read
        ' methods, which only hide rows marked DataState.Deleted.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM interview_sheet WHERE ")
        sql.Append(String.Format("interview_sheet_id = {0}", Utility.ToSqlValue(interview_sheet_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' interview_sheetテーブルから条件を指定して複数の行を物理削除します.
    ''' </summary>
    ''' <param name="whereSQL">削除条件のSQL文</param>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere( _
            ByVal whereSQL As String)

        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM interview_sheet")
        ' Unlike the select and count methods, this one always appends WHERE, so callers must pass
        ' a non-empty condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

#End Region

#Region " Other Method "

    ''' <summary>
    ''' interview_sheetテーブルの行数を取得します.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountAll() As Integer

        ' It counts only rows whose data_state is not Deleted, which matches what GetTable
        ' returns.
        Return Interview_sheetManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' interview_sheetテーブルの行数を検索します.
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT COUNT(*) FROM interview_sheet ")

        ' An empty condition counts every row, including rows marked Deleted.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The single scalar from COUNT(*) is converted to Integer with CType.
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

    End Function

    ''' <summary>
    ''' interview_sheetテーブルで使用する新しい番号をシーケンスから取得します.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetNewID() As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function. Each call consumes a value even if no
        ' insert follows, so ids can have gaps. The usual order is GetNewID, then set
        ' Interview_sheet_id, then Insert.
        sql.Append("SELECT NEXTVAL('interview_sheet_interview_sheet_id_seq')")

        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

#End Region


#Region " Custom Method "

    ''' <summary>
    ''' SQL文を直接指定してデータを取得します.
    ''' </summary>
    ''' <param name="sql">SQL文</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetBySql(ByVal sql As String) As List(Of Interview_sheet)

        ' The statement runs exactly as given, and sql.ToString() returns the same string. The
        ' result set must contain all ten columns read below, because a missing column makes the
        ' DataRow indexer throw. No data_state filter is added, so deleted rows appear unless the
        ' statement excludes them.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim list As List(Of Interview_sheet) = New List(Of Interview_sheet)()

        For Each dr As DataRow In dt.Rows
            Dim biz As Interview_sheet = New Interview_sheet()
            biz.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
            biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
            biz.Recording_date = Utility.NullToDate(dr("Recording_date"))
            biz.Memo = Utility.NullToString(dr("Memo"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            list.Add(biz)
        Next

        Return list

    End Function

#End Region

End Class

End Namespace
