Option Explicit On
Option Strict On

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports System.Data

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Shared methods that read and write the kwdidx_l1 table by building SQL text and passing it
	''' to DataHandler. The select methods add an optional WHERE clause and run the query. Each
	''' result row is then copied either into a list of Kwdidx_l1 objects or into a typed
	''' Kwdidx_l1Table, converting nulls through Utility. Insert and Update check the object's
	''' business rules before any SQL is built, and write every value as a literal produced by
	''' Utility.ToSqlValue. GetAll, GetTable and CountAll hide rows whose data_state is Deleted,
	''' while Delete and DeleteByWhere remove rows physically. The DataObjectMethod attributes let
	''' design-time data-source tools list these methods.
	''' </summary>
	Public NotInheritable Class Kwdidx_l1Manager

        '**************************************************************************
        '* Select methods

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Kwdidx_l1)
            ' Only rows marked Deleted are left out, so rows in every other data_state are
            ' returned; the enum value becomes SQL text through ToSqlValue.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Kwdidx_l1)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM kwdidx_l1")
            ' An empty whereSQL adds no WHERE clause, so every row comes back, including deleted
            ' ones. whereSQL must not be Nothing, because its Length is read, and its text is
            ' appended exactly as given.
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The whole result set is loaded into memory before any object is built.
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim list As New List(Of Kwdidx_l1)
            ' Columns are looked up by name, so renaming a column in the table breaks this mapping
            ' at run time.
            For Each row As DataRow In table.Rows
                Dim biz As New Kwdidx_l1()
                ' Key and text columns are mapped as strings, ids as numbers through NullToZero
                ' and dates through NullToDate, so DBNull never reaches a property.
                biz.Kwd_bunsho_no = Utility.NullToString(row("Kwd_bunsho_no"))
                biz.Kwd_kubun_code = Utility.NullToString(row("Kwd_kubun_code"))
                biz.Kwd_bunsetu_no = Utility.NullToString(row("Kwd_bunsetu_no"))
                biz.Kwd_occurs_no = Utility.NullToString(row("Kwd_occurs_no"))
                biz.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))
                biz.Kwd_wrd_code = Utility.NullToString(row("Kwd_wrd_code"))
                biz.Kwd_data = Utility.NullToString(row("Kwd_data"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                ' The stored number is cast straight to the enum; a number with no matching member
                ' still casts without error.
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

                list.Add(biz)
            Next
            Return list
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Kwdidx_l1Table
            ' Uses the same filter as GetAll but returns the typed table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Kwdidx_l1Table
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM kwdidx_l1")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim tabledata As New Kwdidx_l1Table()
            For Each row As DataRow In table.Rows
                ' The new row takes the table's schema but is not part of the table until
                ' AddKwdidx_l1Row is called below.
                Dim r As Kwdidx_l1Row = tabledata.NewKwdidx_l1Row()
                r.Kwd_bunsho_no = Utility.NullToString(row("Kwd_bunsho_no"))
                r.Kwd_kubun_code = Utility.NullToString(row("Kwd_kubun_code"))
                r.Kwd_bunsetu_no = Utility.NullToString(row("Kwd_bunsetu_no"))
                r.Kwd_occurs_no = Utility.NullToString(row("Kwd_occurs_no"))
                r.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))
                r.Kwd_wrd_code = Utility.NullToString(row("Kwd_wrd_code"))
                r.Kwd_data = Utility.NullToString(row("Kwd_data"))
                r.Base_id = Utility.NullToZero(row("Base_id"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

                tabledata.AddKwdidx_l1Row(r)
            Next
            Return tabledata
        End Function

        '**************************************************************************
        '* Insert methods

        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Kwdidx_l1)
            ' If validation fails, nothing is sent to the database, and the exception message
            ' holds the broken rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            ' The thirteen column names must stay in the same order as the thirteen values
            ' appended below.
            sql.Append("INSERT INTO kwdidx_l1 (")
            sql.Append("kwd_bunsho_no")
            sql.Append(",kwd_kubun_code")
            sql.Append(",kwd_bunsetu_no")
            sql.Append(",kwd_occurs_no")
            sql.Append(",kwd_prm_code")
            sql.Append(",kwd_wrd_code")
            sql.Append(",kwd_data")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The first value has no leading comma; each later value adds ", " in front.
            sql.Append(Utility.ToSqlValue(biz.Kwd_bunsho_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_kubun_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_bunsetu_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_occurs_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_prm_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_wrd_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Kwd_data))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            ' Audit dates and user ids are written exactly as set on biz, so the caller must fill
            ' them in.
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())
        End Sub

        '**************************************************************************
        '* Update methods

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Kwdidx_l1)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("UPDATE kwdidx_l1 SET ")
            ' AppendLine ends each clause with a line break, which is the only thing separating
            ' the last SET item from the WHERE below.
            sql.AppendLine(String.Format("kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))
            sql.AppendLine(String.Format(", kwd_kubun_code = {0}", Utility.ToSqlValue(biz.Kwd_kubun_code)))
            sql.AppendLine(String.Format(", kwd_bunsetu_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsetu_no)))
            sql.AppendLine(String.Format(", kwd_occurs_no = {0}", Utility.ToSqlValue(biz.Kwd_occurs_no)))
            sql.AppendLine(String.Format(", kwd_prm_code = {0}", Utility.ToSqlValue(biz.Kwd_prm_code)))
            sql.AppendLine(String.Format(", kwd_wrd_code = {0}", Utility.ToSqlValue(biz.Kwd_wrd_code)))
            sql.AppendLine(String.Format(", kwd_data = {0}", Utility.ToSqlValue(biz.Kwd_data)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date is overwritten too, so biz must still carry the original creation
            ' values.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is found by the four columns kwd_bunsho_no, kwd_kubun_code, kwd_bunsetu_no
            ' and kwd_occurs_no. These keys are also in the SET list with the same values, so this
            ' method cannot change a key, and if no row matches, no row is created.
            sql.AppendLine(String.Format("WHERE kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))
            sql.AppendLine(String.Format("AND kwd_kubun_code = {0}", Utility.ToSqlValue(biz.Kwd_kubun_code)))
            sql.AppendLine(String.Format("AND kwd_bunsetu_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsetu_no)))
            sql.AppendLine(String.Format("AND kwd_occurs_no = {0}", Utility.ToSqlValue(biz.Kwd_occurs_no)))

            DataHandler.Update(sql.ToString())
        End Sub

        '**************************************************************************
        '* Delete methods

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()
            ' Removes every row in the table, whatever its data_state, unlike the filtered select
            ' and count methods.
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM kwdidx_l1")

            DataHandler.Delete(sql.ToString())
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM kwdidx_l1")
            ' WHERE is always added here, even for an empty whereSQL, so callers must pass a
            ' condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

        '**************************************************************************
        '* Count methods

#Region "CountAll"
        Public Shared Function CountAll() As Integer
            ' Counts the same rows that GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region


#Region "CountByWhere"
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            ' The trailing space followed by " WHERE " leaves a double space, which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM kwdidx_l1 ")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single value, which is converted to Integer with CType.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function
#End Region

	End Class
End Namespace
