Option Strict On
Option Explicit On

Imports FENDAZA.Managers
Imports FENDAZA.Common
Imports System.Text
Imports FENDAZA.Schema
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Microsoft.VisualBasic


Namespace Managers

    ''' <summary>
    ''' Exposes static methods that operate with Web_interview_answer_line object
    ''' </summary>
    
    Public NotInheritable Class Web_interview_answer_lineManager

#Region " Static Common Query Methods "

        ''' <summary>
        ''' Retrieves and returns one Web_interview_answer_line object based on fields marked as primary key in the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal answer_line_id As Integer) As FENDAZA.Business.Web_interview_answer_line

            ' The key lookup excludes rows whose data_state is Deleted, so such a row reads as
            ' absent. For key 42 the text is "SELECT * FROM web_interview_answer_line WHERE
            ' answer_line_id = ", then Utility.ToSqlValue(42), then " AND data_state <> ", then
            ' the formatted Deleted value.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_answer_line WHERE ")
            sql.Append(String.Format("answer_line_id = {0}", Utility.ToSqlValue(answer_line_id)))

            'Adds Datastate validation
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            
            ' Zero rows means the key is unknown or the row is marked Deleted. Both cases return
            ' Nothing rather than throwing, so callers must test the result before they use it.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is read; a key match gives at most one row.
                Dim dr As DataRow = dt.Rows(0)
                ' Each of the nine columns goes through the Utility Null* helper that matches the
                ' property's type. GetByWhere and GetTableByWhere repeat the same
                ' column-to-property mapping, so a new column must be added in all three places.
                ' The DataRow lookup matches "Answer_line_id" to the lowercase SQL name without
                ' regard to case. A column missing from the result raises an ArgumentException.
                Dim biz As New Business.Web_interview_answer_line
                biz.Answer_line_id = Utility.NullToZero(dr("Answer_line_id"))
                biz.Answer_header_id = Utility.NullToZero(dr("Answer_header_id"))
                biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                biz.Answer_content = Utility.NullToString(dr("Answer_content"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                Return biz
            End If
        End Function

        
        ''' <summary>
        ''' Retrieves and returns all Web_interview_answer_line objects in the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Web_interview_answer_line)
            ' This passes the soft-delete filter to GetByWhere. It is the only list query in this
            ' class that hides Deleted rows on its own.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves and returns a collection of Web_interview_answer_line objects from the database based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Web_interview_answer_line)
            ' No data_state condition is added here; the caller's whereSQL is the whole filter. An
            ' empty string gives every row, Deleted ones included. whereSQL must not be Nothing,
            ' because its Length is read.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_answer_line")
            If whereSQL.Length > 0 Then 
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' No ORDER BY is added, so the list follows whatever row order the database returns.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim data As New List(Of Business.Web_interview_answer_line)
            For Each dr As DataRow In dt.Rows
                Dim biz As New Business.Web_interview_answer_line
                biz.Answer_line_id = Utility.NullToZero(dr("Answer_line_id"))
                biz.Answer_header_id = Utility.NullToZero(dr("Answer_header_id"))
                biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                biz.Answer_content = Utility.NullToString(dr("Answer_content"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                data.Add(biz)
            Next
            ' An empty result gives an empty list, never Nothing.
            Return data
        End Function

#End Region

#Region " Static Strongly Typed Schema Table Retrieval "

        
        ''' <summary>
        ''' Retrieves and returns all Web_interview_answer_line objects in a strongly typed table.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Web_interview_answer_lineTable
            ' This uses the same soft-delete filter as GetAll, but the rows go into the strongly
            ' typed schema table instead of business objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves and returns Web_interview_answer_line objects in a strongly typed DataTable based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Web_interview_answer_lineTable
            ' The clause rules match GetByWhere: an empty whereSQL adds no WHERE and includes
            ' Deleted rows, and Nothing fails on Length.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_answer_line")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim data As New Web_interview_answer_lineTable
            For Each dr As DataRow In dt.Rows
                ' The row is created from the same table it is later added to, so it carries that
                ' table's schema before any value is assigned.
                Dim row As Web_interview_answer_lineRow = data.NewWeb_interview_answer_lineRow()
                row.Answer_line_id = Utility.NullToZero(dr("Answer_line_id"))
                row.Answer_header_id = Utility.NullToZero(dr("Answer_header_id"))
                row.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                row.Answer_content = Utility.NullToString(dr("Answer_content"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' A row from NewWeb_interview_answer_lineRow is detached until this call; if this
                ' line were skipped, the row would not appear in the returned table.
                data.AddWeb_interview_answer_lineRow(row)
            Next
            Return data
        End Function

#End Region

#Region " Static Save Methods "

        ''' <summary>
        ''' Save a Web_interview_answer_line business object.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Web_interview_answer_line)

            ' Validation runs before any SQL is built, so an invalid object sends nothing to the
            ' database. The exception message is the text of the broken-rules list.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' The column list and the VALUES list below are matched by position, so both must keep
            ' the same order. answer_line_id is written explicitly, which means the caller
            ' supplies the key. data_state is not listed, so a new row gets whatever the table
            ' gives that column by default.
            sql.Append("INSERT INTO web_interview_answer_line (")
            
            sql.Append("answer_line_id")
            sql.Append(",answer_header_id")
            sql.Append(",question_type_id")
            sql.Append(",answer_content")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Each value is formatted by Utility.ToSqlValue for its property type. The first value
            ' has no leading comma, and every later one is prefixed with ", ".
            sql.Append(Utility.ToSqlValue(biz.Answer_line_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Answer_header_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Question_type_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Answer_content))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)
            
        End Sub

        ''' <summary>
        ''' Saves a Web_interview_answer_line business object.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Web_interview_answer_line)

            ' This is the same gate as in Insert: nothing is written when IsValid is false.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id. The object must therefore carry the original creation values, or
            ' they are replaced. data_state is not in the SET list and keeps its stored value.
            ' AppendLine puts a line break after each assignment, which SQL treats as whitespace.
            sql.Append("UPDATE web_interview_answer_line SET ")
            sql.AppendLine(String.Format("answer_header_id = {0}", Utility.ToSqlValue(biz.Answer_header_id)))
            sql.AppendLine(String.Format(", question_type_id = {0}", Utility.ToSqlValue(biz.Question_type_id)))
            sql.AppendLine(String.Format(", answer_content = {0}", Utility.ToSqlValue(biz.Answer_content)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' The key appears only in the WHERE clause and is never changed. If no row has this
            ' key, the statement affects nothing.
            sql.Append(String.Format(" WHERE answer_line_id = {0}", Utility.ToSqlValue(biz.Answer_line_id)))


            DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region " Static Delete Methods "

        ''' <summary>
        ''' Deletes a Web_interview_answer_line object from the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal answer_line_id As Integer)

            ' This is a physical DELETE that removes the row whatever its data_state. The read
            ' methods here, by contrast, only skip rows marked Deleted.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_answer_line WHERE ")
            sql.Append(String.Format("answer_line_id = {0}", Utility.ToSqlValue(answer_line_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Deletes Web_interview_answer_line objects based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' Unlike the query methods, this always appends WHERE, so whereSQL must contain a
            ' condition. The text is inserted exactly as given, and matching rows are removed
            ' whatever their data_state.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_answer_line")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region " Static Utility Query Methods "

        ''' <summary>
        ''' Counts the number of Web_interview_answer_line objects in the database.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' This applies the same soft-delete filter as GetAll, so with no changes in between it
            ' equals the number of items GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Counts the number of Web_interview_answer_line objects in the database based on the WHERE clause.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' The space after the table name plus the one before WHERE gives a double space, which
            ' SQL ignores. An empty whereSQL counts every row, Deleted ones included.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM web_interview_answer_line ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' COUNT(*) yields a single value, which CInt converts; CInt throws if that scalar
            ' cannot be converted to Integer.
            Dim count As Object = DataHandler.GetScalar(sql.ToString)
            Return CInt(count)

        End Function

#End Region
        
    End Class

End Namespace
