Imports System.ComponentModel
Imports System.Text

Namespace Managers
    'Comment: Add methods in this file to make the class customized.
    '            This class is linked to table Cg_column.
    Public NotInheritable Class Cg_columnManager
#Region " Business methods   "
        ''' <summary>
        ''' Builds a single SELECT that matches the id and also skips rows whose data_state is
        ''' Deleted, so a soft-deleted row gives the same result as an id that does not exist.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(ByVal column_id As Integer) As FENDAZA.Business.Cg_column
            Dim sql As StringBuilder = New StringBuilder

            '產生SQL語法
            sql.Append("SELECT * FROM cg_column WHERE ")
            sql.Append(String.Format("column_id = {0}", FENDAZA.Common.Utility.ToSqlValue(column_id)))
            ' The Deleted filter here is what separates this lookup from Update and Delete, which
            ' match on column_id alone and still reach soft-deleted rows.
            sql.Append(" AND data_state <> " + FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted))

            '執行SQL撈到資料
            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim biz As FENDAZA.Business.Cg_column
            ' No matching row returns Nothing rather than throwing, so callers must check the
            ' result before reading its properties.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first returned row is mapped; any further rows with the same id are
                ' ignored.
                Dim dr As DataRow = dt.Rows(0)
                biz = New FENDAZA.Business.Cg_column

                '填入資料
                biz.Column_id = FENDAZA.Common.Utility.NullToZero(dr("Column_id"))
                ' Each Null-to helper turns a database null into a default value (zero, string,
                ' date or Boolean) instead of letting DBNull reach the typed property.
                biz.Column_name = FENDAZA.Common.Utility.NullToString(dr("Column_name"))
                biz.Column_width = FENDAZA.Common.Utility.NullToZero(dr("Column_width"))
                ' CType does not check that the number is a defined CgColumnTypeEnum member, so a
                ' null column becomes the enum value 0 and an unknown number passes through
                ' unchanged.
                biz.Column_type = CType(FENDAZA.Common.Utility.NullToZero(dr("Column_type")), FENDAZA.Common.Enums.CgColumnTypeEnum)
                biz.Column_format = FENDAZA.Common.Utility.NullToString(dr("Column_format"))
                biz.Must = FENDAZA.Common.Utility.NullToBool(dr("Must"))
                biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
                biz.Layout_id = FENDAZA.Common.Utility.NullToZero(dr("Layout_id"))
                biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                ' Data_state is mapped the same way; this same field list appears in GetByWhere
                ' and GetTableByWhere, so a new table column has to be added in all three places.
                biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)
                Return biz
            End If
        End Function

        ''' <summary>
        ''' Returns every row that is not soft-deleted by passing the Deleted filter to GetByWhere;
        ''' no ORDER BY is added, so the list order is whatever the database returns.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Cg_column)
            Return GetByWhere("data_state <> " + FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted))
        End Function

        ''' <summary>
        ''' whereSQL is raw SQL placed after WHERE exactly as given, so callers must add their own
        ''' data_state filter and any ORDER BY; passing Nothing throws because its Length is read.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Cg_column)
            Dim sql As StringBuilder = New StringBuilder

            '產生SQL語法
            sql.Append("SELECT * FROM cg_column")
            ' An empty string adds no WHERE at all, so the query returns every row, soft-deleted
            ' ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            '執行SQL撈到資料
            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
            ' The list is created before the loop, so zero matching rows give an empty list rather
            ' than Nothing.
            Dim bizList As List(Of FENDAZA.Business.Cg_column) = New List(Of FENDAZA.Business.Cg_column)
            Dim biz As FENDAZA.Business.Cg_column

            For Each dr As DataRow In dt.Rows
                biz = New FENDAZA.Business.Cg_column

                '填入資料
                biz.Column_id = FENDAZA.Common.Utility.NullToZero(dr("Column_id"))
                biz.Column_name = FENDAZA.Common.Utility.NullToString(dr("Column_name"))
                biz.Column_width = FENDAZA.Common.Utility.NullToZero(dr("Column_width"))
                biz.Column_type = CType(FENDAZA.Common.Utility.NullToZero(dr("Column_type")), FENDAZA.Common.Enums.CgColumnTypeEnum)
                biz.Column_format = FENDAZA.Common.Utility.NullToString(dr("Column_format"))
                biz.Must = FENDAZA.Common.Utility.NullToBool(dr("Must"))
                biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
                biz.Layout_id = FENDAZA.Common.Utility.NullToZero(dr("Layout_id"))
                biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

                '建立一個List
                bizList.Add(biz)
            Next
            Return bizList
        End Function

        ''' <summary>
        ''' Same filter as GetAll, but the result is the typed Cg_columnTable for binding instead of
        ''' a list.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As FENDAZA.Schema.Cg_columnTable
            Return GetTableByWhere("data_state <> " + FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted))
        End Function

        ''' <summary>
        ''' Runs the same SELECT as GetByWhere, with the same empty-string rule, and copies each
        ''' DataRow into a new row of a typed table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Cg_columnTable
            Dim sql As StringBuilder = New StringBuilder

            '產生SQL語法
            sql.Append("SELECT * FROM cg_column")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            '執行SQL撈到資料
            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
            Dim bizTable As FENDAZA.Schema.Cg_columnTable = New FENDAZA.Schema.Cg_columnTable
            Dim biz As FENDAZA.Schema.Cg_columnRow

            For Each dr As DataRow In dt.Rows
                ' NewCg_columnRow only creates a row with the table's schema; it becomes part of
                ' bizTable when AddCg_columnRow is called after the fields are filled.
                biz = bizTable.NewCg_columnRow

                '填入資料
                biz.Column_id = FENDAZA.Common.Utility.NullToZero(dr("Column_id"))
                biz.Column_name = FENDAZA.Common.Utility.NullToString(dr("Column_name"))
                biz.Column_width = FENDAZA.Common.Utility.NullToZero(dr("Column_width"))
                biz.Column_type = CType(FENDAZA.Common.Utility.NullToZero(dr("Column_type")), FENDAZA.Common.Enums.CgColumnTypeEnum)
                biz.Column_format = FENDAZA.Common.Utility.NullToString(dr("Column_format"))
                biz.Must = FENDAZA.Common.Utility.NullToBool(dr("Must"))
                biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
                biz.Layout_id = FENDAZA.Common.Utility.NullToZero(dr("Layout_id"))
                biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), FENDAZA.Common.Enums.DataState)

                '建立一個Table
                bizTable.AddCg_columnRow(biz)
            Next
            Return bizTable
        End Function

        ''' <summary>
        ''' Validates first and throws InvalidBusinessObjectException carrying the broken-rule text,
        ''' so nothing reaches the database for an invalid object. column_id is written explicitly,
        ''' so the caller must already have set it, for example from GetNewID, and seq, for example
        ''' from GetNewSEQ.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Cg_column)
            '物件驗證
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As StringBuilder = New StringBuilder

            ' The column names listed here and the values appended below must stay in the same
            ' order, because the INSERT pairs them by position.
            sql.Append("INSERT INTO cg_column (")
            sql.Append("column_id")
            sql.Append(",column_name")
            sql.Append(",column_width")
            sql.Append(",column_type")
            sql.Append(",column_format")
            sql.Append(",must")
            sql.Append(",seq")
            sql.Append(",layout_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Every value goes through ToSqlValue, which also supplies whatever quoting its type
            ' needs, so no quotes are added here.
            sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Column_id))          'Column_id
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Column_name))       'Column_name
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Column_width))       'Column_width
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Column_type))        'Column_type
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Column_format))       'Column_format
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Must))              'Must
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Seq))               'Seq
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Layout_id))          'Layout_id
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))           'Base_id
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))       'Create_date
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))    'Create_user_id
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))       'Update_date
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))    'Update_user_id
            sql.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))        'Data_state
            sql.Append(")")

            FENDAZA.Common.DataHandler.Insert(sql.ToString)
        End Sub

        ''' <summary>
        ''' Overwrites every column except column_id, including create_date and create_user_id, so
        ''' the object passed in must still carry the original creation values or they are replaced.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Cg_column)
            '物件驗證
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As StringBuilder = New StringBuilder
            sql.Append("UPDATE cg_column SET ")
            ' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so
            ' the statement still reads "SET a = x , b = y".
            sql.AppendLine(String.Format("column_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Column_name)))                '   column_name = 'Column_name'
            sql.AppendLine(String.Format(", column_width = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Column_width)))                '   , column_width = 'Column_width'
            sql.AppendLine(String.Format(", column_type = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Column_type)))                '   , column_type = 'Column_type'
            sql.AppendLine(String.Format(", column_format = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Column_format)))                '   , column_format = 'Column_format'
            sql.AppendLine(String.Format(", must = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Must)))                '   , must = 'Must'
            sql.AppendLine(String.Format(", seq = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Seq)))                '   , seq = 'Seq'
            sql.AppendLine(String.Format(", layout_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Layout_id)))                '   , layout_id = 'Layout_id'
            sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))                '   , base_id = 'Base_id'
            sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))                '   , create_date = 'Create_date'
            sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))                '   , create_user_id = 'Create_user_id'
            sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))                '   , update_date = 'Update_date'
            sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))                '   , update_user_id = 'Update_user_id'
            sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))                '   , data_state = 'Data_state'
            ' The row is matched on column_id only, with no data_state check, so a soft-deleted
            ' row can be updated, including setting its data_state back.
            sql.Append(String.Format(" WHERE column_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Column_id)))

            FENDAZA.Common.DataHandler.Update(sql.ToString)
        End Sub

        ''' <summary>
        ''' Physically removes the row, unlike the reads, which only hide rows whose data_state is
        ''' Deleted.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(ByVal column_id As Integer)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM cg_column WHERE ")
            sql.Append(String.Format("column_id = {0}", FENDAZA.Common.Utility.ToSqlValue(column_id)))

            FENDAZA.Common.DataHandler.Delete(sql.ToString)
        End Sub

        ''' <summary>
        ''' whereSQL is always placed after WHERE with no length check, unlike the Get methods.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM cg_column")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            FENDAZA.Common.DataHandler.Delete(sql.ToString)
        End Sub

        '計算資料筆數
        Public Shared Function CountAll() As Integer
            ' Counts non-deleted rows by passing the same Deleted filter used by GetAll to
            ' CountByWhere.
            Return CountByWhere("data_state <> " + FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted))
        End Function

        '計算資料筆數
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' Gets the count by loading every matching row into a DataTable and reading
            ' Rows.Count, so the cost grows with the number of matching rows.
            Dim sql As StringBuilder = New StringBuilder
            '產生SQL語法
            sql.Append("SELECT * FROM cg_column ")
            ' As in GetByWhere, an empty filter counts all rows, soft-deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            '執行SQL撈到資料
            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Return dt.Rows.Count
        End Function

        '透過PostgreSQL，取得不重複的流水號
        Public Shared Function GetNewID() As Integer
            ' NEXTVAL moves the PostgreSQL sequence forward on every call, even if the id is never
            ' inserted, so ids are unique but can have gaps.
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT NEXTVAL('cg_column_column_id_seq')")
            Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString))
        End Function
        '透過PostgreSQL，取得不重複的排列順序
        Public Shared Function GetNewSEQ() As Integer
            ' Takes the highest seq over all non-deleted rows in the whole table, across all
            ' layout_id values, and adds one. For example, stored seq values 3 and 5 give 6. With
            ' no rows, MAX returns null, NullToZero turns it into 0, and the result is 1.
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT MAX(seq) FROM cg_column")
            sql.AppendFormat(" WHERE data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted))

            ' The value is only read, not reserved, so nothing is held between this call and the
            ' later Insert.
            Return FENDAZA.Common.Utility.NullToZero(FENDAZA.Common.DataHandler.GetScalar(sql.ToString)) + 1
        End Function
#End Region

        ''' <summary>
        ''' Returns the non-deleted columns of one layout in seq order. The ORDER BY works inside
        ''' the where fragment because GetByWhere appends the fragment as the last part of the
        ''' statement.
        ''' </summary>
        Public Shared Function GetByLayoutID(ByVal layout_id As Integer) As List(Of FENDAZA.Business.Cg_column)
            Return GetByWhere("data_state <> " + FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) + " AND layout_id = " + FENDAZA.Common.Utility.ToSqlValue(layout_id) + " ORDER BY seq")
        End Function
    End Class
End Namespace
