Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports System.Data.SqlClient
Imports System.Text

Namespace Managers
''' <summary>
''' Table-access layer for the inputset table: each Shared method builds one SQL string, passes it
''' to DataHandler, and maps result rows column by column into Business.Inputset objects or rows of
''' the typed InputsetTable. The class is NotInheritable and holds no state, so calls can be made in
''' any order.
''' </summary>
Public NotInheritable Class InputsetManager

    ''' <summary>
    ''' The constructor does nothing; every member is Shared and is called on the class itself.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The DataObjectMethod attribute marks this as a Select method for design-time data binding;
    ''' false means it is not the default Select.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal set_code As String, ByVal set_id As Integer, ByVal input_code As String) As FENDAZA.Business.Inputset

        ' The row is located by the three key columns set_code, set_id and input_code, and each
        ' value is formatted by ToSqlValue. Rows whose data_state equals DataState.Deleted are
        ' excluded, so a soft-deleted row looks the same as a missing one.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM inputset WHERE ")
        sql.Append(String.Format("set_code = {0}", ToSqlValue(set_code)))
        sql.Append(String.Format(" AND set_id = {0}", ToSqlValue(set_id)))
        sql.Append(String.Format(" AND input_code = {0}", ToSqlValue(input_code)))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

        ' Callers must check for Nothing, which comes back both when no row has this key and when
        ' the only match is marked Deleted.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; the three key columns are expected to pick out a single row.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As FENDAZA.Business.Inputset = New FENDAZA.Business.Inputset
        ' Each column goes through the NullTo helper that matches the property's type (string,
        ' whole number, decimal or date), so a database NULL never reaches a property directly.
        ' The column names must match the table, because the DataRow indexer throws if a name is
        ' not in the result set.
        biz.Set_code = FENDAZA.Common.Utility.NullToString(dr("Set_code"))
        biz.Set_id = FENDAZA.Common.Utility.NullToZero(dr("Set_id"))
        biz.Input_code = FENDAZA.Common.Utility.NullToString(dr("Input_code"))
        biz.Amount1 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount1"))
        biz.Amount2 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount2"))
        biz.Count_number = FENDAZA.Common.Utility.NullToZero(dr("Count_number"))
        biz.Comment = FENDAZA.Common.Utility.NullToString(dr("Comment"))
        biz.Input_value1 = FENDAZA.Common.Utility.NullToString(dr("Input_value1"))
        biz.Input_value2 = FENDAZA.Common.Utility.NullToString(dr("Input_value2"))
        biz.Input_value3 = FENDAZA.Common.Utility.NullToString(dr("Input_value3"))
        biz.Input_value4 = FENDAZA.Common.Utility.NullToString(dr("Input_value4"))
        biz.Input_division = FENDAZA.Common.Utility.NullToString(dr("Input_division"))
        biz.Convert = FENDAZA.Common.Utility.NullToZeroD(dr("Convert"))
        biz.Start_date = FENDAZA.Common.Utility.NullToDate(dr("Start_date"))
        biz.End_date = FENDAZA.Common.Utility.NullToDate(dr("End_date"))
        biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
        biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))

        Return biz
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Inputset)
        ' Unlike GetByWhere called with an empty string, this leaves out rows marked Deleted. It
        ' is the same filter text used by GetTable and CountAll.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Inputset)
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM inputset")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

        ' The list is empty, not Nothing, when no rows match.
        Dim bizList As List(Of FENDAZA.Business.Inputset) = New List(Of FENDAZA.Business.Inputset)

        ' This mapping must be kept in step with GetByPrimaryKey and GetTableByWhere: all three
        ' copy the same 21 columns with the same NullTo helpers.
        For Each dr As DataRow In dt.Rows
            Dim biz As FENDAZA.Business.Inputset = New FENDAZA.Business.Inputset
            biz.Set_code = FENDAZA.Common.Utility.NullToString(dr("Set_code"))
            biz.Set_id = FENDAZA.Common.Utility.NullToZero(dr("Set_id"))
            biz.Input_code = FENDAZA.Common.Utility.NullToString(dr("Input_code"))
            biz.Amount1 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount1"))
            biz.Amount2 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount2"))
            biz.Count_number = FENDAZA.Common.Utility.NullToZero(dr("Count_number"))
            biz.Comment = FENDAZA.Common.Utility.NullToString(dr("Comment"))
            biz.Input_value1 = FENDAZA.Common.Utility.NullToString(dr("Input_value1"))
            biz.Input_value2 = FENDAZA.Common.Utility.NullToString(dr("Input_value2"))
            biz.Input_value3 = FENDAZA.Common.Utility.NullToString(dr("Input_value3"))
            biz.Input_value4 = FENDAZA.Common.Utility.NullToString(dr("Input_value4"))
            biz.Input_division = FENDAZA.Common.Utility.NullToString(dr("Input_division"))
            biz.Convert = FENDAZA.Common.Utility.NullToZeroD(dr("Convert"))
            biz.Start_date = FENDAZA.Common.Utility.NullToDate(dr("Start_date"))
            biz.End_date = FENDAZA.Common.Utility.NullToDate(dr("End_date"))
            biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
            bizList.Add(biz)
        Next

        Return bizList
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.InputsetTable
        ' This is the typed-table counterpart of GetAll and applies the same filter that leaves
        ' out Deleted rows.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.InputsetTable
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM inputset")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

        Dim table As Schema.InputsetTable = New Schema.InputsetTable

        For Each dr As DataRow In dt.Rows
            ' NewInputsetRow only creates a detached row that follows the table's schema. It
            ' becomes part of the table only when AddInputsetRow runs after all fields are set.
            Dim row As FENDAZA.Schema.InputsetRow = table.NewInputsetRow
            row.Set_code = FENDAZA.Common.Utility.NullToString(dr("Set_code"))
            row.Set_id = FENDAZA.Common.Utility.NullToZero(dr("Set_id"))
            row.Input_code = FENDAZA.Common.Utility.NullToString(dr("Input_code"))
            row.Amount1 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount1"))
            row.Amount2 = FENDAZA.Common.Utility.NullToZeroD(dr("Amount2"))
            row.Count_number = FENDAZA.Common.Utility.NullToZero(dr("Count_number"))
            row.Comment = FENDAZA.Common.Utility.NullToString(dr("Comment"))
            row.Input_value1 = FENDAZA.Common.Utility.NullToString(dr("Input_value1"))
            row.Input_value2 = FENDAZA.Common.Utility.NullToString(dr("Input_value2"))
            row.Input_value3 = FENDAZA.Common.Utility.NullToString(dr("Input_value3"))
            row.Input_value4 = FENDAZA.Common.Utility.NullToString(dr("Input_value4"))
            row.Input_division = FENDAZA.Common.Utility.NullToString(dr("Input_division"))
            row.Convert = FENDAZA.Common.Utility.NullToZeroD(dr("Convert"))
            row.Start_date = FENDAZA.Common.Utility.NullToDate(dr("Start_date"))
            row.End_date = FENDAZA.Common.Utility.NullToDate(dr("End_date"))
            row.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
            table.AddInputsetRow(row)
        Next

        Return table
    End Function

    ''' <summary>
    ''' Marked as the default Insert method for data binding. Note that it takes a Models.Inputset,
    ''' while the read methods return Business.Inputset.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Inputset)
        'validation
        If biz.IsValid = False Then
            ' Validation runs before any SQL is built. If the object fails, nothing is written,
            ' and the exception message carries the text of its broken rules.
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        'proc
        '-- Insert Command --
        Dim sql As StringBuilder = New StringBuilder
        ' The column list and the VALUES list must stay in the same order and have the same count,
        ' 21 entries each. Adding or moving a column on one side only would shift the values into
        ' the wrong columns.
        sql.Append("INSERT INTO inputset (")
        sql.Append("set_code")
        sql.Append(",set_id")
        sql.Append(",input_code")
        sql.Append(",amount1")
        sql.Append(",amount2")
        sql.Append(",count_number")
        sql.Append(",comment")
        sql.Append(",input_value1")
        sql.Append(",input_value2")
        sql.Append(",input_value3")
        sql.Append(",input_value4")
        sql.Append(",input_division")
        sql.Append(",convert")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The first value has no leading comma; every later value is prefixed with ", " to match
        ' the column list above.
        sql.Append(ToSqlValue(biz.Set_code))
        sql.Append(", " & ToSqlValue(biz.Set_id))
        sql.Append(", " & ToSqlValue(biz.Input_code))
        sql.Append(", " & ToSqlValue(biz.Amount1))
        sql.Append(", " & ToSqlValue(biz.Amount2))
        sql.Append(", " & ToSqlValue(biz.Count_number))
        sql.Append(", " & ToSqlValue(biz.Comment))
        sql.Append(", " & ToSqlValue(biz.Input_value1))
        sql.Append(", " & ToSqlValue(biz.Input_value2))
        sql.Append(", " & ToSqlValue(biz.Input_value3))
        sql.Append(", " & ToSqlValue(biz.Input_value4))
        sql.Append(", " & ToSqlValue(biz.Input_division))
        sql.Append(", " & ToSqlValue(biz.Convert))
        sql.Append(", " & ToSqlValue(biz.Start_date))
        sql.Append(", " & ToSqlValue(biz.End_date))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")
        '-- End of Insert Command --

        FENDAZA.Common.DataHandler.Insert(sql.ToString())

    End Sub


    ''' <summary>
    ''' Marked as the default Update method. It goes through the same IsValid check as Insert before
    ''' touching the database.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Inputset)
        'validation
        If biz.IsValid = False Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        'proc
        Dim sql As StringBuilder = New StringBuilder
        ' Every non-key column is overwritten from biz, including create_date, create_user_id and
        ' data_state. The caller must therefore pass an object that still carries the stored
        ' values for fields it does not mean to change, usually one loaded by GetByPrimaryKey.
        sql.Append("UPDATE inputset SET ")
        ' AppendLine puts a line break after each assignment. SQL treats it as whitespace, so the
        ' SET list stays valid.
        sql.AppendLine(String.Format("amount1 = {0}", ToSqlValue(biz.Amount1)))
        sql.AppendLine(String.Format(", amount2 = {0}", ToSqlValue(biz.Amount2)))
        sql.AppendLine(String.Format(", count_number = {0}", ToSqlValue(biz.Count_number)))
        sql.AppendLine(String.Format(", comment = {0}", ToSqlValue(biz.Comment)))
        sql.AppendLine(String.Format(", input_value1 = {0}", ToSqlValue(biz.Input_value1)))
        sql.AppendLine(String.Format(", input_value2 = {0}", ToSqlValue(biz.Input_value2)))
        sql.AppendLine(String.Format(", input_value3 = {0}", ToSqlValue(biz.Input_value3)))
        sql.AppendLine(String.Format(", input_value4 = {0}", ToSqlValue(biz.Input_value4)))
        sql.AppendLine(String.Format(", input_division = {0}", ToSqlValue(biz.Input_division)))
        sql.AppendLine(String.Format(", convert = {0}", ToSqlValue(biz.Convert)))
        sql.AppendLine(String.Format(", start_date = {0}", ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The key columns appear only in WHERE, so this method cannot change a row's key. There is
        ' no data_state filter here, so a row marked Deleted is still updated; an Update can also
        ' restore its state.
        sql.Append(String.Format(" WHERE set_code = {0}", ToSqlValue(biz.Set_code)))
        sql.Append(String.Format(" AND set_id = {0}", ToSqlValue(biz.Set_id)))
        sql.Append(String.Format(" AND input_code = {0}", ToSqlValue(biz.Input_code)))

        FENDAZA.Common.DataHandler.Update(sql.ToString())
    End Sub

    ''' <summary>
    ''' This removes the row with a real DELETE and does not set data_state to Deleted, so the row
    ''' is gone for every read method, including the ones that would show deleted rows.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal set_code As String, ByVal set_id As Integer, ByVal input_code As String)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM inputset WHERE ")
        sql.Append(String.Format("set_code = {0}", ToSqlValue(set_code)))
        sql.Append(String.Format(" AND set_id = {0}", ToSqlValue(set_id)))
        sql.Append(String.Format(" AND input_code = {0}", ToSqlValue(input_code)))

        FENDAZA.Common.DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' Unlike the read methods, this always appends WHERE before whereSQL. The caller must supply a
    ''' real condition, which is pasted in verbatim just as in GetByWhere.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM inputset")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        FENDAZA.Common.DataHandler.Delete(sql.ToString())

    End Sub

    Public Shared Function CountAll() As Integer
        ' This counts only rows not marked Deleted, matching what GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The count is taken by loading every matching row into a DataTable and reading Rows.Count, so
    ''' the cost grows with the number of matches. The trailing space in the FROM text plus the
    ''' leading space of " WHERE " only doubles the whitespace. As in GetByWhere, an empty whereSQL
    ''' counts all rows, deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM inputset ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())
        Return dt.Rows.Count
    End Function

End Class
End Namespace
