Imports System
Imports System.Text
Imports System.Data
Imports System.ComponentModel
Imports System.Collections.Generic

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps the cg_layout table to objects. Each method builds SQL text, passes it to DataHandler, then
''' copies each result row field by field into a Business.Cg_layout, into a Cg_layoutRow inside a
''' Cg_layoutTable, or into a count. Literal values reach the SQL through Utility.ToSqlValue, while
''' whereSQL arguments are appended as given. A row counts as removed when data_state equals
''' Enums.DataState.Deleted: GetByPrimaryKey, GetTable, CountAll, GetAll and GetNewSEQ skip such
''' rows, but the ByWhere methods skip them only if the caller's clause says so, and Delete removes
''' the row outright. Insert and Update reject objects whose IsValid is false, and Insert writes
''' whatever key the caller set, which GetNewID can supply from the database sequence.
''' </summary>
Public NotInheritable Class Cg_layoutManager

    '=== Constructors ===
    Public Sub New()
    End Sub

    '=== Select by primary key ===
    ''' <summary>
    ''' Gets a value from primary key given
    ''' </summary>
    ''' <param name="layout_id">primary key</param>
    ''' <returns>return matching Cg_layout object; otherwise return Nothing</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal layout_id As Integer) As Business.Cg_layout
        ' Because of the deleted-state filter, a soft-deleted layout and a missing one look the
        ' same to callers: both return Nothing.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM cg_layout WHERE ")
        sb.Append(String.Format("layout_id = {0}", Utility.ToSqlValue(layout_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' layout_id is treated as the unique key, so only the first row is read and any
            ' further rows are ignored.
            Dim row As DataRow = dt.Rows(0)
            Dim biz As New Business.Cg_layout

            ' Each column goes through a Utility.Null converter before reaching its typed
            ' property; the same nine-field mapping is repeated in GetByWhere and GetTableByWhere
            ' and must be kept in step when a column is added or renamed.
            biz.Layout_id = Utility.NullToZero(row("Layout_id"))
            biz.Layout_name = Utility.NullToString(row("Layout_name"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            Return biz
        End If
    End Function

    '=== Select by WHERE clause ===
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Cg_layout)
        ' build sql
        Dim sb As New StringBuilder
        ' whereSQL is appended verbatim after WHERE, so it may also carry an ORDER BY, as GetAll
        ' does; an empty string selects every row including deleted ones, and Nothing fails at the
        ' Length call.
        sb.Append("SELECT * FROM cg_layout")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        ' convert to object
        Dim lists As New List(Of Business.Cg_layout)
        ' Objects are added in the order the database returns rows; with no match the result is an
        ' empty list, not Nothing.
        For Each row As DataRow In dt.Rows
            Dim biz As New Business.Cg_layout

            biz.Layout_id = Utility.NullToZero(row("Layout_id"))
            biz.Layout_name = Utility.NullToString(row("Layout_name"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            lists.Add(biz)
        Next

        Return lists
    End Function

    '=== Select by all records ===
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Cg_layoutTable
        ' Returns only non-deleted rows in the typed table shape; there is no ORDER BY, so row
        ' order is left to the database.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    '=== Select by WHERE clause ===
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Cg_layoutTable
        ' build sql
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM cg_layout")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        ' convert to object
        Dim table As New Cg_layoutTable
        For Each row As DataRow In dt.Rows
            ' NewCg_layoutRow gives a row with the table's schema, but it only joins the table
            ' when AddCg_layoutRow runs below.
            Dim record As Cg_layoutRow = table.NewCg_layoutRow()

            record.Layout_id = Utility.NullToZero(row("Layout_id"))
            record.Layout_name = Utility.NullToString(row("Layout_name"))
            record.Seq = Utility.NullToZero(row("Seq"))
            record.Base_id = Utility.NullToZero(row("Base_id"))
            record.Create_date = Utility.NullToDate(row("Create_date"))
            record.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            record.Update_date = Utility.NullToDate(row("Update_date"))
            record.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            record.Data_state = Utility.NullToZero(row("Data_state"))

            table.AddCg_layoutRow(record)
        Next

        Return table
    End Function

    '=== Insert one record ===
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Cg_layout)
        ' Validation runs before any SQL is built, so an invalid object never reaches DataHandler;
        ' the exception message carries the broken rules.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sb As New StringBuilder
        sb.Append("INSERT INTO cg_layout (")
        ' layout_id is written explicitly, so the caller must set it first, for example from
        ' GetNewID; the column list and the VALUES list must stay in the same order.
        sb.Append("layout_id")
        sb.Append(",layout_name")
        sb.Append(",seq")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        sb.Append(Utility.ToSqlValue(biz.Layout_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Layout_name))
        sb.Append(", " & Utility.ToSqlValue(biz.Seq))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString)
    End Sub

    '=== Update one record ===
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Cg_layout)
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sb As New StringBuilder
        sb.Append("UPDATE cg_layout SET ")
        ' Every column except the key is overwritten, create_date and create_user_id included, so
        ' the object must still hold the original creation values or they will be replaced.
        sb.AppendLine(String.Format("layout_name = {0}", Utility.ToSqlValue(biz.Layout_name)))
        sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key only selects the row and is never changed; if no row has this layout_id, nothing
        ' is updated.
        sb.Append(String.Format(" WHERE layout_id = {0}", Utility.ToSqlValue(biz.Layout_id)))

        DataHandler.Update(sb.ToString)
    End Sub

    '=== Delete one record ===
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal layout_id As Integer)
        Dim sb As New StringBuilder
        ' This removes the row physically, unlike the data_state marking that the select and count
        ' methods filter on.
        sb.Append("DELETE FROM cg_layout WHERE ")
        sb.Append(String.Format("layout_id = {0}", Utility.ToSqlValue(layout_id)))

        DataHandler.Delete(sb.ToString)
    End Sub

    '=== Delete record by given WHERE clause ===
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM cg_layout")
        ' Unlike the select methods, WHERE is always written here, so whereSQL must hold a
        ' condition; deleted state is not considered.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString)
    End Sub

    '=== Count all records ===
    Public Shared Function CountAll() As Integer
        ' Counts non-deleted rows only, by routing the same data_state filter through
        ' CountByWhere.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    '=== Count by given WHERE clause ===
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sb As StringBuilder = New StringBuilder
        ' The count comes from loading every matching row and reading dt.Rows.Count, so the work
        ' grows with the number of rows matched; an empty whereSQL counts deleted rows too.
        sb.Append("SELECT * FROM cg_layout ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Return dt.Rows.Count
    End Function

    '=== Get a new ID ===
    Public Shared Function GetNewID() As Integer
        Dim sb As New StringBuilder
        ' NEXTVAL advances the named database sequence, so each call returns a new value even if
        ' that value is never inserted.
        sb.Append("SELECT NEXTVAL('cg_layout_layout_id_seq')")

        Dim result As Integer = DataHandler.GetScalar(sb.ToString)
        Return result
    End Function

    '=== Get a new SEQ ===
    Public Shared Function GetNewSEQ() As Integer
        Dim sb As New StringBuilder
        ' The next display order is one past the largest seq among non-deleted rows; for example,
        ' live seqs 2, 5 and 7 give 8. Deleted rows are ignored, so a deleted row's seq can be
        ' handed out again.
        sb.Append("SELECT MAX(seq) FROM cg_layout")
        sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        ' MAX yields NULL when no non-deleted row exists, so the scalar goes through
        ' Utility.NullToZero before 1 is added.
        Dim result As Integer = Utility.NullToZero(DataHandler.GetScalar(sb.ToString)) + 1

        Return result
    End Function

    '=== Select by all records ===
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Cg_layout)
        ' ORDER BY seq rides inside the WHERE text, which works because GetByWhere appends the
        ' clause last; of the list-returning selects here, only this one sorts by seq.
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

End Class
End Namespace
