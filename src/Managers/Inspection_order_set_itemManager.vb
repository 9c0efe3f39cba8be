Imports System
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
Public NotInheritable Class Inspection_order_set_itemManager

#Region "SelectByPrimaryKey"

    ''' <summary>
    ''' Attribute with False exposes this as a select method to design-time data binding without
    ''' making it the default select method for the type.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal inspection_order_set_item_id As Integer) As Business.Inspection_order_set_item

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order_set_item WHERE ")
        sql.Append(String.Format("inspection_order_set_item_id = {0}", ToSqlValue(inspection_order_set_item_id)))
        ' The id filter alone is not enough: the row must also not be marked Deleted. For example,
        ' id 42 yields "SELECT * FROM inspection_order_set_item WHERE inspection_order_set_item_id
        ' = <42 literal> AND data_state <> <Deleted literal>".
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        ' Execute the SQL.
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Nothing is returned both when the id does not exist and when the row is logically
        ' deleted, so callers cannot tell the two cases apart.
        If table.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Construct a business object.
        Dim row As DataRow = table.Rows(0)
        Dim biz As New Business.Inspection_order_set_item
        ' Each column passes through a Null-to helper before being assigned. The same mapping is
        ' repeated in GetByWhere and GetTableByWhere, so a new column has to be added in all three
        ' places.
        biz.Inspection_order_set_item_id = NullToZero(row("Inspection_order_set_item_id"))
        biz.Inspection_order_set_id = NullToZero(row("Inspection_order_set_id"))
        biz.Item_code = NullToString(row("Item_code"))
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        ' The stored number is cast straight to the enum; VB does not check that the number is a
        ' defined member, so an unknown state comes through unchanged.
        biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)
        Return biz

    End Function

#End Region

#Region "SelectAll"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Inspection_order_set_item)

        ' GetAll owns the soft-delete filter; GetByWhere adds none of its own.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

    End Function

#End Region

#Region "SelectList"

    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE, so it must be valid SQL for this table. To hide
    ''' deleted rows, the caller must include the data_state condition.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Inspection_order_set_item)

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order_set_item")

        ' An empty string skips the WHERE clause and returns every row, including those marked
        ' Deleted. A Nothing argument fails here on .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute the SQL.
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Construct business objects.
        Dim list As New List(Of Business.Inspection_order_set_item)
        For Each row As DataRow In table.Rows
            Dim biz As New Business.Inspection_order_set_item
        biz.Inspection_order_set_item_id = NullToZero(row("Inspection_order_set_item_id"))
        biz.Inspection_order_set_id = NullToZero(row("Inspection_order_set_id"))
        biz.Item_code = NullToString(row("Item_code"))
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)
            list.Add(biz)
        Next
        Return list

    End Function

#End Region

#Region "SelectDataTable"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Inspection_order_set_itemTable

        ' Same soft-delete filter as GetAll, but the result is a typed schema table instead of a
        ' list of business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

    End Function

#End Region

#Region "SelectDataTableByWhere"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Inspection_order_set_itemTable

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order_set_item")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute the SQL.
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Construct schema objects.
        Dim schemaTable As New Schema.Inspection_order_set_itemTable
        For Each row As DataRow In table.Rows
            ' The typed row takes the table's columns but is not part of the table until it is
            ' added at the end of the loop.
            Dim schemaRow As Schema.Inspection_order_set_itemRow = schemaTable.NewInspection_order_set_itemRow
        schemaRow.Inspection_order_set_item_id = NullToZero(row("Inspection_order_set_item_id"))
        schemaRow.Inspection_order_set_id = NullToZero(row("Inspection_order_set_id"))
        schemaRow.Item_code = NullToString(row("Item_code"))
        schemaRow.Base_id = NullToZero(row("Base_id"))
        schemaRow.Create_date = NullToDate(row("Create_date"))
        schemaRow.Create_user_id = NullToZero(row("Create_user_id"))
        schemaRow.Update_date = NullToDate(row("Update_date"))
        schemaRow.Update_user_id = NullToZero(row("Update_user_id"))
        schemaRow.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)
            schemaTable.AddInspection_order_set_itemRow(schemaRow)
        Next
        Return schemaTable

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' True marks this as the default insert method for design-time data binding; Update and Delete
    ''' are marked the same way.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Inspection_order_set_item)

        ' Validation comes before any SQL is built, so an invalid object never reaches the
        ' database; the exception message carries the broken-rules text.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Build the SQL statement.
        Dim sql As New StringBuilder
    sql.Append("INSERT INTO inspection_order_set_item (")
    ' The key column is written from the object's own value and is not generated here, so it has
    ' to be set before the call, for example from GetNewID.
    sql.Append("inspection_order_set_item_id")
    sql.Append(",inspection_order_set_id")
    sql.Append(",item_code")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
        sql.Append(")")

        ' The values must stay in the same order as the column list above; adding a column means
        ' adding it in both places.
        sql.Append(" VALUES (")
        sql.Append(ToSqlValue(biz.Inspection_order_set_item_id))
        sql.Append(", " & ToSqlValue(biz.Inspection_order_set_id))
        sql.Append(", " & ToSqlValue(biz.Item_code))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' Execute the SQL.
        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region "Update"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Inspection_order_set_item)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        ' Every column except the key is overwritten, including create_date and create_user_id, so
        ' the object must still carry its original creation values.
        sql.Append("UPDATE inspection_order_set_item SET ")
    ' AppendLine ends each assignment with a newline, which SQL treats as ordinary whitespace.
    sql.AppendLine( String.Format("inspection_order_set_id = {0}", ToSqlValue(biz.Inspection_order_set_id)))
    sql.AppendLine( String.Format(", item_code = {0}", ToSqlValue(biz.Item_code)))
    sql.AppendLine( String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
    sql.AppendLine( String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
    sql.AppendLine( String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
    sql.AppendLine( String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
    sql.AppendLine( String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
    sql.AppendLine( String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The match is on the key alone, with no data_state condition. A row already marked
        ' Deleted can therefore be updated, and setting Data_state on the object can restore it.
        sql.Append(String.Format(" WHERE inspection_order_set_item_id = {0}", ToSqlValue(biz.Inspection_order_set_item_id)))

        ' Execute the SQL.
        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' This removes the row physically, whatever its data_state, unlike
    ''' LogicalDeleteByInspectionOrderSetId, which only marks rows.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal inspection_order_set_item_id As Integer)

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_order_set_item WHERE ")
        sql.Append(String.Format("inspection_order_set_item_id = {0}", ToSqlValue(inspection_order_set_item_id)))

        ' Execute the SQL.
        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "DeleteByWhere"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_order_set_item")
        ' Unlike the select and count methods, WHERE is always written here, so the caller must
        ' pass a non-empty condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' Execute the SQL.
        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "Count"

    Public Shared Function CountAll() As Integer

        ' Counts only rows not marked Deleted. CountByWhere with an empty string counts every row.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        ' The trailing space plus the space before WHERE gives a double space, which is harmless
        ' in SQL.
        sql.Append("SELECT COUNT(*) FROM inspection_order_set_item ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute the SQL.
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

    End Function

#End Region

#Region "GetNewID"

    Public Shared Function GetNewID() As Integer

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, even if the id is never used for
        ' an insert, so ids can have gaps.
        sql.Append("SELECT NEXTVAL('inspection_order_set_item_inspection_order_set_item_id_seq')")

        ' Execute the SQL.
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region
    ''' <summary>
    ''' Marks every item of one order set as Deleted in a single statement instead of removing the
    ''' rows, stamping the given update date and user.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByInspectionOrderSetId(ByVal inspection_order_set_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

        ' Build the SQL statement.
        Dim sql As New StringBuilder
        sql.Append("UPDATE inspection_order_set_item SET ")
        sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE inspection_order_set_id = {0}", ToSqlValue(inspection_order_set_id)))
        ' Rows that are already deleted are excluded, so they keep their earlier update_date and
        ' update_user_id rather than being stamped again.
        sql.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        ' Execute the SQL.
        DataHandler.Update(sql.ToString)

    End Sub
End Class
End Namespace
