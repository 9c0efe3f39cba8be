Option Strict On
Option Explicit On
Imports FENDAZA.Common

Namespace Managers

    ''' <summary>
    ''' Holds only shared methods that read and write the treatment_unit table. Each method builds
    ''' its SQL as text and passes it to DataHandler. On the read side, every column goes through a
    ''' Utility null helper, so a database null becomes a plain value before it is stored in the
    ''' business object or schema row.
    ''' </summary>
    Public NotInheritable Class Treatment_unitManager

#Region "Select..."

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 查詢一筆資料 By PK
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey( _
            ByVal treatment_unit_code As String _
        ) As FENDAZA.Business.Treatment_unit
            Dim sqlAll As New Text.StringBuilder
            Dim dt As DataTable
            Dim dr As DataRow
            Dim treatment_unit As FENDAZA.Business.Treatment_unit

            'SQL
            sqlAll.Append("SELECT * FROM treatment_unit WHERE ")
            ' The key is turned into a SQL literal by Utility.ToSqlValue and joined straight into
            ' the statement text, with no command parameters. Every value in this class reaches
            ' the database the same way.
            sqlAll.Append(String.Format("treatment_unit_code = {0}", Utility.ToSqlValue(treatment_unit_code)))
            ' A row whose data_state equals Deleted is treated as absent. A soft-deleted code
            ' therefore returns Nothing, exactly as a code that was never stored does.
            sqlAll.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            dt = DataHandler.GetDataTable(sqlAll.ToString())

            If dt.Rows.Count = 0 Then
                '讀不到資料
                Return Nothing
            End If

            ' Only the first row is read. Any further rows with the same code are ignored.
            dr = dt.Rows(0)
            treatment_unit = New FENDAZA.Business.Treatment_unit()

            ' The column names use capitals here but are lower case in the SQL. This works because
            ' the DataRow name lookup ignores case when the names are otherwise unambiguous.
            treatment_unit.Treatment_unit_code = Utility.NullToString(dr("Treatment_unit_code"))
            treatment_unit.Treatment_unit_name = Utility.NullToString(dr("Treatment_unit_name"))
            treatment_unit.Start_date = Utility.NullToDate(dr("Start_date"))
            treatment_unit.End_date = Utility.NullToDate(dr("End_date"))
            treatment_unit.Create_date = Utility.NullToDate(dr("Create_date"))
            treatment_unit.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            treatment_unit.Update_date = Utility.NullToDate(dr("Update_date"))
            treatment_unit.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The state is read as a number and then cast to the enum. A null state becomes the
            ' DataState member with value 0. CType does not check that a number is a defined enum
            ' member, so an unknown value passes through unchanged.
            treatment_unit.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            Return treatment_unit
        End Function


        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 查詢所有資料
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Treatment_unit)
            ' Applies the same not-Deleted filter that GetByPrimaryKey uses, so it returns every
            ' live row and no soft-deleted ones.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 依傳入的 where 語法查詢資料
        ''' </summary>
        ''' <param name="whereSQL">WHERE 的 SQL 語法(不含關鍵字 WHERE, 可有 Order by)</param>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Treatment_unit)
            Dim sqlAll As New Text.StringBuilder
            Dim dt As DataTable
            Dim treatment_unitList As List(Of FENDAZA.Business.Treatment_unit)
            Dim treatment_unit As FENDAZA.Business.Treatment_unit

            'SQL
            sqlAll.Append("SELECT * FROM treatment_unit")
            ' An empty whereSQL produces a bare SELECT over the whole table, and that includes
            ' soft-deleted rows. Passing Nothing fails at .Length with a NullReferenceException.
            ' The text is appended as given, so it may end with ORDER BY.
            If whereSQL.Length > 0 Then
                sqlAll.Append(" WHERE ")
                sqlAll.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sqlAll.ToString())

            '將 DataTable 轉成 List
            treatment_unitList = New List(Of Business.Treatment_unit)

            ' The column mapping here matches GetByPrimaryKey and GetTableByWhere. A new column
            ' must be added to all three, and also to Insert and Update.
            For Each dr As DataRow In dt.Rows
                treatment_unit = New Business.Treatment_unit
                treatment_unit.Treatment_unit_code = Utility.NullToString(dr("Treatment_unit_code"))
                treatment_unit.Treatment_unit_name = Utility.NullToString(dr("Treatment_unit_name"))
                treatment_unit.Start_date = Utility.NullToDate(dr("Start_date"))
                treatment_unit.End_date = Utility.NullToDate(dr("End_date"))
                treatment_unit.Create_date = Utility.NullToDate(dr("Create_date"))
                treatment_unit.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                treatment_unit.Update_date = Utility.NullToDate(dr("Update_date"))
                treatment_unit.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                treatment_unit.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                treatment_unitList.Add(treatment_unit)
            Next

            Return treatment_unitList
        End Function

#End Region

#Region "Select Table: Just for old way"

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 查詢所有資料傳出 Table
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As FENDAZA.Schema.Treatment_unitTable
            ' Uses the same filter as GetAll, but fills the typed schema table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 依傳入的 where 語法查詢資料傳出 Table
        ''' </summary>
        ''' <param name="whereSQL">WHERE 的 SQL 語法(不含關鍵字 WHERE, 可有 Order by)</param>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Treatment_unitTable
            Dim sqlAll As New Text.StringBuilder
            Dim dt As DataTable
            Dim dataTable As FENDAZA.Schema.Treatment_unitTable
            Dim dataRow As FENDAZA.Schema.Treatment_unitRow

            'SQL
            sqlAll.Append("SELECT * FROM treatment_unit")
            ' Same rule as in GetByWhere: an empty whereSQL reads every row, including
            ' soft-deleted ones.
            If whereSQL.Length > 0 Then
                sqlAll.Append(" WHERE ")
                sqlAll.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sqlAll.ToString())

            'DataTable 轉換
            dataTable = New FENDAZA.Schema.Treatment_unitTable
            For Each dr As DataRow In dt.Rows
                ' NewTreatment_unitRow gives a row that carries this table's schema but is not yet
                ' part of it. Only AddTreatment_unitRow below attaches it, so skipping that call
                ' drops the row.
                dataRow = dataTable.NewTreatment_unitRow()
                dataRow.Treatment_unit_code = Utility.NullToString(dr("Treatment_unit_code"))
                dataRow.Treatment_unit_name = Utility.NullToString(dr("Treatment_unit_name"))
                dataRow.Start_date = Utility.NullToDate(dr("Start_date"))
                dataRow.End_date = Utility.NullToDate(dr("End_date"))
                dataRow.Create_date = Utility.NullToDate(dr("Create_date"))
                dataRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                dataRow.Update_date = Utility.NullToDate(dr("Update_date"))
                dataRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                dataRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                dataTable.AddTreatment_unitRow(dataRow)
            Next

            Return dataTable
        End Function

#End Region

#Region "Insert"

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 新增一筆資料
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Treatment_unit)
            ' Validation runs before any SQL is built. An invalid object throws
            ' InvalidBusinessObjectException carrying its BrokenRulesList text, and nothing is
            ' sent to DataHandler.
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim strSQLexc As New Text.StringBuilder

            ' The column list and the VALUES list are matched by position. For example, the third
            ' column, start_date, receives the third value, biz.Start_date. A column added or
            ' moved in one list must be changed at the same place in the other.
            strSQLexc.Append("INSERT INTO treatment_unit (")
            strSQLexc.Append("treatment_unit_code")
            strSQLexc.Append(",treatment_unit_name")
            strSQLexc.Append(",start_date")
            strSQLexc.Append(",end_date")
            strSQLexc.Append(",create_date")
            strSQLexc.Append(",create_user_id")
            strSQLexc.Append(",update_date")
            strSQLexc.Append(",update_user_id")
            strSQLexc.Append(",data_state")
            strSQLexc.Append(")")
            strSQLexc.Append(" VALUES (")
            strSQLexc.Append(Utility.ToSqlValue(biz.Treatment_unit_code))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Treatment_unit_name))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Start_date))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.End_date))
            ' The audit fields, both create and update, are written exactly as they arrive on biz.
            ' Nothing here fills them in.
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Create_date))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Update_date))
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            ' The state is rendered by the same ToSqlValue call that builds the Deleted filters.
            ' The stored form and the compared form therefore agree.
            strSQLexc.Append(", " + Utility.ToSqlValue(biz.Data_state))
            strSQLexc.Append(")")

            DataHandler.Insert(strSQLexc.ToString())
        End Sub

#End Region

#Region "Update"

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 更新一筆資料
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Treatment_unit)
            ' Uses the same validation gate as Insert. A broken object throws before any SQL is
            ' built.
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim strSQLexc As New Text.StringBuilder

            ' treatment_unit_code appears only in the WHERE clause, so this method cannot change a
            ' key. Changing a code means a Delete followed by an Insert. AppendLine ends each
            ' assignment with a line break, and the leading commas keep the SET list valid across
            ' those breaks.
            strSQLexc.Append("UPDATE treatment_unit SET ")
            strSQLexc.AppendLine(String.Format("treatment_unit_name = {0}", Utility.ToSqlValue(biz.Treatment_unit_name)))
            strSQLexc.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            strSQLexc.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            ' create_date and create_user_id are overwritten with whatever biz holds. To keep the
            ' original creation data, the caller must carry it forward from an earlier read.
            strSQLexc.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            strSQLexc.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            strSQLexc.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            strSQLexc.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            strSQLexc.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key filter has no data_state condition, so a soft-deleted row is still updated.
            ' Writing data_state back to another value brings that row back into the reads.
            strSQLexc.Append(String.Format(" WHERE treatment_unit_code = {0}", Utility.ToSqlValue(biz.Treatment_unit_code)))

            DataHandler.Update(strSQLexc.ToString())
        End Sub

#End Region

#Region "Delete"

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 刪除一筆資料 純SQL刪除
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete( _
            ByVal treatment_unit_code As String _
        )

            ' Removes the row physically, unlike the reads, which only hide rows marked Deleted.
            ' It matches on the code alone, so a row already marked Deleted is removed too.
            Dim strSQL As New Text.StringBuilder

            strSQL.Append("DELETE FROM treatment_unit WHERE ")
            strSQL.Append(String.Format("treatment_unit_code = {0}", Utility.ToSqlValue(treatment_unit_code)))

            DataHandler.Delete(strSQL.ToString())
        End Sub

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 依傳入的 where 語法砍資料
        ''' </summary>
        ''' <param name="whereSQL">WHERE 的 SQL 語法(不含關鍵字 WHERE)</param>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim strSQL As New Text.StringBuilder

            strSQL.Append("DELETE FROM treatment_unit")
            ' Unlike the select methods, the WHERE keyword is always added here, so the condition
            ' in whereSQL is required.
            strSQL.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(strSQL.ToString())
        End Sub

#End Region

#Region "Utility"

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 回傳總筆數
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts the same set of rows that GetAll returns, using the identical not-Deleted
            ' filter.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''-----------------------------------------------------------------------------
        ''' <summary>
        ''' 依傳入的 where 語法傳回資料筆數
        ''' </summary>
        ''' <param name="whereSQL">WHERE 的 SQL 語法(不含關鍵字 WHERE)</param>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sqlAll As New Text.StringBuilder
            Dim dt As DataTable

            'SQL
            sqlAll.Append("SELECT * FROM treatment_unit ")
            ' An empty whereSQL counts every row in the table, including soft-deleted ones.
            ' Passing Nothing throws at .Length, just as in GetByWhere.
            If whereSQL.Length > 0 Then
                sqlAll.Append(" WHERE ")
                sqlAll.Append(whereSQL)
            End If

            ' The count comes from fetching every matching row and reading Rows.Count, not from a
            ' SQL COUNT. The cost therefore grows with the number of matching rows. For example, a
            ' filter matching 500 rows loads all 500 rows just to return 500.
            dt = DataHandler.GetDataTable(sqlAll.ToString())

            Return dt.Rows.Count
        End Function

#End Region

    End Class

End Namespace
