Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers 
    Public NotInheritable Class Wrdtbl_j1_123Manager

#Region "Finder methods"
    
  
    ''' <summary>
    ''' Returns every row whose data_state is not Deleted, using the same filter as GetTable and
    ''' CountAll. There is no single-row finder here, so lookups by code go through GetByWhere.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Wrdtbl_j1_123)
    
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    
    End Function

    ''' <summary>
    ''' Applies the caller's raw condition with no data_state filter added. An empty string returns
    ''' the whole table, soft-deleted rows included, and Nothing throws at the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Wrdtbl_j1_123)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM wrdtbl_j1_123")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim list As List(Of Business.Wrdtbl_j1_123) = New List(Of Business.Wrdtbl_j1_123)

        For Each dr As DataRow In dt.Rows
            Dim biz As Business.Wrdtbl_j1_123 = New Business.Wrdtbl_j1_123()
            ' The four code columns and the name are read as strings, and the rest as numbers or
            ' dates, through the Null helpers, so DBNull never reaches the object. GetTableByWhere
            ' repeats this mapping, and the two must change together.
            biz.Wrd_wrd_code1 = Utility.NullToString(dr("Wrd_wrd_code1"))
            biz.Wrd_wrd_code2 = Utility.NullToString(dr("Wrd_wrd_code2"))
            biz.Wrd_wrd_code3 = Utility.NullToString(dr("Wrd_wrd_code3"))
            biz.Wrd_wrd_code = Utility.NullToString(dr("Wrd_wrd_code"))
            biz.Wrd_name = Utility.NullToString(dr("Wrd_name"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' A NULL data_state is read as 0 and cast to the Enums.DataState member with that
            ' value.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            list.Add(biz)
        Next
        Return list

    End Function
    
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Wrdtbl_j1_123Table
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Fills a typed Wrdtbl_j1_123Table using the same query and mapping as GetByWhere. No matching
    ''' rows give an empty table.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Wrdtbl_j1_123Table

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM wrdtbl_j1_123")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim table As Wrdtbl_j1_123Table = New Wrdtbl_j1_123Table

        For Each dr As DataRow In dt.Rows
            ' The new row stays detached until AddWrdtbl_j1_123Row adds it at the end of the
            ' iteration.
            Dim row As Wrdtbl_j1_123Row = table.NewWrdtbl_j1_123Row()
            row.Wrd_wrd_code1 = Utility.NullToString(dr("Wrd_wrd_code1"))
            row.Wrd_wrd_code2 = Utility.NullToString(dr("Wrd_wrd_code2"))
            row.Wrd_wrd_code3 = Utility.NullToString(dr("Wrd_wrd_code3"))
            row.Wrd_wrd_code = Utility.NullToString(dr("Wrd_wrd_code"))
            row.Wrd_name = Utility.NullToString(dr("Wrd_name"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            table.AddWrdtbl_j1_123Row(row)
        Next
        Return table

    End Function
    
#End Region

#Region "CRUD methods"

    ''' <summary>
    ''' Validation runs first. An invalid object throws InvalidBusinessObjectException carrying the
    ''' text of BrokenRulesList, and no SQL is sent.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> Public Shared Sub Insert(ByVal biz As Models.Wrdtbl_j1_123)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("INSERT INTO wrdtbl_j1_123 (")
        sql.Append("wrd_wrd_code1")
        sql.Append(",wrd_wrd_code2")
        sql.Append(",wrd_wrd_code3")
        sql.Append(",wrd_wrd_code")
        sql.Append(",wrd_name")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        ' Column names above and values below are matched by position, so both lists must change
        ' together.
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Wrd_wrd_code1))
        sql.Append(", " & Utility.ToSqlValue(biz.Wrd_wrd_code2))
        sql.Append(", " & Utility.ToSqlValue(biz.Wrd_wrd_code3))
        sql.Append(", " & Utility.ToSqlValue(biz.Wrd_wrd_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Wrd_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
    End Sub

	''' <summary>
	''' After the validity check, every column is written from biz, including the create_date and
	''' create_user_id audit fields. biz should therefore hold the stored values for those fields.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> Public Shared Sub Update(ByVal biz As Models.Wrdtbl_j1_123)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As StringBuilder = New StringBuilder
		sql.Append("UPDATE wrdtbl_j1_123 SET ")
        sql.AppendLine(String.Format("wrd_wrd_code1 = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code1)))
        sql.AppendLine(String.Format(", wrd_wrd_code2 = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code2)))
        sql.AppendLine(String.Format(", wrd_wrd_code3 = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code3)))
        sql.AppendLine(String.Format(", wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))
        sql.AppendLine(String.Format(", wrd_name = {0}", Utility.ToSqlValue(biz.Wrd_name)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' wrd_wrd_code is both assigned and used as the row key, and both take the same biz value,
        ' so the SET leaves the code as it was. A new code typed into biz would match no existing
        ' row. Every row sharing that code receives the same values.
        sql.AppendLine(String.Format(" WHERE wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))

		DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Takes no argument and sends DELETE without a WHERE, removing every row, soft-deleted or not.
    ''' DeleteByWhere removes a subset.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> Public Shared Sub Delete()
		Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM wrdtbl_j1_123")

        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' The caller's condition follows WHERE unchanged. For example, "wrd_wrd_code1 = 'X'" yields
    ''' "DELETE FROM wrdtbl_j1_123 WHERE wrd_wrd_code1 = 'X'".
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("DELETE FROM wrdtbl_j1_123")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString)
    End Sub
	
#End Region
#Region "Count methods"

	''' <summary>
    ''' Returns a count of all the Wrdtbl_j1_123 objects in the database.
    ''' </summary>
    ''' <returns>
    ''' An Integer value.
    ''' </returns>
    Public Shared Function CountAll() As Integer
        ' Counts only the rows GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns the count of Wrdtbl_j1_123 objects in the database according to the where clause.
    ''' </summary>
    ''' <param name="whereSQL">The where clause SQL code that will be appended to the query.</param>
    ''' <returns>
    ''' An Integer value.
    ''' </returns>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT COUNT(*) FROM wrdtbl_j1_123 ")
        ' An empty whereSQL leaves out WHERE and counts all rows, including those marked Deleted.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The scalar from DataHandler.GetScalar is converted with CInt.
        Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function
	
#End Region
End Class
End Namespace
