Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Shared-only manager that maps rows of the short_code table to Short_code objects and typed
''' Schema rows. Each method builds its SQL text with a StringBuilder, turns values into SQL
''' literals through Utility.ToSqlValue, and passes the text to DataHandler. GetByPrimaryKey,
''' GetAll, GetTable and CountAll skip rows whose data_state is Deleted, while Delete removes rows
''' outright.
''' </summary>
Public NotInheritable Class Short_codeManager

 	#Region " GetByPrimaryKey "
	''' <summary>
	''' The DataObjectMethod attribute, with IsDefault False, exposes this to design-time data
	''' sources as a Select method that is not the default one.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Overloads Shared Function GetByPrimaryKey(ByVal short_code_id As Integer) As Short_code

        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM short_code WHERE ")
        sb.Append(String.Format("short_code_id = {0}", Utility.ToSqlValue(short_code_id)))
        ' The soft-delete filter means Nothing is returned both for a missing id and for a flagged
        ' row. For example, id 5 whose data_state is Deleted gives Nothing.
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, since short_code_id is the sole key condition.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Short_code()

		' Each column goes through a Utility Null helper, so a database null becomes that helper's
		' default instead of DBNull reaching the property. The same mapping is repeated in
		' GetByWhere and GetTableByWhere, so a new column needs adding in all three.
		biz.Short_code_id = Utility.NullToZero(dr("Short_code_id"))
		biz.Short_code = Utility.NullToString(dr("Short_code"))
		biz.Master_code = Utility.NullToString(dr("Master_code"))		
		biz.Master_kind = Utility.NullToString(dr("Master_kind"))		
		biz.Division_code = Utility.NullToString(dr("Division_code"))
		biz.Base_id = Utility.NullToZero(dr("Base_id"))
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' CType from an integer to an enum does not check range, so a stored number with no
		' DataState member still converts without error.
		biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz

    End Function
#End Region

#Region " GetAll "
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Short_code)

        ' GetAll adds the soft-delete filter and reuses GetByWhere, so the list leaves out Deleted
        ' rows.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function
#End Region

#Region " GetByWhere "
	''' <summary>
	''' whereSQL is appended as raw SQL after WHERE, so values inside it need Utility.ToSqlValue as
	''' the callers here use it. An empty string selects every row, including Deleted ones, and
	''' Nothing throws at .Length.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Short_code)

		Dim bizList As List(Of Short_code) = New List(Of Short_code)

		Dim sb As StringBuilder = New StringBuilder
		sb.Append("SELECT * FROM short_code")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

		For Each dr As DataRow In dt.Rows
            Dim biz As New Short_code()
            
			biz.Short_code_id = Utility.NullToZero(dr("Short_code_id"))
			biz.Short_code = Utility.NullToString(dr("Short_code"))
            biz.Master_code = Utility.NullToString(dr("Master_code"))		
            biz.Master_kind = Utility.NullToString(dr("Master_kind"))		
            biz.Division_code = Utility.NullToString(dr("Division_code"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            ' No ORDER BY is sent, so the list order is whatever order the database returns.
            bizList.Add(biz)
		Next

		Return bizList

	End Function
#End Region

#Region " GetTable "
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Schema.Short_codeTable

        ' This is the same filter as GetAll, but it returns a typed Schema table, for example for
        ' binding.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function
#End Region

#Region " GetTableByWhere "
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Short_codeTable

		Dim sb As StringBuilder = New StringBuilder
		sb.Append("SELECT * FROM short_code")

		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
		' A fresh typed table is filled from DataHandler's plain table. Each row is made with
		' NewShort_codeRow, filled, then added with AddShort_codeRow, and it only belongs to the
		' table once added.
		Dim newTable As Schema.Short_codeTable = New Schema.Short_codeTable()

		For Each dr As DataRow In dt.Rows
			Dim newRow As Schema.Short_codeRow = newTable.NewShort_codeRow()

            newRow.Short_code_id = Utility.NullToZero(dr("Short_code_id"))
            newRow.Short_code = Utility.NullToString(dr("Short_code"))
            newRow.Master_code = Utility.NullToString(dr("Master_code"))		
            newRow.Master_kind = Utility.NullToString(dr("Master_kind"))		
            newRow.Division_code = Utility.NullToString(dr("Division_code"))
            newRow.Base_id = Utility.NullToZero(dr("Base_id"))
            newRow.Create_date = Utility.NullToDate(dr("Create_date"))
            newRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            newRow.Update_date = Utility.NullToDate(dr("Update_date"))
            newRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            newRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            newTable.AddShort_codeRow(newRow)
        Next

		Return newTable

	End Function
#End Region

#Region " Insert "
	''' <summary>
	''' IsDefault True marks this as the default Insert method for data sources.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Short_code) 

		' Validation runs first; the broken rules text becomes the exception message and no SQL is
		' sent.
		If Not biz.IsValid() Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sb As StringBuilder = New StringBuilder
		' The column list and the VALUES list are matched by position, so a new column has to go
		' at the same place in both.
		sb.Append("INSERT INTO short_code (")
        sb.Append("short_code_id")
        sb.Append(",short_code")
        sb.Append(",master_code")
        sb.Append(",master_kind")
        sb.Append(",division_code")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
		sb.Append(")")
		sb.Append(" VALUES (")
		' short_code_id is written from the object as given, so it has to be set before the call,
		' for example from GetNewID. This statement does not draw from the sequence itself.
		sb.Append(Utility.ToSqlValue(biz.Short_code_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Short_code))
        sb.Append(", " & Utility.ToSqlValue(biz.Master_code))
        sb.Append(", " & Utility.ToSqlValue(biz.Master_kind))
        sb.Append(", " & Utility.ToSqlValue(biz.Division_code))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString())

    End Sub
#End Region

#Region " Update "
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Short_code)

        If Not biz.IsValid() Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As StringBuilder = New StringBuilder
        ' Every column except the key is overwritten from biz, including create_date and
        ' create_user_id. A biz passed here therefore has to carry the original creation values,
        ' or they are replaced. AppendLine only adds line breaks, which SQL reads as whitespace.
        sb.Append("UPDATE short_code SET ")
        sb.AppendLine(String.Format("short_code = {0}", Utility.ToSqlValue(biz.Short_code)))
        sb.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
        sb.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
        sb.AppendLine(String.Format(", division_code = {0}", Utility.ToSqlValue(biz.Division_code)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched by short_code_id alone; data_state is set like any other column
        ' rather than filtered on.
        sb.Append(String.Format(" WHERE short_code_id = {0}", Utility.ToSqlValue(biz.Short_code_id)))

        DataHandler.Update(sb.ToString())

    End Sub
#End Region

#Region " Delete "
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Overloads Shared Sub Delete(ByVal short_code_id As Integer)

        Dim sb As StringBuilder = New StringBuilder
        ' This is a hard delete: the row is removed instead of having its data_state set to
        ' Deleted, the flag the filtered reads check.
        sb.Append("DELETE FROM short_code WHERE ")
        sb.Append(String.Format("short_code_id = {0}", Utility.ToSqlValue(short_code_id)))

        DataHandler.Delete(sb.ToString())

    End Sub
#End Region

#Region " DeleteByWhere "
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Overloads Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sb As StringBuilder = New StringBuilder
        sb.Append("DELETE FROM short_code")
        ' WHERE is always appended, followed by whereSQL as raw SQL text.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())

    End Sub
#End Region

#Region " CountAll "
    Public Shared Function CountAll() As Integer

        ' Only rows whose data_state is not Deleted are counted, through CountByWhere.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function
#End Region

#Region " CountByWhere "
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sb As StringBuilder = New StringBuilder
        ' The count comes from loading all matching rows and returning Rows.Count, so it equals
        ' the number of rows GetByWhere would return for the same whereSQL.
        sb.Append("SELECT * FROM short_code ")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Return dt.Rows.Count

    End Function
#End Region

#Region " GetNewID "

    Public Shared Function GetNewID() As Integer

        Dim sb As StringBuilder = New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function. Each call advances the sequence even if the
        ' id is never inserted, so stored ids can have gaps. CInt converts the scalar that
        ' GetScalar returns.
        sb.Append("SELECT NEXTVAL('short_code_short_code_id_seq')")
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function
#End Region

End Class
End Namespace
