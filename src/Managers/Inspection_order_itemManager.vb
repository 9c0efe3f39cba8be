Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports System.Text


Namespace Managers

''' <summary>
''' Moves inspection order item records between the inspection_order_item table and the
''' application's objects by building SQL text and passing it to DataHandler. The read methods map
''' each returned row, column by column, into either a list of Inspection_order_item objects or a
''' typed Inspection_order_itemTable. The write methods turn a model's fields back into SQL literals
''' through Utility.ToSqlValue. Rows are hidden by setting data_state to Deleted, and only the
''' methods that build their own filter skip such rows. A new row's key must come from GetNewID
''' before Insert is called, because Insert writes the id supplied by the caller.
''' </summary>
Public NotInheritable Class Inspection_order_itemManager

    ''' <summary>
    ''' Every member is Shared, so callers never need an instance.
    ''' </summary>
    Public Sub New()
    End Sub

#Region " GetByPrimaryKey "

    ''' <summary>
    ''' Returns Nothing both when the id does not exist and when its row is marked Deleted, so
    ''' callers cannot tell these two cases apart.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByPrimaryKey(inspection_order_item_id As Int32) As Inspection_order_item

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM inspection_order_item WHERE ")
        sb.Append(String.Format("inspection_order_item_id = {0}", Utility.ToSqlValue(inspection_order_item_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim data As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString)
        If data.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, since the key is expected to match at most one row.
        Dim row As System.Data.DataRow = data.Rows(0)

        ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a
        ' column added or renamed here must be changed in all three places.
        Dim obj As New Inspection_order_item()
        obj.Inspection_order_item_id = Utility.NullToZero(row.Item("Inspection_order_item_id"))
        obj.Inspection_order_id = Utility.NullToZero(row.Item("Inspection_order_id"))
        obj.Item_code = Utility.NullToString(row.Item("Item_code"))
        obj.Base_id = Utility.NullToZero(row.Item("Base_id"))
        obj.Create_date = Utility.NullToDate(row.Item("Create_date"))
        obj.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        obj.Update_date = Utility.NullToDate(row.Item("Update_date"))
        obj.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        ' The stored number is cast straight to the enum, so a value with no matching member still
        ' becomes a DataState holding that number.
        obj.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)

        Return obj

    End Function

#End Region

#Region " GetAll "

    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetAll() As List(Of Inspection_order_item)
        ' Builds the default filter that hides Deleted rows and hands it to GetByWhere.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

#End Region

#Region " GetByWhere "

    ''' <summary>
    ''' The text is used verbatim as the WHERE clause, and no data_state filter is added, so a
    ''' caller passing "inspection_order_id = 5" also gets that order's Deleted items. An empty
    ''' string returns every row, and Nothing fails at the Length call.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Inspection_order_item)

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM inspection_order_item")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim data As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString)

        Dim coll As New List(Of Inspection_order_item)
        ' A query that matches no rows returns an empty list, not Nothing.
        For Each row As System.Data.DataRow In data.Rows

            Dim obj As New Inspection_order_item()
            obj.Inspection_order_item_id = Utility.NullToZero(row.Item("Inspection_order_item_id"))
            obj.Inspection_order_id = Utility.NullToZero(row.Item("Inspection_order_id"))
            obj.Item_code = Utility.NullToString(row.Item("Item_code"))
            obj.Base_id = Utility.NullToZero(row.Item("Base_id"))
            obj.Create_date = Utility.NullToDate(row.Item("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row.Item("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)
            coll.Add(obj)

        Next

        Return coll

    End Function

#End Region

#Region " GetTable "

    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTable() As Inspection_order_itemTable
        ' Same default filter as GetAll, but the result is the typed table used for data binding.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTableByWhere(whereSQL As String) As Inspection_order_itemTable

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM inspection_order_item")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim data As System.Data.DataTable = DataHandler.GetDataTable(sb.ToString)

        Dim table As New Inspection_order_itemTable
        For Each row As System.Data.DataRow In data.Rows

            ' The row is created by the typed table and only belongs to it once
            ' AddInspection_order_itemRow runs after all fields are set.
            Dim dr As Inspection_order_itemRow = table.NewInspection_order_itemRow
            dr.Inspection_order_item_id = Utility.NullToZero(row.Item("Inspection_order_item_id"))
            dr.Inspection_order_id = Utility.NullToZero(row.Item("Inspection_order_id"))
            dr.Item_code = Utility.NullToString(row.Item("Item_code"))
            dr.Base_id = Utility.NullToZero(row.Item("Base_id"))
            dr.Create_date = Utility.NullToDate(row.Item("Create_date"))
            dr.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            dr.Update_date = Utility.NullToDate(row.Item("Update_date"))
            dr.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            dr.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), Enums.DataState)
            table.AddInspection_order_itemRow(dr)

        Next

        Return table

    End Function

#End Region

#Region " Insert "

    <DataObjectMethod(DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(biz As FENDAZA.Models.Inspection_order_item)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database, and its broken-rule list becomes the exception message.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim strSQL As New StringBuilder
        strSQL.Append("INSERT INTO inspection_order_item (")
        ' The column list and the VALUES list must stay in the same order, because values are
        ' matched to columns by position only.
        strSQL.Append("inspection_order_item_id")
        strSQL.Append(",inspection_order_id")
        strSQL.Append(",item_code")
        strSQL.Append(",base_id")
        strSQL.Append(",create_date")
        strSQL.Append(",create_user_id")
        strSQL.Append(",update_date")
        strSQL.Append(",update_user_id")
        strSQL.Append(",data_state")
        strSQL.Append(")")
        strSQL.Append(" VALUES (")

        ' The key is written explicitly rather than left to the sequence, so callers fill it from
        ' GetNewID first.
        strSQL.Append(Utility.ToSqlValue(biz.Inspection_order_item_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Inspection_order_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Item_code))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
        strSQL.Append(")")

        DataHandler.Insert(strSQL.ToString)

    End Sub

#End Region

#Region " Update "

    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub Update(biz As FENDAZA.Models.Inspection_order_item)

        ' Uses the same validation gate as Insert.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim strSQL As New StringBuilder
        strSQL.Append("UPDATE inspection_order_item SET ")
        ' Every column except the key is overwritten, including the create fields, so the object
        ' must carry its original create values or they are replaced. AppendLine only adds
        ' newlines, which SQL treats as spaces.
        strSQL.AppendLine(String.Format("inspection_order_id = {0}", Utility.ToSqlValue(biz.Inspection_order_id)))
        strSQL.AppendLine(String.Format(", item_code = {0}", Utility.ToSqlValue(biz.Item_code)))
        strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' Matches on the key alone, so a row already marked Deleted is still updated and can be
        ' restored by changing Data_state.
        strSQL.Append(String.Format(" WHERE inspection_order_item_id = {0}", Utility.ToSqlValue(biz.Inspection_order_item_id)))

        DataHandler.Update(strSQL.ToString)

    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' Removes the row physically, unlike LogicalDeleteByInspectionOrderId, and ignores data_state.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(inspection_order_item_id As Int32)

        Dim sb As New StringBuilder
        sb.Append("DELETE FROM inspection_order_item WHERE ")
        sb.Append(String.Format("inspection_order_item_id = {0}", Utility.ToSqlValue(inspection_order_item_id)))

        DataHandler.Delete(sb.ToString)

    End Sub

#End Region

#Region " DeleteByWhere "

    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(whereSQL As String)

        Dim sb As New StringBuilder
        sb.Append("DELETE FROM inspection_order_item")
        ' WHERE is always appended, unlike in the select methods, so the caller must supply a
        ' condition.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString)

    End Sub

#End Region

#Region " CountAll "

    Public Shared Function CountAll() As Int32
        ' Counts only rows not marked Deleted, matching what GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

#End Region

#Region " CountByWhere "

    Public Shared Function CountByWhere(whereSQL As String) As Int32

        Dim sb As New StringBuilder
        ' The trailing space plus " WHERE " gives a double space, which SQL ignores.
        sb.Append("SELECT COUNT(*) FROM inspection_order_item ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Return CInt(DataHandler.GetScalar(sb.ToString))

    End Function

#End Region

#Region " GetNewID "

    Public Shared Function GetNewID() As Int32

        Dim sb As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, and the value is not handed back
        ' if the insert never runs, so ids can have gaps but are never issued twice.
        sb.Append("SELECT NEXTVAL('inspection_order_item_inspection_order_item_id_seq')")

        Return CInt(DataHandler.GetScalar(sb.ToString))

    End Function

#End Region

#Region "LogicalDeleteByInspectionOrderId"

    ''' <summary>
    ''' Marks every item of one inspection order as Deleted in a single statement and stamps it with
    ''' the given update date and user.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub LogicalDeleteByInspectionOrderId(inspection_order_id As Int32, update_date As DateTime, update_user_id As Int32)

        Dim strSQL As New StringBuilder
        strSQL.Append("UPDATE inspection_order_item SET ")
        strSQL.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        strSQL.Append(String.Format(" WHERE inspection_order_id = {0}", Utility.ToSqlValue(inspection_order_id)))
        ' Rows that are already Deleted are left out, so their earlier update stamps are kept. For
        ' example, with items 7 (active) and 8 (Deleted) under the order, only item 7 gets the new
        ' date and user.
        strSQL.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        DataHandler.Update(strSQL.ToString)

    End Sub

#End Region


End Class
End Namespace
