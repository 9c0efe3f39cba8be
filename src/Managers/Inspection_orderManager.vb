' Maps the inspection_order table to Inspection_order objects, to a typed Inspection_orderTable,
' and to INSERT, UPDATE and DELETE statements. Each method builds a SQL string and hands it to
' DataHandler. Read methods then copy every returned DataRow into the result, one column at a
' time. GetByPrimaryKey, GetAll, GetTable, CountAll and GetByPatient skip rows whose data_state is
' DataState.Deleted. The ByWhere methods apply only the caller's condition, and Delete removes the
' row outright. Insert writes whatever id the object already holds; GetNewID can supply one from
' the table's sequence.
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
Public NotInheritable Class Inspection_orderManager

    #Region "Constructor"

    ''' <summary>
    ''' Every member is Shared, so an instance carries no state and is never needed to call the
    ''' methods.
    ''' </summary>
    Public Sub New()
    End Sub

    #End Region

    #Region "Select methods"

    ''' <summary>
    ''' The DataObjectMethod attributes let design-time data sources such as ObjectDataSource list
    ''' these methods by role; True marks the default method for that role.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal inspection_order_id As Integer) As Inspection_order
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order WHERE ")
        sql.Append(String.Format("inspection_order_id = {0}", Utility.ToSqlValue(inspection_order_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' The id filter and the Deleted filter are joined with AND, so a row that exists but is
        ' soft-deleted also returns Nothing here.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, relying on inspection_order_id matching at most one row.
        Dim row As DataRow = dt.Rows(0)
        Dim o As New Inspection_order
        o.Inspection_order_id = Utility.NullToZero(row("Inspection_order_id"))
        o.Patient_id = Utility.NullToZero(row("Patient_id"))
        o.Extract_date = Utility.NullToDate(row("Extract_date"))
        o.Doctor_id = Utility.NullToZero(row("Doctor_id"))
        ' Order_state and Data_state are stored as numbers and cast straight to their enums, so a
        ' stored number with no enum member still converts without error.
        o.Order_state = CType(Utility.NullToZero(row("Order_state")), InspectionOrderState)
        o.Order_date = Utility.NullToDate(row("Order_date"))
        o.Base_id = Utility.NullToZero(row("Base_id"))
        o.Create_date = Utility.NullToDate(row("Create_date"))
        o.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        o.Update_date = Utility.NullToDate(row("Update_date"))
        o.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        o.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

        Return o
    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Inspection_order)
        ' Passes the Deleted filter as the whole WHERE body, so the result holds every row not
        ' soft-deleted.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Inspection_order)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order")
        ' An empty whereSQL omits the WHERE keyword and returns every row, soft-deleted ones
        ' included; the caller must add the data_state filter if it wants them hidden.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim coll As New List(Of Inspection_order)
        For Each row As DataRow In dt.Rows
            Dim o As New Inspection_order
            o.Inspection_order_id = Utility.NullToZero(row("Inspection_order_id"))
            o.Patient_id = Utility.NullToZero(row("Patient_id"))
            o.Extract_date = Utility.NullToDate(row("Extract_date"))
            o.Doctor_id = Utility.NullToZero(row("Doctor_id"))
            o.Order_state = CType(Utility.NullToZero(row("Order_state")), InspectionOrderState)
            o.Order_date = Utility.NullToDate(row("Order_date"))
            o.Base_id = Utility.NullToZero(row("Base_id"))
            o.Create_date = Utility.NullToDate(row("Create_date"))
            o.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            o.Update_date = Utility.NullToDate(row("Update_date"))
            o.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            o.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
            coll.Add(o)
        Next
        Return coll
    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Inspection_orderTable
        ' Same Deleted filter as GetAll, but the rows come back in an Inspection_orderTable rather
        ' than a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Inspection_orderTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM inspection_order")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim t As New Inspection_orderTable
        For Each row As DataRow In dt.Rows
            ' Rows are created from the typed table and added back to it, with the same column
            ' mapping as GetByWhere.
            Dim r As Inspection_orderRow = t.NewInspection_orderRow
            r.Inspection_order_id = Utility.NullToZero(row("Inspection_order_id"))
            r.Patient_id = Utility.NullToZero(row("Patient_id"))
            r.Extract_date = Utility.NullToDate(row("Extract_date"))
            r.Doctor_id = Utility.NullToZero(row("Doctor_id"))
            r.Order_state = CType(Utility.NullToZero(row("Order_state")), InspectionOrderState)
            r.Order_date = Utility.NullToDate(row("Order_date"))
            r.Base_id = Utility.NullToZero(row("Base_id"))
            r.Create_date = Utility.NullToDate(row("Create_date"))
            r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            r.Update_date = Utility.NullToDate(row("Update_date"))
            r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            r.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
            t.AddInspection_orderRow(r)
        Next
        Return t
    End Function

    #End Region

    #Region "Insert method"

    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Inspection_order)
        ' Validation runs before any SQL is built, so an invalid object throws with its
        ' broken-rules text and reaches no database call.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        sql.Append("INSERT INTO inspection_order (")
        sql.Append("inspection_order_id")
        sql.Append(",patient_id")
        sql.Append(",extract_date")
        sql.Append(",doctor_id")
        sql.Append(",order_state")
        sql.Append(",order_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written as given, not generated here, so it must be set first, for example
        ' from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Inspection_order_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Extract_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Doctor_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Order_state))
        sql.Append(", " & Utility.ToSqlValue(biz.Order_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
    End Sub

    #End Region

    #Region "Update method"

    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Inspection_order)
        ' Uses the same validity check as Insert, so an object that could not be inserted cannot
        ' be saved either.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        sql.Append("UPDATE inspection_order SET ")
        ' AppendLine puts a line break after each assignment; SQL reads it as whitespace, so the
        ' statement stays one UPDATE.
        sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", extract_date = {0}", Utility.ToSqlValue(biz.Extract_date)))
        sql.AppendLine(String.Format(", doctor_id = {0}", Utility.ToSqlValue(biz.Doctor_id)))
        sql.AppendLine(String.Format(", order_state = {0}", Utility.ToSqlValue(biz.Order_state)))
        sql.AppendLine(String.Format(", order_date = {0}", Utility.ToSqlValue(biz.Order_date)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' The create fields are overwritten from the object too, so it must carry the original
        ' creation values or they are replaced.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The id only selects the row and is never changed; an id with no row updates nothing.
        sql.Append(String.Format(" WHERE inspection_order_id = {0}", Utility.ToSqlValue(biz.Inspection_order_id)))

        DataHandler.Update(sql.ToString)
    End Sub

    #End Region

    #Region "Delete methods"

    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal inspection_order_id As Integer)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_order WHERE ")
        sql.Append(String.Format("inspection_order_id = {0}", Utility.ToSqlValue(inspection_order_id)))
        DataHandler.Delete(sql.ToString)
    End Sub

    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM inspection_order")
        ' Unlike the select and count methods, WHERE is always written, so whereSQL must hold a
        ' condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

    #End Region

    #Region "Count methods"

    Public Shared Function CountAll() As Integer
        ' Counts the same rows that GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM inspection_order ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' CInt converts the scalar COUNT(*) result; a count beyond the Integer range would throw
        ' an OverflowException.
        Dim n As Integer = CInt(DataHandler.GetScalar(sql.ToString))
        Return n
    End Function

    #End Region

    #Region "GetNewID method"

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, so each call uses up a value
        ' even if no insert follows.
        sql.Append("SELECT NEXTVAL('inspection_order_inspection_order_id_seq')")
        Dim n As Integer = CInt(DataHandler.GetScalar(sql.ToString))
        Return n
    End Function

    #End Region

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Inspection_order)
        Dim sql As New StringBuilder
        ' The id is formatted as a plain number; for patient 7 the text starts "patient_id = 7".
        sql.Append(String.Format("patient_id = {0}", patient_id))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' ORDER BY works inside whereSQL because GetByWhere appends the text verbatim after WHERE.
        ' The final query is SELECT * FROM inspection_order WHERE patient_id = 7 AND data_state <>
        ' ... ORDER BY extract_date, so rows come back in extraction date order.
        sql.Append(" ORDER BY extract_date")
        Return GetByWhere(sql.ToString)
    End Function

End Class
End Namespace
