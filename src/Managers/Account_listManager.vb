Imports System.Text
Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' Every member is Shared, so callers use the class name directly and never keep an instance. All
''' methods build SQL text and hand it to DataHandler. Reads and counts filter on data_state, while
''' Delete and DeleteByWhere remove rows from the table outright.
''' </summary>
Public NotInheritable Class Account_listManager

		#Region " Constructors "
		
			''' <summary>
			''' Nothing sets up per-instance state, because every method below is Shared.
			''' </summary>
			Public Sub New()
			End Sub
		
		#End Region
		
		#Region " Select Methods "

			''' <summary>
			''' The False argument in DataObjectMethodAttribute means design-time data source tools
			''' do not offer this Select as the default. The True on Insert, Update and Delete marks
			''' those as the defaults for their kinds.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
			Public Shared Function GetAll() As List(Of Account_list)
				' Only rows whose data_state differs from the Deleted value come back, sorted by
				' seq. The ORDER BY travels inside the where text, so GetByWhere appends it after
				' WHERE unchanged.
				Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
			End Function

			''' <summary>
			''' whereSQL goes into the statement as raw SQL. It may carry a trailing ORDER BY, as
			''' GetAll's string does.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
			Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_list)
	
					Dim sql As New StringBuilder
					sql.Append("SELECT * FROM account_list")

					' An empty string gives a bare SELECT of the whole table. Nothing is not
					' accepted, since reading Length on it throws.
					If whereSQL.Length > 0 Then
						sql.Append(" WHERE ")
						sql.Append(whereSQL)
					End If
		
				Dim dt As DataTable
				' SELECT * must return every column named in the loop below. The DataRow indexer
				' throws for a column name it cannot find.
				dt = DataHandler.GetDataTable(sql.ToString)
		
				Dim bizList As New List(Of Account_list)
				' One Account_list is built per returned row, so the list keeps the row order of
				' the query. No rows give an empty list rather than Nothing.
				For Each dr As DataRow In dt.Rows

						' Each column is read by name through the Null* converters from Utility,
						' chosen by the property's kind: number, date or string. Keep this mapping
						' in step with GetTableByWhere, which repeats it field for field.
						Dim biz As New Account_list
							biz.Patient_no = NullToZero(dr("Patient_no"))
							biz.Examination_date = NullToDate(dr("Examination_date"))
							biz.Seq = NullToZero(dr("Seq"))
							biz.Patient_name = NullToString(dr("Patient_name"))
							biz.Account_type = NullToString(dr("Account_type"))
							biz.Account_dtl = NullToZero(dr("Account_dtl"))
							biz.Ope_name = NullToString(dr("Ope_name"))
							biz.Insurance_flg = NullToString(dr("Insurance_flg"))
							biz.Itemtype_name = NullToString(dr("Itemtype_name"))
							biz.Account_part = NullToZero(dr("Account_part"))
							biz.Part_name = NullToString(dr("Part_name"))
							biz.Item_name = NullToString(dr("Item_name"))
							biz.Account_treatment = NullToZero(dr("Account_treatment"))
							biz.Treatment_name = NullToString(dr("Treatment_name"))
							biz.Quantity = NullToZero(dr("Quantity"))
							biz.Sales_staff = NullToZero(dr("Sales_staff"))
							biz.Amount = NullToZero(dr("Amount"))
							biz.Amount_true = NullToZero(dr("Amount_true"))
							biz.No_tax = NullToString(dr("No_tax"))
							biz.Insurance_kbn = NullToString(dr("Insurance_kbn"))
					
					bizList.Add(biz)
				Next
		
				Return bizList
		
			End Function

			''' <summary>
			''' Uses the same filter and order as GetAll, but returns an Account_listTable instead
			''' of a list.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
			Public Shared Function GetTable() As Account_listTable
				Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
			End Function
			
			''' <summary>
			''' Builds the query exactly as GetByWhere does. Only the container of the results
			''' differs.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
			Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_listTable
		
				Dim sql As New StringBuilder
				sql.Append("SELECT * FROM account_list")

				If whereSQL.Length > 0 Then
					sql.Append(" WHERE ")
					sql.Append(whereSQL)
				End If
		
				Dim dt As DataTable
				dt = DataHandler.GetDataTable(sql.ToString)
		
				Dim bizTable As New Account_listTable
				For Each dr As DataRow In dt.Rows

						' The row is created by bizTable itself and added back below, so every row
						' belongs to the returned table.
						Dim biz As Account_listRow = bizTable.NewAccount_listRow
							biz.Patient_no = NullToZero(dr("Patient_no"))
							biz.Examination_date = NullToDate(dr("Examination_date"))
							biz.Seq = NullToZero(dr("Seq"))
							biz.Patient_name = NullToString(dr("Patient_name"))
							biz.Account_type = NullToString(dr("Account_type"))
							biz.Account_dtl = NullToZero(dr("Account_dtl"))
							biz.Ope_name = NullToString(dr("Ope_name"))
							biz.Insurance_flg = NullToString(dr("Insurance_flg"))
							biz.Itemtype_name = NullToString(dr("Itemtype_name"))
							biz.Account_part = NullToZero(dr("Account_part"))
							biz.Part_name = NullToString(dr("Part_name"))
							biz.Item_name = NullToString(dr("Item_name"))
							biz.Account_treatment = NullToZero(dr("Account_treatment"))
							biz.Treatment_name = NullToString(dr("Treatment_name"))
							biz.Quantity = NullToZero(dr("Quantity"))
							biz.Sales_staff = NullToZero(dr("Sales_staff"))
							biz.Amount = NullToZero(dr("Amount"))
							biz.Amount_true = NullToZero(dr("Amount_true"))
							biz.No_tax = NullToString(dr("No_tax"))
							biz.Insurance_kbn = NullToString(dr("Insurance_kbn"))
					
					' Without this call the row exists but is not part of bizTable's rows.
					bizTable.AddAccount_listRow(biz)
				Next
		
				Return bizTable
		
			End Function

		#End Region
		
		#Region " Insert Methods "
			
			''' <summary>
			''' Writes one row from the model's values. data_state is not in the column list, so the
			''' database decides its value.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
			Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Account_list)
	
				' Validation runs before any SQL is built. An invalid object throws
				' InvalidBusinessObjectException carrying the broken-rules text, and nothing
				' reaches the database.
				If Not biz.IsValid Then
					Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
				End If
	
				Dim sql As New StringBuilder
	
					' There are twenty columns here, matched by position to the twenty values
					' below. Adding, removing or reordering a column means changing both lists in
					' the same place.
					sql.Append("INSERT INTO account_list (")
					sql.Append("patient_no")
					sql.Append(",examination_date")
					sql.Append(",seq")
					sql.Append(",patient_name")
					sql.Append(",account_type")
					sql.Append(",account_dtl")
					sql.Append(",ope_name")
					sql.Append(",insurance_flg")
					sql.Append(",itemtype_name")
					sql.Append(",account_part")
					sql.Append(",part_name")
					sql.Append(",item_name")
					sql.Append(",account_treatment")
					sql.Append(",treatment_name")
					sql.Append(",quantity")
					sql.Append(",sales_staff")
					sql.Append(",amount")
					sql.Append(",amount_true")
					sql.Append(",no_tax")
					sql.Append(",insurance_kbn")
					sql.Append(")")
					
					' Each value is turned into SQL literal text by ToSqlValue and joined with ",
					' ". The first value has no leading separator.
					sql.Append(" VALUES (")
					sql.Append(ToSqlValue(biz.Patient_no))
					sql.Append(", " & ToSqlValue(biz.Examination_date))
					sql.Append(", " & ToSqlValue(biz.Seq))
					sql.Append(", " & ToSqlValue(biz.Patient_name))
					sql.Append(", " & ToSqlValue(biz.Account_type))
					sql.Append(", " & ToSqlValue(biz.Account_dtl))
					sql.Append(", " & ToSqlValue(biz.Ope_name))
					sql.Append(", " & ToSqlValue(biz.Insurance_flg))
					sql.Append(", " & ToSqlValue(biz.Itemtype_name))
					sql.Append(", " & ToSqlValue(biz.Account_part))
					sql.Append(", " & ToSqlValue(biz.Part_name))
					sql.Append(", " & ToSqlValue(biz.Item_name))
					sql.Append(", " & ToSqlValue(biz.Account_treatment))
					sql.Append(", " & ToSqlValue(biz.Treatment_name))
					sql.Append(", " & ToSqlValue(biz.Quantity))
					sql.Append(", " & ToSqlValue(biz.Sales_staff))
					sql.Append(", " & ToSqlValue(biz.Amount))
					sql.Append(", " & ToSqlValue(biz.Amount_true))
					sql.Append(", " & ToSqlValue(biz.No_tax))
					sql.Append(", " & ToSqlValue(biz.Insurance_kbn))
					sql.Append(")")

				DataHandler.Insert(sql.ToString)
	
			End Sub
			
	   #End Region
	   
	   #Region " Update Methods "
	   
			''' <summary>
			''' Rewrites every column of the one row identified by patient_no, examination_date and
			''' seq. Validation works the same way as in Insert.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
			Public Shared Sub Update(ByVal biz As FENDAZA.Models.Account_list)
	
				If Not biz.IsValid Then
					Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
				End If
	
				Dim sql As New StringBuilder
				' AppendLine puts each assignment on its own line. SQL treats those line breaks as
				' whitespace, so the statement stays one UPDATE.
				sql.Append("UPDATE account_list SET ")
					sql.AppendLine(String.Format("patient_no = {0}", ToSqlValue(biz.Patient_no)))
					sql.AppendLine(String.Format(", examination_date = {0}", ToSqlValue(biz.Examination_date)))
					sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
					sql.AppendLine(String.Format(", patient_name = {0}", ToSqlValue(biz.Patient_name)))
					sql.AppendLine(String.Format(", account_type = {0}", ToSqlValue(biz.Account_type)))
					sql.AppendLine(String.Format(", account_dtl = {0}", ToSqlValue(biz.Account_dtl)))
					sql.AppendLine(String.Format(", ope_name = {0}", ToSqlValue(biz.Ope_name)))
					sql.AppendLine(String.Format(", insurance_flg = {0}", ToSqlValue(biz.Insurance_flg)))
					sql.AppendLine(String.Format(", itemtype_name = {0}", ToSqlValue(biz.Itemtype_name)))
					sql.AppendLine(String.Format(", account_part = {0}", ToSqlValue(biz.Account_part)))
					sql.AppendLine(String.Format(", part_name = {0}", ToSqlValue(biz.Part_name)))
					sql.AppendLine(String.Format(", item_name = {0}", ToSqlValue(biz.Item_name)))
					sql.AppendLine(String.Format(", account_treatment = {0}", ToSqlValue(biz.Account_treatment)))
					sql.AppendLine(String.Format(", treatment_name = {0}", ToSqlValue(biz.Treatment_name)))
					sql.AppendLine(String.Format(", quantity = {0}", ToSqlValue(biz.Quantity)))
					sql.AppendLine(String.Format(", sales_staff = {0}", ToSqlValue(biz.Sales_staff)))
					sql.AppendLine(String.Format(", amount = {0}", ToSqlValue(biz.Amount)))
					sql.AppendLine(String.Format(", amount_true = {0}", ToSqlValue(biz.Amount_true)))
					sql.AppendLine(String.Format(", no_tax = {0}", ToSqlValue(biz.No_tax)))
					sql.AppendLine(String.Format(", insurance_kbn = {0}", ToSqlValue(biz.Insurance_kbn)))
					' The key comes from the same object as the SET values. The key columns are
					' therefore rewritten with the values they already hold, and an object cannot
					' move its row to a new key. A key that matches no row updates nothing.
					sql.AppendLine(String.Format(" WHERE patient_no = {0}", ToSqlValue(biz.Patient_no)))
					sql.AppendLine(String.Format(" AND examination_date = {0}", ToSqlValue(biz.Examination_date)))
					sql.AppendLine(String.Format(" AND seq = {0}", ToSqlValue(biz.Seq)))
				DataHandler.Update(sql.ToString)
	
			End Sub
	   
	  #End Region

		#Region " Delete Methods "
	  
			''' <summary>
			''' There is no WHERE, so every row in account_list is removed, including rows not
			''' marked Deleted.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
			Public Shared Sub Delete()
				Dim sql As New StringBuilder
				sql.Append("DELETE FROM account_list")
	
				DataHandler.Delete(sql.ToString)
			End Sub

			''' <summary>
			''' whereSQL is inserted raw after WHERE.
			''' </summary>
			<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
			Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
	
					Dim sql As New StringBuilder
					sql.Append("DELETE FROM account_list")

					' WHERE is appended whatever whereSQL holds, unlike the select methods.
					' Callers must therefore pass a non-empty condition.
					sql.Append(String.Format(" WHERE {0}", whereSQL))
		
					DataHandler.Delete(sql.ToString)
	
			End Sub
	
		#End Region

		#Region " Count Methods "

			''' <summary>
			''' Counts the rows GetAll would return, using the identical filter string.
			''' </summary>
			Public Shared Function CountAll() As Integer
				return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
			End Function

			''' <summary>
			''' Follows GetByWhere's rule for an empty or Nothing whereSQL. The trailing space after
			''' the table name only doubles the space before WHERE.
			''' </summary>
			Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
	
					Dim sql As New StringBuilder
					sql.Append("SELECT * FROM account_list ")

					If whereSQL.Length > 0 Then
						sql.Append(" WHERE ")
						sql.Append(whereSQL)
					End If
		
				Dim dt As DataTable
				dt = DataHandler.GetDataTable(sql.ToString)
		
				' The count is taken from the rows fetched into memory, so every matching row is
				' loaded just to be counted.
				Return dt.Rows.Count
		
			End Function
			
		#End Region
	End Class
End Namespace
