Option Strict Off

Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Managers
''' <summary>
''' Static data-access class for the documentmst_v6 table: every method builds a SQL string in a
''' StringBuilder and hands it to DataHandler, so no state is kept between calls. The read methods
''' map each returned DataRow column by column onto a business object or typed row, and the write
''' methods serialize an object's properties back through ToSqlValue.
''' </summary>
Public NotInheritable Class Documentmst_v6Manager

#Region "Selects"

    ''' <summary>
    ''' Gets the documentmst_v6 object by the specified primary key values.
    ''' </summary>
    ''' <param name="document_type">Value of document_type.</param>
    ''' <returns>A Documentmst_v6 object.</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByPrimaryKey(ByVal document_type As Integer) As Business.Documentmst_v6

        ' Lookup is by document_type alone, so that column is treated as the whole primary key
        ' here and in Update and Delete.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM documentmst_v6 WHERE ")
        sql.Append(String.Format("document_type = {0}", Utility.ToSqlValue(document_type)))
        ' Rows marked deleted are filtered out, so a key whose only row is soft-deleted yields
        ' Nothing just as a missing key does.
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is read; if the key matched several rows the rest are ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim obj As New Business.Documentmst_v6

            ' DataRow column lookup falls back to a case-insensitive match, so these capitalized
            ' names resolve to the lower-case columns used in the SQL; the NullTo helper for each
            ' column is matched to the property's type, and this same mapping block appears in
            ' GetByWhere and GetTableByWhere and must be kept in step with them.
            obj.Document_type = NullToZero(dr("Document_type"))
            obj.Document_seq = NullToZero(dr("Document_seq"))
            obj.Document_name = NullToString(dr("Document_name"))
            obj.Insurance_flg = NullToString(dr("Insurance_flg"))
            obj.Dentistry_kbn = NullToString(dr("Dentistry_kbn"))
            obj.Remark_only_flg = NullToString(dr("Remark_only_flg"))
            obj.Karte_kbn = NullToString(dr("Karte_kbn"))
            obj.Karte_color = NullToString(dr("Karte_color"))
            obj.Type_name = NullToString(dr("Type_name"))
            obj.Karte_type = NullToZero(dr("Karte_type"))
            obj.Base_id = NullToZero(dr("Base_id"))
            obj.Create_date = NullToDate(dr("Create_date"))
            obj.Create_user_id = NullToZero(dr("Create_user_id"))
            obj.Update_date = NullToDate(dr("Update_date"))
            obj.Update_user_id = NullToZero(dr("Update_user_id"))
            obj.Data_state = NullToZero(dr("Data_state"))

            Return obj
        End If

    End Function

    ''' <summary>
    ''' Gets all documentmst_v6 objects.
    ''' </summary>
    ''' <returns>A List of Documentmst_v6 objects.</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetAll() As List(Of Business.Documentmst_v6)

        ' Delegates to GetByWhere with the same deleted-state filter that GetByPrimaryKey uses, so
        ' GetAll and GetByPrimaryKey agree on which rows exist.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Gets a collection of documentmst_v6 objects by the specified SQL WHERE clause.
    ''' </summary>
    ''' <param name="whereSQL">An SQL WHERE clause to determine which objects to get.</param>
    ''' <returns>A List of Documentmst_v6 objects.</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Documentmst_v6)

        ' Unlike GetAll, this adds no data_state filter: the caller's clause is used verbatim, so
        ' soft-deleted rows come back unless the clause excludes them.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM documentmst_v6")
        ' An empty clause produces a bare SELECT of every row; whereSQL must not be Nothing,
        ' because reading Length on it would throw.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim lst As New List(Of Business.Documentmst_v6)

        ' One business object is created per result row, in the order the database returns them;
        ' an empty result yields an empty list rather than Nothing.
        For Each dr As DataRow In dt.Rows

            Dim obj As New Business.Documentmst_v6
            obj.Document_type = NullToZero(dr("Document_type"))
            obj.Document_seq = NullToZero(dr("Document_seq"))
            obj.Document_name = NullToString(dr("Document_name"))
            obj.Insurance_flg = NullToString(dr("Insurance_flg"))
            obj.Dentistry_kbn = NullToString(dr("Dentistry_kbn"))
            obj.Remark_only_flg = NullToString(dr("Remark_only_flg"))
            obj.Karte_kbn = NullToString(dr("Karte_kbn"))
            obj.Karte_color = NullToString(dr("Karte_color"))
            obj.Type_name = NullToString(dr("Type_name"))
            obj.Karte_type = NullToZero(dr("Karte_type"))
            obj.Base_id = NullToZero(dr("Base_id"))
            obj.Create_date = NullToDate(dr("Create_date"))
            obj.Create_user_id = NullToZero(dr("Create_user_id"))
            obj.Update_date = NullToDate(dr("Update_date"))
            obj.Update_user_id = NullToZero(dr("Update_user_id"))
            obj.Data_state = NullToZero(dr("Data_state"))

            lst.Add(obj)

        Next

        Return lst

    End Function

    ''' <summary>
    ''' Gets a Documentmst_v6Table object of all documentmst_v6 objects.
    ''' </summary>
    ''' <returns>A Documentmst_v6Table object.</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTable() As Documentmst_v6Table

        ' Same filter as GetAll, but the result is the typed Documentmst_v6Table instead of a
        ' list.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Gets a Documentmst_v6Table object by the specified SQL WHERE clause.
    ''' </summary>
    ''' <param name="whereSQL">An SQL WHERE clause to determine which objects to get.</param>
    ''' <returns>A Documentmst_v6Table object.</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Documentmst_v6Table

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM documentmst_v6")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Same query shape as GetByWhere, including the empty-clause case that returns every row
        ' with no deleted filter.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim tbl As New Documentmst_v6Table

        For Each dr As DataRow In dt.Rows

            ' NewDocumentmst_v6Row only creates a row with the table's schema; it is not part of
            ' the table until AddDocumentmst_v6Row runs below.
            Dim row As Documentmst_v6Row = tbl.NewDocumentmst_v6Row()

            row.Document_type = NullToZero(dr("Document_type"))
            row.Document_seq = NullToZero(dr("Document_seq"))
            row.Document_name = NullToString(dr("Document_name"))
            row.Insurance_flg = NullToString(dr("Insurance_flg"))
            row.Dentistry_kbn = NullToString(dr("Dentistry_kbn"))
            row.Remark_only_flg = NullToString(dr("Remark_only_flg"))
            row.Karte_kbn = NullToString(dr("Karte_kbn"))
            row.Karte_color = NullToString(dr("Karte_color"))
            row.Type_name = NullToString(dr("Type_name"))
            row.Karte_type = NullToZero(dr("Karte_type"))
            row.Base_id = NullToZero(dr("Base_id"))
            row.Create_date = NullToDate(dr("Create_date"))
            row.Create_user_id = NullToZero(dr("Create_user_id"))
            row.Update_date = NullToDate(dr("Update_date"))
            row.Update_user_id = NullToZero(dr("Update_user_id"))
            row.Data_state = NullToZero(dr("Data_state"))

            tbl.AddDocumentmst_v6Row(row)

        Next

        Return tbl

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' Validation runs before any SQL is built, so an invalid object throws
    ''' InvalidBusinessObjectException carrying the broken-rule text and nothing is written.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(ByVal biz As Models.Documentmst_v6)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list are positional: the sixteen entries must stay in the
        ' same order, or values land in the wrong columns.
        sql.Append("INSERT INTO documentmst_v6 (")
        sql.Append("document_type")
        sql.Append(",document_seq")
        sql.Append(",document_name")
        sql.Append(",insurance_flg")
        sql.Append(",dentistry_kbn")
        sql.Append(",remark_only_flg")
        sql.Append(",karte_kbn")
        sql.Append(",karte_color")
        sql.Append(",type_name")
        sql.Append(",karte_type")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Every value, including the key and the audit fields, comes from the object as given;
        ' Insert fills in no dates or user ids itself.
        sql.Append(ToSqlValue(biz.Document_type))
        sql.Append(", " + ToSqlValue(biz.Document_seq))
        sql.Append(", " + ToSqlValue(biz.Document_name))
        sql.Append(", " + ToSqlValue(biz.Insurance_flg))
        sql.Append(", " + ToSqlValue(biz.Dentistry_kbn))
        sql.Append(", " + ToSqlValue(biz.Remark_only_flg))
        sql.Append(", " + ToSqlValue(biz.Karte_kbn))
        sql.Append(", " + ToSqlValue(biz.Karte_color))
        sql.Append(", " + ToSqlValue(biz.Type_name))
        sql.Append(", " + ToSqlValue(biz.Karte_type))
        sql.Append(", " + ToSqlValue(biz.Base_id))
        sql.Append(", " + ToSqlValue(biz.Create_date))
        sql.Append(", " + ToSqlValue(biz.Create_user_id))
        sql.Append(", " + ToSqlValue(biz.Update_date))
        sql.Append(", " + ToSqlValue(biz.Update_user_id))
        sql.Append(", " + ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())

    End Sub

#End Region

#Region "Updates"

    ''' <summary>
    ''' Same validation gate as Insert: an invalid object throws before the UPDATE is built.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub Update(ByVal biz As Models.Documentmst_v6)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE documentmst_v6 SET ")
        ' document_type is absent from the SET list because it is the row selector in the WHERE
        ' clause, so Update cannot change a row's key.
        sql.AppendLine(String.Format("document_seq = {0}", Utility.ToSqlValue(biz.Document_seq)))
        sql.AppendLine(String.Format(", document_name = {0}", Utility.ToSqlValue(biz.Document_name)))
        sql.AppendLine(String.Format(", insurance_flg = {0}", Utility.ToSqlValue(biz.Insurance_flg)))
        sql.AppendLine(String.Format(", dentistry_kbn = {0}", Utility.ToSqlValue(biz.Dentistry_kbn)))
        sql.AppendLine(String.Format(", remark_only_flg = {0}", Utility.ToSqlValue(biz.Remark_only_flg)))
        sql.AppendLine(String.Format(", karte_kbn = {0}", Utility.ToSqlValue(biz.Karte_kbn)))
        sql.AppendLine(String.Format(", karte_color = {0}", Utility.ToSqlValue(biz.Karte_color)))
        sql.AppendLine(String.Format(", type_name = {0}", Utility.ToSqlValue(biz.Type_name)))
        sql.AppendLine(String.Format(", karte_type = {0}", Utility.ToSqlValue(biz.Karte_type)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are written back from the object too, so an object whose
        ' creation fields were never loaded overwrites the stored values.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' AppendLine puts each assignment on its own line; the line breaks are plain whitespace to
        ' SQL and do not change the statement.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' If no row has this document_type the UPDATE affects nothing and no error is raised here.
        sql.Append(String.Format(" WHERE document_type = {0}", Utility.ToSqlValue(biz.Document_type)))

        DataHandler.Update(sql.ToString())

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' This removes the row outright, unlike the reads, which only hide rows whose data_state is
    ''' Deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(ByVal document_type As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM documentmst_v6 WHERE ")
        ' Matches on document_type alone, so every row sharing that value is removed.
        sql.Append(String.Format("document_type = {0}", Utility.ToSqlValue(document_type)))

        DataHandler.Delete(sql.ToString())
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Unlike GetByWhere and CountByWhere, WHERE is appended unconditionally, so the caller
        ' must always pass a non-empty clause.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM documentmst_v6")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

#End Region

#Region "Other"

    Public Shared Function CountAll() As Integer

        ' Counts with the same deleted-state filter as GetAll, so CountAll equals GetAll().Count
        ' when the table does not change between the calls.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        ' The trailing space plus the leading space of " WHERE " gives a double space, which SQL
        ' ignores.
        sql.Append("SELECT COUNT(*) FROM documentmst_v6 ")
        ' As in GetByWhere, an empty clause counts every row including soft-deleted ones, and
        ' Nothing would throw on Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' COUNT(*) returns a single scalar; CInt converts it, so a table of 3 live rows and 1
        ' deleted row gives 3 from CountAll and 4 from CountByWhere("").
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region


End Class
End Namespace
