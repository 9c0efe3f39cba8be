Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports System.Text

Namespace Managers
Public NotInheritable Class Todo_search_viewManager
Implements IDataExtractable

    ''' <summary>
    ''' The attribute marks the method as a Select method for design-time data binding. The False
    ''' argument means it is not offered as the default Select method. The other list and table
    ''' readers below carry the same attribute.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Shadows Function GetByPrimaryKey(ByVal todo_id As System.Int32) As Todo_search_view

        ' The query is built as plain SQL text and run once. Each value spliced into it is first
        ' formatted by Utility.ToSqlValue.
        Dim sql As StringBuilder = New StringBuilder
        Dim dt As DataTable
        Dim dr As DataRow
        Dim searchView As Todo_search_view

        ' SELECT * means the mapping below finds columns by name, not position, so reordering
        ' columns in the view does not affect it.
        sql.Append("SELECT * FROM todo_search_view WHERE ")
        sql.Append(String.Format("todo_id = {0}", Utility.ToSqlValue(todo_id)))

        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' DataHandler.GetDataTable runs the statement and returns the whole result as a DataTable,
        ' of which this method reads at most one row.
        dt = DataHandler.GetDataTable(sql.ToString)
        ' When no non-deleted row matches, the method returns Nothing rather than an empty object,
        ' so callers must check the result before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        ' If the view returns more than one row for the key, only the first is used; with no ORDER
        ' BY, the database decides which row that is.
        dr = dt.Rows(0)
        searchView = New Todo_search_view
        ' Each property is filled from the column of the same name through a Utility converter
        ' chosen by the property's type. NullToZero handles ids and codes, NullToZeroD only Height
        ' and Weight, NullToString text, NullToDate dates, and NullToBool flags. Naming a column
        ' the view does not return throws an ArgumentException from the DataRow indexer.
        With searchView
            .Todo_id = Utility.NullToZero(dr("Todo_id"))
            .Patient_id = Utility.NullToZero(dr("Patient_id"))
            .Medical_no = Utility.NullToString(dr("Medical_no"))
            .Patient_name = Utility.NullToString(dr("Patient_name"))
            .Todo_date = Utility.NullToDate(dr("Todo_date"))
            .Staff_id = Utility.NullToZero(dr("Staff_id"))
            .Staff_name = Utility.NullToString(dr("Staff_name"))
            .Content = Utility.NullToString(dr("Content"))
            .Content_text = Utility.NullToString(dr("Content_text"))
            .Priority_kbn = Utility.NullToZero(dr("Priority_kbn"))
            .Completion_flag = Utility.NullToBool(dr("Completion_flag"))
            .Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
            .Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            .Birth_name = Utility.NullToString(dr("Birth_name"))
            .Receipt_name = Utility.NullToString(dr("Receipt_name"))
            .Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
            .Birth_date = Utility.NullToDate(dr("Birth_date"))
            ' Age is copied as the view stores it; only Extract replaces it with a value computed
            ' from Birth_date.
            .Age = Utility.NullToZero(dr("Age"))
            .Home_phone = Utility.NullToString(dr("Home_phone"))
            .Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            .Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            .Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            .Fax = Utility.NullToString(dr("Fax"))
            .Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            .Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
            .Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            .Mail_personal = Utility.NullToString(dr("Mail_personal"))
            .Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            .Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            .Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
            .Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
            .Address_home1 = Utility.NullToString(dr("Address_home1"))
            .Address_home2 = Utility.NullToString(dr("Address_home2"))
            .Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
            .Other_name = Utility.NullToString(dr("Other_name"))
            .Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
            .Address_other1 = Utility.NullToString(dr("Address_other1"))
            .Address_other2 = Utility.NullToString(dr("Address_other2"))
            .Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
            .First_visit_date = Utility.NullToDate(dr("First_visit_date"))
            .Precautions = Utility.NullToString(dr("Precautions"))
            .Occupation_name = Utility.NullToString(dr("Occupation_name"))
            .Death_flag = Utility.NullToBool(dr("Death_flag"))
            .Death_date = Utility.NullToDate(dr("Death_date"))
            .Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            .Introduce_name = Utility.NullToString(dr("Introduce_name"))
            .Special_name1 = Utility.NullToString(dr("Special_name1"))
            .Special_name2 = Utility.NullToString(dr("Special_name2"))
            .Special_name3 = Utility.NullToString(dr("Special_name3"))
            .Height = Utility.NullToZeroD(dr("Height"))
            .Weight = Utility.NullToZeroD(dr("Weight"))
            .Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
            .Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
            .Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            .Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            .Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            .Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            .Infection_name1 = Utility.NullToString(dr("Infection_name1"))
            .Infection_name2 = Utility.NullToString(dr("Infection_name2"))
            .Infection_name3 = Utility.NullToString(dr("Infection_name3"))
            .Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
            .Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
            .Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
            .Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            .Medical_history = Utility.NullToString(dr("Medical_history"))
            .Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            .Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            .Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            .Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            .Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
            .Staff_name1 = Utility.NullToString(dr("Staff_name1"))
            .Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
            .Staff_name2 = Utility.NullToString(dr("Staff_name2"))
            .Reception_date = Utility.NullToDate(dr("Reception_date"))
            .Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
            .Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
            .Base_id = Utility.NullToZero(dr("Base_id"))
            .Create_date = Utility.NullToDate(dr("Create_date"))
            .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            .Update_date = Utility.NullToDate(dr("Update_date"))
            .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            .Data_state = Utility.NullToZero(dr("Data_state"))
        End With
        ' A new object is built on every call, so one caller's changes to it never reach another
        ' caller.
        Return searchView

    End Function


    ''' <summary>
    ''' GetAll is GetByWhere with the standard not-deleted filter, so both return objects mapped the
    ''' same way.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Shadows Function GetAll() As List(Of Todo_search_view)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function


    ''' <summary>
    ''' whereSQL is appended verbatim after a WHERE keyword this method adds itself, and no
    ''' deleted-row filter is added. A caller who wants only live rows must include the data_state
    ''' condition, as GetAll does. Because the text goes last, it may also carry an ORDER BY.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Shadows Function GetByWhere(ByVal whereSQL As String) As List(Of Todo_search_view)

        Dim sql As StringBuilder = New StringBuilder
        Dim dt As DataTable
        Dim searchView As Todo_search_view
        Dim list As List(Of Todo_search_view)

        ' This statement has the same shape as the ones in GetTableByWhere and CountByWhere, so
        ' the same whereSQL text selects the same rows in all three.
        sql.Append("SELECT * FROM todo_search_view")
        ' An empty string leaves out the WHERE clause and returns every row of the view, deleted
        ' ones included. Passing Nothing throws a NullReferenceException at the Length check.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' All matching rows are loaded into memory at once before any mapping happens.
        dt = DataHandler.GetDataTable(sql.ToString)
        ' The list is created before the loop, so when no rows match the method returns an empty
        ' list rather than Nothing.
        list = New List(Of Todo_search_view)
            ' Rows are mapped in the order the DataTable holds them; without an ORDER BY in
            ' whereSQL, that order is up to the database.
            For Each dr As DataRow In dt.Rows
                searchView = New Todo_search_view
                With searchView
                    ' This is the same mapping as in GetByPrimaryKey, and the two blocks must be
                    ' kept in step when the view changes.
                    .Todo_id = Utility.NullToZero(dr("Todo_id"))
                    .Patient_id = Utility.NullToZero(dr("Patient_id"))
                    .Medical_no = Utility.NullToString(dr("Medical_no"))
                    .Patient_name = Utility.NullToString(dr("Patient_name"))
                    .Todo_date = Utility.NullToDate(dr("Todo_date"))
                    .Staff_id = Utility.NullToZero(dr("Staff_id"))
                    .Staff_name = Utility.NullToString(dr("Staff_name"))
                    .Content = Utility.NullToString(dr("Content"))
                    .Content_text = Utility.NullToString(dr("Content_text"))
                    .Priority_kbn = Utility.NullToZero(dr("Priority_kbn"))
                    .Completion_flag = Utility.NullToBool(dr("Completion_flag"))
                    .Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
                    .Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
                    .Birth_name = Utility.NullToString(dr("Birth_name"))
                    .Receipt_name = Utility.NullToString(dr("Receipt_name"))
                    .Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
                    .Birth_date = Utility.NullToDate(dr("Birth_date"))
                    .Age = Utility.NullToZero(dr("Age"))
                    .Home_phone = Utility.NullToString(dr("Home_phone"))
                    .Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
                    .Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
                    .Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
                    .Fax = Utility.NullToString(dr("Fax"))
                    .Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
                    .Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
                    .Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
                    .Mail_personal = Utility.NullToString(dr("Mail_personal"))
                    .Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
                    .Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
                    .Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
                    .Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
                    .Address_home1 = Utility.NullToString(dr("Address_home1"))
                    .Address_home2 = Utility.NullToString(dr("Address_home2"))
                    .Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
                    .Other_name = Utility.NullToString(dr("Other_name"))
                    .Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
                    .Address_other1 = Utility.NullToString(dr("Address_other1"))
                    .Address_other2 = Utility.NullToString(dr("Address_other2"))
                    .Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
                    .First_visit_date = Utility.NullToDate(dr("First_visit_date"))
                    .Precautions = Utility.NullToString(dr("Precautions"))
                    .Occupation_name = Utility.NullToString(dr("Occupation_name"))
                    .Death_flag = Utility.NullToBool(dr("Death_flag"))
                    .Death_date = Utility.NullToDate(dr("Death_date"))
                    .Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
                    .Introduce_name = Utility.NullToString(dr("Introduce_name"))
                    .Special_name1 = Utility.NullToString(dr("Special_name1"))
                    .Special_name2 = Utility.NullToString(dr("Special_name2"))
                    .Special_name3 = Utility.NullToString(dr("Special_name3"))
                    .Height = Utility.NullToZeroD(dr("Height"))
                    .Weight = Utility.NullToZeroD(dr("Weight"))
                    .Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
                    .Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
                    .Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
                    .Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
                    .Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
                    .Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
                    .Infection_name1 = Utility.NullToString(dr("Infection_name1"))
                    .Infection_name2 = Utility.NullToString(dr("Infection_name2"))
                    .Infection_name3 = Utility.NullToString(dr("Infection_name3"))
                    .Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
                    .Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
                    .Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
                    .Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
                    .Medical_history = Utility.NullToString(dr("Medical_history"))
                    .Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
                    .Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
                    .Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
                    .Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
                    .Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
                    .Staff_name1 = Utility.NullToString(dr("Staff_name1"))
                    .Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
                    .Staff_name2 = Utility.NullToString(dr("Staff_name2"))
                    .Reception_date = Utility.NullToDate(dr("Reception_date"))
                    .Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
                    .Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Utility.NullToZero(dr("Data_state"))
                End With
                ' Each row becomes a new object, so duplicate rows from the view produce duplicate
                ' entries in the list.
                list.Add(searchView)
            Next
            ' The caller owns the returned list, and each call builds a new one.
            Return list

    End Function



    ''' <summary>
    ''' GetTable mirrors GetAll but returns the typed table instead of a list of objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Shadows Function GetTable() As Todo_search_viewTable
        ' GetAll, GetTable and CountAll use the same not-deleted filter, so CountAll matches the
        ' number of items the other two return.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)>
    Public Shared Shadows Function GetTableByWhere(ByVal whereSQL As String) As Todo_search_viewTable

        Dim sql As StringBuilder = New StringBuilder
        Dim dt As DataTable
        Dim searchTable As Todo_search_viewTable
        Dim searchRow As Todo_search_viewRow

        ' Because the statement text matches GetByWhere, both methods see the same rows for the
        ' same whereSQL.
        sql.Append("SELECT * FROM todo_search_view")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString)
        ' A new, empty table is created on every call, so when no rows match it comes back with
        ' zero rows, not as Nothing.
        searchTable = New Todo_search_viewTable

            For Each dr As DataRow In dt.Rows
                ' NewTodo_search_viewRow returns a row with the table's schema that is not yet
                ' part of the table. The row joins the table only when AddTodo_search_viewRow runs
                ' at the end of the loop body.
                searchRow = searchTable.NewTodo_search_viewRow
                ' These assignments follow the same column list and converters as the object
                ' mappings above, so any change to the view must be made here as well.
                searchRow.Todo_id = Utility.NullToZero(dr("Todo_id"))
                searchRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
                searchRow.Medical_no = Utility.NullToString(dr("Medical_no"))
                searchRow.Patient_name = Utility.NullToString(dr("Patient_name"))
                searchRow.Todo_date = Utility.NullToDate(dr("Todo_date"))
                searchRow.Staff_id = Utility.NullToZero(dr("Staff_id"))
                searchRow.Staff_name = Utility.NullToString(dr("Staff_name"))
                searchRow.Content = Utility.NullToString(dr("Content"))
                searchRow.Content_text = Utility.NullToString(dr("Content_text"))
                searchRow.Priority_kbn = Utility.NullToZero(dr("Priority_kbn"))
                searchRow.Completion_flag = Utility.NullToBool(dr("Completion_flag"))
                searchRow.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
                searchRow.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
                searchRow.Birth_name = Utility.NullToString(dr("Birth_name"))
                searchRow.Receipt_name = Utility.NullToString(dr("Receipt_name"))
                searchRow.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
                searchRow.Birth_date = Utility.NullToDate(dr("Birth_date"))
                searchRow.Age = Utility.NullToZero(dr("Age"))
                searchRow.Home_phone = Utility.NullToString(dr("Home_phone"))
                searchRow.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
                searchRow.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
                searchRow.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
                searchRow.Fax = Utility.NullToString(dr("Fax"))
                searchRow.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
                searchRow.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
                searchRow.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
                searchRow.Mail_personal = Utility.NullToString(dr("Mail_personal"))
                searchRow.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
                searchRow.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
                searchRow.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
                searchRow.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
                searchRow.Address_home1 = Utility.NullToString(dr("Address_home1"))
                searchRow.Address_home2 = Utility.NullToString(dr("Address_home2"))
                searchRow.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
                searchRow.Other_name = Utility.NullToString(dr("Other_name"))
                searchRow.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
                searchRow.Address_other1 = Utility.NullToString(dr("Address_other1"))
                searchRow.Address_other2 = Utility.NullToString(dr("Address_other2"))
                searchRow.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
                searchRow.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
                searchRow.Precautions = Utility.NullToString(dr("Precautions"))
                searchRow.Occupation_name = Utility.NullToString(dr("Occupation_name"))
                searchRow.Death_flag = Utility.NullToBool(dr("Death_flag"))
                searchRow.Death_date = Utility.NullToDate(dr("Death_date"))
                searchRow.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
                searchRow.Introduce_name = Utility.NullToString(dr("Introduce_name"))
                searchRow.Special_name1 = Utility.NullToString(dr("Special_name1"))
                searchRow.Special_name2 = Utility.NullToString(dr("Special_name2"))
                searchRow.Special_name3 = Utility.NullToString(dr("Special_name3"))
                searchRow.Height = Utility.NullToZeroD(dr("Height"))
                searchRow.Weight = Utility.NullToZeroD(dr("Weight"))
                searchRow.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
                searchRow.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
                searchRow.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
                searchRow.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
                searchRow.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
                searchRow.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
                searchRow.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
                searchRow.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
                searchRow.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
                searchRow.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
                searchRow.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
                searchRow.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
                searchRow.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
                searchRow.Medical_history = Utility.NullToString(dr("Medical_history"))
                searchRow.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
                searchRow.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
                searchRow.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
                searchRow.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
                searchRow.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
                searchRow.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
                searchRow.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
                searchRow.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
                searchRow.Reception_date = Utility.NullToDate(dr("Reception_date"))
                searchRow.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
                searchRow.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
                searchRow.Base_id = Utility.NullToZero(dr("Base_id"))
                searchRow.Create_date = Utility.NullToDate(dr("Create_date"))
                searchRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                searchRow.Update_date = Utility.NullToDate(dr("Update_date"))
                searchRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                searchRow.Data_state = Utility.NullToZero(dr("Data_state"))
                ' The row is added only after every field is set, so a conversion exception
                ' partway through leaves that row out and ends the whole call.
                searchTable.AddTodo_search_viewRow(searchRow)
            Next
            ' Rows in the table keep the order of the query result.
            Return searchTable

    End Function


    ''' <summary>
    ''' CountAll counts the rows GetAll would return, using the same data_state filter, without
    ''' loading or mapping them.
    ''' </summary>
    Public Shared Shadows Function CountAll() As Integer
        ' The filter text here must stay identical to the one in GetAll and GetTable, or counts
        ' will stop matching list lengths.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function


    ''' <summary>
    ''' whereSQL follows the same rules as in GetByWhere: an empty string counts every row, deleted
    ''' ones included, and Nothing throws at the Length check.
    ''' </summary>
    Public Shared Shadows Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' COUNT(*) always yields one value, which CInt narrows to an Integer. The trailing space
        ' here plus the leading space of " WHERE " makes a double space, which SQL ignores.
        sql.Append("SELECT COUNT(*) FROM todo_search_view ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' Execute the query  
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function


    ''' <summary>
    ''' Extract serves IDataExtractable callers by passing e.WhereSQL to GetByWhere, so the caller's
    ''' filter decides whether deleted rows are included. It then refreshes each model's Age before
    ''' returning the items as Common.Model.
    ''' </summary>
    Function Extract(ByVal e As DataExtractEventArgs) As List(Of FENDAZA.Common.Model) Implements IDataExtractable.Extract

        ' The result list is typed as Common.Model to match the interface signature, and it keeps
        ' the order GetByWhere produced.
        Dim list As New List(Of Common.Model)

        ' Each model from GetByWhere is a new object, so changing its Age here writes nothing back
        ' to the database.
        For Each model As FENDAZA.Business.Todo_search_view In GetByWhere(e.WhereSQL)

            ' In VB, comparing a Date with Nothing compares it with the type's default value. Only
            ' a Birth_date other than that default triggers the recalculation; otherwise the Age
            ' read from the view is kept.
            If model.Birth_date <> Nothing AndAlso model.Birth_date <> Nothing Then

                ' Age is recomputed from Birth_date against Today, the current date with a zero
                ' time part. The exported age therefore reflects the day of extraction, not the
                ' value stored in the view.
                model.Age = Utility.GetAge(model.Birth_date, Today)

            End If


            ' Every model is added, whether or not its age was recalculated, so the count equals
            ' what GetByWhere returned.
            list.Add(model)

        Next

        ' When nothing matches, the method returns an empty list, not Nothing.
        Return list

    End Function
End Class
End Namespace
