' Reads records from the division_receipt_View database view and returns them as a single
' Division_receipt_View object, a list of them, a typed Division_receipt_ViewTable, or a row
' count. Each read builds a SQL string, runs it through DataHandler.GetDataTable, and copies the
' columns one by one through the Utility Null-to helpers, so a null column turns into that
' helper's default rather than DBNull. GetAll, GetTable and CountAll add a filter that drops rows
' whose data_state is Deleted, then hand it to the matching ByWhere method. The ByWhere methods
' apply only the caller's filter. Every member is Shared and no state is kept between calls. The
' three column-copy blocks list the same columns, so a change to the view must be made in all
' three.
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Has only Shared read methods, so each call runs a new query and nothing is cached.
    ''' </summary>
    Public NotInheritable Class Division_receipt_ViewManager
        ''' <summary>
        ''' The DataObjectMethod attribute, with False, lists this as a non-default Select method
        ''' for design-time data-source binding.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_receipt_id As Integer) As Division_receipt_View
            ' The query is plain SQL text, and each value is formatted into it by
            ' Utility.ToSqlValue.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM division_receipt_View WHERE ")
            sql.Append(String.Format("division_receipt_id = {0}", Utility.ToSqlValue(division_receipt_id)))
            ' Because of this filter, the id of a deleted row gives the same result as an id that
            ' does not exist.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Callers must check for Nothing, which comes back when no live row matches.
            If table.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read, so any further rows with the same id are ignored.
            Dim row As DataRow = table.Rows(0)
            Dim obj As New Division_receipt_View()

            ' Columns are looked up by name, so renaming a view column makes the DataRow indexer
            ' throw here rather than returning a default.
            obj.Division_receipt_id = Utility.NullToZero(row("Division_receipt_id"))
            obj.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
            obj.Zainum = Utility.NullToZero(row("Zainum"))
            obj.Rennum = Utility.NullToZero(row("Rennum"))
            ' CType does not check that the stored integer is a defined member of the enum, and a
            ' null column becomes the enum's zero value.
            obj.Division_category = CType(Utility.NullToZero(row("Division_category")), Common.EnumsReceipt.divisionCategory)
            obj.Syoho_kbn = CType(Utility.NullToZero(row("Syoho_kbn")), Common.Enums.ShohoKbn)
            obj.Division_code = Utility.NullToString(row("Division_code"))
            obj.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
            obj.Master_code = Utility.NullToString(row("Master_code"))
            obj.Master_kind = Utility.NullToString(row("Master_kind"))
            ' Suryo and Tensu go through NullToZeroD, while the other numeric columns go through
            ' NullToZero.
            obj.Suryo = Utility.NullToZeroD(row("Suryo"))
            obj.AUTO_KBN = Utility.NullToString(row("AUTO_KBN"))
            obj.Tensu_discrimination = Utility.NullToString(row("Tensu_discrimination"))
            obj.Tensu = Utility.NullToZeroD(row("Tensu"))
            obj.Input_comment = Utility.NullToString(row("Input_comment"))
            obj.Input_1 = Utility.NullToString(row("Input_1"))
            obj.Input_2 = Utility.NullToString(row("Input_2"))
            obj.Input_3 = Utility.NullToString(row("Input_3"))
            obj.Input_4 = Utility.NullToString(row("Input_4"))
            obj.Start_date = Utility.NullToDate(row("Start_date"))
            obj.End_date = Utility.NullToDate(row("End_date"))
            obj.Medical_name = Utility.NullToString(row("Medical_name"))
            obj.Medical_no = Utility.NullToString(row("Medical_no"))
            obj.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
            obj.Base_id = Utility.NullToZero(row("Base_id"))
            obj.Create_date = Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' This is still read even though the WHERE clause has already excluded Deleted.
            obj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            Return obj
        End Function

        ''' <summary>
        ''' Same attribute as on GetByPrimaryKey, so this also appears as a Select method for
        ''' binding.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Division_receipt_View)
            ' The only filter is data_state not equal to Deleted, so the list holds every live
            ' row.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Division_receipt_View)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM division_receipt_View")

            ' An empty string leaves out the WHERE clause, so every row comes back, deleted ones
            ' included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim list As New List(Of Division_receipt_View)()

            ' No rows gives an empty list, never Nothing, unlike GetByPrimaryKey.
            For Each row As DataRow In table.Rows
                Dim obj As New Division_receipt_View()

                obj.Division_receipt_id = Utility.NullToZero(row("Division_receipt_id"))
                obj.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                obj.Zainum = Utility.NullToZero(row("Zainum"))
                obj.Rennum = Utility.NullToZero(row("Rennum"))
                obj.Division_category = CType(Utility.NullToZero(row("Division_category")), Common.EnumsReceipt.divisionCategory)
                obj.Syoho_kbn = CType(Utility.NullToZero(row("Syoho_kbn")), Common.Enums.ShohoKbn)
                obj.Division_code = Utility.NullToString(row("Division_code"))
                obj.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                obj.Master_code = Utility.NullToString(row("Master_code"))
                obj.Master_kind = Utility.NullToString(row("Master_kind"))
                obj.Suryo = Utility.NullToZeroD(row("Suryo"))
                obj.AUTO_KBN = Utility.NullToString(row("AUTO_KBN"))
                obj.Tensu_discrimination = Utility.NullToString(row("Tensu_discrimination"))
                obj.Tensu = Utility.NullToZeroD(row("Tensu"))
                obj.Input_comment = Utility.NullToString(row("Input_comment"))
                obj.Input_1 = Utility.NullToString(row("Input_1"))
                obj.Input_2 = Utility.NullToString(row("Input_2"))
                obj.Input_3 = Utility.NullToString(row("Input_3"))
                obj.Input_4 = Utility.NullToString(row("Input_4"))
                obj.Start_date = Utility.NullToDate(row("Start_date"))
                obj.End_date = Utility.NullToDate(row("End_date"))
                obj.Medical_name = Utility.NullToString(row("Medical_name"))
                obj.Medical_no = Utility.NullToString(row("Medical_no"))
                obj.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
                obj.Base_id = Utility.NullToZero(row("Base_id"))
                obj.Create_date = Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                ' There is no ORDER BY, so the list keeps whatever order the database returns.
                list.Add(obj)
            Next

            Return list
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Division_receipt_ViewTable
            ' Gives the same live-row set as GetAll, but as a typed table for data binding.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Division_receipt_ViewTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM division_receipt_View")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim newTable As New Division_receipt_ViewTable()

            For Each row As DataRow In table.Rows
                ' The new row takes its schema from newTable but does not belong to it until
                ' AddDivision_receipt_ViewRow is called below.
                Dim newRow As Division_receipt_ViewRow = newTable.NewDivision_receipt_ViewRow()

                ' The column mapping repeats the one in GetByWhere field for field, so a change in
                ' one block needs the same change in the other two.
                newRow.Division_receipt_id = Utility.NullToZero(row("Division_receipt_id"))
                newRow.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                newRow.Zainum = Utility.NullToZero(row("Zainum"))
                newRow.Rennum = Utility.NullToZero(row("Rennum"))
                newRow.Division_category = CType(Utility.NullToZero(row("Division_category")), Common.EnumsReceipt.divisionCategory)
                newRow.Syoho_kbn = CType(Utility.NullToZero(row("Syoho_kbn")), Common.Enums.ShohoKbn)
                newRow.Division_code = Utility.NullToString(row("Division_code"))
                newRow.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                newRow.Master_code = Utility.NullToString(row("Master_code"))
                newRow.Master_kind = Utility.NullToString(row("Master_kind"))
                newRow.Suryo = Utility.NullToZeroD(row("Suryo"))
                newRow.AUTO_KBN = Utility.NullToString(row("AUTO_KBN"))
                newRow.Tensu_discrimination = Utility.NullToString(row("Tensu_discrimination"))
                newRow.Tensu = Utility.NullToZeroD(row("Tensu"))
                newRow.Input_comment = Utility.NullToString(row("Input_comment"))
                newRow.Input_1 = Utility.NullToString(row("Input_1"))
                newRow.Input_2 = Utility.NullToString(row("Input_2"))
                newRow.Input_3 = Utility.NullToString(row("Input_3"))
                newRow.Input_4 = Utility.NullToString(row("Input_4"))
                newRow.Start_date = Utility.NullToDate(row("Start_date"))
                newRow.End_date = Utility.NullToDate(row("End_date"))
                newRow.Medical_name = Utility.NullToString(row("Medical_name"))
                newRow.Medical_no = Utility.NullToString(row("Medical_no"))
                newRow.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
                newRow.Base_id = Utility.NullToZero(row("Base_id"))
                newRow.Create_date = Utility.NullToDate(row("Create_date"))
                newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                newRow.Update_date = Utility.NullToDate(row("Update_date"))
                newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                newRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                ' Rows are added in the order they were read, so the table keeps the query's
                ' order.
                newTable.AddDivision_receipt_ViewRow(newRow)
            Next

            Return newTable
        End Function


        Public Shared Function CountAll() As Integer
            ' Counts the same live rows that GetAll would return.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(whereSQL As String) As Integer

            Dim sql As New StringBuilder()
            ' The trailing space here plus the leading space of " WHERE " gives a double space,
            ' which SQL ignores.
            sql.Append("SELECT * FROM division_receipt_View ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The count comes from loading every matching row and reading Rows.Count, so it always
            ' equals the length GetByWhere returns for the same filter.
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Return table.Rows.Count
        End Function
    End Class
End Namespace
