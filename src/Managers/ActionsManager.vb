' Maps the actions table to Actions business objects and to a typed Schema.ActionsTable by
' building SQL text and running it through DataHandler. Reads go through GetByWhere or
' GetTableByWhere, which copy each row column by column. The convenience queries only compose a
' where clause and pass it on. Writes validate the object, build an INSERT or UPDATE string, run
' it and then invalidate the Actions cache domain, and both deletes also invalidate it. Insert
' writes Actions_id and Seq as they are set on the object, so a caller must fill them first, for
' example from GetNewID and GetNewSEQ.
Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers

''' <summary>
''' All members are Shared and the class cannot be inherited, so it holds no state. The
''' DataObjectMethod attributes let data-source designers such as ObjectDataSource list these
''' methods as select, insert, update and delete operations.
''' </summary>
Public NotInheritable Class ActionsManager

#Region "Read"

    ''' <summary>
    ''' Looks up one row by id. A row whose data_state is Deleted is treated as absent and Nothing
    ''' is returned, so callers must check for Nothing before using the result.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal actions_id As Integer) As Actions

        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT * FROM actions WHERE ")
        strSQL.Append(String.Format("actions_id = {0}", Utility.ToSqlValue(actions_id)))
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, because actions_id is expected to identify one row. Each
        ' column passes through a Utility conversion helper, and the two enum columns are cast
        ' from the integer result.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As Actions = New Actions()
        biz.Actions_id = Utility.NullToZero(dr("Actions_id"))
        biz.Actions_name = Utility.NullToString(dr("Actions_name"))
        biz.Priority_flag = Utility.NullToBool(dr("Priority_flag"))
        biz.Price = Utility.NullToZeroD(dr("Price"))
        biz.Time = Utility.NullToString(dr("Time"))
        biz.Course_treatment_flag = Utility.NullToBool(dr("Course_treatment_flag"))
        biz.Seq = Utility.NullToZero(dr("Seq"))
        biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
        biz.Contract_state = CType(Utility.NullToZero(dr("Contract_state")), Enums.ContractState)
        biz.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
        biz.Reserve_remark_priority_flag = Utility.NullToBool(dr("Reserve_remark_priority_flag"))
        biz.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        Return biz
    End Function

    ''' <summary>
    ''' Returns every matching row as an Actions object. whereSQL is placed after WHERE exactly as
    ''' given, so it may also carry an ORDER BY, as GetAll and GetValidAll do. An empty string
    ''' selects all rows, Deleted ones included, and Nothing throws NullReferenceException at
    ''' .Length.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Actions)

        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT * FROM actions")
        If (whereSQL.Length > 0) Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        Dim alist As List(Of Actions) = New List(Of Actions)()
        ' This column mapping must stay in step with GetByPrimaryKey and GetTableByWhere. A new
        ' column has to be added in all three and in both SQL builders.
        For Each dr As DataRow In dt.Rows
            Dim biz As Actions = New Actions()
            biz.Actions_id = Utility.NullToZero(dr("Actions_id"))
            biz.Actions_name = Utility.NullToString(dr("Actions_name"))
            biz.Priority_flag = Utility.NullToBool(dr("Priority_flag"))
            biz.Price = Utility.NullToZeroD(dr("Price"))
            biz.Time = Utility.NullToString(dr("Time"))
            biz.Course_treatment_flag = Utility.NullToBool(dr("Course_treatment_flag"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Contract_state = CType(Utility.NullToZero(dr("Contract_state")), Enums.ContractState)
            biz.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
            biz.Reserve_remark_priority_flag = Utility.NullToBool(dr("Reserve_remark_priority_flag"))
            biz.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            alist.Add(biz)
        Next
        Return alist
    End Function

    ''' <summary>
    ''' Uses the same live-row filter as CountAll but fills the typed table and adds no ORDER BY, so
    ''' row order is whatever the database returns.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.ActionsTable
        Return ActionsManager.GetTableByWhere( _
            String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Works like GetByWhere but builds typed rows with NewActionsRow and AddActionsRow, for
    ''' callers that bind to a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.ActionsTable

        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT * FROM actions")
        If (whereSQL.Length > 0) Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        Dim dto As Schema.ActionsTable = New Schema.ActionsTable()
        For Each dr As DataRow In dt.Rows
            Dim t As Schema.ActionsRow = dto.NewActionsRow()
            t.Actions_id = Utility.NullToZero(dr("Actions_id"))
            t.Actions_name = Utility.NullToString(dr("Actions_name"))
            t.Priority_flag = Utility.NullToBool(dr("Priority_flag"))
            t.Price = Utility.NullToZeroD(dr("Price"))
            t.Time = Utility.NullToString(dr("Time"))
            t.Course_treatment_flag = Utility.NullToBool(dr("Course_treatment_flag"))
            t.Seq = Utility.NullToZero(dr("Seq"))
            t.Expire_date = Utility.NullToDate(dr("Expire_date"))
            t.Contract_state = CType(Utility.NullToZero(dr("Contract_state")), Enums.ContractState)
            t.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
            t.Reserve_remark_priority_flag = Utility.NullToBool(dr("Reserve_remark_priority_flag"))
            t.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
            t.Base_id = Utility.NullToZero(dr("Base_id"))
            t.Create_date = Utility.NullToDate(dr("Create_date"))
            t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            t.Update_date = Utility.NullToDate(dr("Update_date"))
            t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            t.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            dto.AddActionsRow(t)
        Next
        Return dto
    End Function

#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes the row physically instead of setting data_state to Deleted, so the row also
    ''' disappears from queries that include Deleted rows. Cache invalidation runs only after
    ''' DataHandler.Delete returns; if that call throws, the cache is left as it was.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal actions_id As Integer)

        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("DELETE FROM actions WHERE ")
        strSQL.Append(String.Format("actions_id = {0}", Utility.ToSqlValue(actions_id)))
        DataHandler.Delete(strSQL.ToString())
        Common.Cache.Invalidate(Common.Domains.Actions)
    End Sub

    ''' <summary>
    ''' Deletes every row that matches the supplied condition, which is placed after WHERE exactly
    ''' as given. The Actions cache domain is then invalidated once for the whole batch.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("DELETE FROM actions")
        strSQL.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(strSQL.ToString())
        Common.Cache.Invalidate(Common.Domains.Actions)
    End Sub

#End Region

#Region "Queries"

    Public Shared Function CountAll() As Integer
        Return ActionsManager.CountByWhere( _
            String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The scalar from COUNT(*) is converted with CInt. An empty whereSQL counts every row, Deleted
    ''' ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT COUNT(*) FROM actions ")
        If (whereSQL.Length > 0) Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))
    End Function

    ''' <summary>
    ''' NEXTVAL advances the PostgreSQL sequence on every call. Each call therefore yields a new id
    ''' even if that id is never inserted, so ids can have gaps.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT NEXTVAL('actions_actions_id_seq')")
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))
    End Function

    ''' <summary>
    ''' Returns one more than the highest seq among rows that are not Deleted, or 1 when there are
    ''' none. Example: live rows with seq 3 and 7 plus a Deleted row with seq 9 give 8.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM actions")
        strSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))
    End Function

    ''' <summary>
    ''' Returns the rows that are not Deleted, ordered by seq. The ORDER BY travels inside the where
    ''' clause handed to GetByWhere.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Actions)
        Return ActionsManager.GetByWhere( _
            String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Keeps rows that have no expire_date or one on or after reference_date, so a row that expires
    ''' at exactly that moment is still included. Deleted rows are filtered out and results are
    ''' ordered by seq.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetValidAll(ByVal reference_date As DateTime) As List(Of Actions)
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", _
            Utility.ToSqlValue(reference_date)))
        strSQL.Append(String.Format(" AND data_state <> '{0}'", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))
        strSQL.Append(String.Format(" ORDER BY seq"))
        Return ActionsManager.GetByWhere(strSQL.ToString())
    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' Validation happens inside CreateSqlForInsert, so an invalid object throws
    ''' InvalidBusinessObjectException before anything reaches DataHandler or the cache.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Actions)
        DataHandler.Insert(Managers.ActionsManager.CreateSqlForInsert(biz))
        Common.Cache.Invalidate(Common.Domains.Actions)
    End Sub

    ''' <summary>
    ''' Public so the statement can be built without running it. Actions_id and Seq are written
    ''' exactly as they are set on biz, and no id is generated here.
    ''' </summary>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Actions) As String
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("INSERT INTO actions (")
        strSQL.Append("actions_id")
        strSQL.Append(",actions_name")
        strSQL.Append(",priority_flag")
        strSQL.Append(",price")
        strSQL.Append(",time")
        strSQL.Append(",course_treatment_flag")
        strSQL.Append(",seq")
        strSQL.Append(",expire_date")
        strSQL.Append(",contract_state")
        strSQL.Append(",reserve_remark")
        strSQL.Append(",reserve_remark_priority_flag")
        strSQL.Append(",video_chat_flag")
        strSQL.Append(",base_id")
        strSQL.Append(",create_date")
        strSQL.Append(",create_user_id")
        strSQL.Append(",update_date")
        strSQL.Append(",update_user_id")
        strSQL.Append(",data_state")

        ' The values follow the column list above one for one. Reordering either list without the
        ' other writes values into the wrong columns.
        strSQL.Append(") VALUES (")
        strSQL.Append(Utility.ToSqlValue(biz.Actions_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Actions_name))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Priority_flag))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Price))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Time))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Course_treatment_flag))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Expire_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Contract_state))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Reserve_remark))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Reserve_remark_priority_flag))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Video_chat_flag))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))

        strSQL.Append(")")
        Return strSQL.ToString()
    End Function

#End Region

#Region "Update"

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Actions)
        DataHandler.Update(Managers.ActionsManager.CreateSqlForUpdate(biz))
        Common.Cache.Invalidate(Common.Domains.Actions)
    End Sub

    ''' <summary>
    ''' Every column except actions_id is overwritten, including create_date and create_user_id. biz
    ''' should therefore hold the stored row's values, for example loaded with GetByPrimaryKey,
    ''' before fields are changed. If no row has that actions_id, the statement changes nothing.
    ''' </summary>
    Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Actions) As String
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        Dim strSQL As StringBuilder = New StringBuilder
        strSQL.Append("UPDATE actions SET ")
        ' AppendLine puts a line break after each assignment, and SQL treats it as whitespace
        ' before the next comma-led assignment.
        strSQL.AppendLine(String.Format("actions_name = {0}", Utility.ToSqlValue(biz.Actions_name)))
        strSQL.AppendLine(String.Format(", priority_flag = {0}", Utility.ToSqlValue(biz.Priority_flag)))
        strSQL.AppendLine(String.Format(", price = {0}", Utility.ToSqlValue(biz.Price)))
        strSQL.AppendLine(String.Format(", time = {0}", Utility.ToSqlValue(biz.Time)))
        strSQL.AppendLine(String.Format(", course_treatment_flag = {0}", Utility.ToSqlValue(biz.Course_treatment_flag)))
        strSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        strSQL.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
        strSQL.AppendLine(String.Format(", contract_state = {0}", Utility.ToSqlValue(biz.Contract_state)))
        strSQL.AppendLine(String.Format(", reserve_remark = {0}", Utility.ToSqlValue(biz.Reserve_remark)))
        strSQL.AppendLine(String.Format(", reserve_remark_priority_flag = {0}", Utility.ToSqlValue(biz.Reserve_remark_priority_flag)))
        strSQL.AppendLine(String.Format(", video_chat_flag = {0}", Utility.ToSqlValue(biz.Video_chat_flag)))
        strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        strSQL.Append(String.Format(" WHERE actions_id = {0}", Utility.ToSqlValue(biz.Actions_id)))
        Return strSQL.ToString()
    End Function

#End Region

#Region "Video chat"

    ''' <summary>
    ''' Returns full Actions objects, ordered by seq, whose video_chat_flag is 1 and data_state is
    ''' 0. These literals are written into the clause directly rather than through
    ''' Utility.ToSqlValue.
    ''' </summary>
    Public Shared Function GetVideoChatActionID() As List(Of Actions)

        Dim strSQL As StringBuilder = New StringBuilder

        strSQL.Append(" video_chat_flag = 1 ")
        strSQL.Append(" and data_state = 0 ")
        strSQL.Append(" order by seq ")

        Dim actionList As List(Of Actions) = ActionsManager.GetByWhere(strSQL.ToString)

        Return actionList

    End Function

#End Region

End Class

End Namespace
