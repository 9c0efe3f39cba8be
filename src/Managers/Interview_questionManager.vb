Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' The Manager class for Interview_question business objects.
''' </summary>
''' <remarks>
''' <para>This class is part of the Business Logic Layer.</para>
''' <para>This class is responsible for retrieving, inserting, updating and deleting Interview_question type business objects from the database.</para>
''' </remarks>
Public NotInheritable Class Interview_questionManager
	' A factory class should only provide static methods and should not be inherited.  An exception to this guideline 
	' is when a factory class has been returned by another class allowing external classes to invoke its methods.

    ''' <summary>
    ''' Retrieves a single Interview_question business object by primary key and returns it.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
        ByVal interview_question_id As Integer) As Interview_question

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_question WHERE ")
        SQL.Append(String.Format("interview_question_id = {0}", Utility.ToSqlValue(interview_question_id)))
        SQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' If there was no record returned then do nothing else...
        If dt.Rows.Count = 0 Then Return Nothing

        Dim row As DataRow = dt.Rows(0)

        ' Create the Interview_question object instance.
        Dim biz As New Interview_question

        ' Add the values for the Interview_question object.
        biz.Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
        biz.Interview_question_text = Utility.NullToString(row("Interview_question_text"))
        biz.Interview_question_no = Utility.NullToZero(row("Interview_question_no"))
        biz.Hidden = Utility.NullToZero(row("Hidden"))
        biz.Selection_type = CType(Utility.NullToZero(row("Selection_type")), SelectionType)
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

        ' Return the populated business object.
        Return biz

    End Function

    ''' <summary>
    ''' Retrieves all Interview_question business objects and returns a collectionn.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Interview_question)

        Return GetByWhere(String.Format("data_state <> {0} ORDER BY Interview_question_no", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Retrieves all Interview_question business objects specified in the where clause and returns a collectionn.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Interview_question)

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_question")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' Load the Interview_question business objects.
        Dim list As New List(Of Interview_question)

        For Each row As DataRow In dt.Rows

            ' Create the Interview_question object instance.
            Dim biz As New Interview_question

            ' Add the values for the Interview_question object.
            biz.Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
            biz.Interview_question_text = Utility.NullToString(row("Interview_question_text"))
            biz.Interview_question_no = Utility.NullToZero(row("Interview_question_no"))
            biz.Hidden = Utility.NullToZero(row("Hidden"))
            biz.Selection_type = CType(Utility.NullToZero(row("Selection_type")), SelectionType)
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            ' Load the collectionn.
            list.Add(biz)

        Next

        ' Return the business objects.
        Return list

    End Function

    ''' <summary>
    ''' Retrieves all Interview_question business objects and returns a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Interview_questionTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Retrieves all Interview_question business objects specified in the where clause and returns a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Interview_questionTable

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_question")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' Load the Interview_question business objects.
        Dim data As New Interview_questionTable

        For Each row As DataRow In dt.Rows

            ' Create a new table row.
            Dim newrow As Interview_questionRow = data.NewInterview_questionRow()

            ' Add the values for the Interview_question object.
            newrow.Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
            newrow.Interview_question_text = Utility.NullToString(row("Interview_question_text"))
            newrow.Interview_question_no = Utility.NullToZero(row("Interview_question_no"))
            newrow.Hidden = Utility.NullToZero(row("Hidden"))
            newrow.Selection_type = CType(Utility.NullToZero(row("Selection_type")), SelectionType)
            newrow.Base_id = Utility.NullToZero(row("Base_id"))
            newrow.Create_date = Utility.NullToDate(row("Create_date"))
            newrow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            newrow.Update_date = Utility.NullToDate(row("Update_date"))
            newrow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            newrow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            ' Add the new row to the table.
            data.AddInterview_questionRow(newrow)

        Next

        ' Return the business objects.
        Return data

    End Function

    ''' <summary>
    ''' Inserts records in the database based on the values in the specified business object.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Interview_question)

        ' Throw exception if the business object is not valid.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        ' Build the insert command.
        Dim SQL As StringBuilder = New StringBuilder
        SQL.Append("INSERT INTO interview_question (")
        SQL.Append("interview_question_id")
        SQL.Append(",interview_question_text")
        SQL.Append(",interview_question_no")
        SQL.Append(",hidden")
        SQL.Append(",selection_type")
        SQL.Append(",base_id")
        SQL.Append(",create_date")
        SQL.Append(",create_user_id")
        SQL.Append(",update_date")
        SQL.Append(",update_user_id")
        SQL.Append(",data_state")
        SQL.Append(")")

        SQL.Append(" VALUES (")
        SQL.Append(Utility.ToSqlValue(biz.Interview_question_id))
        SQL.Append(", " + Utility.ToSqlValue(biz.Interview_question_text))
        SQL.Append(", " + Utility.ToSqlValue(biz.Interview_question_no))
        SQL.Append(", " + Utility.ToSqlValue(biz.Hidden))
        SQL.Append(", " + Utility.ToSqlValue(biz.Selection_type))
        SQL.Append(", " + Utility.ToSqlValue(biz.Base_id))
        SQL.Append(", " + Utility.ToSqlValue(biz.Create_date))
        SQL.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        SQL.Append(", " + Utility.ToSqlValue(biz.Update_date))
        SQL.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        SQL.Append(", " + Utility.ToSqlValue(biz.Data_state))
        SQL.Append(")")

        DataHandler.Insert(SQL.ToString)

    End Sub

    ''' <summary>
    ''' Updates records in the database based on the values in the specified business object.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Interview_question)

        ' Throw exception if the business object is not valid.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        ' Build the update command.
        Dim SQL As StringBuilder = New StringBuilder
        SQL.Append("UPDATE interview_question SET ")
        SQL.AppendLine(String.Format("interview_question_text = {0}", Utility.ToSqlValue(biz.Interview_question_text)))
        SQL.AppendLine(String.Format(", interview_question_no = {0}", Utility.ToSqlValue(biz.Interview_question_no)))
        SQL.AppendLine(String.Format(", hidden = {0}", Utility.ToSqlValue(biz.Hidden)))
        SQL.AppendLine(String.Format(", selection_type = {0}", Utility.ToSqlValue(biz.Selection_type)))
        SQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        SQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        SQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        SQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        SQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        SQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        SQL.Append(String.Format(" WHERE interview_question_id = {0}", Utility.ToSqlValue(biz.Interview_question_id)))

        DataHandler.Update(SQL.ToString)

    End Sub

    ''' <summary>
    ''' Deletes a single record from the database based on the Interview_question business object.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete( _
        ByVal interview_question_id As Integer)

        ' Build the delete command.
        Dim SQL As StringBuilder = New StringBuilder
        SQL.Append("DELETE FROM interview_question WHERE ")
        SQL.Append(String.Format("interview_question_id = {0}", Utility.ToSqlValue(interview_question_id)))

        DataHandler.Delete(SQL.ToString)

    End Sub

    ''' <summary>
    ''' Deletes multiple records from the database based on a specified where clause.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Build the delete command.
        Dim SQL As StringBuilder = New StringBuilder
        SQL.Append("DELETE FROM interview_question")

        ' Add the where clause.
        SQL.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(SQL.ToString)

    End Sub

    ''' <summary>
    ''' Returns a count of all Interview_question records in the database.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns a count of all Interview_question records in the database for the specified where clause.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT COUNT(*) FROM interview_question ")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Execute the query.
        Return CInt(DataHandler.GetScalar(SQL.ToString))

    End Function

    ''' <summary>
    ''' Gets a new ID from the PostgreSQL sequence.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim SQL As New StringBuilder
        SQL.Append("SELECT NEXTVAL('interview_question_interview_question_id_seq')")

        Return CInt(DataHandler.GetScalar(SQL.ToString))

    End Function

    ''' <summary>
    ''' Gets a new No.
    ''' </summary>
    Public Shared Function GetNewNo() As Integer

        Dim SQL As New StringBuilder
        SQL.Append(String.Format("SELECT COALESCE(MAX(interview_question_no), 0) + 1 FROM interview_question WHERE data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Return CInt(DataHandler.GetScalar(SQL.ToString))

    End Function

End Class

End Namespace
