' Reads rows of the infection table into Business.Infection objects or typed InfectionTable rows,
' and writes Models.Infection objects back, building each statement as SQL text that DataHandler
' runs. All list readers and the counter go through GetByWhere, GetTableByWhere or CountByWhere,
' which place the caller's filter text after WHERE. The shortcut methods build filters that drop
' rows whose data_state is Deleted and sort by seq. Insert, Update, Delete and DeleteByWhere each
' call Cache.Invalidate for the Infection domain after DataHandler runs the statement. Insert and
' Update write the model's own Infection_id and Seq, so the caller sets them first, for instance
' from GetNewID and GetNewSEQ.
Imports System.Data
Imports System.Collections.Generic
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Every member is Shared and the class cannot be inherited, so callers use it only through the
''' class name.
''' </summary>
Public NotInheritable Class InfectionManager

#Region " Public "

    ''' <summary>
    ''' Gets a <see cref="Business.Infection"/> object from the data source based on its primary key.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal infection_id As Integer) As Infection

        ' The data_state condition makes a row marked Deleted return Nothing here, the same as an
        ' id that is not in the table.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM infection WHERE ")
        sql.Append(String.Format("infection_id = {0} ", ToSqlValue(infection_id)))
        sql.Append(String.Format("AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' Callers must check for Nothing before using the result.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is mapped; matching on infection_id is expected to give at most one
        ' row.
        Dim dr As DataRow = dt.Rows(0)
        Dim result As New Infection
        result.Infection_id = NullToZero(dr("Infection_id"))
        result.Infection_name = NullToString(dr("Infection_name"))
        ' CType from the stored integer to the enum does not check the value, so a number with no
        ' matching InfectionCategory member still converts.
        result.Infection_category = CType(NullToZero(dr("Infection_category")), Enums.InfectionCategory)
        result.Back_color = NullToZero(dr("Back_color"))
        result.Seq = NullToZero(dr("Seq"))
        result.Expire_date = NullToDate(dr("Expire_date"))
        result.Base_id = NullToZero(dr("Base_id"))
        result.Create_date = NullToDate(dr("Create_date"))
        result.Create_user_id = NullToZero(dr("Create_user_id"))
        result.Update_date = NullToDate(dr("Update_date"))
        result.Update_user_id = NullToZero(dr("Update_user_id"))
        result.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)

        Return result

    End Function

    ''' <summary>
    ''' Gets a list of all <see cref="Business.Infection"/> objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Infection)
        ' GetByWhere appends the filter text after WHERE as it stands, which is why the ORDER BY
        ' can travel inside the filter string.
        Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets a list of all <see cref="Business.Infection"/> objects that match the WHERE filter.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Infection)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM infection")
        ' An empty filter adds no WHERE at all, so every row is returned, Deleted ones included.
        ' Length is read directly, so the filter must be a string and not Nothing.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim result As New List(Of Infection)
        ' Rows are mapped in query order with the same column-to-property steps as GetByPrimaryKey
        ' and GetTableByWhere, so a column change has to be made in all three.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Infection
            biz.Infection_id = NullToZero(dr("Infection_id"))
            biz.Infection_name = NullToString(dr("Infection_name"))
            biz.Infection_category = CType(NullToZero(dr("Infection_category")), Enums.InfectionCategory)
            biz.Back_color = NullToZero(dr("Back_color"))
            biz.Seq = NullToZero(dr("Seq"))
            biz.Expire_date = NullToDate(dr("Expire_date"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
            result.Add(biz)
        Next

        Return result

    End Function

    ''' <summary>
    ''' Gets a <see cref="Schema.InfectionTable"/> object of all <see cref="Business.Infection"/> objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As InfectionTable
        ' Uses the same filter as GetAll, so both return the same records in the same seq order,
        ' one as objects and one as a typed table.
        Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets a <see cref="Schema.InfectionTable"/> object of all <see cref="Business.Infection"/> objects that match the WHERE filter.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As InfectionTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM infection")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' NewInfectionRow gives a row shaped for the table, and AddInfectionRow attaches it after
        ' its fields are filled, keeping query order.
        Dim result As New InfectionTable
        For Each dr As DataRow In dt.Rows
            Dim row As InfectionRow = result.NewInfectionRow()
            row.Infection_id = NullToZero(dr("Infection_id"))
            row.Infection_name = NullToString(dr("Infection_name"))
            row.Infection_category = CType(NullToZero(dr("Infection_category")), Enums.InfectionCategory)
            row.Back_color = NullToZero(dr("Back_color"))
            row.Seq = NullToZero(dr("Seq"))
            row.Expire_date = NullToDate(dr("Expire_date"))
            row.Base_id = NullToZero(dr("Base_id"))
            row.Create_date = NullToDate(dr("Create_date"))
            row.Create_user_id = NullToZero(dr("Create_user_id"))
            row.Update_date = NullToDate(dr("Update_date"))
            row.Update_user_id = NullToZero(dr("Update_user_id"))
            row.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
            result.AddInfectionRow(row)
        Next

        Return result

    End Function

    ''' <summary>
    ''' Deletes a <see cref="Infection"/> object from the data source based on its primary key.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal infection_id As Integer)

        ' The row is removed outright, whatever its data_state, unlike the readers, which only
        ' hide rows marked Deleted.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM infection WHERE ")
        sql.Append(String.Format("infection_id = {0}", ToSqlValue(infection_id)))

        DataHandler.Delete(sql.ToString)
        ' The cache is invalidated only after DataHandler.Delete returns, so an exception there
        ' leaves the cache as it was.
        Cache.Invalidate(Domains.Infection)

    End Sub

    ''' <summary>
    ''' Deletes a list of <see cref="Business.Infection"/> objects from the data source based on a WHERE clause.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM infection")
        ' Unlike the readers, WHERE is always added here, so whereSQL must contain a condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)
        Cache.Invalidate(Domains.Infection)

    End Sub

    ''' <summary>
    ''' Returns a count of all <see cref="Business.Infection"/> objects.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns a count of all <see cref="Business.Infection"/> objects that match the WHERE filter.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM infection ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The count comes from loading every matching row and taking Rows.Count, so its cost grows
        ' with the number of rows matched.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count

    End Function

    ''' <summary>
    ''' Gets the next value from the primary key sequence.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL advances the sequence on every call, so an id fetched but never inserted is not
        ' handed out again.
        sql.Append("SELECT NEXTVAL('infection_infection_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Gets the new SEQ value by looking at the current MAX(seq) value, then adding 1.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
        Dim sql As New StringBuilder
        ' COALESCE turns an empty MAX into 0, so the first record gets seq 1. If the non-deleted
        ' rows hold seq 3 and 7, the result is 8.
        sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM infection")
        sql.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))

        ' GetScalar returns an Object, which CInt converts to the integer result.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    ''' <summary>
    ''' Gets a list of all <see cref="Business.Infection"/> objects in the specified <see cref="Enums.InfectionCategory"/>.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByInfectionCategory(ByVal infection_category As Enums.InfectionCategory) As List(Of Infection)
        Dim sql As New StringBuilder
        ' The filter is built here and passed to GetByWhere, so the result skips Deleted rows and
        ' is sorted by seq like GetAll.
        sql.Append(String.Format("infection_category = {0}", ToSqlValue(infection_category)))
        sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" ORDER BY seq"))
        Return GetByWhere(sql.ToString())
    End Function

    ''' <summary>
    ''' Gets a list of all <see cref="Business.Infection"/> objects in the specified <see cref="Enums.InfectionCategory"/> that
    ''' matches a reference date.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidInfectionCategory(ByVal reference_date As Date, ByVal infection_category As Enums.InfectionCategory) As List(Of Infection)
        Dim sql As New StringBuilder
        sql.Append(String.Format("infection_category = {0}", ToSqlValue(infection_category)))
        ' A null expire_date never expires. An infection whose expire_date equals reference_date
        ' is still included, and one that expired the day before is not.
        sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" ORDER BY seq"))
        Return GetByWhere(sql.ToString())
    End Function

#Region " Insert "

    ''' <summary>
    ''' Inserts a <see cref="Models.Infection"/> object in the data source.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Infection)
        ' CreateSqlForInsert checks the model before any SQL is sent, so an invalid model throws
        ' before the database or the cache is touched.
        DataHandler.Insert(CreateSqlForInsert(biz))
        Cache.Invalidate(Domains.Infection)
    End Sub

    ''' <summary>
    ''' Creates an SQL statement to insert a <see cref="Models.Infection"/> object in the data source.
    ''' </summary>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Infection) As String

        ' IsValid is checked before any SQL is built, and the exception message carries the
        ' model's BrokenRulesList text.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' The column list order must match the order of the VALUES entries below, because values
        ' are matched to columns by position.
        sql.Append("INSERT INTO infection (")
        sql.Append(
            "infection_id" _
            & ",infection_name" _
            & ",infection_category" _
            & ",back_color" _
            & ",seq" _
            & ",expire_date" _
            & ",base_id" _
            & ",create_date" _
            & ",create_user_id" _
            & ",update_date" _
            & ",update_user_id" _
            & ",data_state" _
            & ")")
        sql.Append(" VALUES (")
        ' Each value goes through ToSqlValue to become its SQL literal, and the id is written from
        ' the model rather than generated here.
        sql.Append(ToSqlValue(biz.Infection_id))
        sql.Append(", " & ToSqlValue(biz.Infection_name))
        sql.Append(", " & ToSqlValue(biz.Infection_category))
        sql.Append(", " & ToSqlValue(biz.Back_color))
        sql.Append(", " & ToSqlValue(biz.Seq))
        sql.Append(", " & ToSqlValue(biz.Expire_date))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        Return sql.ToString

    End Function

#End Region

#Region " Update "

    ''' <summary>
    ''' Saves an existing <see cref="Models.Infection"/> object to the data source.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Infection)
        ' Validation happens inside CreateSqlForUpdate, so an invalid model throws before
        ' DataHandler.Update or the cache invalidation runs.
        DataHandler.Update(CreateSqlForUpdate(biz))
        Cache.Invalidate(Domains.Infection)
    End Sub

    ''' <summary>
    ''' Creates an SQL statement to update an existing <see cref="Models.Infection"/> object to the data source.
    ''' </summary>
    Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Infection) As String

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' Every column except infection_id is overwritten, create_date and create_user_id
        ' included, so the model must still hold the original creation values.
        Dim sql As New StringBuilder
        sql.Append("UPDATE infection SET ")
        ' AppendLine puts each assignment on its own line; the line breaks are only whitespace to
        ' the SQL and do not change the statement.
        sql.AppendLine(String.Format("infection_name = {0}", ToSqlValue(biz.Infection_name)))
        sql.AppendLine(String.Format(", infection_category = {0}", ToSqlValue(biz.Infection_category)))
        sql.AppendLine(String.Format(", back_color = {0}", ToSqlValue(biz.Back_color)))
        sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", expire_date = {0}", ToSqlValue(biz.Expire_date)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' infection_id is used only to find the row and is never changed by this statement.
        sql.Append(String.Format(" WHERE infection_id = {0}", ToSqlValue(biz.Infection_id)))

        Return sql.ToString

    End Function

#End Region

#End Region

End Class
End Namespace
