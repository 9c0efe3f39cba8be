Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Reads and writes rows of the reservation_layout table by building SQL text and handing it to
    ''' DataHandler, then copying each returned row's columns onto either Reservation_layout objects
    ''' or rows of a Reservation_layoutTable. GetAll, GetValidAll, GetTable and CountAll only
    ''' assemble a where fragment that filters out rows whose data_state is Deleted. They then
    ''' delegate to GetByWhere, GetTableByWhere or CountByWhere, which append that fragment after
    ''' WHERE without changes. Each write method finishes by invalidating the Reservation_layout
    ''' cache domain. Insert writes the id and seq it is given, so a caller can obtain them from
    ''' GetNewID and GetNewSEQ before inserting.
    ''' </summary>
    Public NotInheritable Class Reservation_layoutManager

#Region "   GetByPrimaryKey method"
        '''<summary>
        ''' Returns a Reservation_layout object filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey _
            (ByVal reservation_layout_id As Integer) As Reservation_layout

            Dim sql As New StringBuilder

            ' The lookup also excludes rows whose data_state is Deleted, so a deleted layout looks
            ' the same to the caller as an id that does not exist.
            sql.Append("SELECT * FROM reservation_layout WHERE ")

            sql.Append(String.Format("reservation_layout_id = {0}", _
                Utility.ToSqlValue(reservation_layout_id)))

            ' The Deleted value is converted by ToSqlValue and then wrapped in single quotes here;
            ' some other methods in this class insert the same value without the quotes.
            sql.Append(String.Format(" AND data_state <> '{0}'", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' When nothing matches, the result is Nothing rather than an exception, so callers
            ' must check for it before using the object.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first returned row is read; any further rows would be ignored.
            Dim dr As DataRow = dt.Rows(0)

            Dim x As New Reservation_layout

            ' Columns are read by name and each value goes through a Utility conversion before
            ' assignment. The same eleven mappings are repeated in GetByWhere and GetTableByWhere,
            ' so a column change has to be made in all three places.
            x.Reservation_layout_id = Utility.NullToZero(dr("Reservation_layout_id"))
            x.Reservation_layout_name = Utility.NullToString(dr("Reservation_layout_name"))
            x.Seq = Utility.NullToZero(dr("Seq"))
            x.Expire_date = Utility.NullToDate(dr("Expire_date"))
            x.Fixed_layout = Utility.NullToBool(dr("Fixed_layout"))
            x.Base_id = Utility.NullToZero(dr("Base_id"))
            x.Create_date = Utility.NullToDate(dr("Create_date"))
            x.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            x.Update_date = Utility.NullToDate(dr("Update_date"))
            x.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The stored state is converted to an integer and cast to the enum, so the column must
            ' hold the enum's numeric value.
            x.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            Return x

        End Function
#End Region

#Region " GetByWhere method "
        '''<summary>
        ''' Returns a list of Reservation_layout objects filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere _
            (ByVal whereSQL As String) As List(Of Reservation_layout)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM reservation_layout")

            ' The fragment is appended exactly as given and may carry its own ORDER BY, as
            ' GetAll's does. An empty string returns every row, including deleted ones, because
            ' this method adds no data_state filter. Passing Nothing throws when .Length is read.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString)

            ' If no rows match, the result is an empty list, never Nothing.
            Dim list As New List(Of Reservation_layout)
            For Each dr As DataRow In dt.Rows

                Dim x As New Reservation_layout
                x.Reservation_layout_id = Utility.NullToZero(dr("Reservation_layout_id"))
                x.Reservation_layout_name = Utility.NullToString(dr("Reservation_layout_name"))
                x.Seq = Utility.NullToZero(dr("Seq"))
                x.Expire_date = Utility.NullToDate(dr("Expire_date"))
                x.Fixed_layout = Utility.NullToBool(dr("Fixed_layout"))
                x.Base_id = Utility.NullToZero(dr("Base_id"))
                x.Create_date = Utility.NullToDate(dr("Create_date"))
                x.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                x.Update_date = Utility.NullToDate(dr("Update_date"))
                x.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                x.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                list.Add(x)

            Next
            Return list

        End Function
#End Region

#Region "   GetTable method"
        '''<summary>
        ''' Returns a Reservation_layoutTable filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Reservation_layoutTable

            ' This gives the same filter and ordering as GetAll, but the result is a typed table
            ' instead of a list, for callers that bind to a DataTable.
            Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function
#End Region

#Region "   GetTableByWhere method"
        '''<summary>
        ''' Returns a Reservation_layoutTable filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere _
            (ByVal whereSQL As String) As Reservation_layoutTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM reservation_layout")

            ' The empty and Nothing cases behave as in GetByWhere: an empty fragment returns all
            ' rows, including deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString)

            Dim table As New Reservation_layoutTable
            For Each dr As DataRow In dt.Rows

                ' NewReservation_layoutRow creates a row with the table's schema, but the row only
                ' becomes part of the table when AddReservation_layoutRow is called below.
                Dim row As Reservation_layoutRow = table.NewReservation_layoutRow()

                row.Reservation_layout_id = Utility.NullToZero(dr("Reservation_layout_id"))
                row.Reservation_layout_name = Utility.NullToString(dr("Reservation_layout_name"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Fixed_layout = Utility.NullToBool(dr("Fixed_layout"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                table.AddReservation_layoutRow(row)

            Next
            Return table

        End Function
#End Region

#Region " Insert method "
        '''<summary>
        ''' Inserts a Reservation_layout object into the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Reservation_layout)

            ' Validation runs before any SQL is built, so an invalid object writes nothing and the
            ' exception message carries the broken rules text.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO reservation_layout (")

            ' The column list and the VALUES list are positional, so a column added here needs its
            ' value appended in the same position below.
            sql.Append("reservation_layout_id")
            sql.Append(",reservation_layout_name")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",fixed_layout")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")

            ' The id is written explicitly instead of being left to the database, so it must
            ' already be set, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Reservation_layout_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Reservation_layout_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Fixed_layout))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")

            DataHandler.Insert(sql.ToString)

            ' The cache is invalidated only after the DataHandler call returns; if the write
            ' throws, this line is never reached.
            Cache.Invalidate(Domains.Reservation_layout)

        End Sub
#End Region

#Region " Update method "
        '''<summary>
        ''' Updates a Reservation_layout object into the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Reservation_layout)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE reservation_layout SET ")

            ' Each assignment ends with a line break from AppendLine, and the following ones start
            ' with a comma, so the generated statement stays valid when a column line is removed
            ' from the middle.
            sql.AppendLine(String.Format("reservation_layout_name = {0}", Utility.ToSqlValue(biz.Reservation_layout_name)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", fixed_layout = {0}", Utility.ToSqlValue(biz.Fixed_layout)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation columns are also overwritten from the object, so the object must still
            ' hold the original creation values, as one loaded through GetByPrimaryKey does.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' The row is matched on id alone; if no row has that id, this method does nothing to
            ' report it.
            sql.Append(String.Format("" & _
                " WHERE reservation_layout_id = {0}", _
                Utility.ToSqlValue(biz.Reservation_layout_id)))

            DataHandler.Update(sql.ToString)

            Cache.Invalidate(Domains.Reservation_layout)

        End Sub
#End Region

#Region " Delete method "
        '''<summary>
        ''' Deletes a Reservation_layout object from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete _
            (ByVal reservation_layout_id As Integer)

            Dim sql As New StringBuilder
            ' The row is physically removed rather than having its data_state set to Deleted, so
            ' it disappears even from the unfiltered where methods.
            sql.Append("DELETE FROM reservation_layout WHERE ")

            sql.Append(String.Format("reservation_layout_id = {0}", _
                Utility.ToSqlValue(reservation_layout_id)))

            DataHandler.Delete(sql.ToString)

            Cache.Invalidate(Domains.Reservation_layout)

        End Sub
#End Region

#Region " DeleteByWhere method "
        '''<summary>
        ''' Deletes Reservation_layout records from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM reservation_layout")
            ' The WHERE keyword is added whether or not the fragment is empty, unlike the read
            ' methods, which leave it out for an empty fragment.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString)

            Cache.Invalidate(Domains.Reservation_layout)

        End Sub
#End Region

#Region "   CountAll method"
        '''<summary>
        ''' Returns the total number of Reservation_layout from database.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' This uses the same filter text as GetTable, so the count matches the number of rows
            ' GetTable would return.
            Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function
#End Region

#Region " CountByWhere method "
        '''<summary>
        ''' Returns the total number of Reservation_layout from database.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' The count is found by fetching every matching row and counting them in memory, not
            ' with a SQL COUNT.
            sql.Append("SELECT * FROM reservation_layout ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString)

            ' An empty result gives 0.
            Return dt.Rows.Count

        End Function
#End Region

#Region " GetNewID method "
        '''<summary>
        ''' Returns new ID for Reservation_layout record
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' NEXTVAL advances a PostgreSQL sequence, so each call uses up a value even if no
            ' insert follows, and ids can have gaps.
            sql.Append("SELECT NEXTVAL('reservation_layout_reservation_layout_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

        '''<summary>
        ''' Returns new SEQ for Reservation_layout record
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder
            ' Example: if non-deleted rows have seq values 1, 2 and 5, MAX is 5 and the result is
            ' 6. With no non-deleted rows, COALESCE turns the NULL maximum into 0, giving 1.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM reservation_layout")
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
#End Region

#Region " GetAll method "
        '''<summary>
        ''' Returns a list of Reservation_layout objects filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Reservation_layout)
            ' Deleted rows are excluded and the list is ordered by seq, because the ORDER BY
            ' travels inside the where fragment passed to GetByWhere.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region " GetValidAll method "
        '''<summary>
        ''' Returns a list of Reservation_layout objects filled with the data taken from the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Reservation_layout)
            Dim sql As New StringBuilder
            ' A NULL expire_date counts as never expiring. Because the comparison is >=, a layout
            ' whose expire_date equals reference_date is still returned.
            sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The ORDER BY is part of the fragment, so it must stay last, after all filter
            ' conditions.
            sql.Append(String.Format(" ORDER BY seq"))

            Return GetByWhere(sql.ToString)
        End Function
#End Region

    End Class
End Namespace
