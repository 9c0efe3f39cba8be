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
    ''' Exposes static methods that operate with Web_interview_question_header object
    ''' </summary>
    
    Public NotInheritable Class Web_interview_question_headerManager

#Region " Static Common Query Methods "

        ''' <summary>
        ''' Retrieves and returns one Web_interview_question_header object based on fields marked as primary key in the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal question_header_id As Integer) As FENDAZA.Business.Web_interview_question_header

            ' Two conditions apply: the header key and data_state not equal to Deleted. For key 7
            ' the text ends with "question_header_id = ", then Utility.ToSqlValue(7), then " AND
            ' data_state <> ", then the formatted Deleted value.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_header WHERE ")
            sql.Append(String.Format("question_header_id = {0}", Utility.ToSqlValue(question_header_id)))

            'Adds Datastate validation
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            
            ' An empty result covers both an unknown key and a header marked Deleted, and either
            ' returns Nothing. Callers must check for Nothing before reading fields.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is read; the key allows at most one match.
                Dim dr As DataRow = dt.Rows(0)
                ' The nine columns are mapped with the Utility Null* helper that fits each
                ' property's type. Interview_name and Remarks use the string variant. GetByWhere
                ' and GetTableByWhere repeat this mapping, so a schema change must be made in all
                ' three. A column absent from the result raises an ArgumentException from the
                ' DataRow indexer.
                Dim biz As New Business.Web_interview_question_header
                biz.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                biz.Version_id = Utility.NullToZero(dr("Version_id"))
                biz.Interview_name = Utility.NullToString(dr("Interview_name"))
                biz.Remarks = Utility.NullToString(dr("Remarks"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                Return biz
            End If
        End Function

        
        ''' <summary>
        ''' Retrieves and returns all Web_interview_question_header objects in the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Web_interview_question_header)
            ' GetByWhere adds no filter of its own, so this data_state condition is what keeps
            ' Deleted headers out of the list.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves and returns a collection of Web_interview_question_header objects from the database based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Web_interview_question_header)
            ' whereSQL is used verbatim as the entire filter. An empty string drops the WHERE and
            ' returns Deleted headers too, and Nothing fails when Length is read.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_header")
            If whereSQL.Length > 0 Then 
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' No ORDER BY is added, so the list order is whatever the database returns.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim data As New List(Of Business.Web_interview_question_header)
            For Each dr As DataRow In dt.Rows
                Dim biz As New Business.Web_interview_question_header
                biz.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                biz.Version_id = Utility.NullToZero(dr("Version_id"))
                biz.Interview_name = Utility.NullToString(dr("Interview_name"))
                biz.Remarks = Utility.NullToString(dr("Remarks"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                data.Add(biz)
            Next
            ' When no rows match, the result is an empty list rather than Nothing.
            Return data
        End Function

#End Region

#Region " Static Strongly Typed Schema Table Retrieval "

        
        ''' <summary>
        ''' Retrieves and returns all Web_interview_question_header objects in a strongly typed table.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Web_interview_question_headerTable
            ' This has the same filter as GetAll, but the result is the strongly typed schema
            ' table rather than a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves and returns Web_interview_question_header objects in a strongly typed DataTable based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Web_interview_question_headerTable
            ' The rules for whereSQL match GetByWhere: an empty string adds no WHERE and includes
            ' Deleted headers.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_header")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim data As New Web_interview_question_headerTable
            For Each dr As DataRow In dt.Rows
                ' The row is created from the table that will hold it, so it has that table's
                ' columns before values are assigned.
                Dim row As Web_interview_question_headerRow = data.NewWeb_interview_question_headerRow()
                row.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                row.Version_id = Utility.NullToZero(dr("Version_id"))
                row.Interview_name = Utility.NullToString(dr("Interview_name"))
                row.Remarks = Utility.NullToString(dr("Remarks"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' The row stays detached, and absent from the returned table, until it is added
                ' here.
                data.AddWeb_interview_question_headerRow(row)
            Next
            Return data
        End Function

#End Region

#Region " Static Save Methods "

        ''' <summary>
        ''' Save a Web_interview_question_header business object.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Web_interview_question_header)

            ' If IsValid is false, the exception carries the broken-rules text and no SQL is built
            ' or sent.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' The nine column names must keep the same order as the values appended below, since
            ' SQL pairs them by position. question_header_id is inserted explicitly, so the caller
            ' sets the key. data_state is omitted and takes the table's default.
            sql.Append("INSERT INTO web_interview_question_header (")
            
            sql.Append("question_header_id")
            sql.Append(",version_id")
            sql.Append(",interview_name")
            sql.Append(",remarks")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Each value is formatted by Utility.ToSqlValue for its property type; every value
            ' after the first gets a ", " prefix.
            sql.Append(Utility.ToSqlValue(biz.Question_header_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Version_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Interview_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)
            
        End Sub

        ''' <summary>
        ''' Saves a Web_interview_question_header business object.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Web_interview_question_header)

            ' This is the same validation gate as in Insert.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' All non-key columns are replaced, create_date and create_user_id included. A caller
            ' must keep the original creation values on the object or they are overwritten.
            ' data_state is not set, so it keeps its stored value. The line breaks from AppendLine
            ' are whitespace to SQL.
            sql.Append("UPDATE web_interview_question_header SET ")
            sql.AppendLine(String.Format("version_id = {0}", Utility.ToSqlValue(biz.Version_id)))
            sql.AppendLine(String.Format(", interview_name = {0}", Utility.ToSqlValue(biz.Interview_name)))
            sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' The key is used only to find the row; if no header has this key, nothing is changed.
            sql.Append(String.Format(" WHERE question_header_id = {0}", Utility.ToSqlValue(biz.Question_header_id)))


            DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region " Static Delete Methods "

        ''' <summary>
        ''' Deletes a Web_interview_question_header object from the database.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal question_header_id As Integer)

            ' This removes the header row outright, regardless of data_state. It is not the soft
            ' delete that the read methods filter on.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_question_header WHERE ")
            sql.Append(String.Format("question_header_id = {0}", Utility.ToSqlValue(question_header_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Deletes Web_interview_question_header objects based on the WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' WHERE is always appended here, so whereSQL must hold a condition, and it is inserted
            ' exactly as given. Matching rows are removed whatever their data_state.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_question_header")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region " Static Utility Query Methods "

        ''' <summary>
        ''' Counts the number of Web_interview_question_header objects in the database.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' This uses the same filter as GetAll, so with no changes in between the count equals
            ' the number of headers GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Counts the number of Web_interview_question_header objects in the database based on the WHERE clause.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' The two adjacent spaces before WHERE are harmless. An empty whereSQL counts every
            ' header, Deleted ones included.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM web_interview_question_header ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' The COUNT(*) scalar is converted with CInt, which throws if the value cannot be
            ' converted to Integer.
            Dim count As Object = DataHandler.GetScalar(sql.ToString)
            Return CInt(count)

        End Function

#End Region
        
    End Class

End Namespace
