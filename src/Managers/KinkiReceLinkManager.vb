Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Class that contains methods to interact with the KinkiReceLink table.
    ''' </summary>
    Public NotInheritable Class KinkiReceLinkManager
        '*****************************************************************************
        'GetAll
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.KinkiReceLink)
            ' Delegates to GetByWhere with a filter that leaves out rows whose data_state equals
            ' the Deleted state, so rows marked deleted stay in the table but are not returned
            ' here. The resulting query is SELECT * FROM KinkiReceLink WHERE data_state <>
            ' followed by the SQL text that Utility.ToSqlValue produces for
            ' Enums.DataState.Deleted.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'GetByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.KinkiReceLink)
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM KinkiReceLink")
            ' whereSQL is appended verbatim as the condition, so callers must pass a complete SQL
            ' predicate with any values already rendered by Utility.ToSqlValue. An empty string
            ' adds no WHERE and returns every row, deleted ones included. Nothing fails on .Length
            ' with a NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' DataHandler runs the finished statement and hands back the result set as a
            ' DataTable, which is then mapped row by row.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim lst As New List(Of FENDAZA.Business.KinkiReceLink)()
            ' One business object is built per row, in the order the database returned them; a
            ' query with no matches yields an empty list, not Nothing.
            For Each row As DataRow In dt.Rows
                Dim kinkireceLinkBiz As New FENDAZA.Business.KinkiReceLink()
                ' Columns are read by name, and DataRow name lookup ignores case when the name is
                ' unambiguous, so these Pascal-cased names match the lowercase names used by
                ' Insert and Update. Each value goes through the Utility helper that matches the
                ' property's type.
                kinkireceLinkBiz.Wrd_wrd_code = Utility.NullToString(row("Wrd_wrd_code"))
                kinkireceLinkBiz.Wrd_name = Utility.NullToString(row("Wrd_name"))
                kinkireceLinkBiz.Wrd_rece_code = Utility.NullToString(row("Wrd_rece_code"))
                kinkireceLinkBiz.Wrd_rece_matching = Utility.NullToString(row("Wrd_rece_matching"))
                kinkireceLinkBiz.Base_id = Utility.NullToZero(row("Base_id"))
                kinkireceLinkBiz.Create_date = Utility.NullToDate(row("Create_date"))
                kinkireceLinkBiz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                kinkireceLinkBiz.Update_date = Utility.NullToDate(row("Update_date"))
                kinkireceLinkBiz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                ' The stored number is cast straight to Enums.DataState; CType on an enum does not
                ' check that the number is a defined member.
                kinkireceLinkBiz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                lst.Add(kinkireceLinkBiz)
            Next
            Return lst
        End Function

        '*****************************************************************************
        'GetTable
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As KinkiReceLinkTable
            ' Applies the same deleted-state filter as GetAll, but returns the rows in the typed
            ' KinkiReceLinkTable instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'GetTableByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As KinkiReceLinkTable
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM KinkiReceLink")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' Rows are created from tbl and then added back with AddKinkiReceLinkRow; a row made
            ' by NewKinkiReceLinkRow belongs to the table only after that add.
            Dim tbl As New KinkiReceLinkTable()
            For Each row As DataRow In dt.Rows
                Dim r As KinkiReceLinkRow = tbl.NewKinkiReceLinkRow()
                r.Wrd_wrd_code = Utility.NullToString(row("Wrd_wrd_code"))
                r.Wrd_name = Utility.NullToString(row("Wrd_name"))
                r.Wrd_rece_code = Utility.NullToString(row("Wrd_rece_code"))
                r.Wrd_rece_matching = Utility.NullToString(row("Wrd_rece_matching"))
                r.Base_id = Utility.NullToZero(row("Base_id"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                tbl.AddKinkiReceLinkRow(r)
            Next
            Return tbl
        End Function

        '*****************************************************************************
        'Insert
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.KinkiReceLink)
            'Validation
            If Not biz.IsValid Then
                ' Validation runs before any SQL is built, so an invalid object raises
                ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing
                ' reaches the database.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()

            ' The column list and the VALUES list are matched by position, so a new column must be
            ' added at the same place in both.
            sql.Append("INSERT INTO KinkiReceLink (")
            sql.Append("wrd_wrd_code")
            sql.Append(",wrd_name")
            sql.Append(",wrd_rece_code")
            sql.Append(",wrd_rece_matching")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Each value is turned into SQL text by Utility.ToSqlValue and concatenated. The first
            ' value has no leading comma and every later one starts with ", ".
            sql.Append(Utility.ToSqlValue(biz.Wrd_wrd_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Wrd_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Wrd_rece_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Wrd_rece_matching))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' All ten columns, including the create and update audit fields and data_state, are
            ' written exactly as the object holds them; nothing here fills them in.
            DataHandler.Insert(sql.ToString())
        End Sub

        '*****************************************************************************
        'Update
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.KinkiReceLink)
            'Validation
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()

            ' Every column is rewritten, including create_date and create_user_id, so the object
            ' passed in must still carry the original creation values or they are replaced.
            ' AppendLine puts each clause on its own line, which SQL treats as whitespace.
            sql.Append("UPDATE KinkiReceLink SET ")
            sql.AppendLine(String.Format("wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))
            sql.AppendLine(String.Format(", wrd_name = {0}", Utility.ToSqlValue(biz.Wrd_name)))
            sql.AppendLine(String.Format(", wrd_rece_code = {0}", Utility.ToSqlValue(biz.Wrd_rece_code)))
            sql.AppendLine(String.Format(", wrd_rece_matching = {0}", Utility.ToSqlValue(biz.Wrd_rece_matching)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched on wrd_wrd_code alone, and the SET list writes that same value
            ' back, so Update cannot change a row's code. An object whose code matches no row
            ' changes nothing.
            sql.AppendLine(String.Format(" WHERE wrd_wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_wrd_code)))

            DataHandler.Update(sql.ToString())
        End Sub

        '*****************************************************************************
        'Delete
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()
            Dim sql As New StringBuilder()
            ' With no WHERE clause this physically removes every row, including rows the select
            ' methods already filter out as deleted.
            sql.Append("DELETE FROM KinkiReceLink")
            DataHandler.Delete(sql.ToString())
        End Sub

        '*****************************************************************************
        'DeleteByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM KinkiReceLink")
            ' Unlike the select and count methods, WHERE is appended unconditionally, so whereSQL
            ' must be a non-empty predicate for the statement to be valid.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

        '*****************************************************************************
        'CountAll
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        Public Shared Function CountAll() As Integer
            ' Uses the same deleted-state filter as GetAll, so for the same table contents
            ' CountAll equals GetAll().Count.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'CountByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            ' The trailing space here plus the leading space of " WHERE " gives a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM KinkiReceLink ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' GetScalar's result is converted to Integer with CType. COUNT(*) always yields one
            ' numeric value, which is zero when no row matches.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

    End Class

End Namespace
