Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers

''' <summary>
''' Provides shared data-access helpers for the gpcode table. Each method builds SQL text by
''' formatting values through Utility.ToSqlValue, runs it through DataHandler, and maps result rows
''' into Business.Gpcode objects or a GpcodeTable. The fixed-condition reads (GetByPrimaryKey,
''' GetTable, GetAll, CountAll and the category searches) skip rows whose data_state is Deleted, and
''' all but GetByPrimaryKey sort by seq. The raw-WHERE methods add no filter of their own, so
''' callers must supply one. Insert, Update and both deletes call Cache.Invalidate(Domains.Gpcode)
''' after DataHandler runs. The CreateSqlFor methods validate the Models.Gpcode and can also be
''' called alone to get SQL text without executing it.
''' </summary>
Public NotInheritable Class GpcodeManager
	
	#Region "Select Methods"
	
	''' <summary>
	''' データオブジェクトの取得
	''' </summary>
	''' <param name="gpcode_id">gpcode_id</param>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal gpcode_id As Integer) As Business.Gpcode
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM gpcode WHERE ")
		' The id condition is combined with the data_state condition, so a logically deleted row
		' returns Nothing exactly as a missing id does.
		sql.Append(String.Format("gpcode_id = {0}", Utility.ToSqlValue(gpcode_id)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' Callers must check for Nothing, since no exception is raised when nothing matches.
		If dt.Rows.Count = 0 Then Return Nothing

		' Only the first returned row is mapped, and any further rows are ignored.
		Dim dr As DataRow = dt.Rows(0)
		Dim bfo As New Business.Gpcode
		' The Utility Null helpers turn DBNull columns into defaults, so the object never holds
		' DBNull.
		bfo.Gpcode_id = Utility.NullToZero(dr("Gpcode_id"))
		bfo.Gpcode_name = Utility.NullToString(dr("Gpcode_name"))
		' Category_id and Data_state are stored as integers and cast into their enums here without
		' any range check.
		bfo.Category_id = CType(Utility.NullToZero(dr("Category_id")), Enums.GPCodeCategory)
		bfo.Ex_item1 = Utility.NullToString(dr("Ex_item1"))
		bfo.Ex_item2 = Utility.NullToString(dr("Ex_item2"))
		bfo.Ex_item3 = Utility.NullToString(dr("Ex_item3"))
		bfo.Seq = Utility.NullToZero(dr("Seq"))
		bfo.Expire_date = Utility.NullToDate(dr("Expire_date"))
		bfo.Base_id = Utility.NullToZero(dr("Base_id"))
		bfo.Create_date = Utility.NullToDate(dr("Create_date"))
		bfo.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		bfo.Update_date = Utility.NullToDate(dr("Update_date"))
		bfo.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		bfo.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
		Return bfo
	End Function

	''' <summary>
	''' データオブジェクトのリストを取得[WHERE条件指定]
	''' </summary>
	''' <param name="whereSQL">WHERE条件</param>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Gpcode)
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM gpcode")

		' whereSQL is appended verbatim and must not be Nothing, because .Length is read. An empty
		' string returns every row, including Deleted ones.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim bfoList As New List(Of Business.Gpcode)

		' List order follows the query, so an ORDER BY inside whereSQL decides the order of the
		' returned list.
		For Each dr As DataRow In dt.Rows
			Dim bfo As New Business.Gpcode
			bfo.Gpcode_id = Utility.NullToZero(dr("Gpcode_id"))
			bfo.Gpcode_name = Utility.NullToString(dr("Gpcode_name"))
			bfo.Category_id = CType(Utility.NullToZero(dr("Category_id")), Enums.GPCodeCategory)
			bfo.Ex_item1 = Utility.NullToString(dr("Ex_item1"))
			bfo.Ex_item2 = Utility.NullToString(dr("Ex_item2"))
			bfo.Ex_item3 = Utility.NullToString(dr("Ex_item3"))
			bfo.Seq = Utility.NullToZero(dr("Seq"))
			bfo.Expire_date = Utility.NullToDate(dr("Expire_date"))
			bfo.Base_id = Utility.NullToZero(dr("Base_id"))
			bfo.Create_date = Utility.NullToDate(dr("Create_date"))
			bfo.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			bfo.Update_date = Utility.NullToDate(dr("Update_date"))
			bfo.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			bfo.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			bfoList.Add(bfo)
		Next

		Return bfoList
	End Function

	''' <summary>
	''' データテーブルの取得
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As GpcodeTable
	  ' The condition and ORDER BY are passed as one string because GetTableByWhere places
	  ' everything after WHERE verbatim.
	  Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function


	''' <summary>
	''' データテーブルの取得[WHERE条件指定]
	''' </summary>
	''' <param name="whereSQL">WHERE条件</param>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As GpcodeTable
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM gpcode")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim tbl As New GpcodeTable

		For Each dr As DataRow In dt.Rows
			' NewGpcodeRow only creates a row with the table's schema, and the row appears in tbl
			' only after AddGpcodeRow below.
			Dim row As GpcodeRow = tbl.NewGpcodeRow()
			row.Gpcode_id = Utility.NullToZero(dr("Gpcode_id"))
			row.Gpcode_name = Utility.NullToString(dr("Gpcode_name"))
			row.Category_id = CType(Utility.NullToZero(dr("Category_id")), Enums.GPCodeCategory)
			row.Ex_item1 = Utility.NullToString(dr("Ex_item1"))
			row.Ex_item2 = Utility.NullToString(dr("Ex_item2"))
			row.Ex_item3 = Utility.NullToString(dr("Ex_item3"))
			row.Seq = Utility.NullToZero(dr("Seq"))
			row.Expire_date = Utility.NullToDate(dr("Expire_date"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			tbl.AddGpcodeRow(row)
		Next

		Return tbl
	End Function
	
	#End Region

	#Region "Delete Methods"

	''' <summary>
	''' データオブジェクトの削除
	''' </summary>
	''' <param name="gpcode_id">gpcode_id</param>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal gpcode_id As Integer)
		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM gpcode WHERE ")
		' This removes the row physically, whatever its data_state, unlike the reads, which only
		' hide Deleted rows.
		sql.Append(String.Format("gpcode_id = {0}", Utility.ToSqlValue(gpcode_id)))
		DataHandler.Delete(sql.ToString())

		' Invalidation runs after the statement, so cached gpcode data is rebuilt on the next
		' read. If DataHandler.Delete throws, this line is not reached.
		Cache.Invalidate(Domains.Gpcode)
	End Sub

	''' <summary>
	''' データオブジェクトの削除[WHERE条件指定]
	''' </summary>
	''' <param name="whereSQL">WHERE条件</param>
	<DataObjectMethod(DataObjectMethodType.Delete, True)>
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM gpcode")
		' Unlike the select methods, there is no empty check, and WHERE is always emitted before
		' whereSQL.
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString())

		Cache.Invalidate(Domains.Gpcode)
	End Sub

	#End Region
	
#Region "Utility Methods"

    ''' <summary>
    ''' レコード数を取得
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Uses the same condition as GetTable, so the count matches the number of rows GetTable
        ' returns.
        Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' レコード数を取得[WHERE条件指定]
    ''' </summary>
    ''' <param name="whereSQL">WHERE条件</param>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM gpcode ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' Counts by fetching every matching row and reading Rows.Count, so the cost grows with the
		' table. A trailing ORDER BY in the condition does not change the count.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		Return dt.Rows.Count
	End Function

	''' <summary>
	''' PrimaryKey値用シーケンス取得
	''' </summary>
	Public Shared Function GetNewID() As Integer
		Dim sql As New StringBuilder()
		' NEXTVAL advances the PostgreSQL sequence on every call, so a value taken for an insert
		' that never runs is not reused, and ids can have gaps.
		sql.Append("SELECT NEXTVAL('gpcode_gpcode_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	''' <summary>
	''' SEQ最大値取得
	''' </summary>
	Public Shared Function GetNewSEQ() As Integer
		Dim sql As New StringBuilder()
		' COALESCE yields 1 when no non-deleted row exists. Otherwise the result is the highest
		' seq plus one, so a highest seq of 7 gives 8. Deleted rows are excluded, so their seq
		' values can be handed out again.
		sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM gpcode")
		sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function
#End Region

    ''' <summary>
    ''' 各種種別リスト全検索
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Gpcode)
        ' Applies the non-deleted filter and seq ordering to the object list, just as GetTable
        ' does for the typed table.
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function
    ''' <summary>
    ''' 各種種別リスト検索
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByCategoryId(category_id As Enums.GPCodeCategory) As List(Of Business.Gpcode)
        Dim sql As New StringBuilder
        ' The category enum is formatted through ToSqlValue, the same way Insert and Update write
        ' category_id.
        sql.Append(String.Format("category_id = {0}", Utility.ToSqlValue(category_id)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' String.Format with an empty argument array returns the literal unchanged, so this just
        ' appends " ORDER BY seq".
        sql.Append(String.Format(" ORDER BY seq", New Object() {}))
        Return GetByWhere(sql.ToString)
    End Function
    ''' <summary>
    ''' 各種種別有効期間内リスト検索
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidCategoryId(reference_date As Date, category_id As Enums.GPCodeCategory) As List(Of Business.Gpcode)
        Dim sql As New StringBuilder
        sql.Append(String.Format("category_id = {0}", Utility.ToSqlValue(category_id)))
        ' A NULL expire_date counts as never expiring. A row whose expire_date equals
        ' reference_date is still included, because the comparison is >=.
        sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" ORDER BY seq", New Object() {}))
        Return GetByWhere(sql.ToString)
    End Function

#Region "Insert Methods"

	''' <summary>
	''' データオブジェクトの登録
	''' </summary>
	''' <param name="biz">Gpcode</param>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Gpcode)
		' The SQL is built, and the object validated, before any database call. An invalid object
		' therefore throws InvalidBusinessObjectException with nothing written and no cache
		' invalidated.
		Dim sql As String = CreateSqlForInsert(biz)
		DataHandler.Insert(sql)

		Cache.Invalidate(Domains.Gpcode)
	End Sub

	''' <summary>
	''' データオブジェクトの登録操作用SQL生成
	''' </summary>
	''' <param name="biz">Gpcode オブジェクト</param>
	Public Shared Function CreateSqlForInsert(ByVal biz As Models.Gpcode) As String
		' The exception message is the object's broken-rule list, so the caller sees which rules
		' failed.
		If biz.IsValid() = False Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("INSERT INTO gpcode (")
		' gpcode_id comes from the object and is not generated here. GetNewID returns a sequence
		' value suitable for setting it first.
		sql.Append("gpcode_id")
		sql.Append(",gpcode_name")
		sql.Append(",category_id")
		sql.Append(",ex_item1")
		sql.Append(",ex_item2")
		sql.Append(",ex_item3")
		sql.Append(",seq")
		sql.Append(",expire_date")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")
		' The values must stay in the same order as the column list above, so adding a column
		' means editing both lists together.
		sql.Append(Utility.ToSqlValue(biz.Gpcode_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Gpcode_name))
		sql.Append(", " & Utility.ToSqlValue(biz.Category_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Ex_item1))
		sql.Append(", " & Utility.ToSqlValue(biz.Ex_item2))
		sql.Append(", " & Utility.ToSqlValue(biz.Ex_item3))
		sql.Append(", " & Utility.ToSqlValue(biz.Seq))
		sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")
		Return sql.ToString()
	End Function

#End Region

#Region "Update Methods"

	''' <summary>
	''' データオブジェクトの更新
	''' </summary>
	''' <param name="biz">Gpcode</param>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Gpcode)
		' As with Insert, validation happens inside CreateSqlForUpdate before DataHandler.Update,
		' so a failing object leaves the database and cache untouched.
		Dim sql As String = CreateSqlForUpdate(biz)
		DataHandler.Update(sql)

		Cache.Invalidate(Domains.Gpcode)
	End Sub

	''' <summary>
	''' データオブジェクトの更新操作用SQL生成
	''' </summary>
	''' <param name="biz">Gpcode オブジェクト</param>
	Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Gpcode, _
        Optional isNoUpdate As Boolean = False) As String

		If biz.IsValid() = False Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("UPDATE gpcode SET ")
		' AppendLine puts a line break after each assignment. SQL treats it as whitespace, and the
		' leading commas keep the list valid.
		sql.AppendLine(String.Format("gpcode_name = {0}", Utility.ToSqlValue(biz.Gpcode_name)))
		sql.AppendLine(String.Format(", category_id = {0}", Utility.ToSqlValue(biz.Category_id)))
		sql.AppendLine(String.Format(", ex_item1 = {0}", Utility.ToSqlValue(biz.Ex_item1)))
		sql.AppendLine(String.Format(", ex_item2 = {0}", Utility.ToSqlValue(biz.Ex_item2)))
		sql.AppendLine(String.Format(", ex_item3 = {0}", Utility.ToSqlValue(biz.Ex_item3)))
        ' Passing isNoUpdate as True leaves the stored seq and expire_date unchanged. Update never
        ' passes it, so Update always writes both.
        If isNoUpdate = False Then
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
        End If
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' create_date and create_user_id are overwritten from the object, so the object must carry
		' the originally loaded values, or the creation record changes.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' gpcode_id appears only in the WHERE clause, so an update can never change a row's key.
        ' An id with no row updates nothing.
        sql.Append(String.Format(" WHERE gpcode_id = {0}", Utility.ToSqlValue(biz.Gpcode_id)))
        Return sql.ToString()
    End Function

#End Region

End Class
End Namespace
