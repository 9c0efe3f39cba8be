' Reads rows from shift_view into either a list of Shift_view objects or a typed
' Schema.Shift_viewTable, or counts them. GetAll, GetTable and CountAll build a filter that skips
' rows whose data_state is the Deleted value, then pass it to the matching ByWhere method. That
' method adds the filter after WHERE, runs the query through DataHandler.GetDataTable and copies
' four columns row by row. Nulls become zero or a default date through Utility. IsStaffShift
' builds a narrower filter and relies on CountByWhere.
Imports System.Data
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common

Namespace Managers

  Public NotInheritable Class Shift_viewManager

    Public Sub New()
    End Sub

    ' get all 
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Shift_view)

      Return GetByWhere(String.Format("data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Shift_view)

      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift_view")
      ' An empty whereSQL selects every row, deleted ones included. The text is appended as it
      ' stands, so values in it must already be formatted as SQL, for example with
      ' Utility.ToSqlValue.
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      Dim lst As New List(Of Shift_view)

      For Each row As DataRow In dt.Rows
        Dim biz As New Shift_view
        ' Columns are read by name, so the query result must contain Data_id, Shift_id, Start_date
        ' and End_date.
        biz.Data_id = Utility.NullToZero(row.Item("Data_id"))
        biz.Shift_id = Utility.NullToZero(row.Item("Shift_id"))
        biz.Start_date = Utility.NullToDate(row.Item("Start_date"))
        biz.End_date = Utility.NullToDate(row.Item("End_date"))
        lst.Add(biz)
      Next

      Return lst
    End Function

    ' get all 
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Shift_viewTable

      Return GetTableByWhere(String.Format("data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Shift_viewTable

      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift_view")
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      Dim lst As New Schema.Shift_viewTable

      For Each row As DataRow In dt.Rows
        ' NewShift_viewRow gives a row with the table's schema, but the row joins the table only
        ' after AddShift_viewRow.
        Dim dr As Schema.Shift_viewRow = lst.NewShift_viewRow()
        dr.Data_id = Utility.NullToZero(row.Item("Data_id"))
        dr.Shift_id = Utility.NullToZero(row.Item("Shift_id"))
        dr.Start_date = Utility.NullToDate(row.Item("Start_date"))
        dr.End_date = Utility.NullToDate(row.Item("End_date"))
        lst.AddShift_viewRow(dr)
      Next

      Return lst
    End Function

    Public Shared Function CountAll() As Integer
      Return CountByWhere(String.Format("data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift_view ")
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      ' The count is the number of rows fetched, so the whole matching result set is loaded into
      ' memory.
      Return dt.Rows.Count
    End Function

    Public Shared Function IsStaffShift(ByVal staff_id As Integer, ByVal start_date As Date, ByVal end_date As Date) As Boolean
      Dim whereSQL As New StringBuilder
      ' The staff id is compared with data_id, not with shift_id.
      whereSQL.Append(String.Format("data_id = {0}", Utility.ToSqlValue(staff_id)))
      ' The shift must cover the whole range. A shift from 1 to 31 March matches a query for 5 to
      ' 10 March but not one for 25 March to 2 April.
      whereSQL.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(start_date)))
      whereSQL.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(end_date)))
      whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

      Dim cnt = CountByWhere(whereSQL.ToString)
      ' Any count above zero means the staff member has such a shift.
      If cnt = 0 Then
        Return False
      Else
        Return True
      End If
    End Function

  End Class
End Namespace
