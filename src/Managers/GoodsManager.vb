Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Provides shared data access for the goods table: each method builds SQL text in a
    ''' StringBuilder, hands it to DataHandler, and copies every returned DataRow field by field
    ''' into a Goods object or a GoodsRow of a GoodsTable. Reads come in three shapes: a single row
    ''' by key, flat lists or tables filtered by caller-supplied WHERE text, and hierarchies built
    ''' with PostgreSQL recursive queries that follow parent_goods_id links and sort by a
    ''' concatenated seq path. Insert and Update check IsValid and throw
    ''' InvalidBusinessObjectException before any SQL is built. Every write method calls
    ''' Cache.Invalidate(Domains.Goods) once its DataHandler call returns, so cached goods data does
    ''' not outlive a change. GetNewID and GetNewSEQ supply values that a caller can place in
    ''' Goods_id and Seq before Insert, because CreateSqlForInsert writes goods_id explicitly.
    ''' </summary>
    Public NotInheritable Class GoodsManager

        ''' <summary>
        ''' Holds no state; every other member is Shared, so callers never need an instance.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Looks up one goods row by key and returns Nothing both when the id does not exist and
        ''' when the row is marked deleted, so callers cannot tell the two cases apart.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(goods_id As Integer) As Goods
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM goods WHERE ")
            sb.Append(String.Format("goods_id = {0}", ToSqlValue(goods_id)))
            ' Soft-deleted rows stay in the table, and this filter hides them from the lookup.
            sb.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())
            ' An empty result returns Nothing rather than throwing, so callers must check before
            ' using the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            ' Only the first row is read; goods_id is used as the key, so at most one row is
            ' expected.
            Dim dr As System.Data.DataRow = dt.Rows(0)

            Dim biz As New Goods()
            ' The flat query has no depth column, so Level is fixed at 0 here; only the recursive
            ' tree queries compute a real Level.
            biz.Level = 0
            biz.Goods_id = NullToZero(dr("Goods_id"))
            biz.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
            biz.Goods_name = NullToString(dr("Goods_name"))
            biz.Short_name = NullToString(dr("Short_name"))
            biz.Standard = NullToString(dr("Standard"))
            biz.Jan_code = NullToString(dr("Jan_code"))
            biz.Maker_id = NullToZero(dr("Maker_id"))
            biz.Saler_id = NullToZero(dr("Saler_id"))
            biz.Price = NullToZero(dr("Price"))
            biz.Stock_point = NullToZero(dr("Stock_point"))
            biz.Sale_flag = NullToBool(dr("Sale_flag"))
            biz.Point_flag = NullToBool(dr("Point_flag"))
            biz.Seq = NullToZero(dr("Seq"))
            biz.Expire_date = NullToDate(dr("Expire_date"))
            biz.Purchase_price = NullToZero(dr("Purchase_price"))
            biz.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            ' The stored number is cast straight to the DataState enum; a VB enum conversion does
            ' not check that the value is a defined member.
            biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
            Return biz
        End Function

        ''' <summary>
        ''' Appends whereSQL verbatim after WHERE, so it may also carry ORDER BY, which GetAll
        ''' relies on. An empty string returns every row, including deleted ones. A Nothing argument
        ''' throws NullReferenceException at the Length check.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Goods)
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM goods")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())

            ' With no matching rows the result is an empty list, never Nothing.
            Dim bizList As New List(Of Goods)()
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Goods()
                biz.Level = 0
                biz.Goods_id = NullToZero(dr("Goods_id"))
                biz.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
                biz.Goods_name = NullToString(dr("Goods_name"))
                biz.Short_name = NullToString(dr("Short_name"))
                biz.Standard = NullToString(dr("Standard"))
                biz.Jan_code = NullToString(dr("Jan_code"))
                biz.Maker_id = NullToZero(dr("Maker_id"))
                biz.Saler_id = NullToZero(dr("Saler_id"))
                biz.Price = NullToZero(dr("Price"))
                biz.Stock_point = NullToZero(dr("Stock_point"))
                biz.Sale_flag = NullToBool(dr("Sale_flag"))
                biz.Point_flag = NullToBool(dr("Point_flag"))
                biz.Seq = NullToZero(dr("Seq"))
                biz.Expire_date = NullToDate(dr("Expire_date"))
                ' Same mapping as GetByPrimaryKey. Base_id is simply assigned earlier here, and
                ' the order of assignments has no effect.
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Purchase_price = NullToZero(dr("Purchase_price"))
                biz.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                bizList.Add(biz)
            Next
            Return bizList
        End Function

        ''' <summary>
        ''' Returns all non-deleted rows ordered by seq. The ORDER BY rides inside the WHERE text
        ''' that GetTableByWhere appends.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As GoodsTable
            Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Builds the same SQL as GetByWhere but fills a typed GoodsTable for data binding. An
        ''' empty whereSQL again returns every row, including deleted ones.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As GoodsTable
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM goods")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())

            Dim objTable As New GoodsTable()
            For Each dr As System.Data.DataRow In dt.Rows
                ' NewGoodsRow creates a row that carries the table's schema but is not yet
                ' attached; AddGoodsRow attaches it only after every field is set.
                Dim objRow As GoodsRow = objTable.NewGoodsRow()
                objRow.Level = 0
                objRow.Goods_id = NullToZero(dr("Goods_id"))
                objRow.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
                objRow.Goods_name = NullToString(dr("Goods_name"))
                objRow.Short_name = NullToString(dr("Short_name"))
                objRow.Standard = NullToString(dr("Standard"))
                objRow.Jan_code = NullToString(dr("Jan_code"))
                objRow.Maker_id = NullToZero(dr("Maker_id"))
                objRow.Saler_id = NullToZero(dr("Saler_id"))
                objRow.Price = NullToZero(dr("Price"))
                objRow.Stock_point = NullToZero(dr("Stock_point"))
                objRow.Sale_flag = NullToBool(dr("Sale_flag"))
                objRow.Point_flag = NullToBool(dr("Point_flag"))
                objRow.Seq = NullToZero(dr("Seq"))
                objRow.Expire_date = NullToDate(dr("Expire_date"))
                objRow.Purchase_price = NullToZero(dr("Purchase_price"))
                objRow.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                objRow.Base_id = NullToZero(dr("Base_id"))
                objRow.Create_date = NullToDate(dr("Create_date"))
                objRow.Create_user_id = NullToZero(dr("Create_user_id"))
                objRow.Update_date = NullToDate(dr("Update_date"))
                objRow.Update_user_id = NullToZero(dr("Update_user_id"))
                objRow.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                objTable.AddGoodsRow(objRow)
            Next
            Return objTable
        End Function

        ''' <summary>
        ''' Removes the row physically instead of setting data_state to Deleted. The row is
        ''' therefore gone for every query, not just hidden by the data_state filters the reads use.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(goods_id As Integer)
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM goods WHERE ")
            sb.Append(String.Format("goods_id = {0}", ToSqlValue(goods_id)))
            DataHandler.Delete(sb.ToString())
            ' Invalidate the cache for this data
            Cache.Invalidate(Domains.Goods)
        End Sub

        ''' <summary>
        ''' Unlike the read methods, this one always writes WHERE, so whereSQL must contain a
        ''' condition for the statement to form.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM goods")
            sb.Append([String].Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sb.ToString())

            ' Invalidation is reached only if DataHandler.Delete returns without throwing.
            Cache.Invalidate(Domains.Goods)
        End Sub

        ''' <summary>
        ''' Counts with the same non-deleted filter text, including the ORDER BY, that GetTable
        ''' passes for its rows.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Fetches every matching row and counts them on the client through Rows.Count instead of
        ''' using SQL COUNT, so the cost grows with the number of rows returned.
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM goods ")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())
            Return dt.Rows.Count
        End Function

        ''' <summary>
        ''' PostgreSQL NEXTVAL advances goods_goods_id_seq on every call, so each call uses up a
        ''' value even if no insert follows.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sb As New StringBuilder()
            sb.Append("SELECT NEXTVAL('goods_goods_id_seq')")
            Return CInt(DataHandler.GetScalar(sb.ToString()))
        End Function

        ''' <summary>
        ''' Returns one more than the highest seq among non-deleted rows, and COALESCE makes it 1
        ''' when there are none. Example: live seqs 3 and 7 give 8. Nothing reserves the value; it
        ''' reflects the table at the moment of the call.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sb As New StringBuilder()
            sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM goods")
            sb.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(DataState.Deleted))
            Return CInt(DataHandler.GetScalar(sb.ToString()))
        End Function

        ''' <summary>
        ''' List form of GetTable: non-deleted rows ordered by seq, mapped to Goods objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Goods)
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Walks the goods hierarchy with a recursive CTE. The anchor part picks roots, meaning
        ''' rows with parent_goods_id 0, at Level 1. The recursive part joins each child to an
        ''' already found parent, adds 1 to Level, and appends the child's seq to the parent's w_seq
        ''' path. Because a parent's w_seq is a prefix of its children's, ORDER BY w_seq yields
        ''' depth-first order: each parent comes first, followed by its whole subtree, then its next
        ''' sibling.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)>
        Public Shared Function GetTreeAll(Optional reference_date As Date? = Nothing) As List(Of Goods)
            Dim sb As New StringBuilder()
            sb.Append("WITH RECURSIVE t1 AS (")
            sb.Append(String.Format(" SELECT 1 AS Level"))
            ' to_char with a fixed mask gives right-aligned text of equal width, so text order
            ' matches numeric order. Example: plain "10" sorts before "9", but padded, the 9
            ' begins with more spaces, and a space sorts before any digit.
            sb.Append(", to_char(seq, '9999999999') AS w_seq")
            sb.Append(", *")
            sb.Append(" FROM goods")
            sb.Append(" WHERE parent_goods_id = 0")
            ' When a reference date is given, rows that expired before it are dropped, and a null
            ' expire_date counts as never expiring. The same test in the recursive part stops the
            ' walk, so descendants of an expired row are not returned either.
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            ' A deleted root is excluded here, and together with the recursive filter this prunes
            ' its whole subtree.
            sb.Append(String.Format(" AND data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" UNION ALL")
            sb.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
            sb.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
            sb.Append(", t2.*")
            sb.Append(" FROM goods t2, t1")
            sb.Append(" WHERE t2.parent_goods_id = t1.goods_id")
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            sb.Append(String.Format(" AND t2.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" )")
            sb.Append(" SELECT t1.*")
            sb.Append(" FROM t1")
            ' The outer query applies the same deletion and expiry tests again to the combined CTE
            ' rows before sorting.
            sb.Append(String.Format(" WHERE t1.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            sb.Append(" ORDER BY w_seq")
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())

            Dim bizList As New List(Of Goods)
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Goods()
                ' Level comes from the CTE's depth column, where roots are 1, unlike the flat
                ' queries that set 0.
                biz.Level = NullToZero(dr("Level"))
                biz.Goods_id = NullToZero(dr("Goods_id"))
                biz.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
                biz.Goods_name = NullToString(dr("Goods_name"))
                biz.Short_name = NullToString(dr("Short_name"))
                biz.Standard = NullToString(dr("Standard"))
                biz.Jan_code = NullToString(dr("Jan_code"))
                biz.Maker_id = NullToZero(dr("Maker_id"))
                biz.Saler_id = NullToZero(dr("Saler_id"))
                biz.Price = NullToZero(dr("Price"))
                biz.Stock_point = NullToZero(dr("Stock_point"))
                biz.Sale_flag = NullToBool(dr("Sale_flag"))
                biz.Point_flag = NullToBool(dr("Point_flag"))
                biz.Seq = NullToZero(dr("Seq"))
                biz.Expire_date = NullToDate(dr("Expire_date"))
                biz.Purchase_price = NullToZero(dr("Purchase_price"))
                biz.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                bizList.Add(biz)
            Next
            Return bizList
        End Function

        ''' <summary>
        ''' Same walk as GetTreeAll, but it keeps only rows with sale_flag true at every level, so a
        ''' row not for sale hides its descendants. reference_date may be Nothing, which skips the
        ''' expiry test. An accounting_unit_id of 0 or less means no unit filter.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)>
        Public Shared Function GetTreeBySale(reference_date As Date?,
                                             Optional accounting_unit_id As Integer = 0) As List(Of Goods)
            Dim sb As New StringBuilder()
            sb.Append("WITH RECURSIVE t1 AS (")
            sb.Append(String.Format(" SELECT 1 AS Level"))
            sb.Append(", to_char(seq, '9999999999') AS w_seq")
            sb.Append(", *")
            sb.Append(" FROM goods")
            sb.Append(" WHERE parent_goods_id = 0")
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            sb.Append(String.Format(" AND sale_flag = {0}",
                                    ToSqlValue(True)))
            sb.Append(String.Format(" AND data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            ' The unit filter is applied only to the roots. Descendants are reached through a
            ' matching root, and their own accounting_unit_id is not checked.
            If accounting_unit_id > 0 Then
                sb.Append(String.Format(" AND accounting_unit_id = {0}",
                                        ToSqlValue(accounting_unit_id)))
            End If
            sb.Append(" UNION ALL")
            sb.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
            sb.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
            sb.Append(", t2.*")
            sb.Append(" FROM goods t2, t1")
            sb.Append(" WHERE t2.parent_goods_id = t1.goods_id")
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            ' Filtering the recursive part as well as the roots stops the walk at any row not for
            ' sale.
            sb.Append(String.Format(" AND t2.sale_flag = {0}",
                                    ToSqlValue(True)))
            sb.Append(String.Format(" AND t2.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" )")
            sb.Append(" SELECT t1.*")
            sb.Append(" FROM t1")
            sb.Append(String.Format(" WHERE t1.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            If reference_date IsNot Nothing Then
                sb.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})",
                                        ToSqlValue(reference_date)))
            End If
            sb.Append(String.Format(" AND t1.sale_flag = {0}",
                                    ToSqlValue(True)))
            sb.Append(" ORDER BY w_seq")
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())

            Dim bizList As New List(Of Goods)
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Goods()
                biz.Level = NullToZero(dr("Level"))
                biz.Goods_id = NullToZero(dr("Goods_id"))
                biz.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
                biz.Goods_name = NullToString(dr("Goods_name"))
                biz.Short_name = NullToString(dr("Short_name"))
                biz.Standard = NullToString(dr("Standard"))
                biz.Jan_code = NullToString(dr("Jan_code"))
                biz.Maker_id = NullToZero(dr("Maker_id"))
                biz.Saler_id = NullToZero(dr("Saler_id"))
                biz.Price = NullToZero(dr("Price"))
                biz.Stock_point = NullToZero(dr("Stock_point"))
                biz.Sale_flag = NullToBool(dr("Sale_flag"))
                biz.Point_flag = NullToBool(dr("Point_flag"))
                biz.Seq = NullToZero(dr("Seq"))
                biz.Expire_date = NullToDate(dr("Expire_date"))
                biz.Purchase_price = NullToZero(dr("Purchase_price"))
                biz.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                bizList.Add(biz)
            Next
            Return bizList
        End Function

        ''' <summary>
        ''' Returns the descendants of goods_id in depth-first order. The anchor selects rows whose
        ''' parent is goods_id, so that row itself is excluded and its direct children get Level 1.
        ''' Passing 0 yields the same full tree as GetTreeAll without a reference date. Only deleted
        ''' rows are filtered; expiry and sale_flag are ignored.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)>
        Public Shared Function GetTreeAllByGoods(goods_id As Integer) As List(Of Goods)
            Dim sb As New StringBuilder()
            sb.Append("WITH RECURSIVE t1 AS (")
            sb.Append(String.Format(" SELECT 1 AS Level"))
            sb.Append(", to_char(seq, '9999999999') AS w_seq")
            sb.Append(", *")
            sb.Append(" FROM goods")
            ' The integer is formatted straight into the text, so it appears as its decimal
            ' digits.
            sb.Append(String.Format(" WHERE parent_goods_id = {0}",
                                    goods_id))
            sb.Append(String.Format(" AND data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" UNION ALL")
            sb.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
            sb.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
            sb.Append(", t2.*")
            sb.Append(" FROM goods t2, t1")
            sb.Append(" WHERE t2.parent_goods_id = t1.goods_id")
            sb.Append(String.Format(" AND t2.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" )")
            sb.Append(" SELECT t1.*")
            sb.Append(" FROM t1")
            sb.Append(String.Format(" WHERE t1.data_state <> {0}",
                                    ToSqlValue(DataState.Deleted)))
            sb.Append(" ORDER BY w_seq")
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString())

            Dim bizList As New List(Of Goods)
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Goods()
                biz.Level = NullToZero(dr("Level"))
                biz.Goods_id = NullToZero(dr("Goods_id"))
                biz.Parent_goods_id = NullToZero(dr("Parent_goods_id"))
                biz.Goods_name = NullToString(dr("Goods_name"))
                biz.Short_name = NullToString(dr("Short_name"))
                biz.Standard = NullToString(dr("Standard"))
                biz.Jan_code = NullToString(dr("Jan_code"))
                biz.Maker_id = NullToZero(dr("Maker_id"))
                biz.Saler_id = NullToZero(dr("Saler_id"))
                biz.Price = NullToZero(dr("Price"))
                biz.Stock_point = NullToZero(dr("Stock_point"))
                biz.Sale_flag = NullToBool(dr("Sale_flag"))
                biz.Point_flag = NullToBool(dr("Point_flag"))
                biz.Seq = NullToZero(dr("Seq"))
                biz.Expire_date = NullToDate(dr("Expire_date"))
                biz.Purchase_price = NullToZero(dr("Purchase_price"))
                biz.Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                bizList.Add(biz)
            Next
            Return bizList
        End Function

        ''' <summary>
        ''' CreateSqlForInsert runs first and may throw on a failed validation, in which case
        ''' nothing is written and the cache is left as it is.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Goods)
            DataHandler.Insert(CreateSqlForInsert(biz))
            ' Invalidate the cache for this data
            Cache.Invalidate(Domains.Goods)
        End Sub

        ''' <summary>
        ''' Builds an INSERT that lists 22 columns and 22 values, which must stay in the same order.
        ''' goods_id is taken from the object, so it must already hold a fresh id, for example one
        ''' from GetNewID. Level is not a column and is never written.
        ''' </summary>
        Public Shared Function CreateSqlForInsert(biz As FENDAZA.Models.Goods) As String
            If Not biz.IsValid Then
                ' The exception message carries the object's broken rules as text, and no SQL is
                ' built once validation fails.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sb As New StringBuilder()
            sb.Append("INSERT INTO goods (")
            sb.Append("goods_id")
            sb.Append(",parent_goods_id")
            sb.Append(",goods_name")
            sb.Append(",short_name")
            sb.Append(",standard")
            sb.Append(",jan_code")
            sb.Append(",maker_id")
            sb.Append(",saler_id")
            sb.Append(",price")
            sb.Append(",stock_point")
            sb.Append(",sale_flag")
            sb.Append(",point_flag")
            sb.Append(",seq")
            sb.Append(",expire_date")
            sb.Append(",purchase_price")
            ' PostgreSQL folds unquoted identifiers to lower case, so the mixed case still names
            ' accounting_unit_id.
            sb.Append(",Accounting_unit_id")
            sb.Append(",base_id")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")
            sb.Append(" VALUES (")
            sb.Append(ToSqlValue(biz.Goods_id))
            sb.Append(", " & ToSqlValue(biz.Parent_goods_id))
            sb.Append(", " & ToSqlValue(biz.Goods_name))
            sb.Append(", " & ToSqlValue(biz.Short_name))
            sb.Append(", " & ToSqlValue(biz.Standard))
            sb.Append(", " & ToSqlValue(biz.Jan_code))
            sb.Append(", " & ToSqlValue(biz.Maker_id))
            sb.Append(", " & ToSqlValue(biz.Saler_id))
            sb.Append(", " & ToSqlValue(biz.Price))
            sb.Append(", " & ToSqlValue(biz.Stock_point))
            sb.Append(", " & ToSqlValue(biz.Sale_flag))
            sb.Append(", " & ToSqlValue(biz.Point_flag))
            sb.Append(", " & ToSqlValue(biz.Seq))
            sb.Append(", " & ToSqlValue(biz.Expire_date))
            sb.Append(", " & ToSqlValue(biz.Purchase_price))
            sb.Append(", " & ToSqlValue(biz.Accounting_unit_id))
            sb.Append(", " & ToSqlValue(biz.Base_id))
            sb.Append(", " & ToSqlValue(biz.Create_date))
            sb.Append(", " & ToSqlValue(biz.Create_user_id))
            sb.Append(", " & ToSqlValue(biz.Update_date))
            sb.Append(", " & ToSqlValue(biz.Update_user_id))
            sb.Append(", " & ToSqlValue(biz.Data_state))
            sb.Append(")")
            Return sb.ToString()
        End Function

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.Goods)
            ' As with Insert, validation runs inside CreateSqlForUpdate before DataHandler is
            ' called, and the cache is invalidated only afterwards.
            DataHandler.Update(CreateSqlForUpdate(biz))
            ' Invalidate the cache for this data
            Cache.Invalidate(Domains.Goods)
        End Sub

        ''' <summary>
        ''' Overwrites every column except goods_id with the object's values, including create_date
        ''' and create_user_id. The object must therefore carry the stored creation values, or they
        ''' are replaced. There is no data_state filter, so deleted rows can be changed too, for
        ''' example by writing a new data_state.
        ''' </summary>
        Public Shared Function CreateSqlForUpdate(biz As FENDAZA.Models.Goods) As String
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sb As New StringBuilder()
            sb.Append("UPDATE goods SET ")
            ' AppendLine puts a line break between assignments; SQL treats it as whitespace.
            sb.AppendLine(String.Format("parent_goods_id = {0}", ToSqlValue(biz.Parent_goods_id)))
            sb.AppendLine(String.Format(", goods_name = {0}", ToSqlValue(biz.Goods_name)))
            sb.AppendLine(String.Format(", short_name = {0}", ToSqlValue(biz.Short_name)))
            sb.AppendLine(String.Format(", standard = {0}", ToSqlValue(biz.Standard)))
            sb.AppendLine(String.Format(", jan_code = {0}", ToSqlValue(biz.Jan_code)))
            sb.AppendLine(String.Format(", maker_id = {0}", ToSqlValue(biz.Maker_id)))
            sb.AppendLine(String.Format(", saler_id = {0}", ToSqlValue(biz.Saler_id)))
            sb.AppendLine(String.Format(", price = {0}", ToSqlValue(biz.Price)))
            sb.AppendLine(String.Format(", stock_point = {0}", ToSqlValue(biz.Stock_point)))
            sb.AppendLine(String.Format(", sale_flag = {0}", ToSqlValue(biz.Sale_flag)))
            sb.AppendLine(String.Format(", point_flag = {0}", ToSqlValue(biz.Point_flag)))
            sb.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
            sb.AppendLine(String.Format(", expire_date = {0}", ToSqlValue(biz.Expire_date)))
            sb.AppendLine(String.Format(", purchase_price = {0}", ToSqlValue(biz.Purchase_price)))
            sb.AppendLine(String.Format(", Accounting_unit_id = {0}", ToSqlValue(biz.Accounting_unit_id)))
            sb.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The key is matched without a deletion filter; if no row has this goods_id, the
            ' statement changes nothing.
            sb.Append(String.Format(" WHERE goods_id = {0}", ToSqlValue(biz.Goods_id)))
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Changes only the accounting unit of one row, so no Goods object or IsValid check is
        ''' involved. The cache is invalidated as in the other writes.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub UpdateAccounting(tid As Integer,
                                           accounting_unit_id As Integer)
            DataHandler.Update(CreateSqlForUpdateAccounting(tid,
                                                            accounting_unit_id))
            Cache.Invalidate(Domains.Goods)
        End Sub

        ''' <summary>
        ''' tid is matched against goods_id. The data_state filter leaves a deleted row unchanged
        ''' even when the id matches.
        ''' </summary>
        Public Shared Function CreateSqlForUpdateAccounting(tid As Integer,
                                                            accounting_unit_id As Integer) As String
            Dim sb As New StringBuilder()
            sb.Append("UPDATE goods SET ")
            sb.AppendLine(String.Format("accounting_unit_id = {0}", ToSqlValue(accounting_unit_id)))
            sb.Append(String.Format(" WHERE goods_id = {0}", ToSqlValue(tid)))
            sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            Return sb.ToString()
        End Function

    End Class
End Namespace
