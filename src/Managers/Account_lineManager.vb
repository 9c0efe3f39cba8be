Imports System
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Reads rows of the account_line table into Account_line business objects or typed
    ''' Account_lineRow schema rows, and writes objects back, by building SQL text in a
    ''' StringBuilder and passing it to DataHandler. All readers that return full objects share one
    ''' column-by-column mapping, in which each column passes through a Utility.NullTo* conversion
    ''' before it is assigned or cast to an enum. Rows are soft-deleted: most readers and counters
    ''' filter out data_state equal to DataState.Deleted, while Delete and DeleteByWhere remove rows
    ''' physically. Insert writes the key the caller supplies, so a new line normally takes its id
    ''' from GetNewID before Insert is called. WHERE fragments passed in by callers are appended to
    ''' the statement exactly as given.
    ''' </summary>
    Public NotInheritable Class Account_lineManager

        ''' <summary>
        ''' Every member is Shared, so an instance carries no state and is never needed to call
        ''' anything here.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Template Methods"
        ''' <summary>
        '''ビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal account_line_id As Integer) As Account_line
            ' The key filter is combined with the soft-delete filter, so a row that exists but is
            ' marked Deleted is treated the same as a missing one.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM account_line WHERE ")
            sql.Append(String.Format("account_line_id = {0}", Utility.ToSqlValue(account_line_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Nothing is the only not-found signal: no exception is raised, so callers must test
            ' the result before using it.
            If table.Rows.Count = 0 Then
                Return Nothing
            End If

            ' The filter is on the primary key, so at most one row can match and the first row is
            ' the whole result.
            Dim row As DataRow = table.Rows(0)
            Dim biz As New Account_line
            ' The indexer names are mixed-case while the SQL columns are lower-case; this works
            ' because DataRow lookup by name falls back to a case-insensitive match when no exact
            ' match exists.
            biz.Account_line_id = Utility.NullToZero(row("Account_line_id"))
            biz.Account_id = Utility.NullToZero(row("Account_id"))
            biz.Pay_date = Utility.NullToDate(row("Pay_date"))
            ' CType to an enum does not check the value, so an integer in the column with no named
            ' AccountItemKbn member still converts without error and is carried through as that
            ' number.
            biz.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
            biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            biz.Course_id = Utility.NullToZero(row("Course_id"))
            biz.Goods_id = Utility.NullToZero(row("Goods_id"))
            biz.Actions_id = Utility.NullToZero(row("Actions_id"))
            biz.Quantity = Utility.NullToZeroD(row("Quantity"))
            biz.Staff_id = Utility.NullToZero(row("Staff_id"))
            biz.Staff2_id = Utility.NullToZero(row("Staff2_id"))
            biz.Amount = Utility.NullToZeroD(row("Amount"))
            biz.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
            biz.Amount_true = Utility.NullToZeroD(row("Amount_true"))
            biz.Course_balance = Utility.NullToZeroD(row("Course_balance"))
            biz.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
            biz.Point_flag = Utility.NullToBool(row("Point_flag"))
            biz.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
            biz.Amount_before = Utility.NullToZeroD(row("Amount_before"))
            biz.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
            biz.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
            biz.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
            biz.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' Because the query excluded Deleted rows, Data_state here is never DataState.Deleted.
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
            Return biz
        End Function

        ''' <summary>
        '''すべてのビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Account_line)
            ' Same as GetByWhere with only the soft-delete filter, so the list holds every
            ' non-deleted line in the order the database returns them.
            Return Account_lineManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        '''WHERE句を指定してビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_line)
            ' whereSQL is required to be a string, not Nothing, because its Length is read; an
            ' empty string means no filter at all, which also returns soft-deleted rows.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM account_line")
            ' The fragment is placed last in the statement, which lets callers end it with ORDER
            ' BY after their condition, as GetByAccountId does.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizCollection As New List(Of Account_line)
            Dim biz As Account_line
            Dim row As DataRow
            ' One new object per row, filled by the same mapping as GetByPrimaryKey and
            ' GetByAccountIdDetail; a column added to the table has to be added to each copy to be
            ' read.
            For Each row In table.Rows
                biz = New Account_line()
                biz.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                biz.Account_id = Utility.NullToZero(row("Account_id"))
                biz.Pay_date = Utility.NullToDate(row("Pay_date"))
                biz.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                biz.Course_id = Utility.NullToZero(row("Course_id"))
                biz.Goods_id = Utility.NullToZero(row("Goods_id"))
                biz.Actions_id = Utility.NullToZero(row("Actions_id"))
                biz.Quantity = Utility.NullToZeroD(row("Quantity"))
                biz.Staff_id = Utility.NullToZero(row("Staff_id"))
                biz.Staff2_id = Utility.NullToZero(row("Staff2_id"))
                biz.Amount = Utility.NullToZeroD(row("Amount"))
                biz.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                biz.Amount_true = Utility.NullToZeroD(row("Amount_true"))
                biz.Course_balance = Utility.NullToZeroD(row("Course_balance"))
                biz.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
                biz.Point_flag = Utility.NullToBool(row("Point_flag"))
                biz.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
                biz.Amount_before = Utility.NullToZeroD(row("Amount_before"))
                biz.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
                biz.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
                biz.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
                biz.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                ' Without an ORDER BY in whereSQL, the list order is whatever order the database
                ' returns, which callers should not rely on.
                bizCollection.Add(biz)
            Next
            Return bizCollection
        End Function

        ''' <summary>
        '''全てのデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Account_lineTable
            ' The typed-table counterpart of GetAll: non-deleted rows only, returned as an
            ' Account_lineTable instead of a list.
            Return Account_lineManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        '''WHERE句を指定してデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_lineTable
            ' Takes the same whereSQL rules as GetByWhere (empty means every row, including
            ' deleted ones) but fills the schema table, which suits data-bound controls that want
            ' a DataTable.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM account_line")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim schema As New Account_lineTable
            Dim row As DataRow
            Dim schemaRow As Account_lineRow
            For Each row In table.Rows
                ' NewAccount_lineRow only creates a row with the table's columns; the row becomes
                ' part of the result only after AddAccount_lineRow below.
                schemaRow = schema.NewAccount_lineRow()
                schemaRow.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                schemaRow.Account_id = Utility.NullToZero(row("Account_id"))
                schemaRow.Pay_date = Utility.NullToDate(row("Pay_date"))
                schemaRow.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                schemaRow.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                schemaRow.Course_id = Utility.NullToZero(row("Course_id"))
                schemaRow.Goods_id = Utility.NullToZero(row("Goods_id"))
                schemaRow.Actions_id = Utility.NullToZero(row("Actions_id"))
                schemaRow.Quantity = Utility.NullToZeroD(row("Quantity"))
                schemaRow.Staff_id = Utility.NullToZero(row("Staff_id"))
                schemaRow.Staff2_id = Utility.NullToZero(row("Staff2_id"))
                schemaRow.Amount = Utility.NullToZeroD(row("Amount"))
                schemaRow.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                schemaRow.Amount_true = Utility.NullToZeroD(row("Amount_true"))
                schemaRow.Course_balance = Utility.NullToZeroD(row("Course_balance"))
                schemaRow.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
                schemaRow.Point_flag = Utility.NullToBool(row("Point_flag"))
                schemaRow.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
                schemaRow.Amount_before = Utility.NullToZeroD(row("Amount_before"))
                schemaRow.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
                schemaRow.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
                schemaRow.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
                schemaRow.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
                schemaRow.Base_id = Utility.NullToZero(row("Base_id"))
                schemaRow.Create_date = Utility.NullToDate(row("Create_date"))
                schemaRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                schemaRow.Update_date = Utility.NullToDate(row("Update_date"))
                schemaRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                schemaRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                ' Adding inside the loop keeps the schema table's row order equal to the order of
                ' the query result.
                schema.AddAccount_lineRow(schemaRow)
            Next
            Return schema
        End Function

        ''' <summary>
        '''ビジネスオブジェクトをデータベースへ挿入します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Account_line)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database; the exception message is the text of the object's broken rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO account_line (")
            ' The column list and the VALUES list below are matched by position, so a column
            ' inserted here must be inserted at the same place in the values or every later value
            ' shifts into the wrong column.
            sql.Append("account_line_id")
            sql.Append(",account_id")
            sql.Append(",pay_date")
            sql.Append(",account_item_kbn")
            sql.Append(",treatment_id")
            sql.Append(",course_id")
            sql.Append(",goods_id")
            sql.Append(",actions_id")
            sql.Append(",quantity")
            sql.Append(",staff_id")
            sql.Append(",staff2_id")
            sql.Append(",amount")
            sql.Append(",no_tax_flag")
            sql.Append(",amount_true")
            sql.Append(",course_balance")
            sql.Append(",course_account_kbn")
            sql.Append(",point_flag")
            sql.Append(",reservation_line_id")
            sql.Append(",amount_before")
            sql.Append(",discount_rate")
            sql.Append(",discount_amount")
            sql.Append(",analysis_item_id1")
            sql.Append(",analysis_item_id2")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written from the object, not generated here; callers set Account_line_id
            ' first, normally from GetNewID, and a duplicate id is left to the database to reject.
            sql.Append(Utility.ToSqlValue(biz.Account_line_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Pay_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_item_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Course_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Actions_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Quantity))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff2_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount))
            sql.Append(", " & Utility.ToSqlValue(biz.No_tax_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount_true))
            sql.Append(", " & Utility.ToSqlValue(biz.Course_balance))
            sql.Append(", " & Utility.ToSqlValue(biz.Course_account_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Reservation_line_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount_before))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_rate))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_amount))
            sql.Append(", " & Utility.ToSqlValue(biz.Analysis_item_id1))
            sql.Append(", " & Utility.ToSqlValue(biz.Analysis_item_id2))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            ' Each value was turned into SQL text by Utility.ToSqlValue, so the statement sent is
            ' complete text with no parameters.
            DataHandler.Insert(sql.ToString())
        End Sub

        ''' <summary>
        '''ビジネスオブジェクトをデータベースに更新します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Account_line)
            ' Same validation gate as Insert: a rule failure throws before the statement is built.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As New StringBuilder
            sql.Append("UPDATE account_line SET ")
            ' AppendLine only adds line breaks between the assignments, which the SQL parser
            ' treats as whitespace.
            sql.AppendLine(String.Format("account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
            sql.AppendLine(String.Format(", pay_date = {0}", Utility.ToSqlValue(biz.Pay_date)))
            sql.AppendLine(String.Format(", account_item_kbn = {0}", Utility.ToSqlValue(biz.Account_item_kbn)))
            sql.AppendLine(String.Format(", treatment_id = {0}", Utility.ToSqlValue(biz.Treatment_id)))
            sql.AppendLine(String.Format(", course_id = {0}", Utility.ToSqlValue(biz.Course_id)))
            sql.AppendLine(String.Format(", goods_id = {0}", Utility.ToSqlValue(biz.Goods_id)))
            sql.AppendLine(String.Format(", actions_id = {0}", Utility.ToSqlValue(biz.Actions_id)))
            sql.AppendLine(String.Format(", quantity = {0}", Utility.ToSqlValue(biz.Quantity)))
            sql.AppendLine(String.Format(", staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", staff2_id = {0}", Utility.ToSqlValue(biz.Staff2_id)))
            sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
            sql.AppendLine(String.Format(", no_tax_flag = {0}", Utility.ToSqlValue(biz.No_tax_flag)))
            sql.AppendLine(String.Format(", amount_true = {0}", Utility.ToSqlValue(biz.Amount_true)))
            sql.AppendLine(String.Format(", course_balance = {0}", Utility.ToSqlValue(biz.Course_balance)))
            sql.AppendLine(String.Format(", course_account_kbn = {0}", Utility.ToSqlValue(biz.Course_account_kbn)))
            sql.AppendLine(String.Format(", point_flag = {0}", Utility.ToSqlValue(biz.Point_flag)))
            sql.AppendLine(String.Format(", reservation_line_id = {0}", Utility.ToSqlValue(biz.Reservation_line_id)))
            sql.AppendLine(String.Format(", amount_before = {0}", Utility.ToSqlValue(biz.Amount_before)))
            sql.AppendLine(String.Format(", discount_rate = {0}", Utility.ToSqlValue(biz.Discount_rate)))
            sql.AppendLine(String.Format(", discount_amount = {0}", Utility.ToSqlValue(biz.Discount_amount)))
            sql.AppendLine(String.Format(", analysis_item_id1 = {0}", Utility.ToSqlValue(biz.Analysis_item_id1)))
            sql.AppendLine(String.Format(", analysis_item_id2 = {0}", Utility.ToSqlValue(biz.Analysis_item_id2)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Create_date and create_user_id are rewritten too, so the object must still hold the
            ' values it was loaded with, for example from GetByPrimaryKey, or the creation stamp
            ' is replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Every column except the key is set from the object; an id that matches no row makes
            ' the UPDATE change nothing at the SQL level.
            sql.Append(String.Format(" WHERE account_line_id = {0}", Utility.ToSqlValue(biz.Account_line_id)))
            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        '''ビジネスオブジェクトを指定して、データベースから削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal account_line_id As Integer)
            ' A physical delete, unlike the data_state filter used by the readers; it removes the
            ' row whether or not it was already marked Deleted.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM account_line WHERE ")
            sql.Append(String.Format("account_line_id = {0}", Utility.ToSqlValue(account_line_id)))
            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        '''WHERE句を指定して、データベースから削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' Unlike the readers, the WHERE keyword is always written, so the caller must supply a
            ' condition; there is no empty-string form meaning the whole table.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM account_line")
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        '''すべての件数を取得します。
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts non-deleted lines only, matching what GetAll and GetTable return.
            Return Account_lineManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        '''WHERE句を指定して、件数を取得します。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' The space after the table name plus the leading space of " WHERE " only doubles
            ' whitespace; an empty whereSQL counts every row, including deleted ones.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM account_line ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' COUNT(*) always yields one value, and CType converts the database's count type to
            ' Integer.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        ''' <summary>
        '''主キーの新しい値を取得します。
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' NEXTVAL on the PostgreSQL sequence advances it on every call, so an id obtained here
            ' and never inserted is simply skipped and ids can have gaps.
            sql.Append("SELECT NEXTVAL('account_line_account_line_id_seq')")
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function
#End Region

        ''' <summary>
        '''口座履歴IDを指定してビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountId(ByVal account_id As Integer) As List(Of Account_line)
            ' account_id is formatted as plain integer text, and the ORDER BY is put inside the
            ' WHERE fragment so that GetByWhere appends it after the conditions, giving lines in
            ' id order.
            Dim sql As New StringBuilder
            sql.Append(String.Format("account_id = {0}", account_id))
            sql.Append(String.Format(" AND data_state <> '{0}' ORDER BY account_line_id", Utility.ToSqlValue(DataState.Deleted)))
            Return GetByWhere(sql.ToString)
        End Function

        ''' <summary>
        '''口座IDを指定してビジネスオブジェクトを取得 スタッフマスタと連結
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountIdDetail(ByVal account_id As Integer) As List(Of Account_line)
            Dim sql As New StringBuilder
            ' The LEFT JOIN keeps lines whose staff_id matches no staff row; for those lines
            ' staff_name comes back null.
            sql.Append("SELECT al.* , st.staff_name  FROM account_line al ")
            sql.Append(" LEFT JOIN staff st on st.staff_id =  al.staff_id ")
            sql.Append(" WHERE ")
            ' Account lines are selected under the alias al so the account_id and data_state
            ' filters are not ambiguous with the joined staff columns.
            sql.Append(String.Format(" al.account_id = {0}", account_id))
            sql.Append(String.Format(" AND al.data_state <> '{0}' ORDER BY al.account_line_id", Utility.ToSqlValue(DataState.Deleted)))
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim bizCollection As New List(Of Account_line)
            Dim biz As Account_line
            Dim row As DataRow
            For Each row In table.Rows
                biz = New Account_line()
                biz.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                biz.Account_id = Utility.NullToZero(row("Account_id"))
                biz.Pay_date = Utility.NullToDate(row("Pay_date"))
                biz.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                biz.Course_id = Utility.NullToZero(row("Course_id"))
                biz.Goods_id = Utility.NullToZero(row("Goods_id"))
                biz.Actions_id = Utility.NullToZero(row("Actions_id"))
                biz.Quantity = Utility.NullToZeroD(row("Quantity"))
                biz.Staff_id = Utility.NullToZero(row("Staff_id"))
                biz.Staff2_id = Utility.NullToZero(row("Staff2_id"))
                biz.Amount = Utility.NullToZeroD(row("Amount"))
                biz.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                biz.Amount_true = Utility.NullToZeroD(row("Amount_true"))
                biz.Course_balance = Utility.NullToZeroD(row("Course_balance"))
                biz.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
                biz.Point_flag = Utility.NullToBool(row("Point_flag"))
                biz.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
                biz.Amount_before = Utility.NullToZeroD(row("Amount_before"))
                biz.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
                biz.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
                biz.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
                biz.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                ' Staff_name is the only field beyond the plain mapping; NullToString covers lines
                ' where the join found no staff.
                biz.Staff_name = Utility.NullToString(row("Staff_name"))

                bizCollection.Add(biz)
            Next
            Return bizCollection
        End Function

        ''' <summary>
        ''' リレーション結合&amp;Select
        ''' コース売り上げ全件取得
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetCourseCount(ByVal whereSQL As String) As Integer
            ' Counts rows of account joined to account_line, so an account contributes one row per
            ' matching line and, because of the LEFT JOIN, one row when it has none; whereSQL can
            ' refer to either table by its full name.
            Dim sql As New StringBuilder
            sql.Append("SELECT count(*) FROM account")
            sql.Append(" LEFT JOIN account_line ON account.account_id = account_line.account_id")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' A COUNT query without GROUP BY always returns exactly one row, so the first row
            ' always exists.
            Dim row As DataRow = table.Rows(0)
            ' PostgreSQL names an unaliased count(*) result column "count", which is the name read
            ' here.
            Dim countVal As Integer = Utility.NullToZero(row("count"))
            Return countVal

        End Function

        ''' <summary>
        ''' コース残額取得
        ''' </summary>
        ''' <param name="account_id">口座履歴ID</param>
        ''' <param name="course_id">コースID</param>
        Public Shared Function GetCourseBalance(ByVal account_id As Integer, ByVal course_id As Integer, Optional ByVal [date] As DateTime = Nothing) As Decimal
            '指定口座履歴を除く
            Dim sql As New StringBuilder
            ' The given account's own lines are excluded, so the result is the course balance
            ' carried by every other account. Example: other accounts hold lines for the course
            ' with Course_balance 10000, -3000 and -2000, giving 5000.
            sql.Append(String.Format("account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND course_id = {0}", Utility.ToSqlValue(course_id)))
            ' An omitted date is the default DateTime, which compares equal to Nothing, so no date
            ' cutoff is added; a supplied date keeps lines with pay_date on or before it.
            If [date] <> Nothing Then
                sql.Append(String.Format(" AND pay_date <= {0}", Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

            ' The matching lines are loaded as full objects and summed in memory rather than with
            ' SUM in SQL.
            Dim account_lines As List(Of Account_line) = GetByWhere(sql.ToString())
            Dim balance As Decimal = 0
            ' With no matching lines the loop does not run and the balance returned is 0.
            For Each line As Account_line In account_lines
                balance += line.Course_balance
            Next

            Return balance
        End Function

        ''' <summary>
        '''レスベーションIDから口座明細の件数を取得します
        ''' </summary>
        Public Shared Function CountByReservation_line_id(ByVal reservation_line_id As Integer, Optional ByVal account_id As Integer = 0) As Integer
            ' reservation_line_id is written as plain integer text; the account_id filter leaves
            ' out lines of that account, and with the default 0 only lines whose account_id is 0
            ' are left out.
            Dim sql As New StringBuilder
            sql.Append(String.Format("reservation_line_id = {0}", reservation_line_id))
            sql.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' CountByWhere supplies the table name and COUNT, so only the conditions are built
            ' here.
            Return Account_lineManager.CountByWhere(sql.ToString)
        End Function

        ''' <summary>
        '''レスベーションIDから口座明細の予約明細IDをクリアする
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub ClearByReservationLineId(ByVal reservation_line_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
            ' Every non-deleted line pointing at the reservation line has its reference set to 0,
            ' with update_date and update_user_id stamped from the arguments; all other columns
            ' are left as they are.
            Dim sql As New StringBuilder
            sql.Append("UPDATE account_line SET ")
            sql.AppendLine("reservation_line_id = 0")
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            ' Soft-deleted lines are excluded, so they keep their old reservation_line_id.
            sql.Append(String.Format(" WHERE reservation_line_id = {0}", Utility.ToSqlValue(reservation_line_id)))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' コース口座を指定して、口座明細を取得します
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAccountByCourseAccount(ByVal course_id As Integer) As Account_line
            ' Finds a line of the course whose course_account_kbn is CourseAccountKbn.Account;
            ' course_id is written as plain integer text.
            Dim sql As New StringBuilder
            sql.Append(String.Format("course_id = {0}", course_id))
            sql.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(CourseAccountKbn.Account)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' No ORDER BY is given, so if several lines match, which one comes first depends on
            ' the database's row order.
            Dim account_lines As List(Of Account_line) = GetByWhere(sql.ToString)
            ' GetByWhere always returns a list, so in practice the Count test is the one that
            ' yields Nothing.
            If account_lines Is Nothing OrElse account_lines.Count = 0 Then
                Return Nothing
            End If
            Return account_lines.Item(0)
        End Function

        ''' <summary>
        ''' コース口座を指定して、口座IDを取得します
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAccountIdByCourseAccount(ByVal course_id As Integer) As Integer
            ' Returns the Account_id of the line found by GetAccountByCourseAccount, or 0 when
            ' there is none, so callers read 0 as no account.
            Dim line As Account_line
            line = GetAccountByCourseAccount(course_id)
            If line Is Nothing Then
                Return 0
            End If
            Return line.Account_id
        End Function

        ''' <summary>
        '''診療IDを指定してビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountingUnitTreatment(ByVal accounting_unit_id As Integer, ByVal treatment_id As Integer) As List(Of Account_line)
            Dim sql As New StringBuilder
            ' Joins account to account_line on account_id and reads only the two ids; GROUP BY on
            ' exactly the selected columns collapses duplicate pairs, and ORDER BY returns them by
            ' account then line.
            sql.Append("SELECT al.account_id, al.account_line_id From account a, account_line al")
            ' Both ids are formatted as plain integer text; the accounting unit is a column of
            ' account, the treatment a column of account_line.
            sql.Append(String.Format(" WHERE a.account_id = al.account_id AND a.accounting_unit_id = {0} AND al.treatment_id = {1}", accounting_unit_id, treatment_id))
            sql.Append(String.Format(" AND al.data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" GROUP BY a.account_id, al.account_line_id")
            sql.Append(" ORDER BY a.account_id, al.account_line_id")
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim bizCollection As New List(Of Account_line)
            Dim biz As Account_line
            Dim row As DataRow
            For Each row In table.Rows
                biz = New Account_line()
                ' Only the two ids are filled; every other property keeps its default, so these
                ' objects are for lookups and not for passing to Update.
                biz.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                biz.Account_id = Utility.NullToZero(row("Account_id"))

                bizCollection.Add(biz)
            Next
            Return bizCollection
        End Function

        ''' <summary>
        '''商品マスタIDを指定してビジネスオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountingUnitGoods(ByVal accounting_unit_id As Integer, ByVal goods_id As Integer) As List(Of Account_line)
            Dim sql As New StringBuilder
            ' Same query shape as GetByAccountingUnitTreatment, filtering on goods_id instead of
            ' treatment_id, with the same GROUP BY and ORDER BY.
            sql.Append("SELECT al.account_id, al.account_line_id From account a, account_line al")
            sql.Append(String.Format(" WHERE a.account_id = al.account_id AND a.accounting_unit_id = {0} AND al.goods_id = {1}", accounting_unit_id, goods_id))
            sql.Append(String.Format(" AND al.data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" GROUP BY a.account_id, al.account_line_id")
            sql.Append(" ORDER BY a.account_id, al.account_line_id")
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim bizCollection As New List(Of Account_line)
            Dim biz As Account_line
            Dim row As DataRow
            For Each row In table.Rows
                biz = New Account_line()
                ' As with the treatment form, the objects hold only Account_line_id and
                ' Account_id; every other property keeps its default.
                biz.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                biz.Account_id = Utility.NullToZero(row("Account_id"))

                bizCollection.Add(biz)
            Next
            Return bizCollection
        End Function

    End Class


End Namespace
