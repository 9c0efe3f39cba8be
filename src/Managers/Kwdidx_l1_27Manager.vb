Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Every member is Shared: each one builds SQL text for the kwdidx_l1_27 table and hands it to
''' DataHandler. Selects map the returned rows into Business.Kwdidx_l1_27 objects or into a typed
''' Kwdidx_l1_27Table, and Insert and Update write a validated Models.Kwdidx_l1_27. GetAll, GetTable
''' and CountAll skip rows whose data_state equals the Deleted value, while the Delete methods
''' remove rows outright.
''' </summary>
Public NotInheritable Class Kwdidx_l1_27Manager

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The attribute marks this as a select method, but not the default one, for design-time data
    ''' binding. It hands its filter to GetByWhere, so the row mapping is kept in one place.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetAll() As List(Of Business.Kwdidx_l1_27)

        ' Get all records except those marked as deleted
        Return Kwdidx_l1_27Manager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Kwdidx_l1_27)

        ' whereSQL is appended verbatim, so it must already be a complete condition with its
        ' values written as SQL literals, as GetAll does with Utility.ToSqlValue. An empty string
        ' selects every row, including soft-deleted ones.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM kwdidx_l1_27")

        ' If a WHERE clause is given, add it in
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        Dim bizList As New List(Of Business.Kwdidx_l1_27)

        ' Columns are read by name, so a renamed or missing column fails at the DataRow indexer.
        ' Each value passes through a Utility helper before it is assigned.
        For Each dtRow As DataRow In dt.Rows
            Dim biz As New Business.Kwdidx_l1_27()
            biz.Kwd_prm_code1 = Utility.NullToString(dtRow("Kwd_prm_code1"))
            biz.Kwd_prm_code2 = Utility.NullToString(dtRow("Kwd_prm_code2"))
            biz.Kwd_bunsho_no = Utility.NullToString(dtRow("Kwd_bunsho_no"))
            biz.Base_id = Utility.NullToZero(dtRow("Base_id"))
            biz.Create_date = Utility.NullToDate(dtRow("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dtRow("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dtRow("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dtRow("Update_user_id"))
            ' The stored integer is cast to Enums.DataState without a range check, so an unknown
            ' number becomes an undefined enum value instead of raising an error.
            biz.Data_state = CType(Utility.NullToZero(dtRow("Data_state")), Enums.DataState)
            bizList.Add(biz)
        Next

        ' A query that returns no rows gives an empty list, not Nothing.
        Return bizList

    End Function

    ''' <summary>
    ''' Uses the same non-deleted filter as GetAll but returns a typed table, for callers that bind
    ''' to DataTable-shaped data.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Kwdidx_l1_27Table
        ' Get all records except those marked as deleted
        Return Kwdidx_l1_27Manager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Kwdidx_l1_27Table

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM kwdidx_l1_27")

        ' If a WHERE clause is given, add it in
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        ' Rows are made with NewKwdidx_l1_27Row so they carry the table's schema. They stay
        ' detached until AddKwdidx_l1_27Row attaches them.
        Dim ds As New Kwdidx_l1_27Table
        For Each dtRow As DataRow In dt.Rows
            Dim dsRow As Kwdidx_l1_27Row = ds.NewKwdidx_l1_27Row()
            dsRow.Kwd_prm_code1 = Utility.NullToString(dtRow("Kwd_prm_code1"))
            dsRow.Kwd_prm_code2 = Utility.NullToString(dtRow("Kwd_prm_code2"))
            dsRow.Kwd_bunsho_no = Utility.NullToString(dtRow("Kwd_bunsho_no"))
            dsRow.Base_id = Utility.NullToZero(dtRow("Base_id"))
            dsRow.Create_date = Utility.NullToDate(dtRow("Create_date"))
            dsRow.Create_user_id = Utility.NullToZero(dtRow("Create_user_id"))
            dsRow.Update_date = Utility.NullToDate(dtRow("Update_date"))
            dsRow.Update_user_id = Utility.NullToZero(dtRow("Update_user_id"))
            dsRow.Data_state = CType(Utility.NullToZero(dtRow("Data_state")), Enums.DataState)
            ds.AddKwdidx_l1_27Row(dsRow)
        Next

        Return ds

    End Function

    ''' <summary>
    ''' This is marked as the default insert method. An invalid object raises
    ''' InvalidBusinessObjectException with its broken-rules text before any SQL is built or sent.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
Public Shared Sub Insert(ByVal biz As Models.Kwdidx_l1_27)

        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sb As New StringBuilder
        ' The column list and the VALUES list are matched by position. A new column must go into
        ' both at the same place, and into the read mappings as well.
        sb.Append("INSERT INTO kwdidx_l1_27 (")
        sb.Append("kwd_prm_code1")
        sb.Append(",kwd_prm_code2")
        sb.Append(",kwd_bunsho_no")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")

        sb.Append(")")

        sb.Append(" VALUES (")

        ' Utility.ToSqlValue renders each property as SQL literal text. Only the first value has
        ' no leading comma.
        sb.Append(Utility.ToSqlValue(biz.Kwd_prm_code1))
        sb.Append(", " & Utility.ToSqlValue(biz.Kwd_prm_code2))
        sb.Append(", " & Utility.ToSqlValue(biz.Kwd_bunsho_no))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))

        sb.Append(")")

        DataHandler.Insert(sb.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
Public Shared Sub Update(ByVal biz As Models.Kwdidx_l1_27)

        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' A row is identified by kwd_prm_code1, kwd_prm_code2 and kwd_bunsho_no together. SET
        ' assigns those same values, so Update cannot move a record to a different key.
        Dim sb As New StringBuilder
        sb.Append("UPDATE kwdidx_l1_27 SET ")

        ' AppendLine puts each clause on its own line, and SQL treats those line breaks as
        ' whitespace.
        sb.AppendLine(String.Format("kwd_prm_code1 = {0}", Utility.ToSqlValue(biz.Kwd_prm_code1)))
        sb.AppendLine(String.Format(", kwd_prm_code2 = {0}", Utility.ToSqlValue(biz.Kwd_prm_code2)))
        sb.AppendLine(String.Format(", kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are overwritten from the object, so the caller must pass
        ' the original creation values.
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        sb.AppendLine(String.Format(" WHERE kwd_prm_code1 = {0}", Utility.ToSqlValue(biz.Kwd_prm_code1)))
        sb.AppendLine(String.Format(" AND kwd_prm_code2 = {0}", Utility.ToSqlValue(biz.Kwd_prm_code2)))
        sb.AppendLine(String.Format(" AND kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))

        DataHandler.Update(sb.ToString)

    End Sub

    ''' <summary>
    ''' Runs a DELETE with no filter, which physically removes every row, including rows not marked
    ''' Deleted.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete()
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM kwdidx_l1_27")

        DataHandler.Delete(sb.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM kwdidx_l1_27")
        ' Unlike the select methods, this always adds WHERE, so whereSQL must be a non-empty
        ' condition.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString)
    End Sub

    Public Shared Function [CountAll]() As Integer

        ' Uses the same non-deleted filter as GetAll, so on unchanged data the count equals the
        ' length of GetAll's list.
        Return Kwdidx_l1_27Manager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    Public Shared Function [CountByWhere](ByVal whereSQL As String) As Integer

        Dim sb As New StringBuilder
        sb.Append("SELECT COUNT(*) FROM kwdidx_l1_27 ")

        ' If a WHERE clause is given, add it in
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' GetScalar returns the single COUNT(*) value as an Object, and CType converts it to
        ' Integer.
        Dim dbResult As Object = DataHandler.GetScalar(sb.ToString)
        Return CType(dbResult, Integer)

    End Function

End Class
End Namespace
