' Reads and writes the discount table by building SQL text with StringBuilder, formatting values
' through Utility.ToSqlValue and passing the finished statement to DataHandler. Readers copy each
' returned DataRow column by column into either Business.Discount objects or rows of a typed
' DiscountTable, converting database nulls with the Utility.NullTo* helpers. Rows whose data_state
' equals DataState.Deleted are filtered out by the fixed-filter readers and counters, while the
' *ByWhere methods apply only the caller's condition. Every write calls
' Cache.Invalidate(Domains.Discount) after its DataHandler call returns, and new ids and display
' order values come from GetNewID and GetNewSEQ before an Insert.
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers

    ''' <summary>
    ''' Discountテーブルに対するマネージャクラス
    ''' </summary>
    Public NotInheritable Class DiscountManager

#Region "Public Query Method"

        ''' <summary>
        ''' Looks up one discount by id, adding a data_state filter so a logically deleted row is
        ''' treated the same as a missing one.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(discount_id As Integer) As Business.Discount

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM discount WHERE ")
            sql.Append(String.Format("discount_id = {0}", Utility.ToSqlValue(discount_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' Returns Nothing both when the id does not exist and when its row is marked Deleted,
            ' so callers must check for Nothing before use.
            If dt.Rows.Count = 0 Then Return Nothing

            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Business.Discount

            ' Columns are read by name and converted by the NullTo* helper matching each
            ' property's type; this mapping is repeated in GetByWhere and GetTableByWhere, so a
            ' new column must be added in all three places.
            biz.Discount_id = Utility.NullToZero(dr("Discount_id"))
            biz.Discount_name = Utility.NullToString(dr("Discount_name"))
            biz.Discount_rate = Utility.NullToZeroD(dr("Discount_rate"))
            biz.Treatment_flag = Utility.NullToBool(dr("Treatment_flag"))
            biz.Course_flag = Utility.NullToBool(dr("Course_flag"))
            biz.Goods_flag = Utility.NullToBool(dr("Goods_flag"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            Return biz

        End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, so it may also carry trailing clauses such as
        ''' ORDER BY (GetAll relies on this); an empty string selects every row including Deleted
        ''' ones, and Nothing throws on the Length check.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Discount)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM discount")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' The list is created before the loop, so a query with no matches returns an empty
            ' list rather than Nothing.
            Dim lst As New List(Of Business.Discount)
            Dim biz As Business.Discount
            For Each dr As DataRow In dt.Rows
                biz = New Business.Discount

                biz.Discount_id = Utility.NullToZero(dr("Discount_id"))
                biz.Discount_name = Utility.NullToString(dr("Discount_name"))
                biz.Discount_rate = Utility.NullToZeroD(dr("Discount_rate"))
                biz.Treatment_flag = Utility.NullToBool(dr("Treatment_flag"))
                biz.Course_flag = Utility.NullToBool(dr("Course_flag"))
                biz.Goods_flag = Utility.NullToBool(dr("Goods_flag"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))

                lst.Add(biz)
            Next

            Return lst

        End Function

        ''' <summary>
        ''' Returns every row not marked Deleted as a typed table, by handing the data_state
        ''' condition to GetTableByWhere.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As DiscountTable

            Return DiscountManager.GetTableByWhere(String.Format("data_state <> {0}" _
                                                 , Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Same query building and empty-string behaviour as GetByWhere, but results go into a
        ''' DiscountTable instead of a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As DiscountTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM discount")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim tbl As New DiscountTable
            Dim row As DiscountRow
            For Each dr As DataRow In dt.Rows
                ' NewDiscountRow only creates a row with the table's schema; it becomes part of
                ' tbl when AddDiscountRow is called after all fields are set.
                row = tbl.NewDiscountRow()

                row.Discount_id = Utility.NullToZero(dr("Discount_id"))
                row.Discount_name = Utility.NullToString(dr("Discount_name"))
                row.Discount_rate = Utility.NullToZeroD(dr("Discount_rate"))
                row.Treatment_flag = Utility.NullToBool(dr("Treatment_flag"))
                row.Course_flag = Utility.NullToBool(dr("Course_flag"))
                row.Goods_flag = Utility.NullToBool(dr("Goods_flag"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))

                tbl.AddDiscountRow(row)
            Next

            Return tbl

        End Function

#End Region

#Region "Public Command Method"

        ''' <summary>
        ''' Validates first, throwing InvalidBusinessObjectException with the broken rules text
        ''' before any SQL is sent; discount_id is written explicitly, so the caller must already
        ''' have set it, for example from GetNewID.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Discount)

            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO discount (")
            sql.Append("discount_id")
            sql.Append(",discount_name")
            sql.Append(",discount_rate")
            sql.Append(",treatment_flag")
            sql.Append(",course_flag")
            sql.Append(",goods_flag")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Values are positional and must stay in the same order as the column list above;
            ' adding a column means editing both lists together.
            sql.Append(Utility.ToSqlValue(biz.Discount_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_rate))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Course_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' If DataHandler.Insert throws, the cache invalidation below is not reached.
            DataHandler.Insert(sql.ToString())

            ' Clear Cache Manually
            Cache.Invalidate(Domains.Discount)

        End Sub

        ''' <summary>
        ''' Validates like Insert, then overwrites every column except discount_id, including
        ''' create_date and create_user_id, so the object must carry the stored creation values to
        ''' keep them unchanged.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Discount)

            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

            Dim sql As New StringBuilder
            sql.Append("UPDATE discount SET ")
            ' AppendLine puts a line break after each assignment; SQL treats it as whitespace, and
            ' the leading commas keep the list well formed.
            sql.AppendLine(String.Format("discount_name = {0}", Utility.ToSqlValue(biz.Discount_name)))
            sql.AppendLine(String.Format(", discount_rate = {0}", Utility.ToSqlValue(biz.Discount_rate)))
            sql.AppendLine(String.Format(", treatment_flag = {0}", Utility.ToSqlValue(biz.Treatment_flag)))
            sql.AppendLine(String.Format(", course_flag = {0}", Utility.ToSqlValue(biz.Course_flag)))
            sql.AppendLine(String.Format(", goods_flag = {0}", Utility.ToSqlValue(biz.Goods_flag)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched only by discount_id; data_state is set from the object rather
            ' than used as a filter, so a Deleted row can be updated too.
            sql.Append(String.Format(" WHERE discount_id = {0}", Utility.ToSqlValue(biz.Discount_id)))

            DataHandler.Update(sql.ToString())

            ' Clear Cache Manually
            Cache.Invalidate(Domains.Discount)

        End Sub

        ''' <summary>
        ''' Removes the row physically rather than setting data_state to Deleted, whatever state the
        ''' row is in.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(discount_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM discount WHERE ")
            sql.Append(String.Format("discount_id = {0}", Utility.ToSqlValue(discount_id)))

            DataHandler.Delete(sql.ToString())

            ' Clear Cache Manually
            Cache.Invalidate(Domains.Discount)

        End Sub

        ''' <summary>
        ''' Unlike the readers, WHERE is always appended, so an empty whereSQL leaves a bare WHERE
        ''' keyword and cannot be used to remove all rows.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM discount")
            sql.Append(String.Format(" WHERE {0}" _
                    , whereSQL))

            DataHandler.Delete(sql.ToString())

            ' clear cache manually
            Cache.Invalidate(Domains.Discount)

        End Sub

#End Region

#Region "Public Util Method"

        ''' <summary>
        ''' テーブルの全レコードを返します
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' Counts only rows whose data_state is not Deleted, by passing that condition to
            ' CountByWhere.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' 検索条件にヒットするレコードをカウントします
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' The trailing space here plus the leading space of " WHERE " gives a double space,
            ' which SQL ignores; an empty whereSQL counts all rows including Deleted ones.
            sql.Append("SELECT COUNT(*) FROM discount ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The single COUNT(*) value is converted to Integer with CType.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function

        ''' <summary>
        ''' シーケンスを使ってIDを取得します
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            ' NEXTVAL is the PostgreSQL sequence function; each call consumes a value even if the
            ' following Insert fails, so ids can have gaps.
            sql.Append("SELECT NEXTVAL('discount_discount_id_seq')")

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function

        ''' <summary>
        ''' SEQを取得します
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer

            ' Next display order is the highest seq among non-Deleted rows plus one; with seqs 1,
            ' 2 and 5 where 5 is Deleted, MAX gives 2 and the result is 3, and with no rows
            ' COALESCE turns the null MAX into 0 so the result is 1.
            Dim sql As New StringBuilder
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM discount")
            ' The enum is embedded as a plain integer via CInt instead of through
            ' Utility.ToSqlValue; the value is not reserved, so two callers reading it before
            ' either inserts receive the same number.
            sql.AppendFormat(" WHERE data_state <> {0}", CInt(Enums.DataState.Deleted))

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function
#End Region

#Region "Public Custom Query Method"

        ''' <summary>
        ''' ORDER BY is carried inside the where string because GetByWhere appends it directly after
        ''' the WHERE condition.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Discount)

            Return DiscountManager.GetByWhere(String.Format("data_state <> {0} ORDER BY seq", _
                                                            Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' 有効な値引を取得する
        ''' </summary>
        ''' <param name="reference_date">基準日</param>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetValidAll(reference_date As Date) As List(Of Business.Discount)
            ' A discount counts as valid when it has no expire_date or expires on or after
            ' reference_date; a discount expiring exactly on the reference date is still returned
            ' because the comparison is >=.
            Dim sql As New StringBuilder

            sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

            ' String.Format with no arguments returns the text unchanged; ORDER BY must come last
            ' so it follows both conditions once GetByWhere places them after WHERE.
            sql.Append(String.Format(" ORDER BY seq"))
            Return DiscountManager.GetByWhere(sql.ToString())
        End Function

#End Region

    End Class

End Namespace
