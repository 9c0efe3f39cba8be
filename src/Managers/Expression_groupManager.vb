Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers

''' <summary>
''' Shared-only data access for the expression_group table, following the same pattern as
''' ExpressionManager. SQL text is concatenated from Utility.ToSqlValue output and run through
''' DataHandler, and the results are mapped into Expression_group objects or typed Schema rows.
''' </summary>
Public NotInheritable Class Expression_groupManager

#Region "Select"
    ''' <summary>
    ''' Select a row by primary key
    ''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal group_id As Integer) As Expression_group
        ' A group whose data_state is Deleted is treated as not found, and the function returns
        ' Nothing.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM expression_group WHERE ")
        sql.Append(String.Format("group_id = {0}", Utility.ToSqlValue(group_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Get the DataTable
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Create the object and populate it
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is mapped. Any duplicates of group_id would be ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim f As Expression_group = New Expression_group
            ' This nine-column mapping also appears in GetByWhere and GetTableByWhere, and all
            ' three must change together when a column is added or renamed.
            f.Group_id = Utility.NullToZero(dr("Group_id"))
            f.Group_name = Utility.NullToString(dr("Group_name"))
            f.Seq = Utility.NullToZero(dr("Seq"))
            f.Base_id = Utility.NullToZero(dr("Base_id"))
            f.Create_date = Utility.NullToDate(dr("Create_date"))
            f.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            f.Update_date = Utility.NullToDate(dr("Update_date"))
            f.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The numeric column value is cast back to Enums.DataState.
            f.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            Return f
        End If
    End Function

    ''' <summary>
    ''' Select by Where Clause
    ''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Expression_group)
        ' No data_state filter is added here, so Deleted groups are returned unless whereSQL
        ' excludes them. An empty string reads every row, and Nothing fails on the Length check.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM expression_group")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Get the DataTable
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Create the collection and populate it
        Dim coll As New List(Of Expression_group)
		' The result is never Nothing: no matches give an empty list.
		For Each dr As DataRow In dt.Rows
			Dim f As Expression_group = New Expression_group
			f.Group_id = Utility.NullToZero(dr("Group_id"))
			f.Group_name = Utility.NullToString(dr("Group_name"))
			f.Seq = Utility.NullToZero(dr("Seq"))
			f.Base_id = Utility.NullToZero(dr("Base_id"))
			f.Create_date = Utility.NullToDate(dr("Create_date"))
			f.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			f.Update_date = Utility.NullToDate(dr("Update_date"))
			f.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			f.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			coll.Add(f)
		Next

		Return coll
	End Function

    ''' <summary>
    ''' Select All rows, returns a typed DataTable
    ''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Schema.Expression_groupTable
		' Excludes Deleted rows but applies no ordering, unlike GetAll further down.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

    ''' <summary>
    ''' Select by Where Clause, returns a typed DataTable
    ''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Expression_groupTable
        ' Builds the same query as GetByWhere but returns a typed Schema.Expression_groupTable.
        ' whereSQL is inserted verbatim.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM expression_group")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Get the DataTable
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Create the collection and populate it
        Dim coll As Schema.Expression_groupTable = New Schema.Expression_groupTable
		For Each dr As DataRow In dt.Rows
			' NewExpression_groupRow only creates a detached row with the table's columns.
			' AddExpression_groupRow below is what attaches it.
			Dim f As Schema.Expression_groupRow = coll.NewExpression_groupRow
			f.Group_id = Utility.NullToZero(dr("Group_id"))
			f.Group_name = Utility.NullToString(dr("Group_name"))
			f.Seq = Utility.NullToZero(dr("Seq"))
			f.Base_id = Utility.NullToZero(dr("Base_id"))
			f.Create_date = Utility.NullToDate(dr("Create_date"))
			f.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			f.Update_date = Utility.NullToDate(dr("Update_date"))
			f.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			f.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			coll.AddExpression_groupRow(f)
		Next

		Return coll
	End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Insert a row
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Expression_group)
        ' Validation happens first, so an invalid object throws InvalidBusinessObjectException
        ' with the broken-rules text and no SQL is sent.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("INSERT INTO expression_group (")
        ' The order of these column names has to line up one for one with the values appended
        ' after VALUES.
        sql.Append("group_id")
        sql.Append(",group_name")
        sql.Append(",seq")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' group_id is taken from biz as it stands. GetNewID is the shown means of obtaining a
        ' fresh value from the sequence.
        sql.Append(Utility.ToSqlValue(biz.Group_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Group_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
	End Sub
#End Region

#Region "Update"
    ''' <summary>
    ''' Update a Row
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Expression_group)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        ' Every column but group_id is written, including the creation fields. An object with
        ' blank create_date or create_user_id would overwrite the stored values.
        sql.Append("UPDATE expression_group SET ")
		' AppendLine breaks the statement across lines, which SQL treats as ordinary whitespace.
		sql.AppendLine(String.Format("group_name = {0}", Utility.ToSqlValue(biz.Group_name)))
		sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key is used only to locate the row and is never changed. A group_id with no row
		' leaves the table untouched.
		sql.Append(String.Format(" WHERE group_id = {0}", Utility.ToSqlValue(biz.Group_id)))

        DataHandler.Update(sql.ToString)
	End Sub

#End Region

#Region "Delete"
    ''' <summary>
    ''' Delete a Row by primary key
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal group_id As Integer)
        ' Removes the row outright instead of setting data_state to Deleted.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM expression_group WHERE ")
        sql.Append(String.Format("group_id = {0}", Utility.ToSqlValue(group_id)))

        DataHandler.Delete(sql.ToString)
	End Sub

    ''' <summary>
    ''' Delete by Where Clause
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM expression_group")
        ' " WHERE " is added unconditionally, so an empty whereSQL produces a statement ending in
        ' a bare WHERE. Callers must pass a condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)
    End Sub
#End Region

#Region "CountRows"
    Public Shared Function CountAll() As Integer
        ' Only groups not marked Deleted are counted.
        Return Expression_groupManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' The count is the number of rows in the fetched DataTable, so all matching rows are
        ' loaded to get it.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM expression_group ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count
    End Function
#End Region

#Region "SequenceMembers"
    Public Shared Function GetNewID() As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' Each call draws and uses up the next value of the PostgreSQL sequence, whether or not
        ' the id is later inserted.
        sql.Append("SELECT NEXTVAL('expression_group_group_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    Public Shared Function GetNewSEQ() As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' Deleted groups are ignored when finding the current maximum; for example, live seqs 2
        ' and 5 give 6. An empty result makes MAX return NULL, which goes through
        ' Utility.NullToZero before one is added.
        sql.Append("SELECT MAX(seq) FROM expression_group")
        sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        Return Utility.NullToZero(DataHandler.GetScalar(sql.ToString)) + 1
    End Function
#End Region

    ''' <summary>
    ''' Relies on GetByWhere placing its argument after " WHERE ", so the ORDER BY seq carried in
    ''' the text yields non-deleted groups sorted by seq.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Function GetAll() As List(Of Expression_group)
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

End Class

End Namespace
