Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Every method here is Shared and follows one pattern: it builds SQL text by string
    ''' concatenation, formats values with ToSqlValue, and passes the statement to a DataHandler
    ''' helper (GetDataTable, GetScalar, Insert, Update or Delete).
    ''' </summary>
    Public NotInheritable Class RyohoManager

#Region " Select "

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Business.Ryoho)
            ' This filter leaves out rows whose data_state equals DataState.Deleted, so
            ' soft-deleted rows are skipped. The condition text is then handed to GetByWhere.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' The text in whereSQL is placed after WHERE exactly as given. An empty string selects
        ''' every row, deleted ones included. Passing Nothing throws at whereSQL.Length.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Ryoho)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ryoho")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = GetDataTable(sql.ToString)
            Dim biz_list As New List(Of Business.Ryoho)

            ' Each of the eight columns goes through a NullTo helper before it is assigned, so a
            ' DBNull value is never put into the business object.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Business.Ryoho()
                biz.Ryoho_code = NullToString(dr("Ryoho_code"))
                biz.Ryoho_mei = NullToString(dr("Ryoho_mei"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                ' Data_state is read as a number and cast to DataState. CType does not check that
                ' the number is a defined member of the enum.
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                biz_list.Add(biz)
            Next

            Return biz_list
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As RyohoTable
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As RyohoTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ryoho")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = GetDataTable(sql.ToString)
            Dim tbl As New RyohoTable

            For Each dr As DataRow In dt.Rows
                ' NewRyohoRow makes a row that follows the table's schema. The row is only part of
                ' tbl once AddRyohoRow is called below.
                Dim row As RyohoRow = tbl.NewRyohoRow
                row.Ryoho_code = NullToString(dr("Ryoho_code"))
                row.Ryoho_mei = NullToString(dr("Ryoho_mei"))
                row.Base_id = NullToZero(dr("Base_id"))
                row.Create_date = NullToDate(dr("Create_date"))
                row.Create_user_id = NullToZero(dr("Create_user_id"))
                row.Update_date = NullToDate(dr("Update_date"))
                row.Update_user_id = NullToZero(dr("Update_user_id"))
                row.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                tbl.AddRyohoRow(row)
            Next

            Return tbl
        End Function

#End Region

#Region " Insert "

        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Ryoho)
            ' Validation runs before any SQL is built. If a rule is broken, the method throws with
            ' the broken-rule list as the message, and nothing is written.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            ' The column list and the VALUES list must stay in the same order, eight items each.
            ' For example, if a column is added to only one list, every value after it lands in
            ' the wrong column.
            sql.Append("INSERT INTO ryoho (")
            sql.Append("ryoho_code")
            sql.Append(",ryoho_mei")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(ToSqlValue(biz.Ryoho_code))
            sql.Append(", " & ToSqlValue(biz.Ryoho_mei))
            sql.Append(", " & ToSqlValue(biz.Base_id))
            sql.Append(", " & ToSqlValue(biz.Create_date))
            sql.Append(", " & ToSqlValue(biz.Create_user_id))
            sql.Append(", " & ToSqlValue(biz.Update_date))
            sql.Append(", " & ToSqlValue(biz.Update_user_id))
            sql.Append(", " & ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)
        End Sub

#End Region

#Region " Update "

        ''' <summary>
        ''' Every column is overwritten from the object's current values, including create_date and
        ''' create_user_id.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.Ryoho)
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE ryoho SET ")
            sql.AppendLine(String.Format("ryoho_code = {0}", ToSqlValue(biz.Ryoho_code)))
            sql.AppendLine(String.Format(", ryoho_mei = {0}", ToSqlValue(biz.Ryoho_mei)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The row is matched on ryoho_code, the same value written in the SET list. So the row
            ' affected is the one whose code equals the object's current Ryoho_code.
            sql.AppendLine(String.Format(" WHERE ryoho_code = {0}", ToSqlValue(biz.Ryoho_code)))

            DataHandler.Update(sql.ToString)
        End Sub

#End Region

#Region " Delete "

        ''' <summary>
        ''' This physically removes every row in ryoho. There is no WHERE clause and no data_state
        ''' filter, unlike the select and count methods.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete()

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM ryoho")

            DataHandler.Delete(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM ryoho")
            ' WHERE is added here without a length check, unlike in the select methods. The
            ' condition text is inserted exactly as given.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)
        End Sub

#End Region

#Region " Count "

        Public Shared Function CountAll() As Integer
            ' This uses the same not-deleted filter as GetAll and GetTable, so the count matches
            ' the number of rows those methods return.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM ryoho ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' CInt converts whatever object GetScalar returns. A count larger than
            ' Integer.MaxValue would throw an OverflowException.
            Return CInt(GetScalar(sql.ToString))

        End Function

#End Region

    End Class
End Namespace
