Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers

    ''' <summary>
    ''' Shared data-access helpers for the auto_update table. Each method builds one SQL string and
    ''' passes it to DataHandler. GetByPrimaryKey, GetAll, GetTable and CountAll hide records whose
    ''' data_state is Deleted. The ...ByWhere methods apply only the condition they are given.
    ''' </summary>
    Public NotInheritable Class Auto_updateManager

        ''' <summary>
        ''' Returns Nothing when no row has this id. Because of the data_state filter, a row marked
        ''' Deleted also reads as missing even though it still exists. Otherwise only the first
        ''' returned row is mapped.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal auto_update_id As Integer) As Auto_update

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_update WHERE ")
            sql.Append(String.Format("auto_update_id = {0}", Utility.ToSqlValue(auto_update_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim auto_updateTable As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
            If auto_updateTable.Rows.Count = 0 Then
                Return Nothing
            End If
            Dim auto_updateRow As DataRow = auto_updateTable.Rows(0)
            Dim auto_updateItem As New Auto_update
            ' Each column passes through a Utility conversion helper before it is assigned. The
            ' indexer names differ in case from the lower-case SQL columns, which DataRow lookup
            ' accepts because column names are matched case-insensitively.
            auto_updateItem.Auto_update_id = Utility.NullToZero(auto_updateRow("Auto_update_id"))
            auto_updateItem.File_name = Utility.NullToString(auto_updateRow("File_name"))
            auto_updateItem.Update_flag = Utility.NullToBool(auto_updateRow("Update_flag"))
            auto_updateItem.Base_id = Utility.NullToZero(auto_updateRow("Base_id"))
            auto_updateItem.Create_date = Utility.NullToDate(auto_updateRow("Create_date"))
            auto_updateItem.Create_user_id = Utility.NullToZero(auto_updateRow("Create_user_id"))
            auto_updateItem.Update_date = Utility.NullToDate(auto_updateRow("Update_date"))
            auto_updateItem.Update_user_id = Utility.NullToZero(auto_updateRow("Update_user_id"))
            ' data_state is read as a number and cast to the DataState enum, so the stored
            ' integers must match the enum's values.
            auto_updateItem.Data_state = CType(Utility.NullToZero(auto_updateRow("Data_state")), FENDAZA.Common.Enums.DataState)
            Return auto_updateItem
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Auto_update)
            ' Same as GetByWhere with the Deleted filter already supplied.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Auto_update)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_update")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim auto_updateTable As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
            ' A query with no matches yields an empty list, not Nothing, so callers can loop
            ' without a null check.
            Dim auto_updateList As New List(Of Auto_update)
            Dim auto_updateRow As DataRow
            For Each auto_updateRow In auto_updateTable.Rows
                Dim auto_updateItem As New Auto_update
                auto_updateItem.Auto_update_id = Utility.NullToZero(auto_updateRow("Auto_update_id"))
                auto_updateItem.File_name = Utility.NullToString(auto_updateRow("File_name"))
                auto_updateItem.Update_flag = Utility.NullToBool(auto_updateRow("Update_flag"))
                auto_updateItem.Base_id = Utility.NullToZero(auto_updateRow("Base_id"))
                auto_updateItem.Create_date = Utility.NullToDate(auto_updateRow("Create_date"))
                auto_updateItem.Create_user_id = Utility.NullToZero(auto_updateRow("Create_user_id"))
                auto_updateItem.Update_date = Utility.NullToDate(auto_updateRow("Update_date"))
                auto_updateItem.Update_user_id = Utility.NullToZero(auto_updateRow("Update_user_id"))
                auto_updateItem.Data_state = CType(Utility.NullToZero(auto_updateRow("Data_state")), FENDAZA.Common.Enums.DataState)
                auto_updateList.Add(auto_updateItem)
            Next
            Return auto_updateList
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Auto_updateTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Auto_updateTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM auto_update")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim sourceTable As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim auto_updateResult As New Auto_updateTable
            Dim sourceRow As DataRow
            For Each sourceRow In sourceTable.Rows
                ' The row is created by the typed table so it carries that table's columns. It
                ' only becomes part of the result once AddAuto_updateRow is called below.
                Dim auto_updateItem As Auto_updateRow = auto_updateResult.NewAuto_updateRow()
                auto_updateItem.Auto_update_id = Utility.NullToZero(sourceRow("Auto_update_id"))
                auto_updateItem.File_name = Utility.NullToString(sourceRow("File_name"))
                auto_updateItem.Update_flag = Utility.NullToBool(sourceRow("Update_flag"))
                auto_updateItem.Base_id = Utility.NullToZero(sourceRow("Base_id"))
                auto_updateItem.Create_date = Utility.NullToDate(sourceRow("Create_date"))
                auto_updateItem.Create_user_id = Utility.NullToZero(sourceRow("Create_user_id"))
                auto_updateItem.Update_date = Utility.NullToDate(sourceRow("Update_date"))
                auto_updateItem.Update_user_id = Utility.NullToZero(sourceRow("Update_user_id"))
                auto_updateItem.Data_state = CType(Utility.NullToZero(sourceRow("Data_state")), FENDAZA.Common.Enums.DataState)
                auto_updateResult.AddAuto_updateRow(auto_updateItem)
            Next
            Return auto_updateResult
        End Function

        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Auto_update)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As StringBuilder = New StringBuilder
            ' The column list and the VALUES list are matched by position, so a new column must be
            ' added to both in the same place.
            sql.Append("INSERT INTO auto_update (")
            sql.Append("auto_update_id")
            sql.Append(",file_name")
            sql.Append(",update_flag")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key comes from the object rather than being generated here. The caller must set
            ' Auto_update_id first, for example from GetNewID, or the insert reuses whatever id
            ' the object holds.
            sql.Append(Utility.ToSqlValue(biz.Auto_update_id))
            sql.Append(", " & Utility.ToSqlValue(biz.File_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            FENDAZA.Common.DataHandler.Insert(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Auto_update)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            ' Every column except the key is rewritten, including create_date and create_user_id.
            ' biz must therefore carry the stored creation values, or they are overwritten with
            ' whatever it holds. AppendLine only adds line breaks between SET items, which SQL
            ' treats as whitespace.
            Dim sql As New StringBuilder
            sql.Append("UPDATE auto_update SET ")
            sql.AppendLine(String.Format("file_name = {0}", Utility.ToSqlValue(biz.File_name)))
            sql.AppendLine(String.Format(", update_flag = {0}", Utility.ToSqlValue(biz.Update_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only in WHERE. If no row has that id, the statement changes nothing
            ' and no error is raised here.
            sql.Append(String.Format(" WHERE auto_update_id = {0}", Utility.ToSqlValue(biz.Auto_update_id)))

            FENDAZA.Common.DataHandler.Update(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal auto_update_id As Integer)

            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM auto_update WHERE ")
            sql.Append(String.Format("auto_update_id = {0}", Utility.ToSqlValue(auto_update_id)))
            FENDAZA.Common.DataHandler.Delete(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM auto_update")
            ' Unlike the select and count methods, WHERE is always added here, so whereSQL must
            ' hold a condition. It is inserted verbatim, and every row it matches is removed,
            ' whatever its data_state.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            FENDAZA.Common.DataHandler.Delete(sql.ToString)
        End Sub

        Public Shared Function CountAll() As Integer
            ' Counts the same rows GetAll would return.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Follows the same whereSQL rules as GetByWhere. The count the database returns as a
        ''' scalar is converted with CInt.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM auto_update ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            ' NEXTVAL advances the sequence on every call. Each call consumes an id even if no
            ' insert follows, and concurrent callers never receive the same value.
            sql.Append("SELECT NEXTVAL('auto_update_auto_update_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
    End Class
End Namespace
