' Reads and writes rows of the insurance_combi table by building SQL text, with values inlined
' through Utility.ToSqlValue, and passing it to DataHandler. Reads map each result row either onto
' an Insurance_combi object or onto a row of the typed Insurance_combiTable. The no-argument reads
' and counts hide rows whose data_state is Deleted, while the ByWhere variants apply only the
' condition the caller passes. Insert and Update run the object's own validation before building
' any SQL, and Delete and DeleteByWhere remove rows outright. GetNewID and GetNewSeq supply the
' key and the per-patient sequence number a caller can set on a new object before Insert.
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel


Namespace Managers

''' <summary>
''' The class holds no state, because every member is Shared and each call builds and runs its own
''' statement. Calls can therefore come in any order. Data-binding tools find the Select, Insert,
''' Update and Delete methods through their DataObjectMethod attributes, where True marks the
''' default method of that kind.
''' </summary>
Public NotInheritable Class Insurance_combiManager


#Region " Select "

    '''************************************************************
    ''' <summary>
    ''' Select一行
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByPrimaryKey(ByVal insurance_combi_id As Integer) As Insurance_combi

        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT * FROM insurance_combi WHERE ")
        sqlBuilder.Append(String.Format("insurance_combi_id = {0}", Utility.ToSqlValue(insurance_combi_id)))
        ' Because of the data_state filter, a row marked Deleted counts as absent, so the caller
        ' gets Nothing just as for an id that was never inserted.
        sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Values are inlined as text, so how each one is quoted and formatted is decided inside
        ' Utility.ToSqlValue, not here.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString)

        ' An empty result covers both the missing and the deleted case, so callers must check for
        ' Nothing before reading any field.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, because insurance_combi_id is expected to match a single
        ' row; any further rows would be ignored.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As New Insurance_combi
        ' Each column is read by name and passed through a Utility helper matched to the property
        ' type. The same nineteen columns appear again in GetByWhere, GetTableByWhere, Insert and
        ' Update, so a new column must be added in all five places.
        biz.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
        biz.Patient_id = Utility.NullToZero(row("Patient_id"))
        biz.Insurance_combi_seq = Utility.NullToZero(row("Insurance_combi_seq"))
        biz.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
        biz.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
        biz.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
        biz.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
        biz.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
        biz.Application_start_date = Utility.NullToDate(row("Application_start_date"))
        biz.Application_end_date = Utility.NullToDate(row("Application_end_date"))
        biz.Display = Utility.NullToString(row("Display"))
        biz.Delete_kbn = Utility.NullToString(row("Delete_kbn"))
        biz.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row("Data_state"))

        Return biz

    End Function

    '''************************************************************
    ''' <summary>
    ''' Select全件
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetAll() As List(Of Insurance_combi)

        ' The deleted-row filter is the only condition, so the rows come back in whatever order
        ' the database returns them.
        Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        Return GetByWhere(sqlWhere)

    End Function

    '''************************************************************
    ''' <summary>
    ''' Select By Where
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Insurance_combi)

        ' whereSQL is pasted verbatim after WHERE, so it must be SQL text with its values already
        ' formatted. It may also carry trailing clauses such as ORDER BY, as
        ' GetByInsuranceCombiCategory relies on.
        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT * FROM insurance_combi")
        ' An empty string skips the WHERE and returns every row, including deleted ones, since no
        ' data_state filter is added here. A Nothing argument fails on .Length, so pass an empty
        ' string instead.
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            sqlBuilder.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString)
        ' The list keeps the database row order, and it is empty rather than Nothing when no row
        ' matches.
        Dim bizList As New List(Of Insurance_combi)
        For Each row As DataRow In dt.Rows
            Dim biz As New Insurance_combi
            biz.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Insurance_combi_seq = Utility.NullToZero(row("Insurance_combi_seq"))
            biz.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
            biz.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
            biz.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
            biz.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
            biz.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
            biz.Application_start_date = Utility.NullToDate(row("Application_start_date"))
            biz.Application_end_date = Utility.NullToDate(row("Application_end_date"))
            biz.Display = Utility.NullToString(row("Display"))
            biz.Delete_kbn = Utility.NullToString(row("Delete_kbn"))
            biz.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))
            bizList.Add(biz)
        Next
        Return bizList

    End Function

#End Region

#Region " GetTbl "

    '''************************************************************
    ''' <summary>
    ''' Select全件
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTable() As Insurance_combiTable

        ' Uses the same filter as GetAll, but the rows land in the typed Insurance_combiTable
        ' instead of a list, for callers that work with a DataTable.
        Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        Return GetTableByWhere(sqlWhere)

    End Function

    '''************************************************************
    ''' <summary>
    ''' Select By Where
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Insurance_combiTable

        ' Builds the same statement as GetByWhere, with the same rules for whereSQL; only the
        ' destination of the rows differs.
        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT * FROM insurance_combi")
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            sqlBuilder.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString)
        Dim tbl As New Insurance_combiTable
        For Each row As DataRow In dt.Rows
            ' Each row is created through the table's NewInsurance_combiRow so it carries the
            ' table's schema, then added back with AddInsurance_combiRow. A row that was created
            ' but never added would not appear in the result.
            Dim newRow As Insurance_combiRow = tbl.NewInsurance_combiRow
            newRow.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
            newRow.Patient_id = Utility.NullToZero(row("Patient_id"))
            newRow.Insurance_combi_seq = Utility.NullToZero(row("Insurance_combi_seq"))
            newRow.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
            newRow.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
            newRow.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
            newRow.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
            newRow.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
            newRow.Application_start_date = Utility.NullToDate(row("Application_start_date"))
            newRow.Application_end_date = Utility.NullToDate(row("Application_end_date"))
            newRow.Display = Utility.NullToString(row("Display"))
            newRow.Delete_kbn = Utility.NullToString(row("Delete_kbn"))
            newRow.Insurance_kind = Utility.NullToZero(row("Insurance_kind"))
            newRow.Base_id = Utility.NullToZero(row("Base_id"))
            newRow.Create_date = Utility.NullToDate(row("Create_date"))
            newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            newRow.Update_date = Utility.NullToDate(row("Update_date"))
            newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            newRow.Data_state = Utility.NullToZero(row("Data_state"))
            tbl.AddInsurance_combiRow(newRow)
        Next
        Return tbl

    End Function

#End Region

#Region " Insert "

    '''************************************************************
    ''' <summary>
    ''' Insert
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Insurance_combi)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception message is the text of its broken rules.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sqlBuilder As New StringBuilder

        ' Column names here and the values below are matched by position, so both lists must keep
        ' the same order and count.
        sqlBuilder.Append("INSERT INTO insurance_combi (")
        sqlBuilder.Append("insurance_combi_id")
        sqlBuilder.Append(",patient_id")
        sqlBuilder.Append(",insurance_combi_seq")
        sqlBuilder.Append(",primary_patient_insurance_id")
        sqlBuilder.Append(",patient_public_money_id1")
        sqlBuilder.Append(",patient_public_money_id2")
        sqlBuilder.Append(",patient_public_money_id3")
        sqlBuilder.Append(",patient_public_money_id4")
        sqlBuilder.Append(",application_start_date")
        sqlBuilder.Append(",application_end_date")
        sqlBuilder.Append(",display")
        sqlBuilder.Append(",delete_kbn")
        sqlBuilder.Append(",insurance_kind")
        sqlBuilder.Append(",base_id")
        sqlBuilder.Append(",create_date")
        sqlBuilder.Append(",create_user_id")
        sqlBuilder.Append(",update_date")
        sqlBuilder.Append(",update_user_id")
        sqlBuilder.Append(",data_state")
        sqlBuilder.Append(")")
        sqlBuilder.Append(" VALUES (")
        ' The id is written exactly as given, so the caller must fill it in first, for example
        ' from GetNewID, and fill Insurance_combi_seq from GetNewSeq.
        sqlBuilder.Append(Utility.ToSqlValue(biz.Insurance_combi_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Insurance_combi_seq))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Primary_patient_insurance_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Patient_public_money_id1))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Patient_public_money_id2))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Patient_public_money_id3))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Patient_public_money_id4))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Application_start_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Application_end_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Display))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Delete_kbn))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Insurance_kind))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlBuilder.Append(")")

        DataHandler.Insert(sqlBuilder.ToString)


    End Sub

#End Region

#Region " Update "

    '''************************************************************
    ''' <summary>
    ''' Update
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Insurance_combi)

        ' This is the same validation guard as in Insert, so an invalid object stops here before
        ' any statement exists.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sqlBuilder As New StringBuilder

        'Update句
        sqlBuilder.Append("UPDATE insurance_combi SET ")
        ' Every column except the key is overwritten, so the object should first be loaded, for
        ' example through GetByPrimaryKey, and then changed in place. A partly filled object would
        ' write whatever its unset properties hold over the stored data.
        sqlBuilder.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sqlBuilder.AppendLine(String.Format(", insurance_combi_seq = {0}", Utility.ToSqlValue(biz.Insurance_combi_seq)))
        sqlBuilder.AppendLine(String.Format(", primary_patient_insurance_id = {0}", Utility.ToSqlValue(biz.Primary_patient_insurance_id)))
        sqlBuilder.AppendLine(String.Format(", patient_public_money_id1 = {0}", Utility.ToSqlValue(biz.Patient_public_money_id1)))
        sqlBuilder.AppendLine(String.Format(", patient_public_money_id2 = {0}", Utility.ToSqlValue(biz.Patient_public_money_id2)))
        sqlBuilder.AppendLine(String.Format(", patient_public_money_id3 = {0}", Utility.ToSqlValue(biz.Patient_public_money_id3)))
        sqlBuilder.AppendLine(String.Format(", patient_public_money_id4 = {0}", Utility.ToSqlValue(biz.Patient_public_money_id4)))
        sqlBuilder.AppendLine(String.Format(", application_start_date = {0}", Utility.ToSqlValue(biz.Application_start_date)))
        sqlBuilder.AppendLine(String.Format(", application_end_date = {0}", Utility.ToSqlValue(biz.Application_end_date)))
        sqlBuilder.AppendLine(String.Format(", display = {0}", Utility.ToSqlValue(biz.Display)))
        sqlBuilder.AppendLine(String.Format(", delete_kbn = {0}", Utility.ToSqlValue(biz.Delete_kbn)))
        sqlBuilder.AppendLine(String.Format(", insurance_kind = {0}", Utility.ToSqlValue(biz.Insurance_kind)))
        sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten as well, so they stay unchanged only if the
        ' object still holds the stored values.
        sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' AppendLine puts each assignment on its own line; the line breaks are only whitespace
        ' inside the statement.
        sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        'Where句
        sqlBuilder.Append(String.Format(" WHERE insurance_combi_id = {0}", Utility.ToSqlValue(biz.Insurance_combi_id)))

        ' The WHERE matches on insurance_combi_id alone, without the data_state filter the reads
        ' use, so a row marked Deleted can still be updated.
        DataHandler.Update(sqlBuilder.ToString)

    End Sub

#End Region

#Region " Delete "

    '''************************************************************
    ''' <summary>
    ''' Delete一行
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(ByVal insurance_combi_id As Integer)

        ' This removes the row physically instead of changing data_state. Marking a row Deleted,
        ' which the reads then hide, would go through Update with Data_state changed.
        Dim sqlBuilder As New StringBuilder

        'Delete句
        sqlBuilder.Append("DELETE FROM insurance_combi WHERE ")
        sqlBuilder.Append(String.Format("insurance_combi_id = {0}", Utility.ToSqlValue(insurance_combi_id)))
        DataHandler.Delete(sqlBuilder.ToString)

    End Sub

    '''************************************************************
    ''' <summary>
    ''' Delete By Where
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' WHERE is always emitted here, with no empty-string check as in GetByWhere, so whereSQL
        ' must hold a condition; the text is inlined verbatim.
        Dim sqlBuilder As New StringBuilder

        'Delete句
        sqlBuilder.Append("DELETE FROM insurance_combi")
        sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sqlBuilder.ToString)

    End Sub

#End Region

#Region " Count "

    '''************************************************************
    ''' <summary>
    ''' Count All
    ''' </summary>
    ''' *************************************************************
    Public Shared Function CountAll() As Integer

        ' Counts only rows not marked Deleted, matching what GetAll would return.
        Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        Return CountByWhere(sqlWhere)

    End Function

    '''************************************************************
    ''' <summary>
    ''' Count By Where
    ''' </summary>
    ''' *************************************************************
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' The whole matching result set is loaded and its rows are counted in memory, so the cost
        ' grows with the number of matches. whereSQL follows the same rules as in GetByWhere.
        Dim sqlBuilder As New StringBuilder

        'SQL句
        sqlBuilder.Append("SELECT * FROM insurance_combi ")
        If whereSQL.Length > 0 Then
            sqlBuilder.Append(" WHERE ")
            sqlBuilder.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString)
        Return dt.Rows.Count

    End Function

#End Region

#Region " 拡張 "

    ''' <summary>
    ''' 新しいIDを取得する
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        ' NEXTVAL advances the PostgreSQL sequence on every call, so each caller gets a distinct
        ' value. A value that is fetched but never inserted is simply skipped.
        Dim sqlBuilder As New StringBuilder
        sqlBuilder.Append("SELECT NEXTVAL('insurance_combi_insurance_combi_id_seq')")
        Return DataHandler.GetScalar(sqlBuilder.ToString)

    End Function

    ''' <summary>
    ''' 新しいSEQを取得する
    ''' </summary>
    Public Shared Function GetNewSeq(ByVal patientID As Integer) As Integer

        Dim sqlBuilder As New StringBuilder

        ' The next seq is one past the highest live seq for the patient; for example, live seqs 1,
        ' 2 and 4 give 5. Rows marked Deleted are left out of MAX.
        sqlBuilder.Append("SELECT MAX(insurance_combi_seq) + 1 FROM insurance_combi")
        sqlBuilder.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        sqlBuilder.AppendFormat(" AND patient_id = {0}", patientID)

        ' When the patient has no live row, MAX yields NULL and NULL + 1 stays NULL, so that case
        ' maps to 1. Otherwise the query runs a second time to fetch the value.
        If IsDBNull(DataHandler.GetScalar(sqlBuilder.ToString)) Then
            Return 1
        Else
            Return DataHandler.GetScalar(sqlBuilder.ToString)
        End If
    End Function


    '''************************************************************
    ''' <summary>
    ''' 分類用Select
    ''' </summary>
    ''' *************************************************************
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByInsuranceCombiCategory(ByVal patient_id As Integer, ByRef base_date As String) As List(Of Insurance_combi)

        ' Lists one patient's live combinations. base_date is ByRef, so the slashes removed below
        ' are also removed from the caller's own variable.
        Dim sqlWhere As New StringBuilder

        '---- "/"の部分を取り除く
        base_date = base_date.Replace("/", "")


        ' patient_id is formatted by ToSqlValue and then wrapped in single quotes before being
        ' placed in the condition.
        sqlWhere.Append(String.Format(" patient_id = '{0}'", Utility.ToSqlValue(patient_id)))
        sqlWhere.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' The ORDER BY rides inside the WHERE text, and GetByWhere pastes it after the conditions,
        ' so the query ends with it. A boolean sorted descending puts true first in PostgreSQL, so
        ' combinations whose first public money id is above zero come first, and ties fall back to
        ' insurance_combi_id ascending.
        sqlWhere.Append(" order by patient_public_money_id1 > 0 desc, insurance_combi_id ")

        ' Going through GetByWhere means these rows are mapped exactly as in every other list
        ' read.
        Return GetByWhere(sqlWhere.ToString())
    End Function

#End Region

End Class

End Namespace
