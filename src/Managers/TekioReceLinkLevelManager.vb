Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Business Object Manager for TekioReceLinkLevel
    ''' </summary>
    Public NotInheritable Class TekioReceLinkLevelManager

#Region " Constructors "

        ''' <summary>
        ''' Every member of the class is Shared, so the instance constructor does no work and
        ''' callers use the class name directly.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Select "

        ''' <summary>
        ''' Get All
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of TekioReceLinkLevel)
            ' The condition keeps only rows whose data_state differs from the Deleted enum value,
            ' so soft-deleted rows are hidden. GetByWhere adds no such filter of its own, so a
            ' caller passing a custom condition must include this test to get the same view.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of TekioReceLinkLevel)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM TekioReceLinkLevel")
            ' whereSQL is placed into the statement verbatim after WHERE. An empty string selects
            ' the whole table, including rows marked Deleted. Nothing throws on .Length before any
            ' query runs.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The query runs once and the whole result is loaded into a DataTable before mapping
            ' starts. A query with no matching rows yields an empty list, not Nothing.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim items As New List(Of TekioReceLinkLevel)
            Dim biz As TekioReceLinkLevel
            For Each dr As DataRow In dt.Rows
                ' A new object is made for each row, so the list holds independent instances. The
                ' column names read below must exist in the result, or the DataRow indexer throws.
                biz = New TekioReceLinkLevel
                ' Each column passes through a Utility Null-to helper before assignment, so DBNull
                ' never reaches the typed properties directly.
                biz.Wrd_wrd_code = Utility.NullToString(dr("Wrd_wrd_code"))
                biz.Wrd_name = Utility.NullToString(dr("Wrd_name"))
                biz.Wrd_rece_code = Utility.NullToString(dr("Wrd_rece_code"))
                biz.Wrd_rece_matching = Utility.NullToString(dr("Wrd_rece_matching"))
                biz.Link_level = Utility.NullToString(dr("Link_level"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' The numeric state is cast to the enum with CType. VB does no range check here,
                ' so a stored number with no matching member still becomes an enum value.
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
                items.Add(biz)
            Next

            Return items
        End Function

        ''' <summary>
        ''' Get DataTable of all
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As TekioReceLinkLevelTable
            ' GetTable applies the same soft-delete filter as GetAll, but the rows go into the
            ' typed table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get DataTable by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As TekioReceLinkLevelTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM TekioReceLinkLevel")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim items As New TekioReceLinkLevelTable
            Dim biz As TekioReceLinkLevelRow
            For Each dr As DataRow In dt.Rows
                ' NewTekioReceLinkLevelRow only creates a row with the table's schema. The row is
                ' not part of the table until AddTekioReceLinkLevelRow attaches it at the end of
                ' the loop.
                biz = items.NewTekioReceLinkLevelRow
                biz.Wrd_wrd_code = Utility.NullToString(dr("Wrd_wrd_code"))
                biz.Wrd_name = Utility.NullToString(dr("Wrd_name"))
                biz.Wrd_rece_code = Utility.NullToString(dr("Wrd_rece_code"))
                biz.Wrd_rece_matching = Utility.NullToString(dr("Wrd_rece_matching"))
                biz.Link_level = Utility.NullToString(dr("Link_level"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
                ' Attaching each row right after filling it keeps the table's row order the same
                ' as the query's row order.
                items.AddTekioReceLinkLevelRow(biz)
            Next

            Return items
        End Function

#End Region

#Region " Modify "

        ''' <summary>
        ''' Insert
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.TekioReceLinkLevel)

            ' Validation runs before any SQL is built. An invalid object raises
            ' InvalidBusinessObjectException carrying the broken-rule text, and nothing reaches
            ' the database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            ' The column list and the VALUES list are matched only by position. Adding or
            ' reordering a column needs the same change in both lists, or values land in the wrong
            ' columns.
            sql.Append("INSERT INTO TekioReceLinkLevel (")
            sql.Append("wrd_wrd_code")
            sql.Append(",wrd_name")
            sql.Append(",wrd_rece_code")
            sql.Append(",wrd_rece_matching")
            sql.Append(",link_level")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' Every value, including dates and the enum, is turned into a SQL literal by
            ' Utility.ToSqlValue and joined into the statement text.
            sql.Append(Utility.ToSqlValue(biz.Wrd_wrd_code))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Wrd_name)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Wrd_rece_code)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Wrd_rece_matching)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Link_level)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Base_id)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Create_date)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Create_user_id)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Update_date)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Update_user_id)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Data_state)))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

        ''' <summary>
        ''' Update
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.TekioReceLinkLevel)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            ' The statement is built with AppendLine, so it spans several lines. SQL treats those
            ' line breaks as ordinary whitespace.
            sql.Append("UPDATE TekioReceLinkLevel SET ")
            sql.AppendLine(String.Format("wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))
            sql.AppendLine(String.Format(", wrd_name = {0}", Utility.ToSqlValue(biz.Wrd_name)))
            sql.AppendLine(String.Format(", wrd_rece_code = {0}", Utility.ToSqlValue(biz.Wrd_rece_code)))
            sql.AppendLine(String.Format(", wrd_rece_matching = {0}", Utility.ToSqlValue(biz.Wrd_rece_matching)))
            sql.AppendLine(String.Format(", link_level = {0}", Utility.ToSqlValue(biz.Link_level)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation columns are written from the object as well, so whatever the object
            ' holds replaces the stored create_date and create_user_id.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is found by the pair wrd_wrd_code and link_level. The SET list writes both
            ' back with these same values, so Update cannot change them. Editing either on the
            ' object first makes the statement match a different row, or none.
            sql.AppendLine(String.Format(" WHERE wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))
            sql.AppendLine(String.Format(" AND link_level = {0}", Utility.ToSqlValue(biz.Link_level)))

            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Delete
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()

            Dim sql As New StringBuilder
            ' With no WHERE clause this removes every row of the table physically, whatever its
            ' data_state. It does not mark rows as Deleted.
            sql.Append("DELETE FROM TekioReceLinkLevel")


            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Delete by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM TekioReceLinkLevel")
            ' Unlike the select and count methods, WHERE is always appended here, so callers must
            ' pass a non-empty condition. The delete is physical rather than a data_state change.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Count all
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' The count covers only rows not in the Deleted state, so it matches the number of
            ' items GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count by where
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM TekioReceLinkLevel ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) yields one scalar, which CInt converts. An empty whereSQL counts the whole
            ' table, including rows marked Deleted.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

#End Region

    End Class
End Namespace
