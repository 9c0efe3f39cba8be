Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' The Manager class for Interview_sheet_search_view business objects.
''' </summary>
''' <remarks>
''' <para>This class is part of the Business Logic Layer.</para>
''' <para>This class is responsible for retrieving Interview_sheet_search_view type business objects from the database.</para>
''' </remarks>
Public NotInheritable Class Interview_sheet_search_viewManager
    Implements IDataExtractable
	' A factory class should only provide static methods and should not be inherited.  An exception to this guideline 
	' is when a factory class has been returned by another class allowing external classes to invoke its methods.

    ''' <summary>
    ''' Retrieves a single Interview_sheet_search_view business object by primary key and returns it.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
        ByVal interview_sheet_id As Integer) As Interview_sheet_search_view

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_sheet_search_view WHERE ")
        SQL.Append(String.Format("interview_sheet_id = {0}", Utility.ToSqlValue(interview_sheet_id)))
        SQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' If there was no record returned then do nothing else...
        If dt.Rows.Count = 0 Then Return Nothing

        Dim row As DataRow = dt.Rows(0)

        ' Create the Interview_sheet_search_view object instance.
        Dim biz As New Interview_sheet_search_view

        ' Add the values for the Interview_sheet_search_view object.
        biz.Interview_sheet_id = Utility.NullToZero(row("Interview_sheet_id"))
        biz.Patient_id = Utility.NullToZero(row("Patient_id"))
        biz.Medical_no = Utility.NullToString(row("Medical_no"))
        biz.Patient_name = Utility.NullToString(row("Patient_name"))
        biz.Recording_date = Utility.NullToDate(row("Recording_date"))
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
    ''' Retrieves all Interview_sheet_search_view business objects and returns a collectionn.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Interview_sheet_search_view)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Retrieves all Interview_sheet_search_view business objects specified in the where clause and returns a collectionn.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Interview_sheet_search_view)

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_sheet_search_view")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' Load the Interview_sheet_search_view business objects.
        Dim list As New List(Of Interview_sheet_search_view)

        For Each row As DataRow In dt.Rows

            ' Create the Interview_sheet_search_view object instance.
            Dim biz As New Interview_sheet_search_view

            ' Add the values for the Interview_sheet_search_view object.
            biz.Interview_sheet_id = Utility.NullToZero(row("Interview_sheet_id"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Medical_no = Utility.NullToString(row("Medical_no"))
            biz.Patient_name = Utility.NullToString(row("Patient_name"))
            biz.Recording_date = Utility.NullToDate(row("Recording_date"))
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
    ''' Retrieves all Interview_sheet_search_view business objects and returns a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Interview_sheet_search_viewTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Retrieves all Interview_sheet_search_view business objects specified in the where clause and returns a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Interview_sheet_search_viewTable

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM interview_sheet_search_view")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Get the data.
        Dim dt As DataTable = DataHandler.GetDataTable(SQL.ToString)

        ' Load the Interview_sheet_search_view business objects.
        Dim data As New Interview_sheet_search_viewTable

        For Each row As DataRow In dt.Rows

            ' Create a new table row.
            Dim newrow As Interview_sheet_search_viewRow = data.NewInterview_sheet_search_viewRow()

            ' Add the values for the Interview_sheet_search_view object.
            newrow.Interview_sheet_id = Utility.NullToZero(row("Interview_sheet_id"))
            newrow.Patient_id = Utility.NullToZero(row("Patient_id"))
            newrow.Medical_no = Utility.NullToString(row("Medical_no"))
            newrow.Patient_name = Utility.NullToString(row("Patient_name"))
            newrow.Recording_date = Utility.NullToDate(row("Recording_date"))
            newrow.Base_id = Utility.NullToZero(row("Base_id"))
            newrow.Create_date = Utility.NullToDate(row("Create_date"))
            newrow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            newrow.Update_date = Utility.NullToDate(row("Update_date"))
            newrow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            newrow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            ' Add the new row to the table.
            data.AddInterview_sheet_search_viewRow(newrow)

        Next

        ' Return the business objects.
        Return data

    End Function

    ''' <summary>
    ''' Returns a count of all Interview_sheet_search_view records in the database.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns a count of all Interview_sheet_search_view records in the database for the specified where clause.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' Build the SQL statement to get the record.
        Dim SQL As New StringBuilder
        SQL.Append("SELECT COUNT(*) FROM interview_sheet_search_view ")

        ' Add the where clause if specified.
        If whereSQL.Length > 0 Then
            SQL.Append(" WHERE ")
            SQL.Append(whereSQL)
        End If

        ' Execute the query.
        Return CInt(DataHandler.GetScalar(SQL.ToString))

    End Function

    Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of Common.Model) Implements IDataExtractable.Extract

        Dim list As New List(Of Common.Model)

        For Each biz As Interview_sheet_search_view In GetByWhere(e.WhereSQL)
            list.Add(CType(biz, Common.Model))
        Next

        Return list

    End Function
End Class

End Namespace
