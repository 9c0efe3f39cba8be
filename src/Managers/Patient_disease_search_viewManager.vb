Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Read-only gateway to patient_disease_search_view. Its shared methods build SELECT text, run
    ''' it through DataHandler, and copy each result row into either a Patient_disease_search_view
    ''' object or a typed Patient_disease_search_viewTable row. The single instance member, Extract,
    ''' serves callers that work through IDataExtractable. No state is held between calls, so the
    ''' methods may be called in any order.
    ''' </summary>
    Public NotInheritable Class Patient_disease_search_viewManager
    Implements IDataExtractable
        ''' <summary>
        ''' The constructor does nothing. It exists so that an instance can be created for the
        ''' IDataExtractable.Extract member; every query method is Shared and needs no instance.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Select row(s)"

#Region "GetByPrimaryKey"

        ''Get a row by specify primary key.
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal patient_disease_id As Integer) As Patient_disease_search_view

            ' Left unassigned until a matching row is found, so the method returns either a fully
            ' populated object or Nothing, never a partly filled one.
            Dim data As Patient_disease_search_view
            Dim ds As DataTable

            Dim sb As New StringBuilder
            ' The trailing space matters because the WHERE keyword is appended directly after the
            ' view name.
            sb.Append("SELECT * FROM patient_disease_search_view ")
            sb.Append("WHERE ")
            ' The key is turned into SQL text by ToSqlValue and embedded in the statement rather
            ' than passed as a command parameter, so the whole query is a single string handed to
            ' DataHandler.
            sb.Append(String.Format("patient_disease_id = {0}", ToSqlValue(patient_disease_id)))
            ' Soft-deleted rows are excluded here, so asking for the key of a deleted row gives
            ' the same Nothing result as asking for a key that does not exist.
            sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' GetDataTable runs the finished text and hands back an in-memory DataTable. All later
            ' reads work on that copy, not on the database.
            ds = DataHandler.GetDataTable(sb.ToString)

            ' An empty result is reported as Nothing rather than as an exception, so every caller
            ' must test for Nothing before using the object.
            If (ds.Rows.Count = 0) Then
                Return Nothing
            Else
                ' Only the first row is read. If the view ever returned several rows for one
                ' patient_disease_id, the others would be silently ignored, and which one comes
                ' first is not fixed because the query has no ORDER BY.
                Dim row As DataRow = ds.Rows(0)
                ' From here each column is read by name and passed through the NullTo helper that
                ' matches the property's type. DataRow lookup by name falls back to a
                ' case-insensitive match, so the mixed-case names here find the view's columns. A
                ' column name absent from the result raises ArgumentException at the moment it is
                ' read.
                data = New Patient_disease_search_view()
                data.Patient_disease_id = NullToZero(row("Patient_disease_id"))
                data.Patient_id = NullToZero(row("Patient_id"))
                data.Medical_no = NullToString(row("Medical_no"))
                data.Patient_name = NullToString(row("Patient_name"))
                data.Patient_disease_name = NullToString(row("Patient_disease_name"))
                data.Start_date = NullToDate(row("Start_date"))
                data.End_date = NullToDate(row("End_date"))
                data.Syu_flag = NullToBool(row("Syu_flag"))
                data.Disease_code = NullToString(row("Disease_code"))
                data.Tokuteitaisyo_kbn = NullToString(row("Tokuteitaisyo_kbn"))
                data.Tenki_kbn = NullToString(row("Tenki_kbn"))
                data.Utagai_flag = NullToBool(row("Utagai_flag"))
                data.Kyuusei_flag = NullToBool(row("Kyuusei_flag"))
                data.Patient_name_kana = NullToString(row("Patient_name_kana"))
                data.Marriage_flag = NullToBool(row("Marriage_flag"))
                data.Birth_name = NullToString(row("Birth_name"))
                data.Receipt_name = NullToString(row("Receipt_name"))
                data.Sex_kbn = NullToZero(row("Sex_kbn"))
                data.Birth_date = NullToDate(row("Birth_date"))
                data.Age = NullToZero(row("Age"))
                data.Home_phone = NullToString(row("Home_phone"))
                data.Contactable_home_phone_flag = NullToBool(row("Contactable_home_phone_flag"))
                data.Mobile_phone = NullToString(row("Mobile_phone"))
                data.Contactable_mobile_phone_flag = NullToBool(row("Contactable_mobile_phone_flag"))
                data.Fax = NullToString(row("Fax"))
                data.Contactable_fax_flag = NullToBool(row("Contactable_fax_flag"))
                data.Call_by_kbn = NullToZero(row("Call_by_kbn"))
                data.Call_by_memo = NullToString(row("Call_by_memo"))
                data.Mail_personal = NullToString(row("Mail_personal"))
                data.Mail_personal_allowed_flag = NullToBool(row("Mail_personal_allowed_flag"))
                data.Mail_mobile = NullToString(row("Mail_mobile"))
                data.Mail_mobile_allowed_flag = NullToBool(row("Mail_mobile_allowed_flag"))
                data.Zip_code_home = NullToString(row("Zip_code_home"))
                data.Address_home1 = NullToString(row("Address_home1"))
                data.Address_home2 = NullToString(row("Address_home2"))
                data.Dm_home_flag = NullToBool(row("Dm_home_flag"))
                data.Other_name = NullToString(row("Other_name"))
                data.Zip_code_other = NullToString(row("Zip_code_other"))
                data.Address_other1 = NullToString(row("Address_other1"))
                data.Address_other2 = NullToString(row("Address_other2"))
                data.Dm_other_flag = NullToBool(row("Dm_other_flag"))
                data.First_visit_date = NullToDate(row("First_visit_date"))
                data.Precautions = NullToString(row("Precautions"))
                data.Occupation_name = NullToString(row("Occupation_name"))
                data.Death_flag = NullToBool(row("Death_flag"))
                data.Death_date = NullToDate(row("Death_date"))
                data.Point_member_flag = NullToBool(row("Point_member_flag"))
                data.Introduce_name = NullToString(row("Introduce_name"))
                data.Special_name1 = NullToString(row("Special_name1"))
                data.Special_name2 = NullToString(row("Special_name2"))
                data.Special_name3 = NullToString(row("Special_name3"))
                ' Height and Weight are the only fields read with NullToZeroD instead of
                ' NullToZero. A new numeric column must use whichever helper suits its property
                ' type, or the assignment may fail to convert.
                data.Height = NullToZeroD(row("Height"))
                data.Weight = NullToZeroD(row("Weight"))
                data.Blood_rhway_kbn = NullToZero(row("Blood_rhway_kbn"))
                data.Blood_abway_kbn = NullToZero(row("Blood_abway_kbn"))
                data.Smoking_flag = NullToBool(row("Smoking_flag"))
                data.Smoking_detail = NullToString(row("Smoking_detail"))
                data.Drinking_flag = NullToBool(row("Drinking_flag"))
                data.Drinking_detail = NullToString(row("Drinking_detail"))
                data.Infection_name1 = NullToString(row("Infection_name1"))
                data.Infection_name2 = NullToString(row("Infection_name2"))
                data.Infection_name3 = NullToString(row("Infection_name3"))
                data.Allergy_name1 = NullToString(row("Allergy_name1"))
                data.Allergy_name2 = NullToString(row("Allergy_name2"))
                data.Allergy_name3 = NullToString(row("Allergy_name3"))
                data.Infection_remarks = NullToString(row("Infection_remarks"))
                data.Medical_history = NullToString(row("Medical_history"))
                data.Other_clinic_time_1 = NullToString(row("Other_clinic_time_1"))
                data.Other_clinic_content_1 = NullToString(row("Other_clinic_content_1"))
                data.Other_clinic_time_2 = NullToString(row("Other_clinic_time_2"))
                data.Other_clinic_content_2 = NullToString(row("Other_clinic_content_2"))
                data.Staff_job_name1 = NullToString(row("Staff_job_name1"))
                data.Staff_name1 = NullToString(row("Staff_name1"))
                data.Staff_job_name2 = NullToString(row("Staff_job_name2"))
                data.Staff_name2 = NullToString(row("Staff_name2"))
                data.Reception_date = NullToDate(row("Reception_date"))
                data.Patient_pconnect_id = NullToZero(row("Patient_pconnect_id"))
                data.Patient_pconnect_create_date = NullToDate(row("Patient_pconnect_create_date"))
                data.Base_id = NullToZero(row("Base_id"))
                data.Create_date = NullToDate(row("Create_date"))
                data.Create_user_id = NullToZero(row("Create_user_id"))
                data.Update_date = NullToDate(row("Update_date"))
                data.Update_user_id = NullToZero(row("Update_user_id"))
                ' Data_state is copied as well. Because of the filter above it will never hold the
                ' Deleted value in objects returned by this method.
                data.Data_state = NullToZero(row("Data_state"))
                Return data
            End If

        End Function

#End Region

#Region "GetAll"

        ''Get all rows.
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Patient_disease_search_view)
            ' Delegates to GetByWhere with only the non-deleted condition. The result is an empty
            ' list, not Nothing, when no rows remain.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

#End Region

#Region "GetByWhere"

        ''Get rows by specify where SQL condition.
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_disease_search_view)
            ' whereSQL is a raw SQL condition without the WHERE keyword. For example, "patient_id
            ' = 5" produces "SELECT * FROM patient_disease_search_view WHERE patient_id = 5".
            ' Unlike GetByPrimaryKey, no data_state filter is added here, so callers who want to
            ' hide deleted rows must include that condition themselves.
            Dim datas As List(Of Patient_disease_search_view)
            Dim data As Patient_disease_search_view
            Dim ds As DataTable
            Dim sb As New StringBuilder

            sb.Append("SELECT * FROM patient_disease_search_view")
            ' An empty string selects every row of the view, deleted ones included. Passing
            ' Nothing is not allowed, because reading Length on it throws NullReferenceException.
            If (whereSQL.Length > 0) Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ds = DataHandler.GetDataTable(sb.ToString)

            ' The list is created before the loop, so a query that matches nothing still returns
            ' an empty list. Callers can iterate the result without a Nothing check.
            datas = New List(Of Patient_disease_search_view)
            ' The mapping below copies the same columns with the same helpers as GetByPrimaryKey
            ' and GetTableByWhere. A column added to the view must be added in all three blocks,
            ' or the objects will disagree depending on which method produced them.
            For Each row As DataRow In ds.Rows
                data = New Patient_disease_search_view()
                data.Patient_disease_id = NullToZero(row("Patient_disease_id"))
                data.Patient_id = NullToZero(row("Patient_id"))
                data.Medical_no = NullToString(row("Medical_no"))
                data.Patient_name = NullToString(row("Patient_name"))
                data.Patient_disease_name = NullToString(row("Patient_disease_name"))
                data.Start_date = NullToDate(row("Start_date"))
                data.End_date = NullToDate(row("End_date"))
                data.Syu_flag = NullToBool(row("Syu_flag"))
                data.Disease_code = NullToString(row("Disease_code"))
                data.Tokuteitaisyo_kbn = NullToString(row("Tokuteitaisyo_kbn"))
                data.Tenki_kbn = NullToString(row("Tenki_kbn"))
                data.Utagai_flag = NullToBool(row("Utagai_flag"))
                data.Kyuusei_flag = NullToBool(row("Kyuusei_flag"))
                data.Patient_name_kana = NullToString(row("Patient_name_kana"))
                data.Marriage_flag = NullToBool(row("Marriage_flag"))
                data.Birth_name = NullToString(row("Birth_name"))
                data.Receipt_name = NullToString(row("Receipt_name"))
                data.Sex_kbn = NullToZero(row("Sex_kbn"))
                data.Birth_date = NullToDate(row("Birth_date"))
                data.Age = NullToZero(row("Age"))
                data.Home_phone = NullToString(row("Home_phone"))
                data.Contactable_home_phone_flag = NullToBool(row("Contactable_home_phone_flag"))
                data.Mobile_phone = NullToString(row("Mobile_phone"))
                data.Contactable_mobile_phone_flag = NullToBool(row("Contactable_mobile_phone_flag"))
                data.Fax = NullToString(row("Fax"))
                data.Contactable_fax_flag = NullToBool(row("Contactable_fax_flag"))
                data.Call_by_kbn = NullToZero(row("Call_by_kbn"))
                data.Call_by_memo = NullToString(row("Call_by_memo"))
                data.Mail_personal = NullToString(row("Mail_personal"))
                data.Mail_personal_allowed_flag = NullToBool(row("Mail_personal_allowed_flag"))
                data.Mail_mobile = NullToString(row("Mail_mobile"))
                data.Mail_mobile_allowed_flag = NullToBool(row("Mail_mobile_allowed_flag"))
                data.Zip_code_home = NullToString(row("Zip_code_home"))
                data.Address_home1 = NullToString(row("Address_home1"))
                data.Address_home2 = NullToString(row("Address_home2"))
                data.Dm_home_flag = NullToBool(row("Dm_home_flag"))
                data.Other_name = NullToString(row("Other_name"))
                data.Zip_code_other = NullToString(row("Zip_code_other"))
                data.Address_other1 = NullToString(row("Address_other1"))
                data.Address_other2 = NullToString(row("Address_other2"))
                data.Dm_other_flag = NullToBool(row("Dm_other_flag"))
                data.First_visit_date = NullToDate(row("First_visit_date"))
                data.Precautions = NullToString(row("Precautions"))
                data.Occupation_name = NullToString(row("Occupation_name"))
                data.Death_flag = NullToBool(row("Death_flag"))
                data.Death_date = NullToDate(row("Death_date"))
                data.Point_member_flag = NullToBool(row("Point_member_flag"))
                data.Introduce_name = NullToString(row("Introduce_name"))
                data.Special_name1 = NullToString(row("Special_name1"))
                data.Special_name2 = NullToString(row("Special_name2"))
                data.Special_name3 = NullToString(row("Special_name3"))
                data.Height = NullToZeroD(row("Height"))
                data.Weight = NullToZeroD(row("Weight"))
                data.Blood_rhway_kbn = NullToZero(row("Blood_rhway_kbn"))
                data.Blood_abway_kbn = NullToZero(row("Blood_abway_kbn"))
                data.Smoking_flag = NullToBool(row("Smoking_flag"))
                data.Smoking_detail = NullToString(row("Smoking_detail"))
                data.Drinking_flag = NullToBool(row("Drinking_flag"))
                data.Drinking_detail = NullToString(row("Drinking_detail"))
                data.Infection_name1 = NullToString(row("Infection_name1"))
                data.Infection_name2 = NullToString(row("Infection_name2"))
                data.Infection_name3 = NullToString(row("Infection_name3"))
                data.Allergy_name1 = NullToString(row("Allergy_name1"))
                data.Allergy_name2 = NullToString(row("Allergy_name2"))
                data.Allergy_name3 = NullToString(row("Allergy_name3"))
                data.Infection_remarks = NullToString(row("Infection_remarks"))
                data.Medical_history = NullToString(row("Medical_history"))
                data.Other_clinic_time_1 = NullToString(row("Other_clinic_time_1"))
                data.Other_clinic_content_1 = NullToString(row("Other_clinic_content_1"))
                data.Other_clinic_time_2 = NullToString(row("Other_clinic_time_2"))
                data.Other_clinic_content_2 = NullToString(row("Other_clinic_content_2"))
                data.Staff_job_name1 = NullToString(row("Staff_job_name1"))
                data.Staff_name1 = NullToString(row("Staff_name1"))
                data.Staff_job_name2 = NullToString(row("Staff_job_name2"))
                data.Staff_name2 = NullToString(row("Staff_name2"))
                data.Reception_date = NullToDate(row("Reception_date"))
                data.Patient_pconnect_id = NullToZero(row("Patient_pconnect_id"))
                data.Patient_pconnect_create_date = NullToDate(row("Patient_pconnect_create_date"))
                data.Base_id = NullToZero(row("Base_id"))
                data.Create_date = NullToDate(row("Create_date"))
                data.Create_user_id = NullToZero(row("Create_user_id"))
                data.Update_date = NullToDate(row("Update_date"))
                data.Update_user_id = NullToZero(row("Update_user_id"))
                data.Data_state = NullToZero(row("Data_state"))
                ' Rows are appended in the order DataHandler returned them. Without an ORDER BY in
                ' whereSQL that order is whatever the database supplies.
                datas.Add(data)
            Next

            Return datas
        End Function

#End Region


#Region "GetTable"

        ''Get all rows.
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Patient_disease_search_viewTable
            ' Same filter as GetAll, but the result is the typed table instead of a list, for
            ' callers that bind to DataTable-based controls.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

#End Region

#Region "GetTableByWhere"

        ''Get rows by specify where SQL condition.
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_disease_search_viewTable
            ' Builds exactly the same SELECT as GetByWhere, including its rules for empty and
            ' Nothing conditions. The difference is that each row is copied into a fresh typed
            ' table rather than into objects.
            Dim table As Patient_disease_search_viewTable
            Dim record As Patient_disease_search_viewRow
            Dim ds As DataTable
            Dim sb As New StringBuilder

            sb.Append("SELECT * FROM patient_disease_search_view")
            If (whereSQL.Length > 0) Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ds = DataHandler.GetDataTable(sb.ToString)

            table = New Patient_disease_search_viewTable()
            For Each row As DataRow In ds.Rows
                ' The typed table's NewPatient_disease_search_viewRow creates a row that has the
                ' table's schema but is not yet part of it. Its fields can be set freely before it
                ' is added.
                record = table.NewPatient_disease_search_viewRow
                record.Patient_disease_id = NullToZero(row("Patient_disease_id"))
                record.Patient_id = NullToZero(row("Patient_id"))
                record.Medical_no = NullToString(row("Medical_no"))
                record.Patient_name = NullToString(row("Patient_name"))
                record.Patient_disease_name = NullToString(row("Patient_disease_name"))
                record.Start_date = NullToDate(row("Start_date"))
                record.End_date = NullToDate(row("End_date"))
                record.Syu_flag = NullToBool(row("Syu_flag"))
                record.Disease_code = NullToString(row("Disease_code"))
                record.Tokuteitaisyo_kbn = NullToString(row("Tokuteitaisyo_kbn"))
                record.Tenki_kbn = NullToString(row("Tenki_kbn"))
                record.Utagai_flag = NullToBool(row("Utagai_flag"))
                record.Kyuusei_flag = NullToBool(row("Kyuusei_flag"))
                record.Patient_name_kana = NullToString(row("Patient_name_kana"))
                record.Marriage_flag = NullToBool(row("Marriage_flag"))
                record.Birth_name = NullToString(row("Birth_name"))
                record.Receipt_name = NullToString(row("Receipt_name"))
                record.Sex_kbn = NullToZero(row("Sex_kbn"))
                record.Birth_date = NullToDate(row("Birth_date"))
                record.Age = NullToZero(row("Age"))
                record.Home_phone = NullToString(row("Home_phone"))
                record.Contactable_home_phone_flag = NullToBool(row("Contactable_home_phone_flag"))
                record.Mobile_phone = NullToString(row("Mobile_phone"))
                record.Contactable_mobile_phone_flag = NullToBool(row("Contactable_mobile_phone_flag"))
                record.Fax = NullToString(row("Fax"))
                record.Contactable_fax_flag = NullToBool(row("Contactable_fax_flag"))
                record.Call_by_kbn = NullToZero(row("Call_by_kbn"))
                record.Call_by_memo = NullToString(row("Call_by_memo"))
                record.Mail_personal = NullToString(row("Mail_personal"))
                record.Mail_personal_allowed_flag = NullToBool(row("Mail_personal_allowed_flag"))
                record.Mail_mobile = NullToString(row("Mail_mobile"))
                record.Mail_mobile_allowed_flag = NullToBool(row("Mail_mobile_allowed_flag"))
                record.Zip_code_home = NullToString(row("Zip_code_home"))
                record.Address_home1 = NullToString(row("Address_home1"))
                record.Address_home2 = NullToString(row("Address_home2"))
                record.Dm_home_flag = NullToBool(row("Dm_home_flag"))
                record.Other_name = NullToString(row("Other_name"))
                record.Zip_code_other = NullToString(row("Zip_code_other"))
                record.Address_other1 = NullToString(row("Address_other1"))
                record.Address_other2 = NullToString(row("Address_other2"))
                record.Dm_other_flag = NullToBool(row("Dm_other_flag"))
                record.First_visit_date = NullToDate(row("First_visit_date"))
                record.Precautions = NullToString(row("Precautions"))
                record.Occupation_name = NullToString(row("Occupation_name"))
                record.Death_flag = NullToBool(row("Death_flag"))
                record.Death_date = NullToDate(row("Death_date"))
                record.Point_member_flag = NullToBool(row("Point_member_flag"))
                record.Introduce_name = NullToString(row("Introduce_name"))
                record.Special_name1 = NullToString(row("Special_name1"))
                record.Special_name2 = NullToString(row("Special_name2"))
                record.Special_name3 = NullToString(row("Special_name3"))
                record.Height = NullToZeroD(row("Height"))
                record.Weight = NullToZeroD(row("Weight"))
                record.Blood_rhway_kbn = NullToZero(row("Blood_rhway_kbn"))
                record.Blood_abway_kbn = NullToZero(row("Blood_abway_kbn"))
                record.Smoking_flag = NullToBool(row("Smoking_flag"))
                record.Smoking_detail = NullToString(row("Smoking_detail"))
                record.Drinking_flag = NullToBool(row("Drinking_flag"))
                record.Drinking_detail = NullToString(row("Drinking_detail"))
                record.Infection_name1 = NullToString(row("Infection_name1"))
                record.Infection_name2 = NullToString(row("Infection_name2"))
                record.Infection_name3 = NullToString(row("Infection_name3"))
                record.Allergy_name1 = NullToString(row("Allergy_name1"))
                record.Allergy_name2 = NullToString(row("Allergy_name2"))
                record.Allergy_name3 = NullToString(row("Allergy_name3"))
                record.Infection_remarks = NullToString(row("Infection_remarks"))
                record.Medical_history = NullToString(row("Medical_history"))
                record.Other_clinic_time_1 = NullToString(row("Other_clinic_time_1"))
                record.Other_clinic_content_1 = NullToString(row("Other_clinic_content_1"))
                record.Other_clinic_time_2 = NullToString(row("Other_clinic_time_2"))
                record.Other_clinic_content_2 = NullToString(row("Other_clinic_content_2"))
                record.Staff_job_name1 = NullToString(row("Staff_job_name1"))
                record.Staff_name1 = NullToString(row("Staff_name1"))
                record.Staff_job_name2 = NullToString(row("Staff_job_name2"))
                record.Staff_name2 = NullToString(row("Staff_name2"))
                record.Reception_date = NullToDate(row("Reception_date"))
                record.Patient_pconnect_id = NullToZero(row("Patient_pconnect_id"))
                record.Patient_pconnect_create_date = NullToDate(row("Patient_pconnect_create_date"))
                record.Base_id = NullToZero(row("Base_id"))
                record.Create_date = NullToDate(row("Create_date"))
                record.Create_user_id = NullToZero(row("Create_user_id"))
                record.Update_date = NullToDate(row("Update_date"))
                record.Update_user_id = NullToZero(row("Update_user_id"))
                record.Data_state = NullToZero(row("Data_state"))
                ' Adding the row gives it the Added row state. AcceptChanges is never called
                ' before the table is returned, so every row reports itself as new to any code
                ' that inspects row states.
                table.AddPatient_disease_search_viewRow(record)
            Next

            ' A new table object is returned on each call, so callers can change it without
            ' affecting other callers.
            Return table
        End Function

#End Region


#End Region

#Region "Count"

#Region "CountAll"

        ''Count all rows.
        Public Shared Function CountAll() As Integer
            ' Counts only rows whose data_state is not Deleted, which matches the rows GetAll and
            ' GetTable would return.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

#End Region

#Region "CountByWhere"

        ''Count rows by specify where SQL condition.
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim value As Object
            Dim sb As New StringBuilder

            ' Combined with the leading space of " WHERE ", the condition "patient_id = 5" gives
            ' "SELECT COUNT(*) FROM patient_disease_search_view  WHERE patient_id = 5". The
            ' doubled space does no harm, and an empty condition counts every row, deleted ones
            ' included.
            sb.Append("SELECT COUNT(*) FROM patient_disease_search_view ")
            If (whereSQL.Length > 0) Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ' GetScalar returns the single value of the one-row, one-column COUNT result as an
            ' Object.
            value = DataHandler.GetScalar(sb.ToString)

            ' CInt accepts whatever numeric type the provider boxed the count in. A count above
            ' Integer.MaxValue would raise OverflowException here.
            Return CInt(value)
        End Function

#End Region

#End Region


#Region "Extract Data"

        ''' <summary>
        ''' The extraction entry point for IDataExtractable. It reuses GetByWhere with the caller's
        ''' condition, refreshes each row's Age from its birth date, and returns the rows as Model
        ''' items. The same rules for empty and Nothing conditions apply, and deleted rows are
        ''' included unless e.WhereSQL filters them out.
        ''' </summary>
        Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Model) Implements IDataExtractable.Extract

            ' Typed as List(Of Model) to satisfy the interface. Each Patient_disease_search_view
            ' goes into it unchanged apart from Age.
            Dim saves As New List(Of Model)

            For Each data As Patient_disease_search_view In GetByWhere(e.WhereSQL)
                ' Rows whose Birth_date equals DateTime.MinValue are treated as having no birth
                ' date and keep the Age value read from the view. Any other date causes Age to be
                ' recalculated.
                If data.Birth_date <> DateTime.MinValue And data.Birth_date <> DateTime.MinValue Then
                    ' Age is recomputed by Utility.GetAge against Today, the current local date,
                    ' so extractions run on different days can report different ages for the same
                    ' row even when the stored data has not changed.
                    data.Age = Utility.GetAge(data.Birth_date, Today)
                End If
                ' Every row is added whether or not its Age was recalculated, so the result holds
                ' exactly as many items as GetByWhere returned, in the same order.
                saves.Add(data)
            Next

            Return saves

        End Function

#End Region

    End Class
End Namespace
