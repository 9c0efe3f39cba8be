Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers
''' <summary>
''' This class holds only shared, stateless members. The DataObjectMethod attributes let data-source
''' designers list these methods by kind, and True marks the default for that kind.
''' </summary>
Public NotInheritable Class Patient_pconnectManager

    Public Sub New()
    End Sub

#Region "Single Item Retrieval"

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal patient_pconnect_id As Integer) As Business.Patient_pconnect
        ' The query text is built by concatenation, and each value passes through ToSqlValue
        ' before it is spliced in. For id 42 the condition starts "patient_pconnect_id = 42",
        ' followed by the Deleted filter.
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_pconnect WHERE ")
        sql.Append(String.Format("patient_pconnect_id = {0}", ToSqlValue(patient_pconnect_id)))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' Deleted rows are excluded by the query, so a deleted id returns Nothing just like a
        ' missing one.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first returned row is read, and any further rows are ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Business.Patient_pconnect()

        ' This column mapping is repeated in GetByWhere and GetTableByWhere, and in Insert and
        ' Update. A column change must be made in all five.
        biz.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
        biz.Patient_id = NullToZero(dr("Patient_id"))
        biz.Member_id = NullToZero(dr("Member_id"))
        biz.Bpass_id = NullToString(dr("Bpass_id"))
        biz.Base_id = NullToZero(dr("Base_id"))
        biz.Create_date = NullToDate(dr("Create_date"))
        biz.Create_user_id = NullToZero(dr("Create_user_id"))
        biz.Update_date = NullToDate(dr("Update_date"))
        biz.Update_user_id = NullToZero(dr("Update_user_id"))
        ' Data_state is stored as a number and cast to the enum. CType does not check that the
        ' number is a defined DataState member, so an unexpected stored value passes through
        ' unchanged.
        biz.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)

        Return biz
    End Function

#End Region

#Region "Multiple Item Retrieval"

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Patient_pconnect)
        ' GetAll passes the Deleted filter as the condition, so it returns only rows whose
        ' data_state is not Deleted. GetByWhere adds no such filter by itself.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Patient_pconnect)
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_pconnect")
        ' whereSQL must be a bare condition without the WHERE keyword. An empty string selects
        ' every row, deleted ones included, and Nothing raises NullReferenceException at the
        ' Length check.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' The list starts empty, so a query with no matches returns an empty list rather than
        ' Nothing, unlike GetByPrimaryKey.
        Dim bizList As New List(Of Business.Patient_pconnect)()

        ' Objects are added in the order the database returns the rows. The statement has no ORDER
        ' BY, so that order is not fixed.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Patient_pconnect()
            biz.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
            biz.Patient_id = NullToZero(dr("Patient_id"))
            biz.Member_id = NullToZero(dr("Member_id"))
            biz.Bpass_id = NullToString(dr("Bpass_id"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
            bizList.Add(biz)
        Next

        Return bizList
    End Function

#End Region

#Region "Table Data Retrieval"

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Patient_pconnectTable
        ' This applies the same deleted-row filter as GetAll, so the table and list forms return
        ' the same rows.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_pconnectTable
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_pconnect")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim at As New Patient_pconnectTable()

        For Each dr As DataRow In dt.Rows
            ' Each row is created from the table, filled, and then attached with
            ' AddPatient_pconnectRow, so the table holds exactly one row per result row.
            Dim ar As Patient_pconnectRow = at.NewPatient_pconnectRow()
            ar.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
            ar.Patient_id = NullToZero(dr("Patient_id"))
            ar.Member_id = NullToZero(dr("Member_id"))
            ar.Bpass_id = NullToString(dr("Bpass_id"))
            ar.Base_id = NullToZero(dr("Base_id"))
            ar.Create_date = NullToDate(dr("Create_date"))
            ar.Create_user_id = NullToZero(dr("Create_user_id"))
            ar.Update_date = NullToDate(dr("Update_date"))
            ar.Update_user_id = NullToZero(dr("Update_user_id"))
            ar.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
            at.AddPatient_pconnectRow(ar)
        Next

        Return at
    End Function

#End Region

#Region "Insert, Update, Delete"

    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Patient_pconnect)
        ' Validation runs before any SQL is built. An invalid object throws
        ' InvalidBusinessObjectException with the broken-rule text, and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If


        Dim sql As New StringBuilder()
        sql.Append("INSERT INTO patient_pconnect (")
        ' The id column is written from the object rather than generated by this statement, so the
        ' caller must set Patient_pconnect_id first, for example from GetNewID.
        sql.Append("patient_pconnect_id")
        sql.Append(",patient_id")
        sql.Append(",member_id")
        sql.Append(",bpass_id")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Each VALUES item matches its column by position in the list above. A new column has to
        ' be added at the same position in both lists.
        sql.Append(ToSqlValue(biz.Patient_pconnect_id))
        sql.Append(", " & ToSqlValue(biz.Patient_id))
        sql.Append(", " & ToSqlValue(biz.Member_id))
        sql.Append(", " & ToSqlValue(biz.Bpass_id))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Patient_pconnect)
        ' This is the same validation gate as Insert, so a broken rule stops the update before the
        ' database is touched.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()
        sql.Append("UPDATE patient_pconnect SET ")
        ' AppendLine ends each assignment with a line break, so every following line starts with
        ' its comma. The statement stays valid because SQL treats line breaks as whitespace.
        sql.AppendLine(String.Format("patient_id = {0}", ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", member_id = {0}", ToSqlValue(biz.Member_id)))
        sql.AppendLine(String.Format(", bpass_id = {0}", ToSqlValue(biz.Bpass_id)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are written back as well. The object must therefore carry
        ' the stored values, or the creation details are overwritten.
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))

        ' patient_pconnect_id appears only in the WHERE clause and never in SET, so Update cannot
        ' change a record's id. This method does not check how many rows were affected.
        sql.Append(String.Format(" WHERE patient_pconnect_id = {0}", ToSqlValue(biz.Patient_pconnect_id)))

        DataHandler.Update(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal patient_pconnect_id As Integer)
        Dim sql As New StringBuilder()
        ' This removes the row physically instead of setting data_state to Deleted. The record is
        ' then gone from every reader and from both count methods.
        sql.Append("DELETE FROM patient_pconnect WHERE ")
        sql.Append(String.Format("patient_pconnect_id = {0}", ToSqlValue(patient_pconnect_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder()
        sql.Append("DELETE FROM patient_pconnect")
        ' The condition applies to every matching row, including rows already marked Deleted,
        ' because no data_state filter is added here.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

    Public Shared Function CountAll() As Integer
        ' CountAll uses the same filter string as GetAll, so the count agrees with the number of
        ' objects GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' An empty whereSQL counts all rows, including deleted ones. CountAll adds the filter.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder()
        ' The trailing space plus " WHERE " gives a double space, which SQL ignores.
        sql.Append("SELECT COUNT(*) FROM patient_pconnect ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar from COUNT(*) is converted with CInt. The count is zero, not empty, when
        ' nothing matches.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

    ''' <summary>
    ''' Each call consumes a sequence value even if the id is never inserted, so ids can have gaps.
    ''' CInt throws OverflowException once the sequence passes Integer.MaxValue.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder()
        ' NEXTVAL advances the named database sequence and returns the new value. The value is
        ' taken on its own, outside any insert.
        sql.Append("SELECT NEXTVAL('patient_pconnect_patient_pconnect_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

#End Region

#Region "Foreign Key Retrieval"

    ''' <summary>
    ''' Only the first match is returned. With no ORDER BY, which record comes back is not fixed
    ''' when a patient has several live links.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As Business.Patient_pconnect
        Dim sql As New StringBuilder()
        ' The condition is built here and handed to GetByWhere, which reuses that method's row
        ' mapping. For patient 7 it reads "patient_id = 7" followed by the Deleted filter.
        sql.Append(String.Format("patient_id = {0}", patient_id))
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim bizList As List(Of Business.Patient_pconnect) = GetByWhere(sql.ToString())

        ' An empty result returns Nothing, the same as GetByPrimaryKey's result for a missing row.
        If bizList.Count = 0 Then Return Nothing

        Return bizList(0)
    End Function

#End Region

End Class
End Namespace
