Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Text
Imports System.Data
Imports System.Data.Odbc
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Models

Namespace Managers
	Public NotInheritable Class Estimation_lineManager

#Region "Select Areas"
		'**********************************************************************
		' The code in this #Region uses Codesmith templates to create CRUD select
		' methods for every table in this schema.
		'**********************************************************************

		''' <summary>
		''' Gets a single Estimation_line(Estimation_lineBO) row from the Estimation_line table
		''' that matches the primary key criteria passed.
		''' </summary>
        ''' <remarks>This method is called by the GetByPrimaryKey method of the 
        ''' Estimation_lineBO class. If no records are found, Nothing is returned.
        ''' </remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal estimation_line_id As Int32) As Business.Estimation_line

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM estimation_line WHERE ")
			sql.Append(String.Format("estimation_line_id = {0}", Utility.ToSqlValue(estimation_line_id)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
			If table.Rows.Count = 0 Then Return Nothing

			' cast the Dataset into a object (single)
			Dim row As DataRow = table.Rows(0)
            Dim _Estimation_lineObj As New Business.Estimation_line()
            _Estimation_lineObj.Estimation_line_id = Utility.NullToZero(row("Estimation_line_id"))
            _Estimation_lineObj.Estimation_id = Utility.NullToZero(row("Estimation_id"))
            _Estimation_lineObj.Account_item_kbn = DirectCast(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
            _Estimation_lineObj.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            _Estimation_lineObj.Course_id = Utility.NullToZero(row("Course_id"))
            _Estimation_lineObj.Goods_id = Utility.NullToZero(row("Goods_id"))
            _Estimation_lineObj.Actions_id = Utility.NullToZero(row("Actions_id"))
            _Estimation_lineObj.Quantity = Utility.NullToZero(row("Quantity"))
            _Estimation_lineObj.Staff_id = Utility.NullToZero(row("Staff_id"))
            _Estimation_lineObj.Amount = Utility.NullToZero(row("Amount"))
            _Estimation_lineObj.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
            _Estimation_lineObj.Amount_before = Utility.NullToZero(row("Amount_before"))
            _Estimation_lineObj.Discount_rate = Utility.NullToZero(row("Discount_rate"))
            _Estimation_lineObj.Discount_amount = Utility.NullToZero(row("Discount_amount"))
            _Estimation_lineObj.Estimation_comment = Utility.NullToString(row("Estimation_comment"))
            _Estimation_lineObj.Seq = Utility.NullToZero(row("Seq"))
            _Estimation_lineObj.Base_id = Utility.NullToZero(row("Base_id"))
            _Estimation_lineObj.Create_date = Utility.NullToDate(row("Create_date"))
            _Estimation_lineObj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            _Estimation_lineObj.Update_date = Utility.NullToDate(row("Update_date"))
            _Estimation_lineObj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            _Estimation_lineObj.Data_state = DirectCast(Utility.NullToZero(row("Data_state")), Enums.DataState)

            Return _Estimation_lineObj
		End Function

		''' <summary>
		''' Gets all rows from the Estimation_line table.
		''' </summary>
        ''' <remarks>This method calls the GetByWhere function in this class
        ''' passing a filter that excludes deleted rows.
        ''' </remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Estimation_line)
            ' default the SQL to return all records in the table ordered by 
            ' seq
            Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets an List collection of Estimation_lineBO objects from the Estimation_line table
		''' based on the WHERE criteria.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Estimation_line)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM estimation_line")
			' if we have a WHERE then add it
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of Business.Estimation_line)

			For Each row As DataRow In table.Rows
                Dim _Estimation_lineObj As New Business.Estimation_line()
                _Estimation_lineObj.Estimation_line_id = Utility.NullToZero(row("Estimation_line_id"))
                _Estimation_lineObj.Estimation_id = Utility.NullToZero(row("Estimation_id"))
                _Estimation_lineObj.Account_item_kbn = DirectCast(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                _Estimation_lineObj.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                _Estimation_lineObj.Course_id = Utility.NullToZero(row("Course_id"))
                _Estimation_lineObj.Goods_id = Utility.NullToZero(row("Goods_id"))
                _Estimation_lineObj.Actions_id = Utility.NullToZero(row("Actions_id"))
                _Estimation_lineObj.Quantity = Utility.NullToZero(row("Quantity"))
                _Estimation_lineObj.Staff_id = Utility.NullToZero(row("Staff_id"))
                _Estimation_lineObj.Amount = Utility.NullToZero(row("Amount"))
                _Estimation_lineObj.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                _Estimation_lineObj.Amount_before = Utility.NullToZero(row("Amount_before"))
                _Estimation_lineObj.Discount_rate = Utility.NullToZero(row("Discount_rate"))
                _Estimation_lineObj.Discount_amount = Utility.NullToZero(row("Discount_amount"))
                _Estimation_lineObj.Estimation_comment = Utility.NullToString(row("Estimation_comment"))
                _Estimation_lineObj.Seq = Utility.NullToZero(row("Seq"))
                _Estimation_lineObj.Base_id = Utility.NullToZero(row("Base_id"))
                _Estimation_lineObj.Create_date = Utility.NullToDate(row("Create_date"))
                _Estimation_lineObj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                _Estimation_lineObj.Update_date = Utility.NullToDate(row("Update_date"))
                _Estimation_lineObj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                _Estimation_lineObj.Data_state = DirectCast(Utility.NullToZero(row("Data_state")), Enums.DataState)

                list.Add(_Estimation_lineObj)
            Next
            Return list
		End Function

		''' <summary>
		''' Gets all rows from the Estimation_line table.
		''' </summary>
        ''' <remarks>This method calls the GetTableByWhere function in this class
        ''' passing a filter that excludes deleted rows.
        ''' </remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Estimation_lineTable
            ' default the SQL to return all records in the table ordered by 
            ' seq
            Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets an Estimation_lineTable object with rows from the table based on the where clause 
		''' that is passed in, typed as a Estimation_lineTable.
		''' </summary>
        ''' <remarks>This method always returns a Estimation_lineTable, even if 
        ''' no records are found matching the criteria. In that case, the Estimation_lineTable.Rows.Count
        ''' will be equal to zero.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Estimation_lineTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM estimation_line")
			' if we have a WHERE then add it
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim destTable As New Estimation_lineTable()

			For Each row As DataRow In table.Rows
                Dim _Estimation_lineRow As Estimation_lineRow = destTable.NewEstimation_lineRow()
                _Estimation_lineRow.Estimation_line_id = Utility.NullToZero(row("Estimation_line_id"))
                _Estimation_lineRow.Estimation_id = Utility.NullToZero(row("Estimation_id"))
                _Estimation_lineRow.Account_item_kbn = DirectCast(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                _Estimation_lineRow.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                _Estimation_lineRow.Course_id = Utility.NullToZero(row("Course_id"))
                _Estimation_lineRow.Goods_id = Utility.NullToZero(row("Goods_id"))
                _Estimation_lineRow.Actions_id = Utility.NullToZero(row("Actions_id"))
                _Estimation_lineRow.Quantity = Utility.NullToZero(row("Quantity"))
                _Estimation_lineRow.Staff_id = Utility.NullToZero(row("Staff_id"))
                _Estimation_lineRow.Amount = Utility.NullToZero(row("Amount"))
                _Estimation_lineRow.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                _Estimation_lineRow.Amount_before = Utility.NullToZero(row("Amount_before"))
                _Estimation_lineRow.Discount_rate = Utility.NullToZero(row("Discount_rate"))
                _Estimation_lineRow.Discount_amount = Utility.NullToZero(row("Discount_amount"))
                _Estimation_lineRow.Estimation_comment = Utility.NullToString(row("Estimation_comment"))
                _Estimation_lineRow.Seq = Utility.NullToZero(row("Seq"))
                _Estimation_lineRow.Base_id = Utility.NullToZero(row("Base_id"))
                _Estimation_lineRow.Create_date = Utility.NullToDate(row("Create_date"))
                _Estimation_lineRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                _Estimation_lineRow.Update_date = Utility.NullToDate(row("Update_date"))
                _Estimation_lineRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                _Estimation_lineRow.Data_state = DirectCast(Utility.NullToZero(row("Data_state")), Enums.DataState)
                destTable.AddEstimation_lineRow(_Estimation_lineRow)
			Next

			Return destTable
		End Function

#End Region

#Region "Insert Area"
		'**********************************************************************
		' The code in this #Region uses Codesmith templates to create INSERT
		' statements for every table in this schema.
		'**********************************************************************

		''' <summary>
		''' Inserts a row into the Estimation_line table Will validate
		''' the business object prior to inserting the record.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Estimation_line)
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO estimation_line (")
            sql.Append("estimation_line_id")
            sql.Append(",estimation_id")
            sql.Append(",account_item_kbn")
            sql.Append(",treatment_id")
            sql.Append(",course_id")
            sql.Append(",goods_id")
            sql.Append(",actions_id")
            sql.Append(",quantity")
            sql.Append(",staff_id")
            sql.Append(",amount")
            sql.Append(",no_tax_flag")
            sql.Append(",amount_before")
            sql.Append(",discount_rate")
            sql.Append(",discount_amount")
            sql.Append(",estimation_comment")
            sql.Append(",seq")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Estimation_line_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Estimation_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_item_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Course_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Actions_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Quantity))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount))
            sql.Append(", " & Utility.ToSqlValue(biz.No_tax_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount_before))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_rate))
            sql.Append(", " & Utility.ToSqlValue(biz.Discount_amount))
            sql.Append(", " & Utility.ToSqlValue(biz.Estimation_comment))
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

#Region "Update Area"
		'**********************************************************************
		' The code in this #Region uses Codesmith templates to create UPDATE
		' statements for every table in this schema.
		'**********************************************************************

		''' <summary>
		''' Updates a row in the Estimation_line table. Will validate
		''' the Estimation_lineBO object prior to updating the record.
		''' </summary>
        ''' <remarks>This will update all fields in the table, based on the 
        ''' primary key in the WHERE clause.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Estimation_line)
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder()
			sql.Append("UPDATE estimation_line SET ")
            sql.AppendLine(String.Format("estimation_id = {0}", Utility.ToSqlValue(biz.Estimation_id)))
            sql.AppendLine(String.Format(", account_item_kbn = {0}", Utility.ToSqlValue(biz.Account_item_kbn)))
            sql.AppendLine(String.Format(", treatment_id = {0}", Utility.ToSqlValue(biz.Treatment_id)))
            sql.AppendLine(String.Format(", course_id = {0}", Utility.ToSqlValue(biz.Course_id)))
            sql.AppendLine(String.Format(", goods_id = {0}", Utility.ToSqlValue(biz.Goods_id)))
            sql.AppendLine(String.Format(", actions_id = {0}", Utility.ToSqlValue(biz.Actions_id)))
            sql.AppendLine(String.Format(", quantity = {0}", Utility.ToSqlValue(biz.Quantity)))
            sql.AppendLine(String.Format(", staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
            sql.AppendLine(String.Format(", no_tax_flag = {0}", Utility.ToSqlValue(biz.No_tax_flag)))
            sql.AppendLine(String.Format(", amount_before = {0}", Utility.ToSqlValue(biz.Amount_before)))
            sql.AppendLine(String.Format(", discount_rate = {0}", Utility.ToSqlValue(biz.Discount_rate)))
            sql.AppendLine(String.Format(", discount_amount = {0}", Utility.ToSqlValue(biz.Discount_amount)))
            sql.AppendLine(String.Format(", estimation_comment = {0}", Utility.ToSqlValue(biz.Estimation_comment)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            sql.Append(String.Format(" WHERE estimation_line_id = {0}", Utility.ToSqlValue(biz.Estimation_line_id)))

			DataHandler.Update(sql.ToString)
		End Sub

#End Region

#Region "Delete Area"
		'**********************************************************************
		' The code in this #Region uses Codesmith templates to create DELETE
		' statements for every table in this schema.
		'**********************************************************************

		''' <summary>
		''' Deletes a record from the Estimation_line table by the primary key.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal estimation_line_id As Int32)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM estimation_line WHERE ")
			sql.Append(String.Format("estimation_line_id = {0}", Utility.ToSqlValue(estimation_line_id)))

			DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Deletes one or more records from the Estimation_line table by a where clause
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM estimation_line")
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)
		End Sub

#End Region

#Region "Counting and autonumbering"
		'**********************************************************************
		' The code in this #Region counts records and numbers new primary keys.
		'**********************************************************************

		''' <summary>
		''' Returns the count of all records that are not deleted.
		''' </summary>
		''' <remarks>This is typically called from a DataGrid bound to an 
		''' ObjectDataSource control. The ObjectDataSource control calls the CountByWhere 
		''' function in this method to count the number of records that will be returned
		''' in the paged dataset.</remarks>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Returns a record count based on the WHERE criteria passed in.
		''' </summary>
		''' <remarks>This is typically called from a DataGrid bound to an 
		''' ObjectDataSource control. The ObjectDataSource control calls the CountByWhere  
		''' function in this method to count the number of records that will be returned
		''' in the paged dataset.</remarks>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM estimation_line ")

			' if we have a WHERE then add it
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
			Return data.Rows.Count
		End Function


        ''' <summary>
        ''' 主キー採番
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('estimation_line_estimation_line_id_seq')")
            Dim returned As Object = DataHandler.GetScalar(sql.ToString)
            Return CInt(returned)
        End Function


        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByEstimationId(ByVal estimation_id As Integer) As List(Of Business.Estimation_line)

            Dim sql As New StringBuilder
            sql.Append(String.Format("estimation_id = {0}", estimation_id))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" ORDER BY seq, account_item_kbn, treatment_id, course_id, actions_id")
            Return GetByWhere(sql.ToString)

        End Function


        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByEstimationId(ByVal estimation_id As Integer, _
                                                      ByVal update_date As DateTime, _
                                                      ByVal update_user_id As Integer)

            Dim sql As New StringBuilder()
            sql.Append("UPDATE estimation_line SET ")
            sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(String.Format(" WHERE estimation_id = {0}", Utility.ToSqlValue(estimation_id)))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            DataHandler.Update(sql.ToString)

        End Sub


#End Region

	End Class
End Namespace
