Imports System.Text
Imports System.ComponentModel
imports FENDAZA.Business
imports FENDAZA.Schema
imports FENDAZA.Common
imports FENDAZA.Common.Enums

Namespace Managers

''' <summary>
''' Manages database access for Recommend datatype.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage(
    "Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")> _
Public NotInheritable Class RecommendManager

#Region "Standard methods for select, insert, update, and delete"

    ' Retrieves a Recommend object based on its primary key.
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal recommend_id As Integer) As Recommend

        ' SELECT * FROM recommend WHERE recommend_id = {0}
        Dim _sql As New StringBuilder()
        ' The id is formatted by ToSqlValue and written into the SQL text, and the data_state
        ' filter added next means a row marked Deleted is treated the same as a missing one.
        _sql.Append("SELECT * FROM recommend WHERE ")
        _sql.Append(String.Format("recommend_id = {0}", ToSqlValue(recommend_id)))

        ' and data_state is not deleted
        _sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        ' get DataTable
        Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString())

        ' Both "no such id" and "row logically deleted" end here, so callers must check for
        ' Nothing before using the result.
        If _dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read because recommend_id is matched as the primary key, so at
        ' most one row is expected.
        Dim _row As DataRow = _dt.Rows(0)

        ' create and fill the object
        Dim _recommend As New Recommend
        ' Each column is read by name and passed through NullToZero or NullToDate before
        ' assignment; a column missing from the result makes the DataRow indexer throw.
        _recommend.Recommend_id = NullToZero(_row("Recommend_id"))
        _recommend.Treatment_id = NullToZero(_row("Treatment_id"))
        _recommend.Recommend_treatment_id = NullToZero(_row("Recommend_treatment_id"))
        _recommend.Base_id = NullToZero(_row("Base_id"))
        _recommend.Create_date = NullToDate(_row("Create_date"))
        _recommend.Create_user_id = NullToZero(_row("Create_user_id"))
        _recommend.Update_date = NullToDate(_row("Update_date"))
        _recommend.Update_user_id = NullToZero(_row("Update_user_id"))
        _recommend.Data_state = NullToZero(_row("Data_state"))

        Return _recommend
    End Function

    ' Gets a List(Of Recommend) based on a WHERE clause.
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Recommend)

        ' SELECT * FROM recommend WHERE {0}
        Dim _sql As New StringBuilder()
        _sql.Append("SELECT * FROM recommend")
        ' An empty whereSQL adds no WHERE, so every row is returned, deleted ones included;
        ' whereSQL must not be Nothing, because .Length would throw.
        If whereSQL.Length > 0 Then
           ' The clause is appended verbatim, so it may carry trailing text such as ORDER BY,
           ' which GetAll relies on.
           _sql.Append(" WHERE "): _sql.Append(whereSQL)
        End If

        ' get DataTable
        Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString())

        ' create and fill the collection
        Dim _list As New List(Of Recommend)
        ' One Recommend is built per row, in the order the database returned them, using the same
        ' column mapping as GetByPrimaryKey.
        For Each _row As DataRow In _dt.Rows
            Dim _recommend As New Recommend
            _recommend.Recommend_id = NullToZero(_row("Recommend_id"))
            _recommend.Treatment_id = NullToZero(_row("Treatment_id"))
            _recommend.Recommend_treatment_id = NullToZero(_row("Recommend_treatment_id"))
            _recommend.Base_id = NullToZero(_row("Base_id"))
            _recommend.Create_date = NullToDate(_row("Create_date"))
            _recommend.Create_user_id = NullToZero(_row("Create_user_id"))
            _recommend.Update_date = NullToDate(_row("Update_date"))
            _recommend.Update_user_id = NullToZero(_row("Update_user_id"))
            _recommend.Data_state = NullToZero(_row("Data_state"))

            _list.Add(_recommend)
        Next

        ' With no matching rows the list is empty rather than Nothing.
        Return _list
    End Function

    ' Gets all active rows from the Recommend table.
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As RecommendTable
        ' This builds the clause "data_state <> " plus the formatted Deleted value and hands it to
        ' GetTableByWhere, so only active rows come back.
        Return (GetTableByWhere(String.Format("data_state <> {0}", _
            ToSqlValue(DataState.Deleted))))
    End Function

    ' Gets Recommend rows from the table based on a WHERE clause.
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As RecommendTable

        ' SELECT * FROM recommend WHERE {0}
        Dim _sql As New StringBuilder()
        _sql.Append("SELECT * FROM recommend")
        ' As in GetByWhere, an empty clause returns every row, including deleted ones.
        If whereSQL.Length > 0 Then
            _sql.Append(" WHERE ")
            _sql.Append(whereSQL)
        End If

        ' get DataTable
        Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString())

        ' create and fill the collection
        Dim _table As New RecommendTable
        For Each _row As DataRow In _dt.Rows
            ' NewRecommendRow gives a row that has the table's schema but does not belong to the
            ' table until AddRecommendRow is called below.
            Dim _recommend As RecommendRow = _table.NewRecommendRow()
            _recommend.Recommend_id = NullToZero(_row("Recommend_id"))
            _recommend.Treatment_id = NullToZero(_row("Treatment_id"))
            _recommend.Recommend_treatment_id = NullToZero(_row("Recommend_treatment_id"))
            _recommend.Base_id = NullToZero(_row("Base_id"))
            _recommend.Create_date = NullToDate(_row("Create_date"))
            _recommend.Create_user_id = NullToZero(_row("Create_user_id"))
            _recommend.Update_date = NullToDate(_row("Update_date"))
            _recommend.Update_user_id = NullToZero(_row("Update_user_id"))
            _recommend.Data_state = NullToZero(_row("Data_state"))

            ' Without this call the filled row would be dropped and the returned table would stay
            ' empty.
            _table.AddRecommendRow(_recommend)
        Next

        Return (_table)
    End Function

    ' Inserts a Recommend into the database.
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Recommend)
        ' validate the object before inserting
        If Not biz.IsValid Then
            ' Validation failure stops the insert before any SQL is built; the exception message
            ' is the text of the object's broken rules.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' INSERT INTO recommend (...) VALUES (...)
        Dim _sql As New StringBuilder()
        _sql.Append("INSERT INTO recommend (")

        _sql.Append("recommend_id")
        _sql.Append(",treatment_id")
        _sql.Append(",recommend_treatment_id")
        _sql.Append(",base_id")
        _sql.Append(",create_date")
        _sql.Append(",create_user_id")
        _sql.Append(",update_date")
        _sql.Append(",update_user_id")
        _sql.Append(",data_state")
        _sql.Append(")")

        _sql.Append(" VALUES (")
        ' The id is written as given by the caller and not generated here; GetNewID can supply one
        ' from the sequence.
        _sql.Append(ToSqlValue(biz.Recommend_id))
        _sql.Append(", " & ToSqlValue(biz.Treatment_id))
        _sql.Append(", " & ToSqlValue(biz.Recommend_treatment_id))
        _sql.Append(", " & ToSqlValue(biz.Base_id))
        _sql.Append(", " & ToSqlValue(biz.Create_date))
        _sql.Append(", " & ToSqlValue(biz.Create_user_id))
        _sql.Append(", " & ToSqlValue(biz.Update_date))
        _sql.Append(", " & ToSqlValue(biz.Update_user_id))
        _sql.Append(", " & ToSqlValue(biz.Data_state))
        _sql.Append(")")

        ' insert
        DataHandler.Insert(_sql.toString())
    End Sub

    ' Updates a Recommend in the database.
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Recommend)
        ' validate the object before updating
        If Not biz.IsValid Then
            ' As in Insert, an invalid object raises the exception and no UPDATE is sent.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' UPDATE recommend SET ... WHERE ...
        Dim _sql As New StringBuilder()
        ' Every column except recommend_id is overwritten with the object's current values,
        ' including the create fields, so the object must carry them as they were read.
        _sql.Append("UPDATE recommend SET ")

        ' AppendLine puts a line break after each assignment, and SQL treats it as ordinary
        ' whitespace between the comma-led clauses.
        _sql.AppendLine(String.Format("treatment_id = {0}", _
            ToSqlValue(biz.Treatment_id)))
        _sql.AppendLine(String.Format(", recommend_treatment_id = {0}", _
            ToSqlValue(biz.Recommend_treatment_id)))
        _sql.AppendLine(String.Format(", base_id = {0}", _
            ToSqlValue(biz.Base_id)))
        _sql.AppendLine(String.Format(", create_date = {0}", _
            ToSqlValue(biz.Create_date)))
        _sql.AppendLine(String.Format(", create_user_id = {0}", _
            ToSqlValue(biz.Create_user_id)))
        _sql.AppendLine(String.Format(", update_date = {0}", _
            ToSqlValue(biz.Update_date)))
        _sql.AppendLine(String.Format(", update_user_id = {0}", _
            ToSqlValue(biz.Update_user_id)))
        _sql.AppendLine(String.Format(", data_state = {0}", _
            ToSqlValue(biz.Data_state)))

        ' WHERE
        _sql.Append(String.Format(" WHERE recommend_id = {0}", _
            ToSqlValue(biz.Recommend_id)))

        ' update
        DataHandler.Update(_sql.toString())
    End Sub

    ' Deletes a Recommend from the database. (Physical delete)
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal recommend_id As Integer)

        ' DELETE FROM recommend WHERE ...
        Dim _sql As New StringBuilder()
        ' This removes the row outright whatever its data_state, unlike LogicalDeleteAll, which
        ' only flags rows.
        _sql.Append("DELETE FROM recommend WHERE ")
        _sql.Append(String.Format("recommend_id = {0}", ToSqlValue(recommend_id)))
        DataHandler.Delete(_sql.ToString())
    End Sub

    ' Deletes rows from the recommend table based on a WHERE clause.
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' DELETE FROM recommend WHERE {0}
        Dim _sql As New StringBuilder()
        _sql.Append("DELETE FROM recommend")
        ' Unlike the select methods, WHERE is always appended here, so whereSQL must hold a
        ' condition.
        _sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(_sql.ToString())
    End Sub
#End Region ' standard methods

#Region "Custom methods"

    ' Returns the number of active rows.
    Public Shared Function CountAll() As Integer
        ' CountAll is CountByWhere with the active-row filter, so logically deleted rows are not
        ' counted.
        Return (CountByWhere(String.Format("data_state <> {0}", _
            ToSqlValue(DataState.Deleted))))
    End Function

    ' Returns the number of active rows that match a WHERE criteria.
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' SELECT COUNT(*) FROM recommend WHERE {0}
        Dim _sql As New StringBuilder()
        ' The trailing space together with " WHERE " gives a double space, which SQL ignores; an
        ' empty clause counts every row, deleted ones included.
        _sql.Append("SELECT COUNT(*) FROM recommend ")
        If whereSQL.Length > 0 Then
            _sql.Append(" WHERE ")
            _sql.Append(whereSQL)
        End If

        ' get Integer
        Dim _count As Integer = DataHandler.GetScalar(_sql.ToString())
        ' The scalar from DataHandler.GetScalar is stored in an Integer, so the COUNT result is
        ' converted to that type on the way.
        Return (_count)
    End Function

    ''' <summary>
    ''' Each call advances the sequence, so a fetched id is used up even if no insert follows, and
    ''' ids can have gaps.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim _sql As New System.Text.StringBuilder()
        ' NEXTVAL on recommend_recommend_id_seq is the PostgreSQL way to take the next sequence
        ' value.
        _sql.Append("SELECT NEXTVAL('recommend_recommend_id_seq')")
        Dim _count As Integer = DataHandler.GetScalar(_sql.ToString())
        Return (_count)
    End Function
    ' Gets all active rows from the recommend table, ordered by recommend_id.
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Recommend)
        ' ORDER BY can ride inside the clause because GetByWhere appends it verbatim after WHERE,
        ' giving for example "WHERE data_state <> x ORDER BY recommend_id".
        Return (GetByWhere(String.Format("data_state <> {0} ORDER BY recommend_id", _
            ToSqlValue(DataState.Deleted))))
    End Function

    ' Marks all rows as deleted.
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteAll(ByVal update_date As DateTime, _
        ByVal update_user_id As Integer)

        ' UPDATE recommend SET ...
        Dim _sql As New StringBuilder()
        _sql.Append("UPDATE recommend SET ")
        ' The caller's date and user id are stamped on every row this statement changes.
        _sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
        _sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
        _sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))

        ' WHERE not deleted
        _sql.Append(String.Format(" WHERE data_state <> {0}", ToSqlValue(DataState.Deleted)))
        ' The rows stay in the table; GetByPrimaryKey, GetAll, GetTable and CountAll then skip
        ' them because of their data_state filter.
        DataHandler.Update(_sql.ToString())
    End Sub

#End Region

End Class

End Namespace
