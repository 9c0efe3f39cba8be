Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema


Namespace Managers
    
    ''' <summary>
    ''' Reads, writes and counts calendar_memo rows by building SQL text in shared methods and
    ''' running it through DataHandler, with every value formatted by Utility.ToSqlValue. The read
    ''' methods map each result row column by column, either into Calendar_memo objects or into rows
    ''' of a Calendar_memoTable, and turn nulls into zero, empty or default values. GetAll,
    ''' GetTable, CountAll, GetNewSEQ, GetByPrimaryKey and GetByDateRange skip rows whose data_state
    ''' is Deleted. The ByWhere methods use the caller's condition as given. Insert does not
    ''' generate keys, so callers take memo_id from GetNewID and seq from GetNewSEQ first.
    ''' </summary>
    Public NotInheritable Class Calendar_memoManager
        Public Sub New()
        End Sub
        
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey( _
            ByVal memo_id As Integer _
        ) As Calendar_memo
        
            ' Rows flagged Deleted are excluded, so a key that exists only as a soft-deleted row
            ' also yields Nothing.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM calendar_memo WHERE ")
            sql.Append(String.Format("memo_id = {0}", Utility.ToSqlValue(memo_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Callers must check for Nothing, because a missing or deleted id is not reported as
            ' an error.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
                        
            ' Only the first row is read; memo_id is the sole filter, so at most one match is
            ' expected.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Calendar_memo()
            
            ' The Null helpers turn database nulls into 0, a default date or a string, so a null
            ' column cannot be told apart from a stored zero.
            biz.Memo_id = Utility.NullToZero(dr("Memo_id"))
            biz.Memo_date = Utility.NullToDate(dr("Memo_date"))
            biz.Memo_text = Utility.NullToString(dr("Memo_text"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Back_color = Utility.NullToZero(dr("Back_color"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' data_state is held as an integer and cast back to the enum; a null becomes the
            ' DataState member whose value is 0.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState) 

            Return biz
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Calendar_memo)
            ' This produces the same result as GetByWhere with the non-deleted filter, so both
            ' paths share one mapping loop.
            Return GetByWhere(String.Format( _
                "data_state <> {0}", _
                Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Calendar_memo)
        
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM calendar_memo")
            ' An empty string reads the whole table, including deleted rows; Nothing fails at
            ' .Length.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The text is appended after WHERE as written, so it may carry trailing clauses
                ' such as the ORDER BY that GetByDateRange adds.
                sql.Append(whereSQL)
            End If
        
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizList As New List(Of Calendar_memo)()
        
            Dim dr As DataRow
            For Each dr In  dt.Rows
                Dim biz As New Calendar_memo()
            
                biz.Memo_id = Utility.NullToZero(dr("Memo_id"))
                biz.Memo_date = Utility.NullToDate(dr("Memo_date"))
                biz.Memo_text = Utility.NullToString(dr("Memo_text"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Back_color = Utility.NullToZero(dr("Back_color"))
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

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Calendar_memoTable
            ' This uses the same non-deleted filter as GetAll, but the result is a typed table for
            ' data binding rather than a list.
            Return GetTableByWhere(String.Format( _
                "data_state <> {0}", _
                Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Calendar_memoTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM calendar_memo")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
                        
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim table As New Calendar_memoTable()
            Dim row As Calendar_memoRow
            
            Dim dr As DataRow
            For Each dr In  dt.Rows
                ' The new row takes the table's schema but only becomes part of the table when
                ' AddCalendar_memoRow is called below.
                row = table.NewCalendar_memoRow()
            
                row.Memo_id = Utility.NullToZero(dr("Memo_id"))
                row.Memo_date = Utility.NullToDate(dr("Memo_date"))
                row.Memo_text = Utility.NullToString(dr("Memo_text"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Back_color = Utility.NullToZero(dr("Back_color"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState) 
                      
                table.AddCalendar_memoRow(row)
            Next

            Return table
        End Function
        
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Calendar_memo)
            ' Validation runs before any SQL is built, so an invalid object throws with its broken
            ' rules and leaves the database untouched.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("INSERT INTO calendar_memo (")
            ' The column list and the VALUES list below are paired by position, so any column
            ' added here needs its value at the same place.
            sql.Append("memo_id")
            sql.Append(",memo_date")
            sql.Append(",memo_text")
            sql.Append(",seq")
            sql.Append(",back_color")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            
            sql.Append(" VALUES (")
            ' The id is written as supplied; a memo_id of 0 is inserted as 0 unless the caller
            ' first assigned one from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Memo_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Memo_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Memo_text))
            sql.Append(", " + Utility.ToSqlValue(biz.Seq))
            sql.Append(", " + Utility.ToSqlValue(biz.Back_color))
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))    
            sql.Append(")")
            
            DataHandler.Insert(sql.ToString())
        End Sub
        
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Calendar_memo)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            ' Every column except memo_id is overwritten, so biz must hold the full current record
            ' and not just the changed fields.
            sql.Append("UPDATE calendar_memo SET ")
            sql.AppendLine(String.Format("memo_date = {0}", Utility.ToSqlValue(biz.Memo_date)))
            sql.AppendLine(String.Format(", memo_text = {0}", Utility.ToSqlValue(biz.Memo_text)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation fields are rewritten too, so an object built from scratch without the
            ' loaded create values would replace them.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Setting Data_state to Deleted here and calling Update is how a row drops out of the
            ' filtered reads while staying in the table.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        
            ' If no row has this memo_id, the statement changes nothing. The row's current
            ' data_state is not checked.
            sql.Append(String.Format(" WHERE memo_id = {0}", Utility.ToSqlValue(biz.Memo_id)))

            DataHandler.Update(sql.ToString())
        End Sub
        
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete( _
		    ByVal memo_id As Integer _
        )
            Dim sql As New StringBuilder()
            ' This removes the row physically and ignores data_state, unlike the soft delete done
            ' through Update.
            sql.Append("DELETE FROM calendar_memo WHERE ")
            sql.Append(String.Format("memo_id = {0}", Utility.ToSqlValue(memo_id)))
        
            DataHandler.Delete(sql.ToString())
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM calendar_memo")
            ' WHERE is added whether or not the string is empty, unlike the select methods, so
            ' callers must pass a real condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            
            DataHandler.Delete(sql.ToString())
        End Sub

        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format( _
                "data_state <> {0}", _
                Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            ' COUNT(*) always returns one row, so the scalar is a number even when nothing
            ' matches.
            sql.Append("SELECT COUNT(*) FROM calendar_memo ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
        
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder()
            ' NEXTVAL consumes a sequence value on each call, so an id fetched but never inserted
            ' leaves a gap.
            sql.Append("SELECT NEXTVAL('calendar_memo_memo_id_seq')")
            
            Dim id As Integer
            id = CType(DataHandler.GetScalar(sql.ToString()), Integer)
            Return id
        End Function

        Public Shared Function GetNewSEQ(ByVal [date] As DateTime) As Integer
            Dim sql As New StringBuilder()
            ' MAX(seq) is taken only over non-deleted memos that share the given memo_date. The
            ' date is compared as passed, not truncated to .Date the way GetByDateRange truncates
            ' it.
            sql.Append("SELECT MAX(seq) FROM calendar_memo")
            sql.AppendFormat(" WHERE data_state <> {0} AND memo_date = {1}",
                Utility.ToSqlValue(DataState.Deleted),
                Utility.ToSqlValue([date]))

            Dim seq As Integer
            ' With no matching memos MAX is null, NullToZero gives 0 and seq becomes 1; with live
            ' seqs 1 and 3 it becomes 4, so a deleted memo's seq can be issued again.
            seq = Utility.NullToZero(DataHandler.GetScalar(sql.ToString())) + 1
            Return seq
        End Function

        Public Shared Function GetByDateRange(startDate As DateTime, endDate As DateTime) As List(Of Calendar_memo)
            Dim sql As New StringBuilder()
            ' Both bounds are cut to midnight and both are inclusive, so passing the same day
            ' twice returns memos dated exactly that day.
            sql.Append(String.Format("memo_date >= {0} AND memo_date <= {1}",
                            Utility.ToSqlValue(startDate.Date),
                            Utility.ToSqlValue(endDate.Date)))
            sql.Append(String.Format(" AND data_state <> {0}", 
                            Utility.ToSqlValue(DataState.Deleted)))
            ' The ORDER BY is part of the condition string and works because GetByWhere appends it
            ' after WHERE without changes.
            sql.Append(" ORDER BY memo_id")

            Return GetByWhere(sql.ToString())
        End Function
    End Class
End Namespace
