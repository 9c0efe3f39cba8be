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
    ''' Business Object Manager for Templatemst_v6
    ''' </summary>
    Public NotInheritable Class Templatemst_v6Manager

#Region " Constructors "

        ''' <summary>
        ''' Every member of the class is Shared, so this constructor has nothing to set up.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Select "

        ''' <summary>
        ''' Get by primary key
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal template_code As Integer) As Templatemst_v6

            ' GetByPrimaryKey looks up one template by template_code. The data_state filter is
            ' part of the same query, so a soft-deleted row counts as absent.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM templatemst_v6 WHERE ")
            sql.Append(String.Format("template_code = {0}", Utility.ToSqlValue(template_code)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' Nothing is returned when no row matches. That happens when the code does not exist
            ' and also when its row is marked Deleted, so callers must check for Nothing before
            ' using the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is mapped. template_code is used as the key, and any further rows
            ' are ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Templatemst_v6
            ' Each column passes through a Utility Null-to helper before assignment, so DBNull
            ' never reaches the typed properties directly.
            biz.Template_code = Utility.NullToZero(dr("Template_code"))
            biz.Template_seq = Utility.NullToZero(dr("Template_seq"))
            biz.Template_name = Utility.NullToString(dr("Template_name"))
            biz.Jpg_image_no = Utility.NullToZero(dr("Jpg_image_no"))
            biz.Pnp_image_no = Utility.NullToZero(dr("Pnp_image_no"))
            biz.Clinic_kb = Utility.NullToString(dr("Clinic_kb"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' CType turns the stored number into the enum without a range check. A number with no
            ' matching member still produces an enum value.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            Return biz
        End Function

        ''' <summary>
        ''' Get All
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Templatemst_v6)
            ' The condition keeps only rows whose data_state is not Deleted. GetByWhere itself
            ' adds no such filter, so callers with their own condition must include it.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Templatemst_v6)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM templatemst_v6")
            ' whereSQL is inserted verbatim after WHERE. An empty string returns the whole table,
            ' including deleted rows. Nothing throws on .Length before any query is sent.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The query runs once and the result is fully loaded before mapping. No matching rows
            ' gives an empty list, not Nothing.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim items As New List(Of Templatemst_v6)
            Dim biz As Templatemst_v6
            For Each dr As DataRow In dt.Rows
                ' A fresh object for each row keeps the list items independent. The mapping
                ' matches GetByPrimaryKey field for field, so a new column must be added in both
                ' places and in GetTableByWhere.
                biz = New Templatemst_v6
                biz.Template_code = Utility.NullToZero(dr("Template_code"))
                biz.Template_seq = Utility.NullToZero(dr("Template_seq"))
                biz.Template_name = Utility.NullToString(dr("Template_name"))
                biz.Jpg_image_no = Utility.NullToZero(dr("Jpg_image_no"))
                biz.Pnp_image_no = Utility.NullToZero(dr("Pnp_image_no"))
                biz.Clinic_kb = Utility.NullToString(dr("Clinic_kb"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
                items.Add(biz)
            Next

            Return items
        End Function

        ''' <summary>
        ''' Get DataTable of all
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Templatemst_v6Table
            ' GetTable uses the same soft-delete filter as GetAll, but fills the typed table
            ' instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get DataTable by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Templatemst_v6Table

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM templatemst_v6")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim items As New Templatemst_v6Table
            Dim biz As Templatemst_v6Row
            For Each dr As DataRow In dt.Rows
                ' NewTemplatemst_v6Row only creates a row with the table's schema. The row becomes
                ' part of the table when AddTemplatemst_v6Row attaches it at the end of the loop.
                biz = items.NewTemplatemst_v6Row
                biz.Template_code = Utility.NullToZero(dr("Template_code"))
                biz.Template_seq = Utility.NullToZero(dr("Template_seq"))
                biz.Template_name = Utility.NullToString(dr("Template_name"))
                biz.Jpg_image_no = Utility.NullToZero(dr("Jpg_image_no"))
                biz.Pnp_image_no = Utility.NullToZero(dr("Pnp_image_no"))
                biz.Clinic_kb = Utility.NullToString(dr("Clinic_kb"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
                items.AddTemplatemst_v6Row(biz)
            Next

            Return items
        End Function

#End Region

#Region " Modify "

        ''' <summary>
        ''' Insert
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Templatemst_v6)

            ' Validation happens before any SQL is built. A failing object throws
            ' InvalidBusinessObjectException with the broken-rule text, and nothing is written.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            ' template_code is inserted from the object as given, so the caller must set it
            ' beforehand. The column list and the VALUES list are matched only by position, so
            ' both must change together.
            sql.Append("INSERT INTO templatemst_v6 (")
            sql.Append("template_code")
            sql.Append(",template_seq")
            sql.Append(",template_name")
            sql.Append(",jpg_image_no")
            sql.Append(",pnp_image_no")
            sql.Append(",clinic_kb")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' Each value is rendered as a SQL literal by Utility.ToSqlValue and concatenated into
            ' the statement.
            sql.Append(Utility.ToSqlValue(biz.Template_code))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Template_seq)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Template_name)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Jpg_image_no)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Pnp_image_no)))
            sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Clinic_kb)))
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
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Templatemst_v6)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            ' template_code is left out of the SET list and appears only in the WHERE clause.
            ' Update therefore never changes a template's code, and it targets the row whose code
            ' the object currently holds.
            sql.Append("UPDATE templatemst_v6 SET ")
            sql.AppendLine(String.Format("template_seq = {0}", Utility.ToSqlValue(biz.Template_seq)))
            sql.AppendLine(String.Format(", template_name = {0}", Utility.ToSqlValue(biz.Template_name)))
            sql.AppendLine(String.Format(", jpg_image_no = {0}", Utility.ToSqlValue(biz.Jpg_image_no)))
            sql.AppendLine(String.Format(", pnp_image_no = {0}", Utility.ToSqlValue(biz.Pnp_image_no)))
            sql.AppendLine(String.Format(", clinic_kb = {0}", Utility.ToSqlValue(biz.Clinic_kb)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation columns are written from the object too, so whatever values it holds
            ' replace the stored create_date and create_user_id.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The statement's lines come from AppendLine, and SQL treats those breaks as
            ' whitespace. The WHERE clause closes the statement.
            sql.Append(String.Format(" WHERE template_code = {0}", Utility.ToSqlValue(biz.Template_code)))

            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Delete
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal template_code As Integer)

            Dim sql As New StringBuilder
            ' The row is removed physically by its code, whatever its data_state. GetByPrimaryKey
            ' and GetAll would already hide a row that was only marked Deleted.
            sql.Append("DELETE FROM templatemst_v6 WHERE ")
            sql.Append(String.Format("template_code = {0}", Utility.ToSqlValue(template_code)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Delete by where
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM templatemst_v6")
            ' WHERE is always appended, unlike in the select and count methods, so callers must
            ' pass a non-empty condition. The delete is physical, not a data_state change.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Count all
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' The count covers only rows not marked Deleted, so it agrees with the number of items
            ' GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count by where
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM templatemst_v6 ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns one scalar, which CInt converts. An empty whereSQL counts every
            ' row, including deleted ones.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

#End Region

#Region " Misc Methods "

        ''' <summary>
        ''' GetNewID advances the sequence named for the template_code column and returns the new
        ''' value. Each call consumes a number even if no insert follows, so codes may have gaps.
        ''' Insert takes template_code from the object, so a value obtained here must be assigned to
        ''' Template_code before Insert to be used.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('templatemst_v6_template_code_seq')")
            ' CInt converts the scalar result. A sequence value beyond the Integer range would
            ' make CInt throw an OverflowException instead of returning a code.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#End Region


    End Class
End Namespace
