' Maps the push_list table to Business.Push_list objects and typed Schema.Push_listTable rows, and
' writes Models.Push_list objects back, by building SQL text and handing it to DataHandler. Rows
' are soft-deleted by setting data_state to Enums.DataState.Deleted, and the unfiltered readers
' and counters exclude such rows. The *ByWhere methods are the shared core: the other readers and
' counters build a condition string and delegate to them. New rows need an id taken from GetNewID
' before Insert, because Insert writes push_list_id explicitly.
Imports System.Text
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Holds no state; every member is Shared, so the public constructor is never needed to call
''' anything.
''' </summary>
Public NotInheritable Class Push_listManager

    Public Sub New()
    End Sub

#Region "Code Generator"

    ''' <summary>
    ''' Returns Nothing both when the id does not exist and when the row is soft-deleted, so callers
    ''' cannot tell those cases apart.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal push_list_id As Integer) As Business.Push_list
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM push_list WHERE ")
        sql.Append(String.Format("push_list_id = {0}", Utility.ToSqlValue(push_list_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' The primary key filter yields at most one row, so only the first row is read.
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        If table.Rows.Count = 0 Then
            Return Nothing
        Else
            Dim row As DataRow = table.Rows(0)

            Dim obj As New Business.Push_list


            ' Each column is read by name and passed through the Utility helper matching the
            ' property type, so the result does not hold the raw DataRow values.
            obj.Push_list_id = Utility.NullToZero(row("Push_list_id"))
            obj.Push_control_id = Utility.NullToZero(row("Push_control_id"))
            obj.Patient_id = Utility.NullToZero(row("Patient_id"))
            obj.Ex_patient_id = Utility.NullToString(row("Ex_patient_id"))
            obj.Base_id = Utility.NullToZero(row("Base_id"))
            obj.Create_date = Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' The stored integer is cast straight to the enum, so an unknown number still produces
            ' a Data_state value without error.
            obj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)


            Return obj

        End If
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Push_list)
        ' Only soft-deleted rows are left out; to see them too, call GetByWhere with an empty
        ' string.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Push_list)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM push_list")
        ' An empty string adds no WHERE, so every row is returned, including soft-deleted ones; a
        ' Nothing argument throws on .Length.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            ' The fragment is appended verbatim, so it may also carry trailing clauses such as
            ' ORDER BY, as GetByPushControlId relies on.
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim result As New List(Of Business.Push_list)
        For Each row As DataRow In table.Rows
            Dim obj As New Business.Push_list


            obj.Push_list_id = Utility.NullToZero(row("Push_list_id"))
            obj.Push_control_id = Utility.NullToZero(row("Push_control_id"))
            obj.Patient_id = Utility.NullToZero(row("Patient_id"))
            obj.Ex_patient_id = Utility.NullToString(row("Ex_patient_id"))
            obj.Base_id = Utility.NullToZero(row("Base_id"))
            obj.Create_date = Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            result.Add(obj)
        Next
        Return result
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Push_listTable
        ' Same soft-delete filter as GetAll, but the result is the typed DataSet table instead of
        ' a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Push_listTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM push_list")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim result As New Schema.Push_listTable
        For Each row As DataRow In table.Rows
            ' NewPush_listRow only creates a detached row with the table's schema; it joins the
            ' table when AddPush_listRow is called below.
            Dim obj As Schema.Push_listRow = result.NewPush_listRow

            obj.Push_list_id = Utility.NullToZero(row("Push_list_id"))
            obj.Push_control_id = Utility.NullToZero(row("Push_control_id"))
            obj.Patient_id = Utility.NullToZero(row("Patient_id"))
            obj.Ex_patient_id = Utility.NullToString(row("Ex_patient_id"))
            obj.Base_id = Utility.NullToZero(row("Base_id"))
            obj.Create_date = Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            result.AddPush_listRow(obj)
        Next
        Return result
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Push_list)

        ' Validation runs before any SQL is built; a failing object throws with its broken-rule
        ' list and nothing is written.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        sql.Append("INSERT INTO push_list (")
        ' push_list_id is inserted explicitly rather than generated, so biz.Push_list_id must
        ' already hold a fresh value, normally from GetNewID.
        sql.Append("push_list_id")
        sql.Append(",push_control_id")
        sql.Append(",patient_id")
        sql.Append(",ex_patient_id")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Column and value order must stay aligned with the column list above; adding a column
        ' means appending to both in the same position.
        sql.Append(Utility.ToSqlValue(biz.Push_list_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Push_control_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Ex_patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Push_list)

        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' Every column except the key is overwritten, including create_date and create_user_id, so
        ' the object must carry the original creation values or they are replaced.
        Dim sql As New StringBuilder
        sql.Append("UPDATE push_list SET ")
        ' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so the
        ' statement stays valid.
        sql.AppendLine(String.Format("push_control_id = {0}", Utility.ToSqlValue(biz.Push_control_id)))
        sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", ex_patient_id = {0}", Utility.ToSqlValue(biz.Ex_patient_id)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' The key is only used to locate the row; it cannot be changed through this method.
        sql.Append(String.Format(" WHERE push_list_id = {0}", Utility.ToSqlValue(biz.Push_list_id)))

        DataHandler.Update(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal push_list_id As Integer)
        Dim sql As New StringBuilder
        ' Removes the row physically, unlike LogicalDeleteByPushControlId, which only marks rows
        ' as deleted.
        sql.Append("DELETE FROM push_list WHERE ")

        sql.Append(String.Format("push_list_id = {0}", Utility.ToSqlValue(push_list_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM push_list")
        ' Unlike the readers, the WHERE keyword is always added, so the caller must supply a
        ' non-empty condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM push_list ")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar returned by COUNT(*) is converted to Integer here.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder

        ' NEXTVAL is the PostgreSQL sequence function; every call advances the sequence, so an id
        ' fetched but never inserted is skipped, leaving a gap.
        sql.Append("SELECT NEXTVAL('push_list_push_list_id_seq')")

        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#End Region

#Region "Custom Methods"

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function CountByPushControlId(ByVal push_control_id As Integer) As Integer
        Dim sql As New StringBuilder
        ' Builds only the condition; CountByWhere adds the SELECT and WHERE keywords.
        sql.Append(String.Format("push_control_id = {0}", Utility.ToSqlValue(push_control_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return CountByWhere(sql.ToString)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByPushControlId(ByVal push_control_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("UPDATE push_list SET ")
        ' Only the audit columns and data_state change; the rows stay in the table and drop out of
        ' the filtered readers.
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        sql.Append(String.Format(" WHERE push_control_id = {0}", Utility.ToSqlValue(push_control_id)))
        ' Rows already marked deleted are excluded, so their earlier update_date and
        ' update_user_id are kept when this is called again.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        DataHandler.Update(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPushControlId(ByVal push_control_id As Integer) As List(Of Business.Push_list)
        Dim sql As New StringBuilder
        sql.Append(String.Format("push_control_id = {0}", Utility.ToSqlValue(push_control_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' The ORDER BY is passed through as part of the where fragment; since every returned row
        ' has the same push_control_id, it does not fix the order among them.
        sql.Append(" ORDER BY push_control_id")

        Return GetByWhere(sql.ToString)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatientId(ByVal patient_id As Integer) As Business.Push_list
        Dim sql As New StringBuilder
        sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' With no ORDER BY, if a patient has several live rows, which one ends up first depends on
        ' the database.
        Dim objs As List(Of Business.Push_list) = GetByWhere(sql.ToString)

        ' Returns Nothing when the patient has no live row; only the first match is used and any
        ' others are ignored.
        If Not objs Is Nothing AndAlso objs.Count > 0 Then
            Return objs(0)
        Else
            Return Nothing
        End If
    End Function

#End Region

End Class
End Namespace
