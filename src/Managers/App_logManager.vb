' Reads and writes rows of the app_log table by building SQL text and passing it to DataHandler,
' copying each result row field by field onto either an App_log object or a typed App_logRow. The
' key lookup, the parameterless reads and CountAll all exclude rows whose data_state equals
' DataState.Deleted. The ByWhere methods send the caller's condition exactly as given, so deleted
' rows appear unless that condition filters them out. Insert and Update check IsValid before
' building any SQL, and Insert writes the key it is given, which GetNewID can supply from a
' database sequence. Every member is Shared, so the class keeps no state between calls.
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
Public NotInheritable Class App_logManager
#Region " Public Methods "

    ''' <summary>
    ''' The DataObjectMethod attribute lets design-time data source tooling list this as a select
    ''' method, and False means it is not the default one.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal app_log_id As Integer) As App_log

        Dim biz As App_log

        Dim dt As DataTable
        Dim dr As DataRow
        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        sql.Append("SELECT * FROM app_log WHERE ")
        ' The key is passed through ToSqlValue and spliced into the SQL text, and the data_state
        ' condition below it means a soft-deleted row with this id is treated as absent.
        sql.Append(String.Format("app_log_id = {0}", ToSqlValue(app_log_id)))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        dt = DataHandler.GetDataTable(sql.ToString())

        ' When nothing matches, the method returns Nothing rather than raising an error, so
        ' callers must check for Nothing. If several rows matched, only the first would be used.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            dr = dt.Rows(0)
            biz = New App_log

            biz.App_log_id = NullToZero(dr("App_log_id"))
            ' CType from an integer to an enum does not check that the value is a defined member,
            ' so an unknown stored code passes through as a bare number.
            biz.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
            biz.App_function_kbn = CType(NullToZero(dr("App_function_kbn")), AppFunctionKbn)
            biz.Detailes = NullToString(dr("Detailes"))
            biz.User_name = NullToString(dr("User_name"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            Return biz
        End If

    End Function

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As Generic.List(Of App_log)

        ' Uses the same deleted-row filter as GetTable and CountAll, so all three agree on which
        ' rows exist.
        Return GetByWhere(whereSQL:=String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As Generic.List(Of App_log)

        Dim biz As App_log

        Dim dt As DataTable
        Dim dr As DataRow
        Dim sql As System.Text.StringBuilder
        Dim list As Generic.List(Of App_log)

        sql = New System.Text.StringBuilder
        sql.Append("SELECT * FROM app_log")

        ' whereSQL must not be Nothing, because reading Length on it throws. An empty string
        ' leaves out WHERE and returns every row, deleted ones included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString())
        list = New Generic.List(Of App_log)
        ' A new App_log is built for each row in result order. The query has no ORDER BY, so the
        ' list order is whatever the database returns.
        For Each dr In dt.Rows
            biz = New App_log

            biz.App_log_id = NullToZero(dr("App_log_id"))
            biz.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
            biz.App_function_kbn = CType(NullToZero(dr("App_function_kbn")), AppFunctionKbn)
            biz.Detailes = NullToString(dr("Detailes"))
            biz.User_name = NullToString(dr("User_name"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            list.Add(biz)
        Next

        Return list

    End Function


    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As App_logTable

        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As App_logTable

        Dim dt As DataTable
        Dim dr As DataRow
        Dim sql As System.Text.StringBuilder
        Dim table As App_logTable
        Dim row As App_logRow

        sql = New System.Text.StringBuilder
        sql.Append("SELECT * FROM app_log")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString())
        table = New App_logTable
        For Each dr In dt.Rows
            ' Rows come from the table's own NewApp_logRow so they carry its schema. Each row is
            ' filled before AddApp_logRow attaches it to the table.
            row = table.NewApp_logRow()

            row.App_log_id = NullToZero(dr("App_log_id"))
            row.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
            row.App_function_kbn = CType(NullToZero(dr("App_function_kbn")), AppFunctionKbn)
            row.Detailes = NullToString(dr("Detailes"))
            row.User_name = NullToString(dr("User_name"))
            row.Base_id = NullToZero(dr("Base_id"))
            row.Create_date = NullToDate(dr("Create_date"))
            row.Create_user_id = NullToZero(dr("Create_user_id"))
            row.Update_date = NullToDate(dr("Update_date"))
            row.Update_user_id = NullToZero(dr("Update_user_id"))
            row.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            table.AddApp_logRow(row)
        Next

        Return table

    End Function

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.App_log)

        ' Validation runs before any SQL is built, so an invalid object never reaches DataHandler,
        ' and the exception message is the text of its broken rules.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        sql.Append("INSERT INTO app_log (")
        sql.Append("app_log_id")
        sql.Append(",app_kbn")
        sql.Append(",app_function_kbn")
        sql.Append(",detailes")
        sql.Append(",user_name")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key is written exactly as it is given, so it must be set beforehand, for example
        ' from GetNewID.
        sql.Append(ToSqlValue(biz.App_log_id))
        sql.Append(", " & ToSqlValue(biz.App_kbn))
        sql.Append(", " & ToSqlValue(biz.App_function_kbn))
        sql.Append(", " & ToSqlValue(biz.Detailes))
        sql.Append(", " & ToSqlValue(biz.User_name))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.App_log)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        sql.Append("UPDATE app_log SET ")
        ' AppendLine adds a line break after each assignment, and the leading commas keep the SET
        ' list valid across those breaks.
        sql.AppendLine(String.Format("app_kbn = {0}", ToSqlValue(biz.App_kbn)))
        sql.AppendLine(String.Format(", app_function_kbn = {0}", ToSqlValue(biz.App_function_kbn)))
        sql.AppendLine(String.Format(", detailes = {0}", ToSqlValue(biz.Detailes)))
        sql.AppendLine(String.Format(", user_name = {0}", ToSqlValue(biz.User_name)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        ' Every column, the create fields included, is overwritten from biz, so the object should
        ' carry the create values it was originally read with.
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' Only app_log_id identifies the row, and it is not in the SET list, so Update cannot
        ' change the key. An id that matches nothing leaves the statement with no row to change.
        sql.Append(String.Format(" WHERE app_log_id = {0}", ToSqlValue(biz.App_log_id)))

        DataHandler.Update(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal app_log_id As Integer)

        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        sql.Append("DELETE FROM app_log WHERE ")
        ' This is a physical delete with no data_state condition, so it also removes rows that the
        ' read methods already hide as deleted.
        sql.Append(String.Format("app_log_id = {0}", ToSqlValue(app_log_id)))

        DataHandler.Delete(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        sql.Append("DELETE FROM app_log")
        ' The condition is appended verbatim after WHERE with no length check, so callers must
        ' pass a non-empty condition. It is not combined with the data_state filter.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim dt As DataTable
        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        ' The count is the number of rows the SELECT returns, so every matching row is loaded into
        ' a DataTable before counting. For example, 3 matching rows give 3.
        sql.Append("SELECT * FROM app_log ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString)

        Return dt.Rows.Count

    End Function

    Public Shared Function GetNewID() As Integer

        Dim sql As System.Text.StringBuilder

        sql = New System.Text.StringBuilder
        ' NEXTVAL advances the sequence on every call, so each call returns a new value even if
        ' the insert that would use it never runs.
        sql.Append("SELECT NEXTVAL('app_log_app_log_id_seq')")

        ' CInt raises an overflow error if the returned sequence value exceeds the Integer range.
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region
End Class
End Namespace
