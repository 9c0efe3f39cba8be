Option Explicit On

Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.Text
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' Maps rows of the course_search_view database view into Course_search_view objects, into a
    ''' typed Course_search_viewTable, or into a row count, and exposes the same query through
    ''' IDataExtractable. Every read goes through DataHandler with SQL text built here. Each reader
    ''' copies the view's columns field by field, so a column added to the view must be added to
    ''' each mapping block by hand, or it stays at its default. Rows whose data_state equals
    ''' DataState.Deleted are hidden only by the parameterless readers and by GetByPrimaryKey; the
    ''' Where variants return whatever the caller's condition selects.
    ''' </summary>
    Public NotInheritable Class Course_search_viewManager
        Implements IDataExtractable

    #Region "Constructor"
        ''' <summary>
        ''' Kept public because Extract is the only instance member. Every other member is Shared,
        ''' so an instance exists only to be handed out as an IDataExtractable.
        ''' </summary>
        Public Sub New()
        End Sub
    #End Region
    #Region "GetByPrimaryKey"
        ''' <summary>
        ''' DataObjectMethod marks this as a Select method that design-time data sources can list.
        ''' False means it is not offered as the default select method.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(course_id As Integer) As Course_search_view
            Dim sql As New StringBuilder
            
            ' SELECT * ties the mapping below to column names, not positions. If a view column is
            ' renamed or dropped, the matching dr(...) lookup throws an ArgumentException at run
            ' time rather than at compile time.
            sql.Append("SELECT * FROM course_search_view WHERE ")
            ' The key is placed directly into the SQL text through ToSqlValue rather than sent as
            ' a parameter, so the database sees whatever ToSqlValue renders for the Integer.
            sql.Append(String.Format("course_id = {0}", ToSqlValue(course_id)))
            ' Soft-deleted rows are excluded here, so a course whose row is marked
            ' DataState.Deleted yields Nothing, just as if it did not exist.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            
            ' Any exception raised by DataHandler.GetDataTable reaches the caller, since nothing
            ' in this method catches it.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty table means there is no live row for this key. Callers must check for
            ' Nothing before using the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is mapped. If the view returned more than one row for the
                ' same course_id, the rest would be ignored, and with no ORDER BY the database
                ' decides which row comes first.
                Dim dr As DataRow = dt.Rows(0)
                Dim course_search_view As New Course_search_view
                With course_search_view
                    ' DataRow name lookup falls back to a case-insensitive match, which is why
                    ' these capitalised names find the view's columns. Each value passes through a
                    ' NullTo conversion chosen to match the property's type.
                    .Course_id = NullToZero(dr("Course_id"))
                    .Patient_id = NullToZero(dr("Patient_id"))
                    .Medical_no = NullToString(dr("Medical_no"))
                    .Patient_name = NullToString(dr("Patient_name"))
                    .Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                    .Accounting_unit_name = NullToString(dr("Accounting_unit_name"))
                    .Treatment_id = NullToZero(dr("Treatment_id"))
                    .Treatment_name = NullToString(dr("Treatment_name"))
                    .Discount_id = NullToZero(dr("Discount_id"))
                    .Discount_name = NullToString(dr("Discount_name"))
                    ' The money columns and the two counts go through NullToZeroD rather than
                    ' NullToZero. When adding a numeric column, use the helper that matches the
                    ' property's type.
                    .Amount_before = NullToZeroD(dr("Amount_before"))
                    .Discount_rate = NullToZeroD(dr("Discount_rate"))
                    .Discount_amount = NullToZeroD(dr("Discount_amount"))
                    .Amount = NullToZeroD(dr("Amount"))
                    .Contract_count = NullToZeroD(dr("Contract_count"))
                    .All_count = NullToZeroD(dr("All_count"))
                    .Contract_date = NullToDate(dr("Contract_date"))
                    .Start_date = NullToDate(dr("Start_date"))
                    .Expire_date = NullToDate(dr("Expire_date"))
                    .Tempreg_flag = NullToBool(dr("Tempreg_flag"))
                    .Cancel_flag = NullToBool(dr("Cancel_flag"))
                    .Remarks = NullToString(dr("Remarks"))
                    .Patient_name_kana = NullToString(dr("Patient_name_kana"))
                    .Marriage_flag = NullToBool(dr("Marriage_flag"))
                    .Birth_name = NullToString(dr("Birth_name"))
                    .Receipt_name = NullToString(dr("Receipt_name"))
                    .Sex_kbn = NullToZero(dr("Sex_kbn"))
                    .Birth_date = NullToDate(dr("Birth_date"))
                    ' Here Age is taken as stored in the view. Unlike Extract and
                    ' GetBySearchDataByTreatmentHierarchy, this method does not recompute it from
                    ' Birth_date.
                    .Age = NullToZero(dr("Age"))
                    .Home_phone = NullToString(dr("Home_phone"))
                    .Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                    .Mobile_phone = NullToString(dr("Mobile_phone"))
                    .Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                    .Fax = NullToString(dr("Fax"))
                    .Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                    .Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                    .Call_by_memo = NullToString(dr("Call_by_memo"))
                    .Mail_personal = NullToString(dr("Mail_personal"))
                    .Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                    .Mail_mobile = NullToString(dr("Mail_mobile"))
                    .Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                    .Zip_code_home = NullToString(dr("Zip_code_home"))
                    .Address_home1 = NullToString(dr("Address_home1"))
                    .Address_home2 = NullToString(dr("Address_home2"))
                    .Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                    .Other_name = NullToString(dr("Other_name"))
                    .Zip_code_other = NullToString(dr("Zip_code_other"))
                    .Address_other1 = NullToString(dr("Address_other1"))
                    .Address_other2 = NullToString(dr("Address_other2"))
                    .Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                    .First_visit_date = NullToDate(dr("First_visit_date"))
                    .Precautions = NullToString(dr("Precautions"))
                    .Occupation_name = NullToString(dr("Occupation_name"))
                    .Death_flag = NullToBool(dr("Death_flag"))
                    .Death_date = NullToDate(dr("Death_date"))
                    .Point_member_flag = NullToBool(dr("Point_member_flag"))
                    .Introduce_name = NullToString(dr("Introduce_name"))
                    .Special_name1 = NullToString(dr("Special_name1"))
                    .Special_name2 = NullToString(dr("Special_name2"))
                    .Special_name3 = NullToString(dr("Special_name3"))
                    .Height = NullToZeroD(dr("Height"))
                    .Weight = NullToZeroD(dr("Weight"))
                    .Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                    .Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                    .Smoking_flag = NullToBool(dr("Smoking_flag"))
                    .Smoking_detail = NullToString(dr("Smoking_detail"))
                    .Drinking_flag = NullToBool(dr("Drinking_flag"))
                    .Drinking_detail = NullToString(dr("Drinking_detail"))
                    .Infection_name1 = NullToString(dr("Infection_name1"))
                    .Infection_name2 = NullToString(dr("Infection_name2"))
                    .Infection_name3 = NullToString(dr("Infection_name3"))
                    .Allergy_name1 = NullToString(dr("Allergy_name1"))
                    .Allergy_name2 = NullToString(dr("Allergy_name2"))
                    .Allergy_name3 = NullToString(dr("Allergy_name3"))
                    .Infection_remarks = NullToString(dr("Infection_remarks"))
                    .Medical_history = NullToString(dr("Medical_history"))
                    .Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                    .Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                    .Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                    .Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                    .Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                    .Staff_name1 = NullToString(dr("Staff_name1"))
                    .Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                    .Staff_name2 = NullToString(dr("Staff_name2"))
                    .Reception_date = NullToDate(dr("Reception_date"))
                    .Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                    .Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                    .Base_id = NullToZero(dr("Base_id"))
                    .Create_date = NullToDate(dr("Create_date"))
                    .Create_user_id = NullToZero(dr("Create_user_id"))
                    .Update_date = NullToDate(dr("Update_date"))
                    .Update_user_id = NullToZero(dr("Update_user_id"))
                    ' Data_state is copied even though the WHERE clause already rejected deleted
                    ' rows, so on this path it holds the row's live state.
                    .Data_state = NullToZero(dr("Data_state"))
                End With
                ' A new object is built on each call; nothing is cached between calls.
                Return course_search_view
            End If
        End Function
        
        ''' <summary>
        ''' Runs the same select as GetByWhere with only the soft-delete condition. The list holds
        ''' every non-deleted row, in whatever order the database returns them.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Course_search_view)
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is appended exactly as written after WHERE, so it must be a complete SQL
        ''' condition over the view's columns. A Nothing argument fails at the Length check; pass an
        ''' empty string to read every row, deleted ones included.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Course_search_view)
            Dim sql As New StringBuilder
            
            sql.Append("SELECT * FROM course_search_view")
            ' An empty condition leaves out the WHERE keyword entirely. No data_state filter is
            ' added on this path, so callers who want deleted rows hidden must include that
            ' condition themselves.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' Returns an empty list, never Nothing, when the query finds no rows.
            Dim result As New List(Of Course_search_view)
            
            For Each dr As DataRow In dt.Rows
                Dim course_search_view As New Course_search_view
                With course_search_view
                    ' This field mapping mirrors GetByPrimaryKey column for column, and the two
                    ' blocks must be kept in step.
                    .Course_id = NullToZero(dr("Course_id"))
                    .Patient_id = NullToZero(dr("Patient_id"))
                    .Medical_no = NullToString(dr("Medical_no"))
                    .Patient_name = NullToString(dr("Patient_name"))
                    .Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                    .Accounting_unit_name = NullToString(dr("Accounting_unit_name"))
                    .Treatment_id = NullToZero(dr("Treatment_id"))
                    .Treatment_name = NullToString(dr("Treatment_name"))
                    .Discount_id = NullToZero(dr("Discount_id"))
                    .Discount_name = NullToString(dr("Discount_name"))
                    .Amount_before = NullToZeroD(dr("Amount_before"))
                    .Discount_rate = NullToZeroD(dr("Discount_rate"))
                    .Discount_amount = NullToZeroD(dr("Discount_amount"))
                    .Amount = NullToZeroD(dr("Amount"))
                    .Contract_count = NullToZeroD(dr("Contract_count"))
                    .All_count = NullToZeroD(dr("All_count"))
                    .Contract_date = NullToDate(dr("Contract_date"))
                    .Start_date = NullToDate(dr("Start_date"))
                    .Expire_date = NullToDate(dr("Expire_date"))
                    .Tempreg_flag = NullToBool(dr("Tempreg_flag"))
                    .Cancel_flag = NullToBool(dr("Cancel_flag"))
                    .Remarks = NullToString(dr("Remarks"))
                    .Patient_name_kana = NullToString(dr("Patient_name_kana"))
                    .Marriage_flag = NullToBool(dr("Marriage_flag"))
                    .Birth_name = NullToString(dr("Birth_name"))
                    .Receipt_name = NullToString(dr("Receipt_name"))
                    .Sex_kbn = NullToZero(dr("Sex_kbn"))
                    .Birth_date = NullToDate(dr("Birth_date"))
                    ' Age is the stored column value here. Extract later overwrites it for rows
                    ' whose Birth_date is not the default Date.
                    .Age = NullToZero(dr("Age"))
                    .Home_phone = NullToString(dr("Home_phone"))
                    .Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                    .Mobile_phone = NullToString(dr("Mobile_phone"))
                    .Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                    .Fax = NullToString(dr("Fax"))
                    .Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                    .Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                    .Call_by_memo = NullToString(dr("Call_by_memo"))
                    .Mail_personal = NullToString(dr("Mail_personal"))
                    .Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                    .Mail_mobile = NullToString(dr("Mail_mobile"))
                    .Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                    .Zip_code_home = NullToString(dr("Zip_code_home"))
                    .Address_home1 = NullToString(dr("Address_home1"))
                    .Address_home2 = NullToString(dr("Address_home2"))
                    .Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                    .Other_name = NullToString(dr("Other_name"))
                    .Zip_code_other = NullToString(dr("Zip_code_other"))
                    .Address_other1 = NullToString(dr("Address_other1"))
                    .Address_other2 = NullToString(dr("Address_other2"))
                    .Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                    .First_visit_date = NullToDate(dr("First_visit_date"))
                    .Precautions = NullToString(dr("Precautions"))
                    .Occupation_name = NullToString(dr("Occupation_name"))
                    .Death_flag = NullToBool(dr("Death_flag"))
                    .Death_date = NullToDate(dr("Death_date"))
                    .Point_member_flag = NullToBool(dr("Point_member_flag"))
                    .Introduce_name = NullToString(dr("Introduce_name"))
                    .Special_name1 = NullToString(dr("Special_name1"))
                    .Special_name2 = NullToString(dr("Special_name2"))
                    .Special_name3 = NullToString(dr("Special_name3"))
                    .Height = NullToZeroD(dr("Height"))
                    .Weight = NullToZeroD(dr("Weight"))
                    .Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                    .Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                    .Smoking_flag = NullToBool(dr("Smoking_flag"))
                    .Smoking_detail = NullToString(dr("Smoking_detail"))
                    .Drinking_flag = NullToBool(dr("Drinking_flag"))
                    .Drinking_detail = NullToString(dr("Drinking_detail"))
                    .Infection_name1 = NullToString(dr("Infection_name1"))
                    .Infection_name2 = NullToString(dr("Infection_name2"))
                    .Infection_name3 = NullToString(dr("Infection_name3"))
                    .Allergy_name1 = NullToString(dr("Allergy_name1"))
                    .Allergy_name2 = NullToString(dr("Allergy_name2"))
                    .Allergy_name3 = NullToString(dr("Allergy_name3"))
                    .Infection_remarks = NullToString(dr("Infection_remarks"))
                    .Medical_history = NullToString(dr("Medical_history"))
                    .Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                    .Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                    .Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                    .Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                    .Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                    .Staff_name1 = NullToString(dr("Staff_name1"))
                    .Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                    .Staff_name2 = NullToString(dr("Staff_name2"))
                    .Reception_date = NullToDate(dr("Reception_date"))
                    .Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                    .Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                    .Base_id = NullToZero(dr("Base_id"))
                    .Create_date = NullToDate(dr("Create_date"))
                    .Create_user_id = NullToZero(dr("Create_user_id"))
                    .Update_date = NullToDate(dr("Update_date"))
                    .Update_user_id = NullToZero(dr("Update_user_id"))
                    
                    ' The plain view has no treatment hierarchy columns, so the five level names
                    ' are set to empty strings rather than read. Only
                    ' GetBySearchDataByTreatmentHierarchy fills them.
                    .Treatment_p1_name = String.Empty
                    .Treatment_p2_name = String.Empty
                    .Treatment_p3_name = String.Empty
                    .Treatment_p4_name = String.Empty
                    .Treatment_p5_name = String.Empty
                    .Data_state = NullToZero(dr("Data_state"))
                End With
                result.Add(course_search_view)
            Next
            
            Return result
        End Function

        ''' <summary>
        ''' Typed-table counterpart of GetAll. It applies the same soft-delete condition, but the
        ''' results land in a Course_search_viewTable for data binding instead of a List.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Course_search_viewTable
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Uses the same SQL construction and whereSQL rules as GetByWhere; only the destination
        ''' differs.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Course_search_viewTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM course_search_view")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim result As New Course_search_viewTable
            For Each dr As DataRow In dt.Rows
                ' NewCourse_search_viewRow creates a row with the table's schema but does not
                ' attach it. The row joins the table only when AddCourse_search_viewRow runs after
                ' its fields are set.
                Dim course_search_view As Course_search_viewRow = result.NewCourse_search_viewRow
                With course_search_view
                    ' These assignments follow the same column list as the object mappers, without
                    ' the five treatment level names.
                    .Course_id = NullToZero(dr("Course_id"))
                    .Patient_id = NullToZero(dr("Patient_id"))
                    .Medical_no = NullToString(dr("Medical_no"))
                    .Patient_name = NullToString(dr("Patient_name"))
                    .Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                    .Accounting_unit_name = NullToString(dr("Accounting_unit_name"))
                    .Treatment_id = NullToZero(dr("Treatment_id"))
                    .Treatment_name = NullToString(dr("Treatment_name"))
                    .Discount_id = NullToZero(dr("Discount_id"))
                    .Discount_name = NullToString(dr("Discount_name"))
                    .Amount_before = NullToZeroD(dr("Amount_before"))
                    .Discount_rate = NullToZeroD(dr("Discount_rate"))
                    .Discount_amount = NullToZeroD(dr("Discount_amount"))
                    .Amount = NullToZeroD(dr("Amount"))
                    .Contract_count = NullToZeroD(dr("Contract_count"))
                    .All_count = NullToZeroD(dr("All_count"))
                    .Contract_date = NullToDate(dr("Contract_date"))
                    .Start_date = NullToDate(dr("Start_date"))
                    .Expire_date = NullToDate(dr("Expire_date"))
                    .Tempreg_flag = NullToBool(dr("Tempreg_flag"))
                    .Cancel_flag = NullToBool(dr("Cancel_flag"))
                    .Remarks = NullToString(dr("Remarks"))
                    .Patient_name_kana = NullToString(dr("Patient_name_kana"))
                    .Marriage_flag = NullToBool(dr("Marriage_flag"))
                    .Birth_name = NullToString(dr("Birth_name"))
                    .Receipt_name = NullToString(dr("Receipt_name"))
                    .Sex_kbn = NullToZero(dr("Sex_kbn"))
                    .Birth_date = NullToDate(dr("Birth_date"))
                    .Age = NullToZero(dr("Age"))
                    .Home_phone = NullToString(dr("Home_phone"))
                    .Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                    .Mobile_phone = NullToString(dr("Mobile_phone"))
                    .Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                    .Fax = NullToString(dr("Fax"))
                    .Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                    .Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                    .Call_by_memo = NullToString(dr("Call_by_memo"))
                    .Mail_personal = NullToString(dr("Mail_personal"))
                    .Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                    .Mail_mobile = NullToString(dr("Mail_mobile"))
                    .Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                    .Zip_code_home = NullToString(dr("Zip_code_home"))
                    .Address_home1 = NullToString(dr("Address_home1"))
                    .Address_home2 = NullToString(dr("Address_home2"))
                    .Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                    .Other_name = NullToString(dr("Other_name"))
                    .Zip_code_other = NullToString(dr("Zip_code_other"))
                    .Address_other1 = NullToString(dr("Address_other1"))
                    .Address_other2 = NullToString(dr("Address_other2"))
                    .Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                    .First_visit_date = NullToDate(dr("First_visit_date"))
                    .Precautions = NullToString(dr("Precautions"))
                    .Occupation_name = NullToString(dr("Occupation_name"))
                    .Death_flag = NullToBool(dr("Death_flag"))
                    .Death_date = NullToDate(dr("Death_date"))
                    .Point_member_flag = NullToBool(dr("Point_member_flag"))
                    .Introduce_name = NullToString(dr("Introduce_name"))
                    .Special_name1 = NullToString(dr("Special_name1"))
                    .Special_name2 = NullToString(dr("Special_name2"))
                    .Special_name3 = NullToString(dr("Special_name3"))
                    .Height = NullToZeroD(dr("Height"))
                    .Weight = NullToZeroD(dr("Weight"))
                    .Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                    .Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                    .Smoking_flag = NullToBool(dr("Smoking_flag"))
                    .Smoking_detail = NullToString(dr("Smoking_detail"))
                    .Drinking_flag = NullToBool(dr("Drinking_flag"))
                    .Drinking_detail = NullToString(dr("Drinking_detail"))
                    .Infection_name1 = NullToString(dr("Infection_name1"))
                    .Infection_name2 = NullToString(dr("Infection_name2"))
                    .Infection_name3 = NullToString(dr("Infection_name3"))
                    .Allergy_name1 = NullToString(dr("Allergy_name1"))
                    .Allergy_name2 = NullToString(dr("Allergy_name2"))
                    .Allergy_name3 = NullToString(dr("Allergy_name3"))
                    .Infection_remarks = NullToString(dr("Infection_remarks"))
                    .Medical_history = NullToString(dr("Medical_history"))
                    .Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                    .Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                    .Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                    .Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                    .Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                    .Staff_name1 = NullToString(dr("Staff_name1"))
                    .Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                    .Staff_name2 = NullToString(dr("Staff_name2"))
                    .Reception_date = NullToDate(dr("Reception_date"))
                    .Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                    .Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                    .Base_id = NullToZero(dr("Base_id"))
                    .Create_date = NullToDate(dr("Create_date"))
                    .Create_user_id = NullToZero(dr("Create_user_id"))
                    .Update_date = NullToDate(dr("Update_date"))
                    .Update_user_id = NullToZero(dr("Update_user_id"))
                    .Data_state = NullToZero(dr("Data_state"))
                End With
                ' Because the row is added only after every field is filled, it enters the table
                ' complete.
                result.AddCourse_search_viewRow(course_search_view)
            Next
            ' Returns an empty table, not Nothing, when nothing matches.
            Return result
        End Function
    #End Region
    #Region "CountAll"
        ''' <summary>
        ''' Counts only non-deleted rows, using the same data_state condition that GetAll passes.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function
        
        ''' <summary>
        ''' Builds the same FROM and optional WHERE as GetByWhere, so a condition that works there
        ''' gives the matching count here. The doubled space before WHERE has no effect on the
        ''' query.
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM course_search_view ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' GetScalar returns the COUNT(*) value as an Object. CInt converts it to Integer and
            ' throws an OverflowException if the count exceeds Integer.MaxValue.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
    #End Region
    #Region "Extract"
        ''' <summary>
        ''' Serves IDataExtractable by running GetByWhere with the caller's WhereSQL and then
        ''' refreshing each row's Age. No data_state condition is added, so deleted rows come back
        ''' unless e.WhereSQL excludes them.
        ''' </summary>
        Public Function Extract(e As DataExtractEventArgs) As List(Of Common.Model) Implements IDataExtractable.Extract
            Dim result As New List(Of Common.Model)
            For Each ins As Course_search_view In GetByWhere(e.WhereSQL)
                ' A time-only Date literal and Nothing both denote the default Date value,
                ' midnight of year 1. Rows whose Birth_date equals that value keep the view's
                ' stored Age. Every other row gets an age from GetAge against today's date, so the
                ' same row can yield a different Age on a later day.
                If ins.Birth_date <> #12:00:00 AM# AndAlso ins.Birth_date <> Nothing Then ins.Age = GetAge(ins.Birth_date, DateAndTime.Today)
                result.Add(ins)
            Next
            Return result
        End Function
    #End Region
    #Region "GetBySearchDataByTreatmentHierarchy"
        ''' <summary>
        ''' Returns the same course rows as GetByWhere, plus the names of the treatment's ancestors
        ''' level by level. It does this by left-joining course_search_view to a recursive walk of
        ''' the treatment table, and orders the results by patient_id.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetBySearchDataByTreatmentHierarchy(whereSQL As String) As List(Of Course_search_view)
            Dim sql As New StringBuilder
            
            ' c.* carries every view column, and the five treatment_pN_name columns are appended
            ' from the joined subquery. The DataRow lookups below rely on these output names.
            sql.Append("SELECT    c.*, ")
            sql.Append("split_treatment_tb.treatment_p1_name, ")
            sql.Append("split_treatment_tb.treatment_p2_name, ")
            sql.Append("split_treatment_tb.treatment_p3_name, ")
            sql.Append("split_treatment_tb.treatment_p4_name, ")
            sql.Append("split_treatment_tb.treatment_p5_name ")
            sql.Append(" from course_search_view  c left join  ")
            ' The recursive common table expression t1 is wrapped in two derived tables so that
            ' its output can be joined under the alias split_treatment_tb.
            sql.Append("( select * from (WITH recursive t1 AS ")
            sql.Append("(  ")
            ' The anchor rows are the top-level treatments, those with parent_treatment_id 0. Each
            ' starts at level 1 with its own name as p1 and empty strings for p2 through p5.
            sql.Append("       SELECT treatment_id, ")
            sql.Append("              parent_treatment_id, ")
            sql.Append("              1              AS level , ")
            sql.Append("              treatment_name AS treatment_p1_name , ")
            sql.Append("              ''             AS treatment_p2_name , ")
            sql.Append("              ''             AS treatment_p3_name , ")
            sql.Append("              ''             AS treatment_p4_name , ")
            sql.Append("              ''             AS treatment_p5_name  ")
            sql.Append("       FROM   treatment  ")
            sql.Append("       WHERE  parent_treatment_id = 0  ")
            sql.Append("       UNION ALL  ")
            ' Each recursive pass joins treatments to rows already in t1 whose treatment_id is
            ' their parent. One pass descends one level, and the walk ends when a level has no
            ' children.
            sql.Append("       SELECT g.treatment_id,  ")
            sql.Append("              g.parent_treatment_id, ")
            sql.Append("              t1.level + 1    AS level ,  ")
            sql.Append("              t1.treatment_p1_name AS treatment_p1_name, ")
            ' The child's name goes into the slot numbered one more than its parent's level, and
            ' every other slot is copied from the parent. Example: root A (id 1, parent 0), child
            ' B (id 2, parent 1) and grandchild C (id 3, parent 2) give the rows (1, level 1, A,
            ' '', '', '', ''), (2, level 2, A, B, '', '', '') and (3, level 3, A, B, C, '', '').
            sql.Append("              CASE WHEN t1.level = 1 THEN g.treatment_name ELSE t1.treatment_p2_name END AS treatment_p2_name, ")
            sql.Append("              CASE WHEN t1.level = 2 THEN g.treatment_name ELSE t1.treatment_p3_name END AS treatment_p3_name, ")
            sql.Append("              CASE WHEN t1.level = 3 THEN g.treatment_name ELSE t1.treatment_p4_name END AS treatment_p4_name, ")
            ' Only parent levels 1 to 4 have a CASE. A treatment at level 6 or deeper copies all
            ' five names from its parent, and its own name appears in no slot.
            sql.Append("              CASE WHEN t1.level = 4 THEN g.treatment_name ELSE t1.treatment_p5_name END AS treatment_p5_name ")
            sql.Append("       FROM   treatment g,  ")
            sql.Append("              t1  ")
            ' Treatments whose parent chain never reaches a parent_treatment_id of 0 produce no t1
            ' row.
            sql.Append("       WHERE  g.parent_treatment_id = t1.treatment_id )  ")
            sql.Append(" SELECT *  ")
            sql.Append(" FROM   t1) as s) as split_treatment_tb ")
            ' Because of the LEFT JOIN, a course whose treatment has no t1 row is still returned.
            ' Its level names are null, and NullToString converts them below.
            sql.Append(" on split_treatment_tb.treatment_id = c.treatment_id ")
            ' whereSQL is applied after the join, so it may test columns of both c and
            ' split_treatment_tb. A column present in both, such as treatment_id, must carry its
            ' alias prefix or the database reports it as ambiguous. No data_state filter is added
            ' here either.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' Sorting by patient_id groups each patient's courses together. The order among one
            ' patient's courses is left to the database.
            sql.Append(" order by  patient_id    ")

            
            ' The whole joined result is loaded into one DataTable before mapping; no paging is
            ' applied.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim result As New List(Of Course_search_view)
            
            For Each dr As DataRow In dt.Rows
                Dim course_search_view As New Course_search_view
                With course_search_view
                    .Course_id = NullToZero(dr("Course_id"))
                    .Patient_id = NullToZero(dr("Patient_id"))
                    .Medical_no = NullToString(dr("Medical_no"))
                    .Patient_name = NullToString(dr("Patient_name"))
                    .Accounting_unit_id = NullToZero(dr("Accounting_unit_id"))
                    .Accounting_unit_name = NullToString(dr("Accounting_unit_name"))
                    .Treatment_id = NullToZero(dr("Treatment_id"))
                    .Treatment_name = NullToString(dr("Treatment_name"))
                    .Discount_id = NullToZero(dr("Discount_id"))
                    .Discount_name = NullToString(dr("Discount_name"))
                    .Amount_before = NullToZeroD(dr("Amount_before"))
                    .Discount_rate = NullToZeroD(dr("Discount_rate"))
                    .Discount_amount = NullToZeroD(dr("Discount_amount"))
                    .Amount = NullToZeroD(dr("Amount"))
                    .Contract_count = NullToZeroD(dr("Contract_count"))
                    .All_count = NullToZeroD(dr("All_count"))
                    .Contract_date = NullToDate(dr("Contract_date"))
                    .Start_date = NullToDate(dr("Start_date"))
                    .Expire_date = NullToDate(dr("Expire_date"))
                    .Tempreg_flag = NullToBool(dr("Tempreg_flag"))
                    .Cancel_flag = NullToBool(dr("Cancel_flag"))
                    .Remarks = NullToString(dr("Remarks"))
                    .Patient_name_kana = NullToString(dr("Patient_name_kana"))
                    .Marriage_flag = NullToBool(dr("Marriage_flag"))
                    .Birth_name = NullToString(dr("Birth_name"))
                    .Receipt_name = NullToString(dr("Receipt_name"))
                    .Sex_kbn = NullToZero(dr("Sex_kbn"))
                    .Birth_date = NullToDate(dr("Birth_date"))
                    ' Unlike GetByWhere, Age is recomputed from Birth_date during mapping, using
                    ' the same default-date test as Extract. The stored Age column is read only
                    ' when Birth_date holds the default Date value.
                    If .Birth_date <> #12:00:00 AM# AndAlso .Birth_date <> Nothing Then .Age = GetAge(.Birth_date, DateAndTime.Today) Else .Age = NullToZero(dr("Age"))
                    .Home_phone = NullToString(dr("Home_phone"))
                    .Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                    .Mobile_phone = NullToString(dr("Mobile_phone"))
                    .Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                    .Fax = NullToString(dr("Fax"))
                    .Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                    .Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                    .Call_by_memo = NullToString(dr("Call_by_memo"))
                    .Mail_personal = NullToString(dr("Mail_personal"))
                    .Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                    .Mail_mobile = NullToString(dr("Mail_mobile"))
                    .Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                    .Zip_code_home = NullToString(dr("Zip_code_home"))
                    .Address_home1 = NullToString(dr("Address_home1"))
                    .Address_home2 = NullToString(dr("Address_home2"))
                    .Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                    .Other_name = NullToString(dr("Other_name"))
                    .Zip_code_other = NullToString(dr("Zip_code_other"))
                    .Address_other1 = NullToString(dr("Address_other1"))
                    .Address_other2 = NullToString(dr("Address_other2"))
                    .Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                    .First_visit_date = NullToDate(dr("First_visit_date"))
                    .Precautions = NullToString(dr("Precautions"))
                    .Occupation_name = NullToString(dr("Occupation_name"))
                    .Death_flag = NullToBool(dr("Death_flag"))
                    .Death_date = NullToDate(dr("Death_date"))
                    .Point_member_flag = NullToBool(dr("Point_member_flag"))
                    .Introduce_name = NullToString(dr("Introduce_name"))
                    .Special_name1 = NullToString(dr("Special_name1"))
                    .Special_name2 = NullToString(dr("Special_name2"))
                    .Special_name3 = NullToString(dr("Special_name3"))
                    .Height = NullToZeroD(dr("Height"))
                    .Weight = NullToZeroD(dr("Weight"))
                    .Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                    .Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                    .Smoking_flag = NullToBool(dr("Smoking_flag"))
                    .Smoking_detail = NullToString(dr("Smoking_detail"))
                    .Drinking_flag = NullToBool(dr("Drinking_flag"))
                    .Drinking_detail = NullToString(dr("Drinking_detail"))
                    .Infection_name1 = NullToString(dr("Infection_name1"))
                    .Infection_name2 = NullToString(dr("Infection_name2"))
                    .Infection_name3 = NullToString(dr("Infection_name3"))
                    .Allergy_name1 = NullToString(dr("Allergy_name1"))
                    .Allergy_name2 = NullToString(dr("Allergy_name2"))
                    .Allergy_name3 = NullToString(dr("Allergy_name3"))
                    .Infection_remarks = NullToString(dr("Infection_remarks"))
                    .Medical_history = NullToString(dr("Medical_history"))
                    .Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                    .Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                    .Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                    .Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                    .Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                    .Staff_name1 = NullToString(dr("Staff_name1"))
                    .Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                    .Staff_name2 = NullToString(dr("Staff_name2"))
                    .Reception_date = NullToDate(dr("Reception_date"))
                    .Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                    .Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                    .Base_id = NullToZero(dr("Base_id"))
                    .Create_date = NullToDate(dr("Create_date"))
                    .Create_user_id = NullToZero(dr("Create_user_id"))
                    .Update_date = NullToDate(dr("Update_date"))
                    .Update_user_id = NullToZero(dr("Update_user_id"))
                    
                    ' These five fields come from the joined hierarchy. For a matched treatment,
                    ' p1 is the name of its top-level ancestor, and slots deeper than the
                    ' treatment's own level stay empty.
                    .Treatment_p1_name = NullToString(dr("Treatment_p1_name"))
                    .Treatment_p2_name = NullToString(dr("Treatment_p2_name"))
                    .Treatment_p3_name = NullToString(dr("Treatment_p3_name"))
                    .Treatment_p4_name = NullToString(dr("Treatment_p4_name"))
                    .Treatment_p5_name = NullToString(dr("Treatment_p5_name"))
                    .Data_state = NullToZero(dr("Data_state"))
                End With
                result.Add(course_search_view)
            Next
            
            ' Returns an empty list, never Nothing, when nothing matches.
            Return result
        End Function
    #End Region
    End Class
End Namespace
