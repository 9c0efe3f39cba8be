Imports System.Text
Imports FENDAZA.Common

Namespace Managers

''' <summary>
''' Static data access for the staff_login table. Rows are soft-deleted through data_state, and the
''' convenience reads exclude Deleted rows. The same column-to-property mapping is repeated in
''' GetByPrimaryKey, GetByWhere and GetTableByWhere, and the column list is repeated in Update and
''' CreateSqlForInsert. A new column must be added in all five places.
''' </summary>
Public NotInheritable Class Staff_loginManager
    
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal staff_login_id As Integer) As Business.Staff_login
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim builder As StringBuilder = New StringBuilder
        builder.Append("SELECT * FROM staff_login WHERE ")
        builder.Append(String.Format("staff_login_id = {0}", Utility.ToSqlValue(staff_login_id)))
        ' A row whose data_state is Deleted is treated as absent, so a soft-deleted id also yields
        ' Nothing.
        builder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        dt = DataHandler.GetDataTable(builder.ToString())
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            dr = dt.Rows(0)
            Dim biz As New Business.Staff_login()
            ' The NullTo helpers turn database NULLs into zero, false or a default date, so a NULL
            ' cannot be told apart from a stored zero after mapping.
            biz.Staff_login_id = Utility.NullToZero(dr("Staff_login_id"))
            biz.Staff_id = Utility.NullToZero(dr("Staff_id"))
            biz.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            biz.Use_flag = Utility.NullToBool(dr("Use_flag"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state is read as an integer and cast to the enum. VB's CType does not check
            ' range, so an unknown stored value keeps its raw number.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            Return biz
        End If
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Business.Staff_login)
        ' Delegates to GetByWhere with the soft-delete filter, so callers of GetByWhere must add
        ' that filter themselves if they want the same behaviour.
        Return Managers.Staff_loginManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Staff_login)
        Dim builder As StringBuilder = New StringBuilder
        Dim dt As DataTable = Nothing

        builder.Append("SELECT * FROM staff_login")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(builder.ToString)
        Dim bizs As New List(Of Business.Staff_login)
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Staff_login()
            biz.Staff_login_id = Utility.NullToZero(dr("Staff_login_id"))
            biz.Staff_id = Utility.NullToZero(dr("Staff_id"))
            biz.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            biz.Use_flag = Utility.NullToBool(dr("Use_flag"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            bizs.Add(biz)
        Next
        Return bizs
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Staff_loginTable
        ' Same filter as GetAll, but the rows are returned as a typed Schema table instead of a
        ' list of business objects.
        Return Managers.Staff_loginManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Staff_loginTable
        Dim builder As StringBuilder = New StringBuilder
        builder.Append("SELECT * FROM staff_login")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(builder.ToString)
        Dim table As New Schema.Staff_loginTable()
        For Each dr As DataRow In dt.Rows
            ' NewStaff_loginRow only creates a row with the table's schema. The row is filled
            ' first and then attached by AddStaff_loginRow, so the returned table holds one row
            ' per result row.
            Dim row As Schema.Staff_loginRow = table.NewStaff_loginRow()
            row.Staff_login_id = Utility.NullToZero(dr("Staff_login_id"))
            row.Staff_id = Utility.NullToZero(dr("Staff_id"))
            row.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            row.Use_flag = Utility.NullToBool(dr("Use_flag"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            table.AddStaff_loginRow(row)
        Next
        Return table
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Staff_login)
        ' Validation runs before any SQL is built, so an invalid object throws
        ' InvalidBusinessObjectException carrying its broken-rule text and nothing is written.
        If biz.IsValid() = False Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If
        Dim builder As StringBuilder = New StringBuilder


        ' Every column, including create_date and create_user_id, is overwritten. The caller must
        ' carry the original creation values on biz or they are replaced.
        builder.Append("UPDATE staff_login SET ")
        ' Each assignment goes on its own line and the next one starts with a comma, so the SET
        ' list stays comma-separated.
        builder.AppendLine(String.Format("staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
        builder.AppendLine(String.Format(", server_info_id = {0}", Utility.ToSqlValue(biz.Server_info_id)))
        builder.AppendLine(String.Format(", use_flag = {0}", Utility.ToSqlValue(biz.Use_flag)))
        builder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        builder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        builder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        builder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched by id only, with no data_state condition, so a soft-deleted row can
        ' be updated too.
        builder.Append(String.Format(" WHERE staff_login_id = {0}", Utility.ToSqlValue(biz.Staff_login_id)))

        DataHandler.Update(builder.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal staff_login_id As Integer)
        Dim builder As StringBuilder = New StringBuilder
        builder.Append("DELETE FROM staff_login WHERE ")
        builder.Append(String.Format("staff_login_id = {0}", Utility.ToSqlValue(staff_login_id)))
        DataHandler.Delete(builder.ToString())
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim builder As StringBuilder = New StringBuilder
        builder.Append("DELETE FROM staff_login")
        ' Unlike the read methods, WHERE is always added here, so whereSQL must hold a condition
        ' for the statement to be complete.
        builder.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(builder.ToString())
    End Sub

    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted.
        Return Managers.Staff_loginManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim builder As StringBuilder = New StringBuilder

        builder.Append("SELECT COUNT(*) FROM staff_login ")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        ' COUNT(*) returns one scalar, which is converted with CInt. A WHERE that matches nothing
        ' gives 0.
        Return CInt(DataHandler.GetScalar(builder.ToString))
    End Function

    Public Shared Function GetNewID() As Integer
        Dim builder As StringBuilder = New StringBuilder

        ' NEXTVAL advances the sequence on every call, even if the id is never inserted, so ids
        ' can have gaps. CreateSqlForInsert writes staff_login_id explicitly, so the caller has to
        ' set it, for example from this value.
        builder.Append("SELECT NEXTVAL('staff_login_staff_login_id_seq')")
        Return CInt(DataHandler.GetScalar(builder.ToString))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByFixed(ByVal update_date As DateTime, ByVal update_user_id As Integer)
        Dim builder As StringBuilder = New StringBuilder

        builder.Append("UPDATE staff_login SET ")
        builder.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        builder.Append(String.Format(" WHERE data_state = {0}", Utility.ToSqlValue(Enums.DataState.Fixed)))

        DataHandler.Update(builder.ToString())
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Staff_login)
        ' Validation happens inside CreateSqlForInsert, so an invalid object throws before
        ' DataHandler.Insert is reached.
        Dim sql As String = CreateSqlForInsert(biz)
        DataHandler.Insert(sql)
    End Sub

    ''' <summary>
    ''' Returns the INSERT text without executing it. The column list and the VALUES list must stay
    ''' in the same order, one for one.
    ''' </summary>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Staff_login) As String
        If (biz.IsValid() = False) Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim builder As StringBuilder = New StringBuilder

        builder.Append("INSERT INTO staff_login (")
        builder.Append("staff_login_id")
        builder.Append(",staff_id")
        builder.Append(",server_info_id")
        builder.Append(",use_flag")
        builder.Append(",base_id")
        builder.Append(",create_date")
        builder.Append(",create_user_id")
        builder.Append(",update_date")
        builder.Append(",update_user_id")
        builder.Append(",data_state")
        builder.Append(")")

        builder.Append(" VALUES (")
        builder.Append(Utility.ToSqlValue(biz.Staff_login_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Staff_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Server_info_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Use_flag))
        builder.Append(", " & Utility.ToSqlValue(biz.Base_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Create_date))
        builder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Update_date))
        builder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        builder.Append(", " & Utility.ToSqlValue(biz.Data_state))
        builder.Append(")")

        Return builder.ToString
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function PowerToLogin(ByVal staff_id As Integer, ByVal server_info_id As Integer) As Boolean
        Dim builder As StringBuilder = New StringBuilder
        Dim staff_login As List(Of Business.Staff_login)
        builder.Append(String.Format("(staff_id = {0})", Utility.ToSqlValue(staff_id)))
        builder.Append(String.Format(" AND server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
        builder.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        staff_login = Managers.Staff_loginManager.GetByWhere(builder.ToString())

        ' The flag counts only when exactly one row matches. Zero rows gives False, and so do two
        ' rows for staff 5 on server 2, even if both rows are flagged.
        If staff_login.Count = 1 Then
            Return staff_login.Item(0).Use_flag
        End If
        Return False
    End Function
End Class
End Namespace
