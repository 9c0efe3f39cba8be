' Reads and writes rows of the point_history table by building SQL text and passing it to
' DataHandler, then copying each result row column by column into a Point_history object or into a
' Point_historyRow of a Point_historyTable. Rows are soft-deleted through data_state.
' GetByPrimaryKey, GetAll, GetTable and CountAll exclude DataState.Deleted, while the ByWhere
' methods apply only the condition the caller passes. Insert and Update check IsValid on the
' object and throw before any SQL runs. Insert writes point_history_id exactly as given, so the
' caller supplies the key, for example from GetNewID.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    Partial Public NotInheritable Class Point_historyManager

#Region " Select Single "

        ''' <summary>
        ''' Returns the single row with this key, or Nothing when no row matches or the only match
        ''' is soft-deleted. Each value goes through Utility.ToSqlValue before it is spliced into
        ''' the SQL text.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey( _
            ByVal point_history_id As Integer _
            ) As Point_history

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM point_history WHERE ")
            sql.Append(String.Format("point_history_id = {0}", Utility.ToSqlValue(point_history_id)))
            ' Because of this soft-delete filter, a deleted row is reported as not found even
            ' though it still exists in the table.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' An empty result is the not-found case, so callers must test for Nothing rather than
            ' expect an exception.
            If dt.Rows.Count = 0 Then Return Nothing

            ' point_history_id is the key, so only the first row is read.
            Dim dr As DataRow = dt.Rows(0)

            ' The same column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A
            ' new or renamed column must be changed in all three places, and in Insert and Update
            ' too.
            Dim biz As New Point_history
            With biz
                .Point_history_id = Utility.NullToZero(dr("Point_history_id"))
                .Patient_id = Utility.NullToZero(dr("Patient_id"))
                ' The integer columns are cast to the PointKbn and DataState enums. CType to an
                ' enum does not check membership, so a stored number with no matching member is
                ' kept as that raw number.
                .Point_kbn = CType(Utility.NullToZero(dr("Point_kbn")), PointKbn)
                .Introduce_id = Utility.NullToZero(dr("Introduce_id"))
                .Point_date = Utility.NullToDate(dr("Point_date"))
                .Point_time = Utility.NullToString(dr("Point_time"))
                .Account_id = Utility.NullToZero(dr("Account_id"))
                ' The point columns are read with NullToZero and then passed through CDec, so the
                ' properties always receive Decimal values whatever the helper returns.
                .Point_cash = CDec(Utility.NullToZero(dr("Point_cash")))
                .Point_bank = CDec(Utility.NullToZero(dr("Point_bank")))
                .Point_card = CDec(Utility.NullToZero(dr("Point_card")))
                .Point_introduce = CDec(Utility.NullToZero(dr("Point_introduce")))
                .Point_appropriation = CDec(Utility.NullToZero(dr("Point_appropriation")))
                .Point_regulation = CDec(Utility.NullToZero(dr("Point_regulation")))
                .Point_birthmonth = CDec(Utility.NullToZero(dr("Point_birthmonth")))
                .Point_all = CDec(Utility.NullToZero(dr("Point_all")))
                .Remarks = Utility.NullToString(dr("Remarks"))
                .Base_id = Utility.NullToZero(dr("Base_id"))
                .Create_date = Utility.NullToDate(dr("Create_date"))
                .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                .Update_date = Utility.NullToDate(dr("Update_date"))
                .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                .Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            End With

            Return biz

        End Function

#End Region

#Region " Select Multiple "

        ''' <summary>
        ''' Returns every row that is not soft-deleted, in whatever order the database produces,
        ''' since no ORDER BY is added.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
         Public Shared Function GetAll() As List(Of Point_history)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, so it may also end with an ORDER BY, as
        ''' GetByPatientId does. An empty string selects every row, soft-deleted ones included.
        ''' Passing Nothing raises a NullReferenceException at the Length check.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Point_history)

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM point_history")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' The list is always created, so callers get an empty list, never Nothing, when no row
            ' matches.
            Dim lst As List(Of Point_history) = New List(Of Point_history)

            ' Each DataRow becomes one new object in result order, so the list keeps whatever
            ' ordering the SQL produced, including any ORDER BY carried in whereSQL.
            For Each dr As DataRow In dt.Rows

                Dim biz As New Point_history
                With biz
                    .Point_history_id = Utility.NullToZero(dr("Point_history_id"))
                    .Patient_id = Utility.NullToZero(dr("Patient_id"))
                    .Point_kbn = CType(Utility.NullToZero(dr("Point_kbn")), PointKbn)
                    .Introduce_id = Utility.NullToZero(dr("Introduce_id"))
                    .Point_date = Utility.NullToDate(dr("Point_date"))
                    .Point_time = Utility.NullToString(dr("Point_time"))
                    .Account_id = Utility.NullToZero(dr("Account_id"))
                    .Point_cash = CDec(Utility.NullToZero(dr("Point_cash")))
                    .Point_bank = CDec(Utility.NullToZero(dr("Point_bank")))
                    .Point_card = CDec(Utility.NullToZero(dr("Point_card")))
                    .Point_introduce = CDec(Utility.NullToZero(dr("Point_introduce")))
                    .Point_appropriation = CDec(Utility.NullToZero(dr("Point_appropriation")))
                    .Point_regulation = CDec(Utility.NullToZero(dr("Point_regulation")))
                    .Point_birthmonth = CDec(Utility.NullToZero(dr("Point_birthmonth")))
                    .Point_all = CDec(Utility.NullToZero(dr("Point_all")))
                    .Remarks = Utility.NullToString(dr("Remarks"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                End With

                lst.Add(biz)

            Next

            Return lst

        End Function

        ''' <summary>
        ''' Uses the same filter as GetAll, but returns a typed Point_historyTable instead of a
        ''' list.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Point_historyTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Point_historyTable

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM point_history")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim tbl As New Point_historyTable

            For Each dr As DataRow In dt.Rows

                ' NewPoint_historyRow only creates a row that follows the table's schema. The row
                ' joins tbl when AddPoint_historyRow is called below.
                Dim row As Point_historyRow = tbl.NewPoint_historyRow

                With row
                    .Point_history_id = Utility.NullToZero(dr("Point_history_id"))
                    .Patient_id = Utility.NullToZero(dr("Patient_id"))
                    .Point_kbn = CType(Utility.NullToZero(dr("Point_kbn")), PointKbn)
                    .Introduce_id = Utility.NullToZero(dr("Introduce_id"))
                    .Point_date = Utility.NullToDate(dr("Point_date"))
                    .Point_time = Utility.NullToString(dr("Point_time"))
                    .Account_id = Utility.NullToZero(dr("Account_id"))
                    .Point_cash = CDec(Utility.NullToZero(dr("Point_cash")))
                    .Point_bank = CDec(Utility.NullToZero(dr("Point_bank")))
                    .Point_card = CDec(Utility.NullToZero(dr("Point_card")))
                    .Point_introduce = CDec(Utility.NullToZero(dr("Point_introduce")))
                    .Point_appropriation = CDec(Utility.NullToZero(dr("Point_appropriation")))
                    .Point_regulation = CDec(Utility.NullToZero(dr("Point_regulation")))
                    .Point_birthmonth = CDec(Utility.NullToZero(dr("Point_birthmonth")))
                    .Point_all = CDec(Utility.NullToZero(dr("Point_all")))
                    .Remarks = Utility.NullToString(dr("Remarks"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                End With

                tbl.AddPoint_historyRow(row)

            Next

            Return tbl

        End Function

#End Region

#Region " Insert "

        ''' <summary>
        ''' Validation comes first. An invalid object throws InvalidBusinessObjectException carrying
        ''' the BrokenRulesList text, and no SQL is sent.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Point_history)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' The column names and the VALUES are built as two parallel lists. Each value must
            ' stay in the same position as its column, so add or remove entries in both lists
            ' together.
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO point_history (")
            sql.Append("point_history_id")
            sql.Append(",patient_id")
            sql.Append(",point_kbn")
            sql.Append(",introduce_id")
            sql.Append(",point_date")
            sql.Append(",point_time")
            sql.Append(",account_id")
            sql.Append(",point_cash")
            sql.Append(",point_bank")
            sql.Append(",point_card")
            sql.Append(",point_introduce")
            sql.Append(",point_appropriation")
            sql.Append(",point_regulation")
            sql.Append(",point_birthmonth")
            sql.Append(",point_all")
            sql.Append(",remarks")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' The key is inserted as the caller supplied it; the statement does not generate it.
            ' GetNewID reads the next value of the table's sequence for this purpose.
            sql.Append(Utility.ToSqlValue(biz.Point_history_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Introduce_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_time))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_cash))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_bank))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_card))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_introduce))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_appropriation))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_regulation))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_birthmonth))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_all))
            sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            ' The create and update stamps and data_state also come from the object; nothing here
            ' fills them in.
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

#End Region

#Region " Update "

        ''' <summary>
        ''' After the same IsValid check as Insert, overwrites every column except point_history_id
        ''' with the object's values, matching the row by key.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Point_history)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE point_history SET ")

            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", point_kbn = {0}", Utility.ToSqlValue(biz.Point_kbn)))
            sql.AppendLine(String.Format(", introduce_id = {0}", Utility.ToSqlValue(biz.Introduce_id)))
            sql.AppendLine(String.Format(", point_date = {0}", Utility.ToSqlValue(biz.Point_date)))
            sql.AppendLine(String.Format(", point_time = {0}", Utility.ToSqlValue(biz.Point_time)))
            sql.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
            sql.AppendLine(String.Format(", point_cash = {0}", Utility.ToSqlValue(biz.Point_cash)))
            sql.AppendLine(String.Format(", point_bank = {0}", Utility.ToSqlValue(biz.Point_bank)))
            sql.AppendLine(String.Format(", point_card = {0}", Utility.ToSqlValue(biz.Point_card)))
            sql.AppendLine(String.Format(", point_introduce = {0}", Utility.ToSqlValue(biz.Point_introduce)))
            sql.AppendLine(String.Format(", point_appropriation = {0}", Utility.ToSqlValue(biz.Point_appropriation)))
            sql.AppendLine(String.Format(", point_regulation = {0}", Utility.ToSqlValue(biz.Point_regulation)))
            sql.AppendLine(String.Format(", point_birthmonth = {0}", Utility.ToSqlValue(biz.Point_birthmonth)))
            sql.AppendLine(String.Format(", point_all = {0}", Utility.ToSqlValue(biz.Point_all)))
            sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are rewritten as well. The object must still carry
            ' the values originally read, or the creation stamp changes.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' If no row has this key, the statement changes nothing, and nothing here reports
            ' that.
            sql.Append(String.Format(" WHERE point_history_id = {0}", Utility.ToSqlValue(biz.Point_history_id)))

            DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region " Delete "

        ''' <summary>
        ''' Removes the row physically, unlike the data_state soft delete that the select methods
        ''' filter on.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete( _
            ByVal point_history_id As Integer _
            )

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM point_history WHERE ")
            sql.Append(String.Format("point_history_id = {0}", Utility.ToSqlValue(point_history_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Unlike the select helpers, this always appends WHERE. whereSQL must therefore hold a
        ''' condition; an empty string leaves a bare WHERE in the statement.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM point_history")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region " Utility "

        ''' <summary>
        ''' Counts rows that are not soft-deleted. Calling CountByWhere with an empty string would
        ''' count every row instead.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM point_history ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) always yields exactly one row, so the scalar converted here is never NULL.
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)

        End Function

        ''' <summary>
        ''' Reads the next value of point_history_point_history_id_seq through the PostgreSQL
        ''' NEXTVAL function. Each call advances the sequence, so a value that is taken but never
        ''' inserted is simply skipped.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('point_history_point_history_id_seq')")

            Return CType(DataHandler.GetScalar(sql.ToString), Integer)

        End Function

#End Region

    End Class

End Namespace
