Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Every member is Shared and the constructor is empty, so no state is kept between calls. Each
''' method builds SQL text for the dosage_free table, runs it through DataHandler, and maps the
''' result columns onto a Dosage_free object or a typed schema row.
''' </summary>
Public NotInheritable Class Dosage_freeManager

#Region "Constructors"
    Public Sub New()

    End Sub
#End Region

#Region "Methods:Public"

    ' <summary>
    ' Find by Primary Keys.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal dosage_free_id As Int32) As FENDAZA.Business.Dosage_free
        Dim sql As New StringBuilder

        ' SELECT * FROM [table name] WHERE [primary key column name] = [primary key value]
        sql.Append("SELECT * FROM dosage_free WHERE ")
        ' Literals go through ToSqlValue. The data_state filter makes a row marked Deleted look
        ' the same as a missing one, so both cases return Nothing.
        sql.Append(String.Format("dosage_free_id = {0}", ToSqlValue(dosage_free_id)))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' Callers must check for Nothing before they use the result.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Loading a single row
        Dim dr As DataRow = dt.Rows(0)
        ' Only the first returned row is mapped. Any further matching rows are ignored.
        Dim bdosage_free As New FENDAZA.Business.Dosage_free

        ' Each column is read by name through a Null* helper, so a database null never reaches a
        ' property directly. The same nine columns are mapped in GetByWhere and GetTableByWhere,
        ' so a schema change has to be made in all three places.
        bdosage_free.Dosage_free_id = NullToZero(dr("Dosage_free_id"))
        bdosage_free.Medical_code = NullToString(dr("Medical_code"))
        bdosage_free.Name = NullToString(dr("Name"))
        bdosage_free.Count = NullToZero(dr("Count"))
        bdosage_free.Create_date = NullToDate(dr("Create_date"))
        bdosage_free.Create_user_id = NullToZero(dr("Create_user_id"))
        bdosage_free.Update_date = NullToDate(dr("Update_date"))
        bdosage_free.Update_user_id = NullToZero(dr("Update_user_id"))
        ' The state is read as a number and cast back to the DataState enum. This matches how
        ' Insert and Update write it through ToSqlValue.
        bdosage_free.Data_state = CType(NullToZero(dr("Data_state")), DataState)

        Return bdosage_free

    End Function

    ' <summary>
    ' Get records.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Dosage_free)
        ' Delegates to GetByWhere with only the soft-delete condition. There is no ORDER BY, so
        ' rows come back in whatever order the database returns them.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Find by its WHERE clause condition with GET parameters.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Dosage_free)
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM dosage_free")

        ' An empty condition returns every row, including those marked Deleted. A non-empty one is
        ' appended verbatim, so it must already be valid SQL with its values formatted, for
        ' example through ToSqlValue. Passing Nothing throws when .Length is read.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Loading rows
        Dim bdosage_free_list As New List(Of FENDAZA.Business.Dosage_free)
        ' When no rows match, the loop does not run and an empty list is returned rather than
        ' Nothing.
        For Each dr As DataRow In dt.Rows
            ' Loading a single row
            Dim bdosage_free As New FENDAZA.Business.Dosage_free

            bdosage_free.Dosage_free_id = NullToZero(dr("Dosage_free_id"))
            bdosage_free.Medical_code = NullToString(dr("Medical_code"))
            bdosage_free.Name = NullToString(dr("Name"))
            bdosage_free.Count = NullToZero(dr("Count"))
            bdosage_free.Create_date = NullToDate(dr("Create_date"))
            bdosage_free.Create_user_id = NullToZero(dr("Create_user_id"))
            bdosage_free.Update_date = NullToDate(dr("Update_date"))
            bdosage_free.Update_user_id = NullToZero(dr("Update_user_id"))
            bdosage_free.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            ' Add in list
            bdosage_free_list.Add(bdosage_free)

        Next

        Return bdosage_free_list

    End Function

    ' <summary>
    ' Fill DataTable.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Dosage_freeTable
        ' Returns the same rows as GetAll, but as a typed DataTable, which suits data binding.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Find by its WHERE clause condition with GET parameters.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Dosage_freeTable
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM dosage_free")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' Rows are created with NewDosage_freeRow so they carry the typed table's schema. They are
        ' only part of the table once AddDosage_freeRow is called.
        Dim dtTable As New FENDAZA.Schema.Dosage_freeTable

        ' Loading rows
        For Each dr As DataRow In dt.Rows
            ' Loading a single row
            Dim drTable As FENDAZA.Schema.Dosage_freeRow = dtTable.NewDosage_freeRow

            drTable.Dosage_free_id = NullToZero(dr("Dosage_free_id"))
            drTable.Medical_code = NullToString(dr("Medical_code"))
            drTable.Name = NullToString(dr("Name"))
            drTable.Count = NullToZero(dr("Count"))
            drTable.Create_date = NullToDate(dr("Create_date"))
            drTable.Create_user_id = NullToZero(dr("Create_user_id"))
            drTable.Update_date = NullToDate(dr("Update_date"))
            drTable.Update_user_id = NullToZero(dr("Update_user_id"))
            drTable.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            ' Add in list
            dtTable.AddDosage_freeRow(drTable)
        Next

        Return dtTable

    End Function

    ' <summary>
    ' Insert a record.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Dosage_free)
        ' Validation runs before any SQL is built. An invalid object throws with the text of its
        ' broken rules, and nothing is written.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        ' INSERT INTO [table] (f1, f2, ...) VALUES (v1, v2, ...)
        sql.Append("INSERT INTO dosage_free (")
        ' The order of this column list must match the order of the values appended below. Moving
        ' one without the other puts data in the wrong column.
        sql.Append("dosage_free_id")
        sql.Append(",medical_code")
        sql.Append(",name")
        sql.Append(",count")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key value is taken from the caller, not generated here. GetNewID can supply it
        ' before Insert is called.
        sql.Append(ToSqlValue(biz.Dosage_free_id))
        sql.Append(", " & ToSqlValue(biz.Medical_code))
        sql.Append(", " & ToSqlValue(biz.Name))
        sql.Append(", " & ToSqlValue(biz.Count))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

    ' <summary>
    ' Update a record.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Dosage_free)
        ' Uses the same validation as Insert. An invalid object leaves the row unchanged.
        If (Not biz.IsValid) Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        ' UPDATE [table] SET 
        ' field1 = value1,
        ' field2 = value2
        ' WHERE [primary key name] = [primary key value]

        sql.Append("UPDATE dosage_free SET ")
        ' AppendLine puts each assignment on its own line, and the leading comma on each later
        ' line keeps the SET list valid. The key is not assigned, because it is used only in the
        ' WHERE clause. The create fields are overwritten too, so the object must still carry
        ' their original values.
        sql.AppendLine(String.Format("medical_code = {0}", ToSqlValue(biz.Medical_code)))
        sql.AppendLine(String.Format(", name = {0}", ToSqlValue(biz.Name)))
        sql.AppendLine(String.Format(", count = {0}", ToSqlValue(biz.Count)))
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' If no row has this key, the UPDATE affects zero rows and no exception is raised here.
        sql.Append(String.Format(" WHERE dosage_free_id = {0}", ToSqlValue(biz.Dosage_free_id)))

        DataHandler.Update(sql.ToString)

    End Sub

    ' <summary>
    ' Delete a record.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal dosage_free_id As Int32)
        Dim sql As New StringBuilder

        ' DELETE FROM [table name] WHERE [primary key column name] = [primary key value]
        sql.Append("DELETE FROM dosage_free WHERE ")
        ' Removes the row outright. The data_state filter used by the read methods plays no part
        ' in this method.
        sql.Append(String.Format("dosage_free_id = {0}", ToSqlValue(dosage_free_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    ' <summary>
    ' Delete the records matching condition.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder

        ' DELETE FROM Table WHERE ...
        sql.Append("DELETE FROM dosage_free")
        ' WHERE is always appended, so whereSQL must be a non-empty condition. It is inserted
        ' exactly as given.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub


#End Region

#Region "Counting"

    ' <summary>
    ' Count all.
    ' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, the same set that GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Count by condition.
    ' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder

        ' Do the COUNT() and retrieve the single value
        sql.Append("SELECT COUNT(*) FROM dosage_free ")

        ' With an empty condition, every row is counted, including deleted ones.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' COUNT(*) yields a single value, which GetScalar returns and which is converted to
        ' Integer.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#Region "Get new ID"
    ' Caution: Be careful, for faster implementation, this code uses the capabilities of the PostgreSQL database to get the next ID
    ' For other databases this may need to be adapted
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder

        ' NEXTVAL advances the sequence on every call, even if the ID is never inserted, so keys
        ' can have gaps.
        sql.Append("SELECT NEXTVAL('dosage_free_dosage_free_id_seq')")

        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function
#End Region


#End Region

#Region "Get records by Key"

#Region "Get records by Key Code"

    ' <summary>
    ' Find by Code.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidCode(ByVal code As String) As FENDAZA.Business.Dosage_free
        Dim sql As New StringBuilder

        ' Builds a condition string and hands it to GetByWhere rather than querying directly.
        sql.Append(String.Format("Medical_code = {0}", ToSqlValue(code)))
        sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))
        Dim vec As List(Of FENDAZA.Business.Dosage_free) = Dosage_freeManager.GetByWhere(sql.ToString)
        ' If several active rows share the code, only the first one returned is given back. With
        ' no match, the result is Nothing.
        If (vec.Count > 0) Then
            Return vec.Item(0)
        Else
            Return Nothing
        End If
    End Function

#End Region


#End Region

End Class
End Namespace
