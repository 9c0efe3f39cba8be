Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
Public NotInheritable Class JyukyuNoCityManager

#Region " Business Object Methods "

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetByPrimaryKey(ByVal JyukyuNoCity_id As Integer) As Business.JyukyuNoCity

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' Soft-deleted rows are excluded here, so an ID whose row has data_state set to Deleted
        ' returns Nothing just as if it were missing.
        sql.Append("SELECT * FROM JyukyuNoCity WHERE ")
        sql.Append(String.Format("JyukyuNoCity_id = {0}", Utility.ToSqlValue(JyukyuNoCity_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' No match, or only a soft-deleted match, gives Nothing rather than an exception, so
        ' callers must check for Nothing before using the result.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row returned is read; any further rows with the same JyukyuNoCity_id are
        ' ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As Business.JyukyuNoCity = New Business.JyukyuNoCity()
        ' Each column goes through the Utility null converters before assignment, so this mapping
        ' must stay in step with the ones in GetByWhere and GetTableByWhere when a column is added
        ' or renamed.
        biz.JyukyuNoCity_ID = Utility.NullToZero(dr("JyukyuNoCity_id"))
        biz.JyukyuNo = Utility.NullToZero(dr("JyukyuNo"))
        biz.CityName = Utility.NullToString(dr("CityName"))
        biz.Seq = Utility.NullToZero(dr("Seq"))
        biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is read as a number and cast to the DataState enum, so the stored value must
        ' match one of the enum's members.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

        Return biz
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetAll() As List(Of Business.JyukyuNoCity)

        ' The only filter is the soft-delete condition, so every non-deleted row is returned with
        ' no ORDER BY, in whatever order the database yields.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.JyukyuNoCity)

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' Unlike GetByPrimaryKey, this adds no data_state filter of its own; callers that want to
        ' skip deleted rows must put that condition in whereSQL, as GetAll and GetValidAll do.
        sql.Append("SELECT * FROM JyukyuNoCity")
        ' An empty whereSQL leaves out the WHERE clause and returns every row, deleted ones
        ' included; whereSQL must not be Nothing, since reading .Length on Nothing throws.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' The text is appended verbatim after WHERE, so trailing clauses such as ORDER BY can
            ' ride along at its end, which GetValidAll relies on.
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizList As List(Of Business.JyukyuNoCity) = New List(Of Business.JyukyuNoCity)
        Dim biz As Business.JyukyuNoCity
        ' An empty result gives an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows
            biz = New Business.JyukyuNoCity()
            biz.JyukyuNoCity_ID = Utility.NullToZero(dr("JyukyuNoCity_ID"))
            biz.JyukyuNo = Utility.NullToZero(dr("JyukyuNo"))
            biz.CityName = Utility.NullToString(dr("CityName"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            bizList.Add(biz)
        Next

        Return bizList
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetTable() As JyukyuNoCityTable

        ' GetTable and GetTableByWhere mirror GetAll and GetByWhere but fill a typed
        ' JyukyuNoCityTable, with the same filtering rules.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As JyukyuNoCityTable

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM JyukyuNoCity")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim tbl As JyukyuNoCityTable = New JyukyuNoCityTable()
        Dim row As JyukyuNoCityRow
        For Each dr As DataRow In dt.Rows
            ' Rows are created from the target table and then added to it, so each mapped row ends
            ' up inside the returned table.
            row = tbl.NewJyukyuNoCityRow
            row.JyukyuNoCity_ID = Utility.NullToZero(dr("JyukyuNoCity_ID"))
            row.JyukyuNo = Utility.NullToZero(dr("JyukyuNo"))
            row.CityName = Utility.NullToString(dr("CityName"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Expire_date = Utility.NullToDate(dr("Expire_date"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            tbl.AddJyukyuNoCityRow(row)
        Next

        Return tbl
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Insert,True)> _
    Public Shared Sub Insert(ByVal biz As Models.JyukyuNoCity)

        ' Validation runs before any SQL is built; a broken rule throws with the rule list as the
        ' message and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("INSERT INTO JyukyuNoCity (")
        ' The ID is written explicitly, so the caller must set JyukyuNoCity_ID beforehand, for
        ' example from GetNewID.
        sql.Append("JyukyuNoCity_ID")
        sql.Append(",JyukyuNo")
        sql.Append(",CityName")
        sql.Append(",Seq")
        sql.Append(",expire_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")

        sql.Append(")")
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.JyukyuNoCity_ID))
        sql.Append(", " + Utility.ToSqlValue(biz.JyukyuNo))
        sql.Append(", " + Utility.ToSqlValue(biz.CityName))
        sql.Append(", " + Utility.ToSqlValue(biz.Seq))
        ' The column list and the VALUES list are matched by position; adding a column means
        ' appending to both in the same place.
        sql.Append(", " + Utility.ToSqlValue(biz.Expire_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))

        sql.Append(")")

        ' Execute SQL
        DataHandler.Insert(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Update,True)> _
    Public Shared Sub Update(ByVal biz As Models.JyukyuNoCity)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("UPDATE JyukyuNoCity SET ")
        ' AppendLine puts a line break after each SET item, which SQL treats as whitespace, so the
        ' leading commas still separate the assignments.
        sql.AppendLine(String.Format("JyukyuNo = {0}", Utility.ToSqlValue(biz.JyukyuNo)))
        sql.AppendLine(String.Format(",CityName = {0}", Utility.ToSqlValue(biz.CityName)))
        sql.AppendLine(String.Format(", Seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column is overwritten, create_date and create_user_id included, so the object
        ' passed in must carry the original creation values or they are replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is found by ID alone, with no data_state condition, so a soft-deleted row is
        ' updated too, and setting Data_state here is how a row is marked deleted or restored.
        sql.Append(String.Format(" WHERE JyukyuNoCity_ID = {0}", Utility.ToSqlValue(biz.JyukyuNoCity_ID)))

        ' Execute SQL
        DataHandler.Update(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Delete,True)> _
    Public Shared Sub Delete(ByVal JyukyuNoCity_id As Integer)

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' This removes the row physically rather than setting data_state, so the GetAll and
        ' CountAll filters never see it again.
        sql.Append("DELETE FROM JyukyuNoCity WHERE ")
        sql.Append(String.Format("JyukyuNoCity_id = {0}", Utility.ToSqlValue(JyukyuNoCity_id)))

        ' Execute SQL
        DataHandler.Delete(sql.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Delete,True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("DELETE FROM JyukyuNoCity")
        ' whereSQL is inserted verbatim after WHERE, and unlike the select methods, this one has
        ' no check for an empty string.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' Execute SQL
        DataHandler.Delete(sql.ToString())

    End Sub

#End Region

#Region " Business Class Methods "

    Public Shared Function CountAll() As Int32
        ' Counts only rows whose data_state is not Deleted.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' The count is taken by loading every matching row into a DataTable and reading
        ' Rows.Count, so the cost grows with the number of matching rows; an empty whereSQL counts
        ' all rows, deleted ones included.
        sql.Append("SELECT * FROM JyukyuNoCity ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Return dt.Rows.Count
    End Function

    Public Shared Function GetNewID() As Integer
        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' Draws the next value from the JyukyuNoCity_seq sequence; each call consumes a value, so
        ' an ID fetched but never inserted leaves a gap.
        sql.Append("SELECT NEXTVAL('JyukyuNoCity_seq')")

        ' Execute SQL and return results
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    Public Shared Function GetNewSEQ() As Integer

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder
        ' COALESCE makes an empty table give 1; with non-deleted rows at seq 3 and 7 the result is
        ' 8.
        sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM JyukyuNoCity")
        ' Deleted rows are left out of the MAX, so a deleted row with seq 9 next to live rows at 3
        ' and 7 still gives 8, and a live row can share a seq with a deleted one.
        sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        ' Execute SQL and return results
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    <ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Business.JyukyuNoCity)

        Dim sql As StringBuilder = New StringBuilder
        ' A NULL expire_date counts as never expiring, and because the comparison is >=, a row
        ' that expires on the reference date itself is still included.
        sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' ORDER BY is passed inside the where text; it works only because GetByWhere appends
        ' whereSQL last, giving rows in ascending seq order.
        sql.Append(String.Format(" ORDER BY seq"))

        Return GetByWhere(sql.ToString)
    End Function

#End Region

End Class
End Namespace
