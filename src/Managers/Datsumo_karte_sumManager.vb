Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers


''' <summary>
''' Shared-only data access class for the datsumo_karte_sum table. Each method builds one SQL
''' statement in a StringBuilder and passes it to DataHandler. The readers copy columns, in one
''' fixed order, onto Datsumo_karte_sum objects or Datsumo_karte_sumRow rows. GetByPrimaryKey,
''' GetAll, GetTable and CountAll hide rows whose data_state equals Enums.DataState.Deleted, while
''' the ...ByWhere methods, Delete and DeleteByWhere apply no such filter themselves.
''' </summary>
Public NotInheritable Class Datsumo_karte_sumManager

#Region "Constructor"

    ''' <summary>
    ''' Empty constructor; every member is Shared, so instances carry no state and the methods are
    ''' called on the class.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "SELECT Methods"

    ''' <summary>
    ''' Select a single record from datsumo_karte_sum by its primary key
    ''' </summary>
    ''' <param name="datsumo_karte_sum_id">datsumo_karte_sum_id key</param>
    ''' <returns>A Datsumo_karte_sum object</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Shared Function GetByPrimaryKey(ByVal datsumo_karte_sum_id As Integer) As Datsumo_karte_sum
        ' Stays Nothing only on the early return below; otherwise it is replaced by a filled
        ' object.
        Dim biz As Datsumo_karte_sum = Nothing

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM datsumo_karte_sum WHERE ")
        ' The key condition and the deleted-state condition are joined with AND, so a row whose
        ' data_state is Deleted is reported as not found even though it is still in the table.
        sql.Append(String.Format("datsumo_karte_sum_id = {0}", _
            Utility.ToSqlValue(datsumo_karte_sum_id)))
        ' Also only return rows that are not marked as deleted
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' An empty result returns Nothing rather than throwing, so callers have to check for
        ' Nothing before using the object.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; any further rows the query returns are ignored.
        Dim dr As DataRow = dt.Rows(0)

        biz = New Datsumo_karte_sum

        ' Each column is read by name and passed through a Utility helper matched to its type:
        ' NullToZero for numeric columns, NullToString for text and NullToDate for the dates. A
        ' name that does not exist in the result makes the DataRow indexer throw.
        biz.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
        biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
        biz.Bui = Utility.NullToZero(dr("Bui"))
        biz.Hihu_shikkan = Utility.NullToString(dr("Hihu_shikkan"))
        biz.Hihu_shikkan_memo = Utility.NullToString(dr("Hihu_shikkan_memo"))
        biz.Hihu_ijo = Utility.NullToString(dr("Hihu_ijo"))
        biz.Hihu_ijo_memo = Utility.NullToString(dr("Hihu_ijo_memo"))
        biz.Ke_hutosa_5 = Utility.NullToString(dr("Ke_hutosa_5"))
        biz.Ke_hutosa_4 = Utility.NullToString(dr("Ke_hutosa_4"))
        biz.Ke_hutosa_3 = Utility.NullToString(dr("Ke_hutosa_3"))
        biz.Ke_hutosa_2 = Utility.NullToString(dr("Ke_hutosa_2"))
        biz.Ke_hutosa_1 = Utility.NullToString(dr("Ke_hutosa_1"))
        biz.Ke_mitsudo_5 = Utility.NullToString(dr("Ke_mitsudo_5"))
        biz.Ke_mitsudo_4 = Utility.NullToString(dr("Ke_mitsudo_4"))
        biz.Ke_mitsudo_3 = Utility.NullToString(dr("Ke_mitsudo_3"))
        biz.Ke_mitsudo_2 = Utility.NullToString(dr("Ke_mitsudo_2"))
        biz.Ke_mitsudo_1 = Utility.NullToString(dr("Ke_mitsudo_1"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' CType accepts any integer for an enum, so a stored value with no matching
        ' Enums.DataState member is kept as that raw number rather than rejected.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz

    End Function

    ''' <summary>
    ''' Select all records from datsumo_karte_sum as a List of Datsumo_karte_sum
    ''' </summary>
    ''' <returns>A List of Datsumo_karte_sum</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Shared Function GetAll() As List(Of Datsumo_karte_sum)
        ' Reuses GetByWhere with the same not-deleted filter as GetByPrimaryKey, so the two agree
        ' on which rows are visible.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Select records from datsumo_karte_sum as a List of Datsumo_karte_sum
    ''' filtered by the supplied WHERE statement
    ''' </summary>
    ''' <returns>A List of Datsumo_karte_sum</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Datsumo_karte_sum)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM datsumo_karte_sum")
        ' whereSQL is appended verbatim after WHERE. An empty string returns every row, Deleted
        ' ones included, and Nothing throws a NullReferenceException at the Length check.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' No ORDER BY is added, so rows come back in whatever order the database gives; an empty
        ' result yields an empty list, never Nothing.
        Dim list As New List(Of Datsumo_karte_sum)

        For Each dr As DataRow In dt.Rows

            Dim biz As New Datsumo_karte_sum

            ' Same column-to-property mapping as GetByPrimaryKey and GetTableByWhere; a new table
            ' column has to be added in all three readers and in Insert and Update.
            biz.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
            biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
            biz.Bui = Utility.NullToZero(dr("Bui"))
            biz.Hihu_shikkan = Utility.NullToString(dr("Hihu_shikkan"))
            biz.Hihu_shikkan_memo = Utility.NullToString(dr("Hihu_shikkan_memo"))
            biz.Hihu_ijo = Utility.NullToString(dr("Hihu_ijo"))
            biz.Hihu_ijo_memo = Utility.NullToString(dr("Hihu_ijo_memo"))
            biz.Ke_hutosa_5 = Utility.NullToString(dr("Ke_hutosa_5"))
            biz.Ke_hutosa_4 = Utility.NullToString(dr("Ke_hutosa_4"))
            biz.Ke_hutosa_3 = Utility.NullToString(dr("Ke_hutosa_3"))
            biz.Ke_hutosa_2 = Utility.NullToString(dr("Ke_hutosa_2"))
            biz.Ke_hutosa_1 = Utility.NullToString(dr("Ke_hutosa_1"))
            biz.Ke_mitsudo_5 = Utility.NullToString(dr("Ke_mitsudo_5"))
            biz.Ke_mitsudo_4 = Utility.NullToString(dr("Ke_mitsudo_4"))
            biz.Ke_mitsudo_3 = Utility.NullToString(dr("Ke_mitsudo_3"))
            biz.Ke_mitsudo_2 = Utility.NullToString(dr("Ke_mitsudo_2"))
            biz.Ke_mitsudo_1 = Utility.NullToString(dr("Ke_mitsudo_1"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            ' Add to list
            list.Add(biz)
        Next

        Return list

    End Function

    ''' <summary>
    ''' Select all records from datsumo_karte_sum as a Datsumo_karte_sumTable
    ''' </summary>
    ''' <returns>A Datsumo_karte_sumTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Shared Function GetTable() As Datsumo_karte_sumTable
        ' Same not-deleted filter as GetAll, but the rows are returned in a Datsumo_karte_sumTable
        ' instead of a List.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Select records from datsumo_karte_sum as a Datsumo_karte_sumTable
    ''' filtered by the supplied WHERE statement
    ''' </summary>
    ''' <returns>A Datsumo_karte_sumTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Datsumo_karte_sumTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM datsumo_karte_sum")
        ' Same WHERE handling as GetByWhere: empty means no filter at all, Deleted rows included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' Despite its name this is a Datsumo_karte_sumTable; each pass creates a row from it,
        ' fills it and then adds it back.
        Dim list As New Datsumo_karte_sumTable

        For Each dr As DataRow In dt.Rows

            Dim row As Datsumo_karte_sumRow = list.NewDatsumo_karte_sumRow

            ' Field order and Utility helpers match GetByWhere exactly, so both readers produce
            ' the same values for the same database row.
            row.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
            row.Patient_no = Utility.NullToZero(dr("Patient_no"))
            row.Bui = Utility.NullToZero(dr("Bui"))
            row.Hihu_shikkan = Utility.NullToString(dr("Hihu_shikkan"))
            row.Hihu_shikkan_memo = Utility.NullToString(dr("Hihu_shikkan_memo"))
            row.Hihu_ijo = Utility.NullToString(dr("Hihu_ijo"))
            row.Hihu_ijo_memo = Utility.NullToString(dr("Hihu_ijo_memo"))
            row.Ke_hutosa_5 = Utility.NullToString(dr("Ke_hutosa_5"))
            row.Ke_hutosa_4 = Utility.NullToString(dr("Ke_hutosa_4"))
            row.Ke_hutosa_3 = Utility.NullToString(dr("Ke_hutosa_3"))
            row.Ke_hutosa_2 = Utility.NullToString(dr("Ke_hutosa_2"))
            row.Ke_hutosa_1 = Utility.NullToString(dr("Ke_hutosa_1"))
            row.Ke_mitsudo_5 = Utility.NullToString(dr("Ke_mitsudo_5"))
            row.Ke_mitsudo_4 = Utility.NullToString(dr("Ke_mitsudo_4"))
            row.Ke_mitsudo_3 = Utility.NullToString(dr("Ke_mitsudo_3"))
            row.Ke_mitsudo_2 = Utility.NullToString(dr("Ke_mitsudo_2"))
            row.Ke_mitsudo_1 = Utility.NullToString(dr("Ke_mitsudo_1"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            ' Add to list
            list.AddDatsumo_karte_sumRow(row)
        Next

        ' Returned even when no rows matched, in which case the table is simply empty.
        Return list

    End Function

#End Region

#Region "INSERT Method"

    ''' <summary>
    ''' Insert a record into datsumo_karte_sum
    ''' </summary>
    ''' <param name="biz">Datsumo_karte_sum instance</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Overloads Shared Sub Insert(ByVal biz As FENDAZA.Models.Datsumo_karte_sum)
        ' Validation runs before any SQL is built, so an object that fails IsValid never reaches
        ' the database; the exception message is the BrokenRulesList text.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list below are positional. The nth name pairs with the
        ' nth value, so changing one list without the other puts data into the wrong columns or
        ' makes the statement fail.
        sql.Append("INSERT INTO datsumo_karte_sum (")
        sql.Append("datsumo_karte_sum_id")
        sql.Append(",patient_no")
        sql.Append(",bui")
        sql.Append(",hihu_shikkan")
        sql.Append(",hihu_shikkan_memo")
        sql.Append(",hihu_ijo")
        sql.Append(",hihu_ijo_memo")
        sql.Append(",ke_hutosa_5")
        sql.Append(",ke_hutosa_4")
        sql.Append(",ke_hutosa_3")
        sql.Append(",ke_hutosa_2")
        sql.Append(",ke_hutosa_1")
        sql.Append(",ke_mitsudo_5")
        sql.Append(",ke_mitsudo_4")
        sql.Append(",ke_mitsudo_3")
        sql.Append(",ke_mitsudo_2")
        sql.Append(",ke_mitsudo_1")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written exactly as set on the object; nothing here generates it, so the caller
        ' must set a value not already in the table, for example one from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Datsumo_karte_sum_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Patient_no))
        sql.Append(", " + Utility.ToSqlValue(biz.Bui))
        sql.Append(", " + Utility.ToSqlValue(biz.Hihu_shikkan))
        sql.Append(", " + Utility.ToSqlValue(biz.Hihu_shikkan_memo))
        sql.Append(", " + Utility.ToSqlValue(biz.Hihu_ijo))
        sql.Append(", " + Utility.ToSqlValue(biz.Hihu_ijo_memo))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_hutosa_5))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_hutosa_4))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_hutosa_3))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_hutosa_2))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_hutosa_1))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_mitsudo_5))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_mitsudo_4))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_mitsudo_3))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_mitsudo_2))
        sql.Append(", " + Utility.ToSqlValue(biz.Ke_mitsudo_1))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        ' Create and update dates and user ids are taken from the object unchanged; this method
        ' stamps none of them itself.
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The finished statement contains every value as text produced by Utility.ToSqlValue,
        ' concatenated in column order.
        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region "UPDATE Method"

    ''' <summary>
    ''' Update a record in the datsumo_karte_sum
    ''' </summary>
    ''' <param name="biz">Datsumo_karte_sum instance</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Overloads Shared Sub Update(ByVal biz As FENDAZA.Models.Datsumo_karte_sum)
        ' Same validation gate as Insert, applied before the statement is built.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE datsumo_karte_sum SET ")

        ' AppendLine ends each assignment with a line break. The leading comma on the next
        ' fragment keeps the SET list well formed, and the database treats the breaks as
        ' whitespace.
        sql.AppendLine(String.Format("patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))

        sql.AppendLine(String.Format(", bui = {0}", Utility.ToSqlValue(biz.Bui)))

        sql.AppendLine(String.Format(", hihu_shikkan = {0}", Utility.ToSqlValue(biz.Hihu_shikkan)))

        sql.AppendLine(String.Format(", hihu_shikkan_memo = {0}", Utility.ToSqlValue(biz.Hihu_shikkan_memo)))

        sql.AppendLine(String.Format(", hihu_ijo = {0}", Utility.ToSqlValue(biz.Hihu_ijo)))

        sql.AppendLine(String.Format(", hihu_ijo_memo = {0}", Utility.ToSqlValue(biz.Hihu_ijo_memo)))

        sql.AppendLine(String.Format(", ke_hutosa_5 = {0}", Utility.ToSqlValue(biz.Ke_hutosa_5)))

        sql.AppendLine(String.Format(", ke_hutosa_4 = {0}", Utility.ToSqlValue(biz.Ke_hutosa_4)))

        sql.AppendLine(String.Format(", ke_hutosa_3 = {0}", Utility.ToSqlValue(biz.Ke_hutosa_3)))

        sql.AppendLine(String.Format(", ke_hutosa_2 = {0}", Utility.ToSqlValue(biz.Ke_hutosa_2)))

        sql.AppendLine(String.Format(", ke_hutosa_1 = {0}", Utility.ToSqlValue(biz.Ke_hutosa_1)))

        sql.AppendLine(String.Format(", ke_mitsudo_5 = {0}", Utility.ToSqlValue(biz.Ke_mitsudo_5)))

        sql.AppendLine(String.Format(", ke_mitsudo_4 = {0}", Utility.ToSqlValue(biz.Ke_mitsudo_4)))

        sql.AppendLine(String.Format(", ke_mitsudo_3 = {0}", Utility.ToSqlValue(biz.Ke_mitsudo_3)))

        sql.AppendLine(String.Format(", ke_mitsudo_2 = {0}", Utility.ToSqlValue(biz.Ke_mitsudo_2)))

        sql.AppendLine(String.Format(", ke_mitsudo_1 = {0}", Utility.ToSqlValue(biz.Ke_mitsudo_1)))

        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))

        ' create_date and create_user_id are rewritten as well, so the object must still hold the
        ' values loaded from the row, or the stored creation data is replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))

        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))

        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))

        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))

        ' Setting Data_state to Enums.DataState.Deleted and calling Update hides the row from
        ' GetByPrimaryKey, GetAll, GetTable and CountAll while leaving it in the table.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' Only the id selects the target row. When no row has that id the statement changes
        ' nothing; this method does not check the affected count.
        sql.Append(String.Format(" WHERE datsumo_karte_sum_id = {0}", _
            Utility.ToSqlValue(biz.Datsumo_karte_sum_id)))

        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region "DELETE Methods"

    ''' <summary>
    ''' Delete a record from the datsumo_karte_sum by a composite primary key
    ''' </summary>
    ''' <param name="datsumo_karte_sum_id">datsumo_karte_sum_id key</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Overloads Shared Sub Delete(ByVal datsumo_karte_sum_id As Integer)
        Dim sql As New StringBuilder
        ' Removes the row itself, whatever its data_state, so afterwards it is gone even from
        ' GetByWhere and CountByWhere results.
        sql.Append("DELETE FROM datsumo_karte_sum WHERE ")
        sql.Append(String.Format("datsumo_karte_sum_id = {0}", _
            Utility.ToSqlValue(datsumo_karte_sum_id)))

        ' A key with no matching row simply deletes nothing here.
        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes records from datsumo_karte_sum
    ''' filtered by the supplied WHERE statement
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Overloads Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM datsumo_karte_sum")
        ' WHERE is always appended, unlike in GetByWhere. An empty whereSQL leaves a statement
        ' ending in WHERE with no condition, which the database rejects as a syntax error instead
        ' of deleting every row.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "COUNT Method"

    ''' <summary>
    ''' Counts all records in datsumo_karte_sum
    ''' </summary>
    ''' <returns>Integer</returns>
    Public Overloads Shared Function CountAll() As Integer
        ' Uses the same filter as GetAll, so CountAll equals GetAll().Count when no rows change
        ' between the two calls.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Counts the number of records in datsumo_karte_sum
    ''' filtered by the supplied WHERE statement
    ''' </summary>
    Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' Create the Sql statement
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM datsumo_karte_sum ")
        ' An empty whereSQL counts every row, Deleted ones included. The trailing space after the
        ' table name plus the one before WHERE only adds whitespace.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute the database call
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

#End Region

#Region "Helpers"

    ''' <summary>
    ''' Reads the next value of a PostgreSQL sequence with NEXTVAL. Each call advances the sequence
    ''' whether or not the id is later inserted, so ids can have gaps, but two calls never receive
    ''' the same value.
    ''' </summary>
    Public Overloads Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT NEXTVAL('datsumo_karte_sum_datsumo_karte_sum_id_seq')")

        ' CInt narrows the scalar to Integer; a sequence value beyond the Integer range makes it
        ' throw an OverflowException.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

#End Region

End Class

End Namespace
