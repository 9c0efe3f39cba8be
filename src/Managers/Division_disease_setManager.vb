Imports FENDAZA.Models
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.Text
Imports System.Data
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' Reads and writes rows of the division_disease_set table by building SQL text, with values
    ''' formatted through Utility.ToSqlValue, and passing it to DataHandler. Readers copy each
    ''' column into either a Business.Division_disease_set object or a typed
    ''' Division_disease_setRow. GetByPrimaryKey, GetAll, GetTable and CountAll leave out rows whose
    ''' data_state equals Deleted, while the ByWhere forms apply only the filter text the caller
    ''' passes. Insert and Update check IsValid before any SQL runs. Insert writes whatever id the
    ''' object already carries, and GetNewID is the method that draws a new id from the sequence.
    ''' </summary>
    Public NotInheritable Class Division_disease_setManager

        ''' <summary>
        ''' Returns Nothing both when no row has this id and when the row is marked Deleted, so a
        ''' caller cannot tell those two cases apart.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_disease_set_id As Integer) As Business.Division_disease_set
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM division_disease_set WHERE ")
            sql.Append(String.Format("division_disease_set_id = {0}", Utility.ToSqlValue(division_disease_set_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' An empty result gives Nothing rather than an exception, so callers must check for it
            ' before use.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read, which relies on the id being unique.
            Dim dr As DataRow = dt.Rows(0)

            Dim obj As New Business.Division_disease_set
            ' This column mapping is repeated in GetByWhere and GetTableByWhere, so a column added
            ' to the table has to be added in all three places.
            obj.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
            obj.Master_code = Utility.NullToString(dr("Master_code"))
            obj.Master_kind = Utility.NullToString(dr("Master_kind"))
            obj.Division_code = Utility.NullToString(dr("Division_code"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr("Data_state"))

            Return obj

        End Function

        ''' <summary>
        ''' Same filter as GetByPrimaryKey: every row except those whose data_state is Deleted.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Division_disease_set)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL goes into the statement as it stands, after WHERE. An empty string returns
        ''' every row, including Deleted ones, and Nothing throws on the Length check.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Division_disease_set)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM division_disease_set")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' When no rows match, the result is an empty list, never Nothing.
            Dim list As New List(Of Business.Division_disease_set)
            For Each dr As DataRow In dt.Rows
                Dim obj As New Business.Division_disease_set
                obj.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
                obj.Master_code = Utility.NullToString(dr("Master_code"))
                obj.Master_kind = Utility.NullToString(dr("Master_kind"))
                obj.Division_code = Utility.NullToString(dr("Division_code"))
                obj.Base_id = Utility.NullToZero(dr("Base_id"))
                obj.Create_date = Utility.NullToDate(dr("Create_date"))
                obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                obj.Update_date = Utility.NullToDate(dr("Update_date"))
                obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                obj.Data_state = Utility.NullToZero(dr("Data_state"))

                list.Add(obj)

            Next

            Return list

        End Function

        ''' <summary>
        ''' The typed-table counterpart of GetAll, with the same not-Deleted filter.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Division_disease_setTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Builds the same SELECT as GetByWhere, including the empty-filter case, but fills a
        ''' Division_disease_setTable through NewDivision_disease_setRow and
        ''' AddDivision_disease_setRow.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Division_disease_setTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM division_disease_set")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim table As New Division_disease_setTable
            For Each dr As DataRow In dt.Rows
                Dim row As Division_disease_setRow = table.NewDivision_disease_setRow()
                row.Division_disease_set_id = Utility.NullToZero(dr("Division_disease_set_id"))
                row.Master_code = Utility.NullToString(dr("Master_code"))
                row.Master_kind = Utility.NullToString(dr("Master_kind"))
                row.Division_code = Utility.NullToString(dr("Division_code"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))

                table.AddDivision_disease_setRow(row)

            Next

            Return table

        End Function

        ''' <summary>
        ''' Every column is written, including division_disease_set_id, so the id must be set on the
        ''' object before the call, for example from GetNewID.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Division_disease_set)
            ' An invalid object stops here with its broken-rules text, and nothing is sent to the
            ' database.
            If biz.IsValid = False Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As StringBuilder = New StringBuilder
            sql.Append("INSERT INTO division_disease_set (")
            sql.Append("division_disease_set_id")
            sql.Append(",master_code")
            sql.Append(",master_kind")
            sql.Append(",division_code")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Only the first value has no leading comma, and the values must stay in the same
            ' order as the column list above.
            sql.Append(Utility.ToSqlValue(biz.Division_disease_set_id))

            sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_kind))
            sql.Append(", " & Utility.ToSqlValue(biz.Division_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")
            Common.DataHandler.Insert(sql.ToString())

        End Sub

        ''' <summary>
        ''' Overwrites every column, create_date and create_user_id included, with the object's
        ''' values. An object built from scratch therefore replaces the stored creation data, while
        ''' one loaded through GetByPrimaryKey keeps it.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Division_disease_set)
            If biz.IsValid = False Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE division_disease_set SET ")
            ' AppendLine puts each assignment on its own line, with the separating comma at the
            ' start of the next one.
            sql.AppendLine(String.Format("master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
            sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
            sql.AppendLine(String.Format(", division_code = {0}", Utility.ToSqlValue(biz.Division_code)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' The row is matched on id alone, with no data_state filter, so a row marked Deleted
            ' is updated as well.
            sql.Append(String.Format(" WHERE division_disease_set_id = {0}", Utility.ToSqlValue(biz.Division_disease_set_id)))

            DataHandler.Update(sql.ToString())

        End Sub

        ''' <summary>
        ''' Removes the row outright instead of setting data_state to Deleted, so afterwards even
        ''' the ByWhere readers no longer return it.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal division_disease_set_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM division_disease_set WHERE ")
            sql.Append(String.Format("division_disease_set_id = {0}", Utility.ToSqlValue(division_disease_set_id)))

            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' whereSQL is placed after WHERE as it stands, and no data_state condition is added.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM division_disease_set")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' Counts the same rows GetAll returns, that is, those whose data_state is not Deleted.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM division_disease_set ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) comes back as a single scalar, which CInt converts to Integer.
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

        ''' <summary>
        ''' NEXTVAL advances the sequence on every call, and PostgreSQL does not hand a drawn value
        ''' out again even if no row is inserted with it. Ids can therefore have gaps.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('division_disease_set_division_disease_set_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

    End Class
End Namespace
