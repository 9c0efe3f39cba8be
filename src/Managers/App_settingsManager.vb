Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility

Namespace Managers
    ''' <summary>
    ''' Every method is Shared and sends SQL text built as strings through DataHandler. Reads map
    ''' each app_settings column onto a Business.App_settings object or an App_settingsRow, while
    ''' Insert and Update take a Models.App_settings.
    ''' </summary>
    Public NotInheritable Class App_settingsManager

        Public Sub New()
        End Sub


        ''' <summary>
        ''' Returns Nothing when no row with this id has a data_state other than Deleted, so callers
        ''' must check for Nothing before using the result.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey( _
    ByVal app_settings_id As Integer) As Business.App_settings

            Dim sql As New System.Text.StringBuilder()

            sql.Append("SELECT * FROM app_settings WHERE ")
            sql.Append(String.Format("app_settings_id = {0}", ToSqlValue(app_settings_id)))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())

            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read; the id is matched by equality, so at most one row is
            ' expected here.
            Dim row As System.Data.DataRow = dt.Rows(0)

            Dim biz As New Business.App_settings()

            ' Each column goes through the NullTo helper for its property type, and Data_state is
            ' read as a number and then cast to the DataState enum. The same mapping block appears
            ' again in GetByWhere and GetTableByWhere, so a new column must be added in all three
            ' places and in both SQL builders below.
            biz.App_settings_id = NullToZero(row("App_settings_id"))
            biz.Setting_name = NullToString(row("Setting_name"))
            biz.Setting_value = NullToString(row("Setting_value"))
            biz.Base_id = NullToZero(row("Base_id"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            biz.Data_state = CType([NullToZero](row("Data_state")), DataState)

            Return biz
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.App_settings)

            ' Because of the Deleted filter, GetAll never returns soft-deleted rows, unlike
            ' GetByWhere called with an empty string.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition with
        ''' its values already formatted, as the rest of this class does with ToSqlValue. An empty
        ''' string selects every row, deleted ones included, and Nothing throws at the Length check.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.App_settings)

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM app_settings")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim list As New List(Of Business.App_settings)()

            ' The method returns an empty list, not Nothing, when no rows match.
            For Each row As DataRow In dt.Rows

                Dim biz As New Business.App_settings()

                biz.App_settings_id = NullToZero(row("App_settings_id"))
                biz.Setting_name = NullToString(row("Setting_name"))
                biz.Setting_value = NullToString(row("Setting_value"))
                biz.Base_id = NullToZero(row("Base_id"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = CType([NullToZero](row("Data_state")), DataState)

                list.Add(biz)
            Next

            Return list

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.App_settingsTable

            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Same query rules as GetByWhere, but the rows go into a typed Schema.App_settingsTable
        ''' instead of a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.App_settingsTable

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM app_settings")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim table As New App_settingsTable()
            For Each row As DataRow In dt.Rows

                ' NewApp_settingsRow only creates a row with the table's schema; the row is not
                ' part of the table until AddApp_settingsRow runs below.
                Dim biz As App_settingsRow = table.NewApp_settingsRow()

                biz.App_settings_id = NullToZero(row("App_settings_id"))
                biz.Setting_name = NullToString(row("Setting_name"))
                biz.Setting_value = NullToString(row("Setting_value"))
                biz.Base_id = NullToZero(row("Base_id"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = CType([NullToZero](row("Data_state")), DataState)

                table.AddApp_settingsRow(biz)
            Next

            Return table

        End Function

        ''' <summary>
        ''' This is a physical delete: the row is removed whatever its data_state, unlike the reads,
        ''' which hide Deleted rows.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal app_settings_id As Integer)

            Dim sql As New System.Text.StringBuilder()

            sql.Append("DELETE FROM app_settings WHERE ")
            sql.Append(String.Format("app_settings_id = {0}", ToSqlValue(app_settings_id)))

            DataHandler.Delete(sql.ToString())
        End Sub


        ''' <summary>
        ''' Unlike the select and count methods, this one always appends WHERE, so whereSQL must
        ''' hold a condition; its text is inserted exactly as given.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New System.Text.StringBuilder()
            sql.Append("DELETE FROM app_settings")

            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Counts only rows not marked Deleted; CountByWhere with an empty string counts every row.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT COUNT(*) FROM app_settings ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) always yields one value, even for an empty table, so GetScalar returns a
            ' number for CInt to convert.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' NEXTVAL advances the sequence on every call, so each call returns a new value and a
        ''' fetched value that is never inserted is skipped. CreateSqlForInsert writes
        ''' app_settings_id explicitly, so the id has to be set on the object before Insert, for
        ''' example from this method.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New System.Text.StringBuilder()

            sql.Append("SELECT NEXTVAL('app_settings_app_settings_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Acts on every row whose data_state is Fixed, not on a single id. Each such row becomes
        ''' Deleted and gets the given update_date and update_user_id, which then hides it from
        ''' GetAll, GetTable, CountAll and GetByPrimaryKey.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByFixed(ByVal update_date As DateTime, ByVal update_user_id As Integer)

            Dim sql As New System.Text.StringBuilder()

            sql.Append("UPDATE app_settings SET ")
            ' AppendLine puts a line break between the SET items, which SQL treats as plain
            ' whitespace.
            sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE data_state = {0}", ToSqlValue(DataState.Fixed)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' The condition is handed to GetByWhere, so the result has the same field mapping, and the
        ''' method returns Nothing when no row matches.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetBySettingName(ByVal setting_name As String) As Business.App_settings

            Dim sql As New System.Text.StringBuilder()

            sql.Append(String.Format("setting_name = {0}", ToSqlValue(setting_name)))

            sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

            Dim list As List(Of App_settings) = GetByWhere(sql.ToString())

            If list.Count = 0 Then
                Return Nothing
            End If

            ' There is no ORDER BY, so when several rows share the setting name, which one comes
            ' first depends on the database.
            Return list(0)

        End Function

        ''' <summary>
        ''' Validation happens inside CreateSqlForInsert. An invalid object therefore throws
        ''' InvalidBusinessObjectException before DataHandler.Insert is called, and nothing is
        ''' written.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(biz As Models.App_settings)

            Dim sql As String = CreateSqlForInsert(biz)
            DataHandler.Insert(sql)

        End Sub

        ''' <summary>
        ''' Returns the statement text without running it. The column list and the VALUES list must
        ''' stay in the same order, nine items each.
        ''' </summary>
        Public Shared Function CreateSqlForInsert(biz As Models.App_settings) As String

            ' The BrokenRulesList text becomes the exception message.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            sql.Append("INSERT INTO app_settings (")

            sql.Append("app_settings_id")
            sql.Append(",setting_name")
            sql.Append(",setting_value")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")

            sql.Append(")")
            sql.Append(" VALUES (")

            sql.Append(ToSqlValue(biz.App_settings_id))
            sql.Append(", " + ToSqlValue(biz.Setting_name))
            sql.Append(", " + ToSqlValue(biz.Setting_value))
            sql.Append(", " + ToSqlValue(biz.Base_id))
            sql.Append(", " + ToSqlValue(biz.Create_date))
            sql.Append(", " + ToSqlValue(biz.Create_user_id))
            sql.Append(", " + ToSqlValue(biz.Update_date))
            sql.Append(", " + ToSqlValue(biz.Update_user_id))
            sql.Append(", " + ToSqlValue(biz.Data_state))

            sql.Append(")")

            Return sql.ToString()
        End Function


        ''' <summary>
        ''' Same split as Insert: the statement is built and validated first, then executed.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.App_settings)

            Dim sql As String = CreateSqlForUpdate(biz)
            DataHandler.Update(sql)
        End Sub

        ''' <summary>
        ''' Every column except the key is overwritten, create_date and create_user_id included, so
        ''' the object must carry the stored creation values or they are replaced. The row is chosen
        ''' by App_settings_id; if no row has that id, the UPDATE matches nothing.
        ''' </summary>
        Public Shared Function CreateSqlForUpdate(ByVal biz As Models.App_settings) As String

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            sql.Append("UPDATE app_settings SET ")
            sql.AppendLine(String.Format("setting_name = {0}", ToSqlValue(biz.Setting_name)))
            sql.AppendLine(String.Format(", setting_value = {0}", ToSqlValue(biz.Setting_value)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            sql.Append(String.Format(" WHERE app_settings_id = {0}", ToSqlValue(biz.App_settings_id)))

            Return sql.ToString()
        End Function


    End Class
End Namespace
