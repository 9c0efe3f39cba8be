Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Maps rows of the reserve_remark_item table to and from objects by building SQL text and
    ''' handing it to DataHandler. Every member is Shared, so the class holds no instance state.
    ''' Reads come in three shapes: a single object by key, a list of objects, or a typed
    ''' Reserve_remark_itemTable. The list, table and count forms each have a no-argument variant
    ''' that adds a filter excluding rows whose data_state is Deleted, while their ByWhere variants
    ''' pass the caller's condition through unchanged. Insert and Update validate the business
    ''' object before writing anything, Delete removes rows outright, and GetNewID draws key values
    ''' from a database sequence.
    ''' </summary>
    Public NotInheritable Class Reserve_remark_itemManager

#Region "Select Methods"
        ''' <summary>
        ''' The DataObjectMethod attributes let design-time data source tooling discover these
        ''' methods; False marks this select as not the default one, while Insert, Update and both
        ''' delete methods are flagged True.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal item_id As Integer) As Reserve_remark_item
            Dim ret As Reserve_remark_item
            Dim sql As New StringBuilder
            ' For example, GetByPrimaryKey(5) builds "SELECT * FROM reserve_remark_item WHERE
            ' item_id = " plus the rendered 5, then " AND data_state <> " plus the rendered
            ' Deleted state, so a row marked Deleted is treated as absent.
            sql.Append("SELECT * FROM reserve_remark_item WHERE ")
            sql.Append(String.Format("item_id = {0}", Utility.ToSqlValue(item_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' A missing row and a row marked Deleted both yield Nothing rather than an exception,
            ' so callers must test the result for Nothing.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read, since item_id is expected to identify one row; any
            ' further rows would be ignored.
            Dim dr As DataRow = dt.Rows(0)

            ret = New Reserve_remark_item()
            ' Each column passes through a Utility null helper before assignment so a database
            ' NULL does not reach the typed property. The same column-by-column mapping is
            ' repeated in GetByWhere and GetTableByWhere, so a new column must be added in all
            ' three places as well as in Insert and Update.
            ret.Item_id = Utility.NullToZero(dr("Item_id"))
            ret.Caption = Utility.NullToString(dr("Caption"))
            ' The stored integer is cast straight to ItemTypeEnum, and the cast does not check
            ' that the value is a defined member of the enum.
            ret.Itemtype = CType(Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
            ret.Expire_date = Utility.NullToDate(dr("Expire_date"))
            ret.Seq = Utility.NullToZero(dr("Seq"))
            ret.Height = Utility.NullToZero(dr("Height"))
            ret.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            ret.Actions_id = Utility.NullToZero(dr("Actions_id"))
            ret.Base_id = Utility.NullToZero(dr("Base_id"))
            ret.Create_date = Utility.NullToDate(dr("Create_date"))
            ret.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            ret.Update_date = Utility.NullToDate(dr("Update_date"))
            ret.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ret.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            Return ret
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Reserve_remark_item)
            ' The Deleted filter lives here rather than in GetByWhere, so GetAll hides
            ' soft-deleted rows while direct GetByWhere calls do not.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reserve_remark_item)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM reserve_remark_item")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Reserve_remark_item)

            ' No ORDER BY is added, so the list follows whatever row order the database returns
            ' rather than Seq.
            For Each dr As DataRow In dt.Rows
                Dim item As New Reserve_remark_item()
                item.Item_id = Utility.NullToZero(dr("Item_id"))
                item.Caption = Utility.NullToString(dr("Caption"))
                item.Itemtype = CType(Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
                item.Expire_date = Utility.NullToDate(dr("Expire_date"))
                item.Seq = Utility.NullToZero(dr("Seq"))
                item.Height = Utility.NullToZero(dr("Height"))
                item.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
                item.Actions_id = Utility.NullToZero(dr("Actions_id"))
                item.Base_id = Utility.NullToZero(dr("Base_id"))
                item.Create_date = Utility.NullToDate(dr("Create_date"))
                item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                item.Update_date = Utility.NullToDate(dr("Update_date"))
                item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                item.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

                list.Add(item)
            Next

            Return list
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Reserve_remark_itemTable
            ' Applies the same Deleted filter as GetAll but returns the typed table form, which
            ' suits data binding.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reserve_remark_itemTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM reserve_remark_item")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Reserve_remark_itemTable

            For Each dr As DataRow In dt.Rows
                ' NewReserve_remark_itemRow only creates a row with the table's schema; the row
                ' becomes part of the table when AddReserve_remark_itemRow runs after all fields
                ' are set.
                Dim row As Reserve_remark_itemRow = table.NewReserve_remark_itemRow
                row.Item_id = Utility.NullToZero(dr("Item_id"))
                row.Caption = Utility.NullToString(dr("Caption"))
                row.Itemtype = CType(Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Height = Utility.NullToZero(dr("Height"))
                row.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
                row.Actions_id = Utility.NullToZero(dr("Actions_id"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

                table.AddReserve_remark_itemRow(row)
            Next
            Return table
        End Function
#End Region

#Region "Insert Method"
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Reserve_remark_item)
            ' Validation runs before any SQL is built, so an invalid object raises
            ' InvalidBusinessObjectException carrying the broken-rule text and the table is left
            ' untouched.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO reserve_remark_item (")
            ' item_id is written explicitly from biz.Item_id, so the key must be set before Insert
            ' is called; GetNewID is the method here that draws a value from the sequence. The
            ' column list must match the VALUES list below one for one, in the same order.
            sql.Append("item_id")
            sql.Append(",caption")
            sql.Append(",itemtype")
            sql.Append(",expire_date")
            sql.Append(",seq")
            sql.Append(",Height")
            sql.Append(",treatment_id")
            sql.Append(",actions_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Item_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Caption))
            sql.Append(", " & Utility.ToSqlValue(biz.Itemtype))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Height))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Actions_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)
        End Sub
#End Region

#Region "Update Method"
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Reserve_remark_item)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE reserve_remark_item SET ")
            ' AppendLine puts each SET clause on its own line, which the database reads as
            ' whitespace, and the leading commas keep the assignment list well formed.
            sql.AppendLine(String.Format("caption = {0}", Utility.ToSqlValue(biz.Caption)))
            sql.AppendLine(String.Format(", itemtype = {0}", Utility.ToSqlValue(biz.Itemtype)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", Height = {0}", Utility.ToSqlValue(biz.Height)))
            sql.AppendLine(String.Format(", treatment_id = {0}", Utility.ToSqlValue(biz.Treatment_id)))
            sql.AppendLine(String.Format(", actions_id = {0}", Utility.ToSqlValue(biz.Actions_id)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are overwritten as well, so biz must still carry the
            ' values originally read from the row, or the original creation data is replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' The key only selects the row and is never changed itself; this method does not check
            ' how many rows the statement affected.
            sql.Append(String.Format(" WHERE item_id = {0}", Utility.ToSqlValue(biz.Item_id)))

            DataHandler.Update(sql.ToString)
        End Sub
#End Region

#Region "Delete Methods"
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal item_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM reserve_remark_item WHERE ")
            sql.Append(String.Format("item_id = {0}", Utility.ToSqlValue(item_id)))

            DataHandler.Delete(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM reserve_remark_item")
            ' Unlike the select and count helpers, this one always adds WHERE, so whereSQL must be
            ' a non-empty condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)
        End Sub
#End Region

#Region "CountAll Methods"
        Public Shared Function CountAll() As Integer
            ' Counts only rows not marked Deleted, matching the rows GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            ' The trailing space here and the leading space of " WHERE " produce a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM reserve_remark_item ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) comes back as a single scalar object, which CInt converts to Integer.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' NEXTVAL is the PostgreSQL sequence function. Each call advances
            ' reserve_remark_item_item_id_seq and returns a fresh value even if the caller never
            ' inserts a row with it, so gaps in item_id are normal.
            sql.Append("SELECT NEXTVAL('reserve_remark_item_item_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

    End Class

End Namespace
