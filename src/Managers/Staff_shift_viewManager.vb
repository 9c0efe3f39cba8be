Imports System.Text
Imports FENDAZA.Common

Namespace Managers

''' <summary>
''' Read-only access to staff_shift_view, mapped into business objects or a typed table, with no
''' insert, update or delete methods. The default filters reference data_state, so the view must
''' expose that column even though the mapping reads only Data_id, Date and Shift_id.
''' </summary>
Public NotInheritable Class Staff_shift_viewManager
    
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Business.Staff_shift_view)
        Return Managers.Staff_shift_viewManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Staff_shift_view)
        Dim builder As StringBuilder = New StringBuilder
        Dim dt As DataTable = Nothing

        builder.Append("SELECT * FROM staff_shift_view")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        dt = DataHandler.GetDataTable(builder.ToString)
        Dim bizs As New List(Of Business.Staff_shift_view)
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Staff_shift_view()
            biz.Data_id = Utility.NullToZero(dr("Data_id"))
            ' Date is mapped as a string through NullToString, not as a DateTime, so callers
            ' compare or parse it as text.
            biz.Date = Utility.NullToString(dr("Date"))
            biz.Shift_id = Utility.NullToZero(dr("Shift_id"))
            bizs.Add(biz)
        Next
        Return bizs
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Staff_shift_viewTable
        Return Managers.Staff_shift_viewManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Staff_shift_viewTable
        Dim builder As StringBuilder = New StringBuilder
        builder.Append("SELECT * FROM staff_shift_view")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(builder.ToString)
        Dim table As New Schema.Staff_shift_viewTable()
        For Each dr As DataRow In dt.Rows
            ' The row is filled before AddStaff_loginRow-style attachment by
            ' AddStaff_shift_viewRow, giving one table row per result row.
            Dim row As Schema.Staff_shift_viewRow = table.NewStaff_shift_viewRow()
            row.Data_id = Utility.NullToZero(dr("Data_id"))
            row.Date = Utility.NullToString(dr("Date"))
            row.Shift_id = Utility.NullToZero(dr("Shift_id"))
            table.AddStaff_shift_viewRow(row)
        Next
        Return table
    End Function

    Public Shared Function CountAll() As Integer
        Return Managers.Staff_shift_viewManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Counts by fetching every matching row and taking Rows.Count rather than using COUNT(*), so
    ''' the work and memory grow with the number of matching rows.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim builder As StringBuilder = New StringBuilder

        builder.Append("SELECT * FROM staff_shift_view ")
        If (whereSQL.Length > 0) Then
            builder.Append(" WHERE ")
            builder.Append(whereSQL)
        End If
        Return DataHandler.GetDataTable(builder.ToString).Rows.Count()
    End Function
End Class
End Namespace
