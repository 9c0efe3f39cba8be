Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility

Namespace Managers
    ''' <summary>
    ''' Shared methods that read and write the arerugi table, sending built SQL strings through
    ''' DataHandler. This table has no numeric id column, and Update locates rows by Code.
    ''' </summary>
    Public NotInheritable Class ArerugiManager

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Excludes rows whose data_state is Deleted; GetByWhere with an empty string would return
        ''' those rows as well.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetAll() As List(Of Business.Arerugi)

            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' whereSQL is inserted verbatim after WHERE and must be a finished SQL condition. An empty
        ''' string selects all rows, deleted ones included, and Nothing throws at the Length check;
        ''' the result is an empty list when nothing matches.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Arerugi)

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM arerugi")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim list As New List(Of Business.Arerugi)()

            For Each row As DataRow In dt.Rows

                Dim biz As New Business.Arerugi()

                ' Code, Name, Shoku_Flg, FoodCode and FoodName are read as strings, the id and
                ' user columns as numbers, and Data_state is cast to the DataState enum. The same
                ' mapping is repeated in GetTableByWhere, so adding a column means changing both
                ' mappings plus Insert and Update.
                biz.Code = NullToString(row("Code"))
                biz.Name = NullToString(row("Name"))
                biz.Shoku_Flg = NullToString(row("Shoku_Flg"))
                biz.FoodCode = NullToString(row("FoodCode"))
                biz.FoodName = NullToString(row("FoodName"))
                biz.Base_id = NullToZero(row("Base_id"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = CType([NullToZero](row("Data_state")), DataState)

                list.Add(biz)
            Next

            Return list

        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.ArerugiTable

            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Same query rules as GetByWhere, returning a typed Schema.ArerugiTable instead of a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.ArerugiTable

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM arerugi")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim table As New ArerugiTable()
            For Each row As DataRow In dt.Rows

                ' The new row is detached until AddArerugiRow adds it to the table below.
                Dim biz As ArerugiRow = table.NewArerugiRow()

                biz.Code = NullToString(row("Code"))
                biz.Name = NullToString(row("Name"))
                biz.Shoku_Flg = NullToString(row("Shoku_Flg"))
                biz.FoodCode = NullToString(row("FoodCode"))
                biz.FoodName = NullToString(row("FoodName"))
                biz.Base_id = NullToZero(row("Base_id"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = CType([NullToZero](row("Data_state")), DataState)

                table.AddArerugiRow(biz)
            Next

            Return table

        End Function


        ''' <summary>
        ''' Validation comes first, so an invalid object throws InvalidBusinessObjectException with
        ''' its BrokenRulesList text and no SQL runs. Code is written as given, so the caller must
        ''' supply it.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Arerugi)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            sql.Append("INSERT INTO arerugi (")

            ' These eleven column names must stay in the same order as the eleven values appended
            ' after VALUES.
            sql.Append("code")
            sql.Append(",name")
            sql.Append(",shoku_Flg")
            sql.Append(",FoodCode")
            sql.Append(",FoodName")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")

            sql.Append(")")
            sql.Append(" VALUES (")

            sql.Append(ToSqlValue(biz.Code))
            sql.Append(", " + ToSqlValue(biz.Name))
            sql.Append(", " + ToSqlValue(biz.Shoku_Flg))
            sql.Append(", " + ToSqlValue(biz.FoodCode))
            sql.Append(", " + ToSqlValue(biz.FoodName))
            sql.Append(", " + ToSqlValue(biz.Base_id))
            sql.Append(", " + ToSqlValue(biz.Create_date))
            sql.Append(", " + ToSqlValue(biz.Create_user_id))
            sql.Append(", " + ToSqlValue(biz.Update_date))
            sql.Append(", " + ToSqlValue(biz.Update_user_id))
            sql.Append(", " + ToSqlValue(biz.Data_state))

            sql.Append(")")

            DataHandler.Insert(sql.ToString())
        End Sub

        ''' <summary>
        ''' Writes every column, create_date and create_user_id included, so the object must carry
        ''' the stored creation values or they are replaced.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Arerugi)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New System.Text.StringBuilder()

            sql.Append("UPDATE arerugi SET ")
            sql.AppendLine(String.Format("code = {0}", ToSqlValue(biz.Code)))
            sql.AppendLine(String.Format(", name = {0}", ToSqlValue(biz.Name)))
            sql.AppendLine(String.Format(", shoku_Flg = {0}", ToSqlValue(biz.Shoku_Flg)))
            sql.AppendLine(String.Format(", FoodCode = {0}", ToSqlValue(biz.FoodCode)))
            sql.AppendLine(String.Format(", FoodName = {0}", ToSqlValue(biz.FoodName)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The WHERE clause uses the same Code value that SET writes, so this updates the row
            ' or rows whose code already equals biz.Code. Changing a row's code through this
            ' method therefore finds no match, and every row sharing that code receives the same
            ' values.
            sql.AppendLine(String.Format(" WHERE code = {0}", ToSqlValue(biz.Code)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' With no WHERE clause, this removes every row in arerugi, including rows not marked
        ''' Deleted. It is a physical delete, not a data_state change.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()

            Dim sql As New System.Text.StringBuilder()

            sql.Append("DELETE FROM arerugi")

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' WHERE is always appended, so whereSQL must contain a condition; its text is used exactly
        ''' as given.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New System.Text.StringBuilder()
            sql.Append("DELETE FROM arerugi")

            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Counts rows not marked Deleted; CountByWhere with an empty string counts every row.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT COUNT(*) FROM arerugi ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single value even for an empty table, so CInt always receives a
            ' number.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

    End Class
End Namespace
