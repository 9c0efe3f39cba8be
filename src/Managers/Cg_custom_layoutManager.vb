Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Manager対象Class
	''' </summary>
	''' <remarks>マネージャー対象クラス</remarks>
	Public NotInheritable Class Cg_custom_layoutManager
		
		''' <summary>
		''' Constructor
		''' </summary>
		Public Sub New()
		End Sub
		
		''' <summary>
		''' 主キー指定のレコード取得(キーにて単一レコードの情報を取得します。)
		''' </summary>
		''' <param name="custom_layout_id">主キー</param>
		''' <returns>Cg_custom_layout クラス</returns>
		''' <remarks>主キーからレコードクラスを作成</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(custom_layout_id As Integer) As Business.Cg_custom_layout
		
			' WHERE条件
			Dim sbWhere As New StringBuilder
			' The key and a data_state filter go into one SELECT, so a row that exists but is
			' marked deleted comes back the same way as a missing row.
			sbWhere.Append("SELECT * FROM cg_custom_layout WHERE ")
			' Utility.ToSqlValue turns the integer key into its SQL literal text before it is
			' placed into the WHERE clause.
			sbWhere.Append(String.Format("custom_layout_id = {0}", Utility.ToSqlValue(custom_layout_id)))
			sbWhere.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		
			' DataHandler.GetDataTable runs the statement and returns the result set as an
			' in-memory DataTable.
			Dim dt As DataTable = DataHandler.GetDataTable(sbWhere.ToString())
			
			' When no non-deleted row matches, the result is Nothing rather than an empty object,
			' so callers must check for Nothing before reading properties.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			
			' Only the first row is read, since custom_layout_id is the key and at most one row is
			' expected.
			Dim row As DataRow = dt.Rows(0)
			Dim biz As New Business.Cg_custom_layout()
			' Each column is copied through a NullTo helper, so database nulls become zero, a
			' string value or a date value instead of DBNull. DataRow lookups by name fall back to
			' a case-insensitive match, which lets these capitalised names find the lowercase
			' columns.
			biz.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
			biz.Custom_layout_name = Utility.NullToString(row("Custom_layout_name"))
			biz.Basis_sheet_id = Utility.NullToZero(row("Basis_sheet_id"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
			Return biz
		End Function
		
		''' <summary>
		''' 全レコード取得
		''' </summary>
		''' <returns>Cg_custom_layoutのリストを返します</returns>
		''' <remarks>テーブルに存在する全レコードの情報を取得します。</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Cg_custom_layout)
		
			' GetAll is GetByWhere with the same deleted-row filter GetByPrimaryKey uses, so both
			' hide logically deleted rows.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' 条件指定取得
		''' </summary>
		''' <param name="whereSQL">WHERE句SQL文</param>
		''' <returns>Cg_custom_layoutのリストを返します</returns>
		''' <remarks>条件指定にて、レコードを取得します。</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Cg_custom_layout)
			
			' 取得SQLの構築
			Dim sb As New StringBuilder()
			sb.Append("SELECT * FROM cg_custom_layout")
			
			' whereSQL must not be Nothing because its Length is read here. An empty string leaves
			' out the WHERE keyword, so GetByWhere("") returns every row, including rows marked
			' deleted.
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				' whereSQL is appended exactly as given, so it must be a complete SQL condition
				' such as "base_id = 3", without the WHERE keyword.
				sb.Append(whereSQL)
			End If
		
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
			Dim list As New List(Of Business.Cg_custom_layout)()
			
			' Each row becomes a new object added in result order. The query has no ORDER BY, so
			' the order is whatever the database returns.
			For Each row As DataRow In dt.Rows
				Dim biz As Business.Cg_custom_layout = New Business.Cg_custom_layout
				biz.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
				biz.Custom_layout_name = Utility.NullToString(row("Custom_layout_name"))
				biz.Basis_sheet_id = Utility.NullToZero(row("Basis_sheet_id"))
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				' This column-to-property mapping is the same in every read method of this class,
				' so a new table column has to be added to each copy.
				biz.Data_state = Utility.NullToZero(row("Data_state"))
				list.Add(biz)
			Next
			
			Return list
		End Function
		
		''' <summary>
		''' 全レコード取得
		''' </summary>
		''' <returns>Cg_custom_layoutTableを返します</returns>
		''' <remarks>テーブルに存在する全レコードの情報を取得します。</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Cg_custom_layoutTable
		
			' Same deleted-row filter as GetAll, but the result is a typed Cg_custom_layoutTable
			' instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' 条件指定取得
		''' </summary>
		''' <param name="whereSQL">WHERE句SQL文</param>
		''' <returns>Cg_custom_layoutTableを返します</returns>
		''' <remarks>条件指定にて、レコードを取得します。</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Cg_custom_layoutTable
			
			' 取得SQLの構築
			Dim sb As New StringBuilder()
			sb.Append("SELECT * FROM cg_custom_layout")
			
			' The same empty-string rule as GetByWhere applies: no condition means all rows,
			' including deleted ones.
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
		
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
			Dim table As New Cg_custom_layoutTable
			Dim row As Cg_custom_layoutRow
			
			For Each dataRow As DataRow In dt.Rows
				' NewCg_custom_layoutRow creates a row with the table's schema but does not attach
				' it. AddCg_custom_layoutRow at the end of the loop adds it to the table.
				row = table.NewCg_custom_layoutRow()
				row.Custom_layout_id = Utility.NullToZero(dataRow("Custom_layout_id"))
				row.Custom_layout_name = Utility.NullToString(dataRow("Custom_layout_name"))
				row.Basis_sheet_id = Utility.NullToZero(dataRow("Basis_sheet_id"))
				row.Seq = Utility.NullToZero(dataRow("Seq"))
				row.Base_id = Utility.NullToZero(dataRow("Base_id"))
				row.Create_date = Utility.NullToDate(dataRow("Create_date"))
				row.Create_user_id = Utility.NullToZero(dataRow("Create_user_id"))
				row.Update_date = Utility.NullToDate(dataRow("Update_date"))
				row.Update_user_id = Utility.NullToZero(dataRow("Update_user_id"))
				row.Data_state = Utility.NullToZero(dataRow("Data_state"))
				table.AddCg_custom_layoutRow(row)
			Next
			
			Return table
		End Function
		
		''' <summary>
		''' Cg_custom_layoutの内容をデータベースに挿入する
		''' </summary>
		''' <param name="biz">Models.Cg_custom_layout クラス</param>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Cg_custom_layout)
			
			' Validation runs before any SQL is built. An invalid object raises
			' InvalidBusinessObjectException carrying the text of its broken rules, and nothing is
			' written.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			
			' INSERT SQLの構築
			Dim sb As New StringBuilder()
			sb.Append("INSERT INTO cg_custom_layout (")
			' custom_layout_id is written explicitly, so the caller must set Custom_layout_id
			' before Insert. GetNewID is the method here that draws a value for it from the
			' table's sequence.
			sb.Append("custom_layout_id")
			sb.Append(",custom_layout_name")
			sb.Append(",basis_sheet_id")
			sb.Append(",seq")
			sb.Append(",base_id")
			sb.Append(",create_date")
			sb.Append(",create_user_id")
			sb.Append(",update_date")
			sb.Append(",update_user_id")
			sb.Append(",data_state")
			sb.Append(")")
			sb.Append(" VALUES (")
			' Values follow the same order as the column list above, and each one passes through
			' ToSqlValue to become a SQL literal.
			sb.Append(Utility.ToSqlValue(biz.Custom_layout_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Custom_layout_name))
			sb.Append(", " & Utility.ToSqlValue(biz.Basis_sheet_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Seq))
			sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sb.Append(")")
		
			DataHandler.Insert(sb.ToString())
		End Sub
		
		''' <summary>
		''' Cg_custom_layoutの内容をデータベースに更新する(主キー指定による更新)
		''' </summary>
		''' <param name="biz">Models.Cg_custom_layout クラス</param>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Cg_custom_layout)
			
			' Update uses the same validation gate as Insert, so an invalid object never reaches
			' the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
		
			Dim sb As New StringBuilder()
			
			' Every non-key column is overwritten, including create_date and create_user_id, so
			' the object must still carry the original creation values or they are replaced.
			sb.Append("UPDATE cg_custom_layout SET ")
		
			' AppendLine ends each assignment with a line break. SQL reads it as whitespace, so
			' the statement stays valid.
			sb.AppendLine(String.Format("custom_layout_name = {0}", Utility.ToSqlValue(biz.Custom_layout_name)))
			sb.AppendLine(String.Format(", basis_sheet_id = {0}", Utility.ToSqlValue(biz.Basis_sheet_id)))
			sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key is used only to find the row and is never changed. This method does not
			' check how many rows were affected.
			sb.Append(String.Format(" WHERE custom_layout_id = {0}", Utility.ToSqlValue(biz.Custom_layout_id)))
		
			DataHandler.Update(sb.ToString())
		End Sub
		
		''' <summary>
		''' 主キー指定のレコード削除
		''' </summary>
		''' <param name="custom_layout_id">主キー</param>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(custom_layout_id As Integer)
			
			Dim sb As New StringBuilder()
			' This is a physical DELETE, unlike the read methods, which only hide rows whose
			' data_state is Deleted.
			sb.Append("DELETE FROM cg_custom_layout WHERE ")
			sb.Append(String.Format("custom_layout_id = {0}", Utility.ToSqlValue(custom_layout_id)))
				
			DataHandler.Delete(sb.ToString())
		End Sub
		
		''' <summary>
		''' レコード削除
		''' </summary>
		''' <param name="whereSQL">WHERE句SQL文</param>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			
			Dim sb As New StringBuilder()
			sb.Append("DELETE FROM cg_custom_layout")
			' WHERE is appended unconditionally, so whereSQL must hold a non-empty condition. The
			' rows removed include deleted and non-deleted rows alike.
			sb.Append(String.Format(" WHERE {0}", whereSQL))
			
			DataHandler.Delete(sb.ToString())
		End Sub
		
		''' <summary>
		''' 全レコード数取得
		''' </summary>
		''' <returns>取得レコード数</returns>
		''' <remarks>テーブルに存在する全レコード数を取得します。</remarks>
		Public Shared Function CountAll() As Integer
			
			' Only non-deleted rows are counted, matching what GetAll and GetTable return.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' レコード数取得
		''' </summary>
		''' <param name="whereSQL">WHERE句SQL文</param>
		''' <returns>取得レコード数</returns>
		''' <remarks>条件指定にて、取得レコード数を取得します。</remarks>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			
			Dim sb As New StringBuilder()
			' The trailing space together with " WHERE " leaves a double space, which SQL ignores.
			sb.Append("SELECT COUNT(*) FROM cg_custom_layout ")
			
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			
			' COUNT(*) always returns exactly one row, so the scalar is zero when nothing matches,
			' and CInt narrows it to Integer.
			Return CInt(DataHandler.GetScalar(sb.ToString()))
		End Function
		
		''' <summary>
		''' 新規IDの取得
		''' </summary>
		''' <returns>新規ID</returns>
		Public Shared Function GetNewID() As Integer
		
			Dim sb As New StringBuilder()
			' NEXTVAL advances the PostgreSQL sequence tied to custom_layout_id. Each call uses up
			' a value even if no row is ever inserted with it.
			sb.Append("SELECT NEXTVAL('cg_custom_layout_custom_layout_id_seq')")
			
			Return CInt(DataHandler.GetScalar(sb.ToString()))
		End Function
	
		
		''' <summary>
		''' 新規SEQの取得
		''' </summary>
		''' <returns>新規SEQ</returns>
		Public Shared Function GetNewSEQ() As Integer
		
			Dim sb As New StringBuilder()
			' COALESCE turns the NULL maximum of an empty set into 0, so the first layout gets 1.
			' With non-deleted seq values 1, 2 and 5, the result is 6.
			sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM cg_custom_layout")
			' Deleted rows are excluded, so a deleted row holding the highest seq does not raise
			' the next value.
			sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			
			Return CInt(DataHandler.GetScalar(sb.ToString()))
		End Function
	
		
		''' <summary>
		''' 患者IDによるレコード取得
		''' </summary>
		''' <returns>Cg_custom_layoutのリストを返します</returns>
		Public Shared Function GetByPatientID(patient_id As Integer) As List(Of Business.Cg_custom_layout)
		
			' WHERE条件
			Dim sb As New StringBuilder
			' The query selects layouts whose basis_sheet_id equals a layout_id that has
			' non-deleted cg_value rows for the patient. Layouts with no recorded values for that
			' patient are left out.
			sb.Append("SELECT * FROM cg_custom_layout")
			sb.Append(" WHERE basis_sheet_id IN (")
			' GROUP BY gives one entry per layout_id. patient_id is formatted straight into the
			' text as an integer, while the deleted-state value goes through ToSqlValue.
			sb.Append(String.Format(" SELECT layout_id FROM cg_value WHERE patient_id = {0} AND data_state <> {1} GROUP BY layout_id", patient_id, Utility.ToSqlValue(DataState.Deleted)))
		
			' The closing parenthesis ends the IN subquery. Results are ordered by seq ascending,
			' which is the value GetNewSEQ hands out for new rows.
			sb.Append(String.Format(") AND data_state <> {0} ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
			
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
			Dim list As New List(Of Business.Cg_custom_layout)()
			
			' Each row is mapped the same way as in GetByWhere, and the list keeps the seq order
			' from the query.
			For Each row As DataRow In dt.Rows
				Dim biz As New Business.Cg_custom_layout()
				biz.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
				biz.Custom_layout_name = Utility.NullToString(row("Custom_layout_name"))
				biz.Basis_sheet_id = Utility.NullToZero(row("Basis_sheet_id"))
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = Utility.NullToZero(row("Data_state"))
				list.Add(biz)
			Next
			
			Return list
		End Function
	End Class
End Namespace
