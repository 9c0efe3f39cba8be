' Reads and writes rows of the reservation table by building SQL text and handing it to
' Common.DataHandler; every member is Shared and no state is kept between calls. Reads come in
' three shapes from one query pattern: a single Business.Reservation, a List of them, or a typed
' Schema.ReservationTable, each filled column by column through the Common.Utility NullTo*
' helpers. The named lookups add a condition excluding rows whose data_state equals
' DataState.Deleted, the ByWhere members add none, and Delete and DeleteByWhere remove rows
' outright. Insert and Update take a Models.Reservation and refuse it when IsValid is false;
' Insert writes all sixteen columns and Update rewrites the other fifteen, keyed by
' reservation_id, while GetNewID draws ids from a database sequence.
Namespace Managers
    Public NotInheritable Class ReservationManager
        ''' <summary>
        ''' Every member is Shared, so an instance holds nothing and callers use the class name
        ''' directly.
        ''' </summary>
        Public Sub New()
        End Sub

#Region " GetByPrimaryKey "

        ''' <summary>
        ''' The DataObjectMethod attribute exposes this to designer tools such as ObjectDataSource
        ''' as a Select method, and False means it is not the default one. Soft-deleted rows are
        ''' excluded, so an id whose data_state is Deleted yields Nothing exactly like an id that
        ''' does not exist.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal reservation_id As Integer) As Business.Reservation
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM reservation WHERE ")
            sql.Append(String.Format("reservation_id = {0}", Common.Utility.ToSqlValue(reservation_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

            ' Returns Nothing rather than throwing, so callers must check for it before use.
            If table.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read; if several rows matched, the rest would be ignored.
            Dim row As DataRow = table.Rows(0)
            Dim obj As New Business.Reservation

            ' Each column is read by name, so a column missing from the result set makes the
            ' DataRow indexer throw. The same sixteen-column mapping is repeated in GetByWhere and
            ' GetTableByWhere and must be kept in step with them.
            obj.Reservation_id = Common.Utility.NullToZero(row("Reservation_id"))
            obj.Patient_id = Common.Utility.NullToZero(row("Patient_id"))
            obj.Reservation_date = Common.Utility.NullToDate(row("Reservation_date"))
            obj.Advertise_id = Common.Utility.NullToZero(row("Advertise_id"))
            obj.Cancel_reason = Common.Utility.NullToString(row("Cancel_reason"))
            obj.Remarks = Common.Utility.NullToString(row("Remarks"))
            obj.Age = Common.Utility.NullToZero(row("Age"))
            obj.Online_reservation_memo = Common.Utility.NullToString(row("Online_reservation_memo"))
            obj.Send_mail_flag = Common.Utility.NullToZero(row("Send_mail_flag"))
            obj.Next_reserve_force_treatment_flag = Common.Utility.NullToZero(row("Next_reserve_force_treatment_flag"))
            obj.Base_id = Common.Utility.NullToZero(row("Base_id"))
            obj.Create_date = Common.Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Common.Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
            obj.Data_state = Common.Utility.NullToZero(row("Data_state"))

            Return obj
        End Function

#End Region

#Region " GetAll "

        ''' <summary>
        ''' Returns every reservation not marked Deleted, sorted by the seq column, which is used
        ''' for ordering but is not mapped onto the object.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Reservation)
            Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

#End Region

#Region " GetByWhere "

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, so it may also carry ORDER BY or other
        ''' trailing clauses. No data_state filter is added here; callers that want to hide deleted
        ''' rows must include that condition themselves.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Reservation)
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM reservation")
            ' An empty string returns the whole table, while Nothing would fail on .Length with a
            ' NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Business.Reservation)

            ' Rows keep the order the database returns them in, which is undefined when whereSQL
            ' has no ORDER BY. An empty result gives an empty list, never Nothing.
            For Each row As DataRow In table.Rows
                Dim obj As New Business.Reservation
                obj.Reservation_id = Common.Utility.NullToZero(row("Reservation_id"))
                obj.Patient_id = Common.Utility.NullToZero(row("Patient_id"))
                obj.Reservation_date = Common.Utility.NullToDate(row("Reservation_date"))
                obj.Advertise_id = Common.Utility.NullToZero(row("Advertise_id"))
                obj.Cancel_reason = Common.Utility.NullToString(row("Cancel_reason"))
                obj.Remarks = Common.Utility.NullToString(row("Remarks"))
                obj.Age = Common.Utility.NullToZero(row("Age"))
                obj.Online_reservation_memo = Common.Utility.NullToString(row("Online_reservation_memo"))
                obj.Send_mail_flag = Common.Utility.NullToZero(row("Send_mail_flag"))
                obj.Next_reserve_force_treatment_flag = Common.Utility.NullToZero(row("Next_reserve_force_treatment_flag"))
                obj.Base_id = Common.Utility.NullToZero(row("Base_id"))
                obj.Create_date = Common.Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Common.Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = Common.Utility.NullToZero(row("Data_state"))
                list.Add(obj)
            Next

            Return list
        End Function

#End Region

#Region " GetTable "

        ''' <summary>
        ''' Same filter and ordering as GetAll, but the result is the typed Schema.ReservationTable,
        ''' which can be bound directly.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.ReservationTable
            Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

#End Region

#Region " GetTableByWhere "

        ''' <summary>
        ''' Mirrors GetByWhere step for step, including the empty-string case, but fills rows
        ''' created by the typed table's NewReservationRow. Each row becomes part of the table only
        ''' once AddReservationRow runs.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.ReservationTable
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM reservation")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim typedTable As New Schema.ReservationTable

            For Each row As DataRow In table.Rows
                Dim obj As Schema.ReservationRow = typedTable.NewReservationRow
                obj.Reservation_id = Common.Utility.NullToZero(row("Reservation_id"))
                obj.Patient_id = Common.Utility.NullToZero(row("Patient_id"))
                obj.Reservation_date = Common.Utility.NullToDate(row("Reservation_date"))
                obj.Advertise_id = Common.Utility.NullToZero(row("Advertise_id"))
                obj.Cancel_reason = Common.Utility.NullToString(row("Cancel_reason"))
                obj.Remarks = Common.Utility.NullToString(row("Remarks"))
                obj.Age = Common.Utility.NullToZero(row("Age"))
                obj.Online_reservation_memo = Common.Utility.NullToString(row("Online_reservation_memo"))
                obj.Send_mail_flag = Common.Utility.NullToZero(row("Send_mail_flag"))
                obj.Next_reserve_force_treatment_flag = Common.Utility.NullToZero(row("Next_reserve_force_treatment_flag"))
                obj.Base_id = Common.Utility.NullToZero(row("Base_id"))
                obj.Create_date = Common.Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Common.Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = Common.Utility.NullToZero(row("Data_state"))
                typedTable.AddReservationRow(obj)
            Next

            Return typedTable
        End Function

#End Region

#Region " Insert "

        ''' <summary>
        ''' Marked as the default Insert method for designer tools. Validation runs before any SQL
        ''' is built, so an invalid object throws InvalidBusinessObjectException carrying the
        ''' BrokenRulesList text and the database is not touched.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Reservation)
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New System.Text.StringBuilder

            ' The column list and the VALUES list are positional, so a column added to one must be
            ' added at the same place in the other.
            sql.Append("INSERT INTO reservation (")
            sql.Append("reservation_id")
            sql.Append(",patient_id")
            sql.Append(",reservation_date")
            sql.Append(",advertise_id")
            sql.Append(",cancel_reason")
            sql.Append(",remarks")
            sql.Append(",age")
            sql.Append(",online_reservation_memo")
            sql.Append(",send_mail_flag")
            sql.Append(",next_reserve_force_treatment_flag")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The id is written as the object carries it. Nothing here generates one; GetNewID is
            ' the member that draws a fresh value from the sequence.
            sql.Append(Common.Utility.ToSqlValue(biz.Reservation_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Advertise_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Cancel_reason))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Remarks))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Age))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Online_reservation_memo))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Send_mail_flag))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Next_reserve_force_treatment_flag))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            Common.DataHandler.Insert(sql.ToString)
        End Sub

#End Region

#Region " Update "

        ''' <summary>
        ''' Every column except the key is overwritten, including create_date and create_user_id, so
        ''' the object must carry the stored creation values or they are replaced. The same IsValid
        ''' check as Insert runs first.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Reservation)
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New System.Text.StringBuilder

            sql.Append("UPDATE reservation SET ")
            ' AppendLine only puts line breaks between the SET items; the leading commas are what
            ' separate them.
            sql.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", reservation_date = {0}", Common.Utility.ToSqlValue(biz.Reservation_date)))
            sql.AppendLine(String.Format(", advertise_id = {0}", Common.Utility.ToSqlValue(biz.Advertise_id)))
            sql.AppendLine(String.Format(", cancel_reason = {0}", Common.Utility.ToSqlValue(biz.Cancel_reason)))
            sql.AppendLine(String.Format(", remarks = {0}", Common.Utility.ToSqlValue(biz.Remarks)))
            sql.AppendLine(String.Format(", age = {0}", Common.Utility.ToSqlValue(biz.Age)))
            sql.AppendLine(String.Format(", online_reservation_memo = {0}", Common.Utility.ToSqlValue(biz.Online_reservation_memo)))
            sql.AppendLine(String.Format(", send_mail_flag = {0}", Common.Utility.ToSqlValue(biz.Send_mail_flag)))
            sql.AppendLine(String.Format(", next_reserve_force_treatment_flag = {0}", Common.Utility.ToSqlValue(biz.Next_reserve_force_treatment_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched on reservation_id alone, with no data_state condition, so a
            ' soft-deleted row is updated as well. In SQL, an id that matches no row leaves the
            ' table unchanged.
            sql.Append(String.Format(" WHERE reservation_id = {0}", Common.Utility.ToSqlValue(biz.Reservation_id)))

            Common.DataHandler.Update(sql.ToString)
        End Sub

#End Region

#Region " Delete "

        ''' <summary>
        ''' Removes the row physically, unlike the reads, which only hide rows whose data_state is
        ''' Deleted.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal reservation_id As Integer)
            Dim sql As New System.Text.StringBuilder

            sql.Append("DELETE FROM reservation WHERE ")
            sql.Append(String.Format("reservation_id = {0}", Common.Utility.ToSqlValue(reservation_id)))

            Common.DataHandler.Delete(sql.ToString)
        End Sub

#End Region

#Region " DeleteByWhere "

        ''' <summary>
        ''' Unlike GetByWhere, WHERE is always added, so whereSQL must be a complete, non-empty
        ''' condition.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New System.Text.StringBuilder

            sql.Append("DELETE FROM reservation")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            Common.DataHandler.Delete(sql.ToString)
        End Sub

#End Region

#Region " CountAll "

        ''' <summary>
        ''' Counts the same set of rows that GetAll returns; the ORDER BY carried in the filter does
        ''' not change the count.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
            Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

#End Region

#Region " CountByWhere "

        ''' <summary>
        ''' The count is taken by loading every matching row and returning Rows.Count rather than by
        ''' a COUNT query, so the cost grows with the number of matches. As in GetByWhere, an empty
        ''' whereSQL counts the whole table.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM reservation ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Return table.Rows.Count
        End Function

#End Region

#Region " GetNewID "

        ''' <summary>
        ''' NEXTVAL is the PostgreSQL sequence function. Each call advances
        ''' reservation_reservation_id_seq, so a value that is drawn but never inserted is skipped,
        ''' and two callers never receive the same value.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New System.Text.StringBuilder

            sql.Append("SELECT NEXTVAL('reservation_reservation_id_seq')")

            ' CInt converts the scalar result; a sequence value beyond Integer range would raise
            ' an OverflowException here.
            Return CInt(Common.DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

#Region " GetByPreviousData "
        ''' <summary>
        ''' Finds the patient's most recent live reservation strictly before date. Example: live
        ''' reservations on days 3, 10 and 17 with date on day 17 give MAX = day 10, so the day-10
        ''' reservation is returned. When none exists, the result is an empty New
        ''' Business.Reservation rather than Nothing, unlike GetByPrimaryKey and
        ''' GetByReservationData.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
          System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPreviousData(ByVal patient_id As Integer, _
                                       ByVal [date] As Date) As Business.Reservation
            Dim sql = New System.Text.StringBuilder()

            sql.Append(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
            ' The subquery picks the latest earlier date, and the outer condition then selects the
            ' patient's rows on exactly that date.
            sql.Append(" AND reservation_date = (SELECT MAX(reservation_date)")
            sql.Append(" FROM reservation")
            sql.Append(String.Format(" WHERE patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND reservation_date < {0}", Common.Utility.ToSqlValue([date])))
            ' The closing parenthesis ends the subquery here, so this data_state test applies
            ' inside it and the next line repeats the test for the outer rows. Both are needed so
            ' that a deleted row neither sets the date nor is returned.
            sql.Append(String.Format(" AND data_state <> {0})", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            Dim objectData As List(Of Business.Reservation) = GetByWhere(sql.ToString())

            If (objectData.Count = 0) Then
                Return New Business.Reservation()
            End If

            ' If several live reservations share that date, whichever the database returned first
            ' is used.
            Return objectData.Item(0)
        End Function
#End Region

#Region " CountByReservationDate "
        ''' <summary>
        ''' Counts the patient's live reservations on exactly date, leaving out the one whose id is
        ''' reservation_id. Example: patient 5 has live reservations 11 and 12 on the same date;
        ''' passing 11 counts only 12 and returns 1, while passing an id not in the table counts
        ''' both and returns 2. Zero means no other live reservation shares that date.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function CountByReservationDate(ByVal reservation_id As Integer, _
                                            ByVal patient_id As Integer, _
                                            ByVal [date] As Date) As Integer
            Dim sql As New Text.StringBuilder
            sql.Append(String.Format("reservation_id <> {0}", Common.Utility.ToSqlValue(reservation_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND reservation_date = {0}", Common.Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Return CountByWhere(sql.ToString)
        End Function
#End Region

#Region " GetByReservationDate "
        ''' <summary>
        ''' Returns the patient's live reservation on exactly date, or Nothing when there is none.
        ''' If more than one matches, the first row returned is used.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByReservationData(ByVal patient_id As Integer, _
                                           ByVal [date] As Date) As Business.Reservation
            Dim sql As New System.Text.StringBuilder
            sql.Append(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND reservation_date = {0}", Common.Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            Dim data As List(Of Business.Reservation) = GetByWhere(sql.ToString)
            If data.Count = 0 Then Return Nothing
            Return data(0)
        End Function
#End Region

#Region " GetByPatient "
        ''' <summary>
        ''' Returns all of the patient's live reservations in ascending reservation_date order, or
        ''' an empty list when there are none.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
        System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Business.Reservation)
            Dim sql As New Text.StringBuilder
            sql.Append(String.Format("patient_id = {0}", patient_id))
            sql.Append(String.Format(" AND data_state <> {0} ORDER BY reservation_date", _
                     Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            Dim data As List(Of Business.Reservation) = GetByWhere(sql.ToString)

            Return data
        End Function
#End Region

    End Class
End Namespace
