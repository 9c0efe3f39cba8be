Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Managers
''' <summary>
''' Maps the introduce_kbn table to Introduce_kbn objects and to an Introduce_kbnTable. Each method
''' builds its SQL as text, formats values with Utility.ToSqlValue and runs the statement through
''' DataHandler. GetByPrimaryKey, GetAll, GetTable and CountAll leave out rows whose data_state
''' equals DataState.Deleted, while the ByWhere methods apply only the filter the caller passes in.
''' Insert and Update reject an object whose IsValid is false before they build any SQL, and Delete
''' removes rows outright rather than marking them. New keys come from a database sequence through
''' GetNewID, and GetNewSEQ computes the next ordering value among rows that are not deleted.
''' </summary>
Public NotInheritable Class Introduce_kbnManager

#Region "Select"

    ''' <summary>
    ''' Returns Nothing when no row has this id or the matching row is marked deleted, so callers
    ''' must check for Nothing. Only the first row is mapped.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal introduce_kbn_id As Integer) As Introduce_kbn

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM introduce_kbn WHERE ")
        sb.Append(String.Format("introduce_kbn_id = {0}", Utility.ToSqlValue(introduce_kbn_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        If 0 = dt.Rows.Count Then
            Return Nothing
        End If

        Dim dr As DataRow = dt.Rows(0)

        Dim biz As New Introduce_kbn

        ' The Utility.NullTo* helpers turn database nulls into zero, an empty string or a date
        ' value, so no property receives DBNull. This column-to-property mapping is repeated in
        ' GetByWhere and GetTableByWhere, and the column list is repeated in Insert and Update, so
        ' a new column must be added in all five places.
        biz.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
        biz.Introduce_kbn_name = Utility.NullToString(dr("Introduce_kbn_name"))
        biz.Point_rate_source = Utility.NullToZeroD(dr("Point_rate_source"))
        biz.Point_rate_destination = Utility.NullToZeroD(dr("Point_rate_destination"))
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
    ''' Passes the soft-delete filter to GetByWhere. There is no ORDER BY, so the list comes back in
    ''' whatever order the database returns.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Introduce_kbn)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL is appended after WHERE exactly as given. An empty string selects every row,
    ''' deleted ones included, and Nothing throws at the Length check. When nothing matches, the
    ''' result is an empty list, never Nothing.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Introduce_kbn)

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM introduce_kbn")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim list As New List(Of Introduce_kbn)

        For Each dr As DataRow In dt.Rows
            Dim biz As New Introduce_kbn

            biz.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
            biz.Introduce_kbn_name = Utility.NullToString(dr("Introduce_kbn_name"))
            biz.Point_rate_source = Utility.NullToZeroD(dr("Point_rate_source"))
            biz.Point_rate_destination = Utility.NullToZeroD(dr("Point_rate_destination"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            list.Add(biz)
        Next

        Return list

    End Function

    ''' <summary>
    ''' Applies the same filter as GetAll but returns a typed table instead of a list.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Introduce_kbnTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Introduce_kbnTable

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM introduce_kbn")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim table As New Introduce_kbnTable

        For Each dr As DataRow In dt.Rows
            ' A row created with NewIntroduce_kbnRow carries the table's schema but is not part of
            ' the table until AddIntroduce_kbnRow is called below.
            Dim row As Introduce_kbnRow = table.NewIntroduce_kbnRow()

            row.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
            row.Introduce_kbn_name = Utility.NullToString(dr("Introduce_kbn_name"))
            row.Point_rate_source = Utility.NullToZeroD(dr("Point_rate_source"))
            row.Point_rate_destination = Utility.NullToZeroD(dr("Point_rate_destination"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Expire_date = Utility.NullToDate(dr("Expire_date"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))
            table.AddIntroduce_kbnRow(row)
        Next

        Return table

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' Throws InvalidBusinessObjectException with the text of the broken rules when validation
    ''' fails. Introduce_kbn_id is written as given and is not generated here, so the caller must
    ''' set it first, for example from GetNewID.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Introduce_kbn)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As New StringBuilder()
        sb.Append("INSERT INTO introduce_kbn (")
        sb.Append("introduce_kbn_id")
        sb.Append(",introduce_kbn_name")
        sb.Append(",point_rate_source")
        sb.Append(",point_rate_destination")
        sb.Append(",seq")
        sb.Append(",expire_date")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")

        ' The twelve column names above must stay in the same order as the twelve values below, or
        ' values land in the wrong columns.
        sb.Append(")")
        sb.Append(" VALUES (")
        sb.Append(Utility.ToSqlValue(biz.Introduce_kbn_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Introduce_kbn_name))
        sb.Append(", " + Utility.ToSqlValue(biz.Point_rate_source))
        sb.Append(", " + Utility.ToSqlValue(biz.Point_rate_destination))
        sb.Append(", " + Utility.ToSqlValue(biz.Seq))
        sb.Append(", " + Utility.ToSqlValue(biz.Expire_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")
        DataHandler.Insert(sb.ToString())

    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Overwrites every column, including create_date and create_user_id. The object must therefore
    ''' still hold the original creation values, or they are replaced. When no row has the given id,
    ''' no row changes.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Introduce_kbn)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As New StringBuilder()
        sb.Append("UPDATE introduce_kbn SET ")
        ' Each assignment goes on its own line, and each later assignment starts with a comma, so
        ' the SET list stays valid SQL across the line breaks.
        sb.AppendLine(String.Format("introduce_kbn_name = {0}", Utility.ToSqlValue(biz.Introduce_kbn_name)))
        sb.AppendLine(String.Format(", point_rate_source = {0}", Utility.ToSqlValue(biz.Point_rate_source)))
        sb.AppendLine(String.Format(", point_rate_destination = {0}", Utility.ToSqlValue(biz.Point_rate_destination)))
        sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sb.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' There is no data_state condition here, so rows marked deleted can still be updated, and
        ' reactivated by writing a different Data_state.
        sb.Append(String.Format(" WHERE introduce_kbn_id = {0}", Utility.ToSqlValue(biz.Introduce_kbn_id)))
        DataHandler.Update(sb.ToString())

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes the row physically, whatever its data_state. The Select methods only hide deleted
    ''' rows by data_state; this one actually erases the row.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal introduce_kbn_id As Integer)

        Dim sb As New StringBuilder
        sb.Append("DELETE FROM introduce_kbn WHERE ")
        sb.Append(String.Format("introduce_kbn_id = {0}", Utility.ToSqlValue(introduce_kbn_id)))
        DataHandler.Delete(sb.ToString())

    End Sub

    ''' <summary>
    ''' WHERE is always emitted. With an empty whereSQL the statement ends in a bare WHERE, which
    ''' the database rejects as invalid SQL, so no rows are deleted. The filter text is inserted
    ''' exactly as given.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sb As New StringBuilder
        sb.Append("DELETE FROM introduce_kbn")
        sb.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sb.ToString())

    End Sub

#End Region

#Region "Count"

    Public Shared Function CountAll() As Integer

        ' Counts the same rows that GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Uses the same whereSQL rule as GetByWhere: an empty string counts every row, deleted ones
    ''' included. CInt converts the COUNT(*) scalar that GetScalar returns.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sb As New StringBuilder()
        sb.Append("SELECT COUNT(*) FROM introduce_kbn ")
        If 0 < whereSQL.Length Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function

#End Region

#Region "GetNewID"

    Public Shared Function GetNewID() As Integer

        Dim sb As New StringBuilder()
        ' NEXTVAL advances the PostgreSQL sequence on every call, even if the id is never
        ' inserted, so stored ids can have gaps.
        sb.Append("SELECT NEXTVAL('introduce_kbn_introduce_kbn_id_seq')")
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function

    ''' <summary>
    ''' Returns the highest seq among rows that are not deleted, plus one. COALESCE turns the NULL
    ''' that MAX gives on no rows into 0, so an empty table yields 1. For example, non-deleted seqs
    ''' 1, 2 and 5 plus a deleted row with seq 7 yield 6. The value is not reserved; it is computed
    ''' from the rows present at the time of the call.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer

        Dim sb As New StringBuilder()
        sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM introduce_kbn")
        sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function

#End Region

End Class
End Namespace
