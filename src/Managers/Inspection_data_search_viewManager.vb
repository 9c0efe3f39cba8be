Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Managers
    ''' <summary>
    ''' Non-inheritable reader for the inspection_data_search_view database view. Its Shared methods
    ''' build SQL text, run it through DataHandler, and copy each returned row into
    ''' Inspection_data_search_view objects or rows of the typed Inspection_data_search_viewTable.
    ''' The instance method Extract serves IDataExtractable by reusing GetByWhere. GetAll, GetTable
    ''' and CountAll add only the condition that data_state differs from DataState.Deleted. The
    ''' ByWhere variants add nothing, so a caller that wants deleted rows hidden must write that
    ''' condition into its own WHERE text. Nothing is cached; every call queries the database again.
    ''' </summary>
    Public NotInheritable Class Inspection_data_search_viewManager
        Implements IDataExtractable

#Region "GetByPrimaryKey"
        ''' <summary>
        ''' Gets the by primary key.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Overloads Shared Function GetByPrimaryKey(ByVal inspection_data_id As Integer) As Inspection_data_search_view
            ' The key and the deleted-state value are rendered into the statement text by
            ' Utility.ToSqlValue, so the query is sent as one finished string shaped like "SELECT
            ' * FROM inspection_data_search_view WHERE inspection_data_id = <key> AND data_state
            ' <> <deleted>".
            Dim strSQL As New StringBuilder()
            strSQL.Append("SELECT * FROM inspection_data_search_view WHERE ")
            strSQL.Append([String].Format("inspection_data_id = {0}", Utility.ToSqlValue(inspection_data_id)))
            ' A key whose matching row has data_state equal to DataState.Deleted yields Nothing,
            ' the same as a key that is not in the view. A row whose data_state is NULL is dropped
            ' too, because SQL treats NULL <> x as unknown rather than true.
            strSQL.Append([String].Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dtResult As DataTable = DataHandler.GetDataTable(strSQL.ToString())
            ' An empty result returns Nothing instead of throwing, so callers must test for
            ' Nothing before reading any property.
            If dtResult.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is mapped. The query has no ORDER BY, so if the view returns more
            ' than one row for the same inspection_data_id, the database decides which one is
            ' used.
            Dim drResult As DataRow = dtResult.Rows(0)
            ' A new object is built on every call. Any property not assigned below keeps its
            ' type's default value.
            Dim result As New Inspection_data_search_view()
            ' Column names are looked up in the DataRow by name. ADO.NET falls back to a
            ' case-insensitive match, so these capitalised names still find columns the database
            ' returns in another case, as long as no two columns differ only by case. Each value
            ' goes through the Utility helper that matches the property's type; a NULL column is
            ' handled by that helper, not by the property.
            result.Inspection_data_id = Utility.NullToZero(drResult("Inspection_data_id"))
            result.Patient_id = Utility.NullToZero(drResult("Patient_id"))
            result.Medical_no = Utility.NullToString(drResult("Medical_no"))
            result.Patient_name = Utility.NullToString(drResult("Patient_name"))
            result.Accept_no = Utility.NullToZero(drResult("Accept_no"))
            result.Accept_date = Utility.NullToDate(drResult("Accept_date"))
            result.Extract_date = Utility.NullToDate(drResult("Extract_date"))
            result.Doctor = Utility.NullToString(drResult("Doctor"))
            result.Inspection = Utility.NullToString(drResult("Inspection"))
            result.Result = Utility.NullToString(drResult("Result"))
            result.Tani = Utility.NullToString(drResult("Tani"))
            result.Standard = Utility.NullToString(drResult("Standard"))
            result.Comment = Utility.NullToString(drResult("Comment"))
            result.Seq = Utility.NullToString(drResult("Seq"))
            result.Patient_name_kana = Utility.NullToString(drResult("Patient_name_kana"))
            result.Marriage_flag = Utility.NullToBool(drResult("Marriage_flag"))
            result.Birth_name = Utility.NullToString(drResult("Birth_name"))
            result.Receipt_name = Utility.NullToString(drResult("Receipt_name"))
            ' Code-like columns are read as integers and turned into their enum types: Sex here,
            ' and CallBy, BloodRhway, BloodAbway and DataState below. .NET does not check enum
            ' casts, so an integer with no named member is kept as is rather than rejected.
            result.Sex_kbn = DirectCast(Utility.NullToZero(drResult("Sex_kbn")), Sex)
            result.Birth_date = Utility.NullToDate(drResult("Birth_date"))
            result.Age = Utility.NullToZero(drResult("Age"))
            result.Home_phone = Utility.NullToString(drResult("Home_phone"))
            result.Contactable_home_phone_flag = Utility.NullToBool(drResult("Contactable_home_phone_flag"))
            result.Mobile_phone = Utility.NullToString(drResult("Mobile_phone"))
            result.Contactable_mobile_phone_flag = Utility.NullToBool(drResult("Contactable_mobile_phone_flag"))
            result.Fax = Utility.NullToString(drResult("Fax"))
            result.Contactable_fax_flag = Utility.NullToBool(drResult("Contactable_fax_flag"))
            result.Call_by_kbn = DirectCast(Utility.NullToZero(drResult("Call_by_kbn")), CallBy)
            result.Call_by_memo = Utility.NullToString(drResult("Call_by_memo"))
            result.Mail_personal = Utility.NullToString(drResult("Mail_personal"))
            result.Mail_personal_allowed_flag = Utility.NullToBool(drResult("Mail_personal_allowed_flag"))
            result.Mail_mobile = Utility.NullToString(drResult("Mail_mobile"))
            result.Mail_mobile_allowed_flag = Utility.NullToBool(drResult("Mail_mobile_allowed_flag"))
            result.Zip_code_home = Utility.NullToString(drResult("Zip_code_home"))
            result.Address_home1 = Utility.NullToString(drResult("Address_home1"))
            result.Address_home2 = Utility.NullToString(drResult("Address_home2"))
            result.Dm_home_flag = Utility.NullToBool(drResult("Dm_home_flag"))
            result.Other_name = Utility.NullToString(drResult("Other_name"))
            result.Zip_code_other = Utility.NullToString(drResult("Zip_code_other"))
            result.Address_other1 = Utility.NullToString(drResult("Address_other1"))
            result.Address_other2 = Utility.NullToString(drResult("Address_other2"))
            result.Dm_other_flag = Utility.NullToBool(drResult("Dm_other_flag"))
            result.First_visit_date = Utility.NullToDate(drResult("First_visit_date"))
            result.Precautions = Utility.NullToString(drResult("Precautions"))
            result.Occupation_name = Utility.NullToString(drResult("Occupation_name"))
            result.Death_flag = Utility.NullToBool(drResult("Death_flag"))
            result.Death_date = Utility.NullToDate(drResult("Death_date"))
            result.Point_member_flag = Utility.NullToBool(drResult("Point_member_flag"))
            result.Introduce_name = Utility.NullToString(drResult("Introduce_name"))
            result.Special_name1 = Utility.NullToString(drResult("Special_name1"))
            result.Special_name2 = Utility.NullToString(drResult("Special_name2"))
            result.Special_name3 = Utility.NullToString(drResult("Special_name3"))
            ' Height and Weight are the only columns read through NullToZeroD instead of
            ' NullToZero. Keep that pairing in all three mapping blocks if these property types
            ' change.
            result.Height = Utility.NullToZeroD(drResult("Height"))
            result.Weight = Utility.NullToZeroD(drResult("Weight"))
            result.Blood_rhway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_rhway_kbn")), BloodRhway)
            result.Blood_abway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_abway_kbn")), BloodAbway)
            result.Smoking_flag = Utility.NullToBool(drResult("Smoking_flag"))
            result.Smoking_detail = Utility.NullToString(drResult("Smoking_detail"))
            result.Drinking_flag = Utility.NullToBool(drResult("Drinking_flag"))
            result.Drinking_detail = Utility.NullToString(drResult("Drinking_detail"))
            result.Infection_name1 = Utility.NullToString(drResult("Infection_name1"))
            result.Infection_name2 = Utility.NullToString(drResult("Infection_name2"))
            result.Infection_name3 = Utility.NullToString(drResult("Infection_name3"))
            result.Allergy_name1 = Utility.NullToString(drResult("Allergy_name1"))
            result.Allergy_name2 = Utility.NullToString(drResult("Allergy_name2"))
            result.Allergy_name3 = Utility.NullToString(drResult("Allergy_name3"))
            result.Infection_remarks = Utility.NullToString(drResult("Infection_remarks"))
            result.Medical_history = Utility.NullToString(drResult("Medical_history"))
            result.Other_clinic_time_1 = Utility.NullToString(drResult("Other_clinic_time_1"))
            result.Other_clinic_content_1 = Utility.NullToString(drResult("Other_clinic_content_1"))
            result.Other_clinic_time_2 = Utility.NullToString(drResult("Other_clinic_time_2"))
            result.Other_clinic_content_2 = Utility.NullToString(drResult("Other_clinic_content_2"))
            result.Staff_job_name1 = Utility.NullToString(drResult("Staff_job_name1"))
            result.Staff_name1 = Utility.NullToString(drResult("Staff_name1"))
            result.Staff_job_name2 = Utility.NullToString(drResult("Staff_job_name2"))
            result.Staff_name2 = Utility.NullToString(drResult("Staff_name2"))
            result.Reception_date = Utility.NullToDate(drResult("Reception_date"))
            result.Patient_pconnect_id = Utility.NullToZero(drResult("Patient_pconnect_id"))
            result.Patient_pconnect_create_date = Utility.NullToDate(drResult("Patient_pconnect_create_date"))
            result.Base_id = Utility.NullToZero(drResult("Base_id"))
            result.Create_date = Utility.NullToDate(drResult("Create_date"))
            result.Create_user_id = Utility.NullToZero(drResult("Create_user_id"))
            result.Update_date = Utility.NullToDate(drResult("Update_date"))
            result.Update_user_id = Utility.NullToZero(drResult("Update_user_id"))
            ' Because the WHERE clause excludes DataState.Deleted and NULL states, Data_state here
            ' is never Deleted.
            result.Data_state = DirectCast(Utility.NullToZero(drResult("Data_state")), DataState)

            ' The returned object is not linked to the DataRow or DataTable, so changing it does
            ' not touch the database.
            Return result
        End Function
#End Region

#Region "GetAll"
        ''' <summary>
        ''' Gets all inspection_data_search_view.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Overloads Shared Function GetAll() As List(Of Inspection_data_search_view)
            ' GetAll is GetByWhere with a single data_state <> Deleted condition. As in
            ' GetByPrimaryKey, rows whose data_state is NULL fail that comparison and are left out
            ' as well.
            Return GetByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function
#End Region

#Region "GetByWhere"
        ''' <summary>
        ''' Get inspection_data_search_view by WHERE statement.
        ''' </summary>
        ''' <param name="whereSQL">WHERE statement.</param>
        ''' <returns>List of inspection_data_search_view.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Inspection_data_search_view)
            ' whereSQL is appended verbatim after " WHERE ", so it must be a complete condition
            ' without the WHERE keyword. For example, "patient_id = 5" produces "SELECT * FROM
            ' inspection_data_search_view WHERE patient_id = 5".
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM inspection_data_search_view")

            ' An empty string skips the WHERE clause and returns every row of the view, including
            ' deleted ones. Passing Nothing fails here, because .Length is read on a null
            ' reference.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The whole result is loaded into a DataTable before any mapping starts, so memory use
            ' grows with the number of rows the condition lets through.
            Dim dtResult As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' The list starts empty and stays empty when the query matches nothing, so callers get
            ' an empty list, never Nothing.
            Dim result As List(Of Inspection_data_search_view) = New List(Of Inspection_data_search_view)()

            ' Rows are mapped in the order the DataTable holds them. Unless whereSQL carries its
            ' own ordering, that order is whatever the database returns.
            For Each drResult As DataRow In dtResult.Rows
                Dim tmp As New Inspection_data_search_view()
                ' This mapping is the same as in GetByPrimaryKey and GetTableByWhere, and the
                ' three copies must stay in step. The DataRow indexer throws when a column name is
                ' absent, so removing a column from the view makes all three methods fail at the
                ' matching line.
                tmp.Inspection_data_id = Utility.NullToZero(drResult("Inspection_data_id"))
                tmp.Patient_id = Utility.NullToZero(drResult("Patient_id"))
                tmp.Medical_no = Utility.NullToString(drResult("Medical_no"))
                tmp.Patient_name = Utility.NullToString(drResult("Patient_name"))
                tmp.Accept_no = Utility.NullToZero(drResult("Accept_no"))
                tmp.Accept_date = Utility.NullToDate(drResult("Accept_date"))
                tmp.Extract_date = Utility.NullToDate(drResult("Extract_date"))
                tmp.Doctor = Utility.NullToString(drResult("Doctor"))
                tmp.Inspection = Utility.NullToString(drResult("Inspection"))
                tmp.Result = Utility.NullToString(drResult("Result"))
                tmp.Tani = Utility.NullToString(drResult("Tani"))
                tmp.Standard = Utility.NullToString(drResult("Standard"))
                tmp.Comment = Utility.NullToString(drResult("Comment"))
                tmp.Seq = Utility.NullToString(drResult("Seq"))
                tmp.Patient_name_kana = Utility.NullToString(drResult("Patient_name_kana"))
                tmp.Marriage_flag = Utility.NullToBool(drResult("Marriage_flag"))
                tmp.Birth_name = Utility.NullToString(drResult("Birth_name"))
                tmp.Receipt_name = Utility.NullToString(drResult("Receipt_name"))
                tmp.Sex_kbn = DirectCast(Utility.NullToZero(drResult("Sex_kbn")), Sex)
                tmp.Birth_date = Utility.NullToDate(drResult("Birth_date"))
                tmp.Age = Utility.NullToZero(drResult("Age"))
                tmp.Home_phone = Utility.NullToString(drResult("Home_phone"))
                tmp.Contactable_home_phone_flag = Utility.NullToBool(drResult("Contactable_home_phone_flag"))
                tmp.Mobile_phone = Utility.NullToString(drResult("Mobile_phone"))
                tmp.Contactable_mobile_phone_flag = Utility.NullToBool(drResult("Contactable_mobile_phone_flag"))
                tmp.Fax = Utility.NullToString(drResult("Fax"))
                tmp.Contactable_fax_flag = Utility.NullToBool(drResult("Contactable_fax_flag"))
                tmp.Call_by_kbn = DirectCast(Utility.NullToZero(drResult("Call_by_kbn")), CallBy)
                tmp.Call_by_memo = Utility.NullToString(drResult("Call_by_memo"))
                tmp.Mail_personal = Utility.NullToString(drResult("Mail_personal"))
                tmp.Mail_personal_allowed_flag = Utility.NullToBool(drResult("Mail_personal_allowed_flag"))
                tmp.Mail_mobile = Utility.NullToString(drResult("Mail_mobile"))
                tmp.Mail_mobile_allowed_flag = Utility.NullToBool(drResult("Mail_mobile_allowed_flag"))
                tmp.Zip_code_home = Utility.NullToString(drResult("Zip_code_home"))
                tmp.Address_home1 = Utility.NullToString(drResult("Address_home1"))
                tmp.Address_home2 = Utility.NullToString(drResult("Address_home2"))
                tmp.Dm_home_flag = Utility.NullToBool(drResult("Dm_home_flag"))
                tmp.Other_name = Utility.NullToString(drResult("Other_name"))
                tmp.Zip_code_other = Utility.NullToString(drResult("Zip_code_other"))
                tmp.Address_other1 = Utility.NullToString(drResult("Address_other1"))
                tmp.Address_other2 = Utility.NullToString(drResult("Address_other2"))
                tmp.Dm_other_flag = Utility.NullToBool(drResult("Dm_other_flag"))
                tmp.First_visit_date = Utility.NullToDate(drResult("First_visit_date"))
                tmp.Precautions = Utility.NullToString(drResult("Precautions"))
                tmp.Occupation_name = Utility.NullToString(drResult("Occupation_name"))
                tmp.Death_flag = Utility.NullToBool(drResult("Death_flag"))
                tmp.Death_date = Utility.NullToDate(drResult("Death_date"))
                tmp.Point_member_flag = Utility.NullToBool(drResult("Point_member_flag"))
                tmp.Introduce_name = Utility.NullToString(drResult("Introduce_name"))
                tmp.Special_name1 = Utility.NullToString(drResult("Special_name1"))
                tmp.Special_name2 = Utility.NullToString(drResult("Special_name2"))
                tmp.Special_name3 = Utility.NullToString(drResult("Special_name3"))
                tmp.Height = Utility.NullToZeroD(drResult("Height"))
                tmp.Weight = Utility.NullToZeroD(drResult("Weight"))
                tmp.Blood_rhway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_rhway_kbn")), BloodRhway)
                tmp.Blood_abway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_abway_kbn")), BloodAbway)
                tmp.Smoking_flag = Utility.NullToBool(drResult("Smoking_flag"))
                tmp.Smoking_detail = Utility.NullToString(drResult("Smoking_detail"))
                tmp.Drinking_flag = Utility.NullToBool(drResult("Drinking_flag"))
                tmp.Drinking_detail = Utility.NullToString(drResult("Drinking_detail"))
                tmp.Infection_name1 = Utility.NullToString(drResult("Infection_name1"))
                tmp.Infection_name2 = Utility.NullToString(drResult("Infection_name2"))
                tmp.Infection_name3 = Utility.NullToString(drResult("Infection_name3"))
                tmp.Allergy_name1 = Utility.NullToString(drResult("Allergy_name1"))
                tmp.Allergy_name2 = Utility.NullToString(drResult("Allergy_name2"))
                tmp.Allergy_name3 = Utility.NullToString(drResult("Allergy_name3"))
                tmp.Infection_remarks = Utility.NullToString(drResult("Infection_remarks"))
                tmp.Medical_history = Utility.NullToString(drResult("Medical_history"))
                tmp.Other_clinic_time_1 = Utility.NullToString(drResult("Other_clinic_time_1"))
                tmp.Other_clinic_content_1 = Utility.NullToString(drResult("Other_clinic_content_1"))
                tmp.Other_clinic_time_2 = Utility.NullToString(drResult("Other_clinic_time_2"))
                tmp.Other_clinic_content_2 = Utility.NullToString(drResult("Other_clinic_content_2"))
                tmp.Staff_job_name1 = Utility.NullToString(drResult("Staff_job_name1"))
                tmp.Staff_name1 = Utility.NullToString(drResult("Staff_name1"))
                tmp.Staff_job_name2 = Utility.NullToString(drResult("Staff_job_name2"))
                tmp.Staff_name2 = Utility.NullToString(drResult("Staff_name2"))
                tmp.Reception_date = Utility.NullToDate(drResult("Reception_date"))
                tmp.Patient_pconnect_id = Utility.NullToZero(drResult("Patient_pconnect_id"))
                tmp.Patient_pconnect_create_date = Utility.NullToDate(drResult("Patient_pconnect_create_date"))
                tmp.Base_id = Utility.NullToZero(drResult("Base_id"))
                tmp.Create_date = Utility.NullToDate(drResult("Create_date"))
                tmp.Create_user_id = Utility.NullToZero(drResult("Create_user_id"))
                tmp.Update_date = Utility.NullToDate(drResult("Update_date"))
                tmp.Update_user_id = Utility.NullToZero(drResult("Update_user_id"))
                ' Unlike GetByPrimaryKey, nothing here excludes deleted rows, so Data_state can be
                ' DataState.Deleted when the caller's condition allows it.
                tmp.Data_state = DirectCast(Utility.NullToZero(drResult("Data_state")), DataState)
                result.Add(tmp)
            Next

            Return result
        End Function
#End Region

#Region "GetTable"
        ''' <summary>
        ''' Gets all inspection_data_search_view.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Overloads Shared Function GetTable() As Inspection_data_search_viewTable
            ' GetTable uses the same data_state <> Deleted filter as GetAll and CountAll, so all
            ' three agree on which rows count as present.
            Return GetTableByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

#End Region

#Region "GetTableByWhere"
        ''' <summary>
        ''' Get inspection_data_search_view by WHERE statement.
        ''' </summary>
        ''' <param name="whereSQL">WHERE statement.</param>
        ''' <returns>Table of inspection_data_search_view.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Inspection_data_search_viewTable
            ' The SELECT is built exactly as in GetByWhere, with the same rules for an empty or
            ' Nothing whereSQL. Only the destination differs: rows go into a typed table instead
            ' of a list.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM inspection_data_search_view")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dtResult As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' A new, empty typed table is created per call. When the query returns nothing, the
            ' caller receives this empty table, not Nothing.
            Dim result As New Inspection_data_search_viewTable

            For Each drResult As DataRow In dtResult.Rows
                ' NewInspection_data_search_viewRow creates a row with the table's schema that is
                ' not yet part of the table. It appears in result.Rows only after
                ' AddInspection_data_search_viewRow is called at the end of the loop body.
                Dim tmp As Inspection_data_search_viewRow = result.NewInspection_data_search_viewRow()
                ' The typed row has the same property names as Inspection_data_search_view, so
                ' this block reads the same as the one in GetByWhere. Any column change must be
                ' made in this copy as well.
                tmp.Inspection_data_id = Utility.NullToZero(drResult("Inspection_data_id"))
                tmp.Patient_id = Utility.NullToZero(drResult("Patient_id"))
                tmp.Medical_no = Utility.NullToString(drResult("Medical_no"))
                tmp.Patient_name = Utility.NullToString(drResult("Patient_name"))
                tmp.Accept_no = Utility.NullToZero(drResult("Accept_no"))
                tmp.Accept_date = Utility.NullToDate(drResult("Accept_date"))
                tmp.Extract_date = Utility.NullToDate(drResult("Extract_date"))
                tmp.Doctor = Utility.NullToString(drResult("Doctor"))
                tmp.Inspection = Utility.NullToString(drResult("Inspection"))
                tmp.Result = Utility.NullToString(drResult("Result"))
                tmp.Tani = Utility.NullToString(drResult("Tani"))
                tmp.Standard = Utility.NullToString(drResult("Standard"))
                tmp.Comment = Utility.NullToString(drResult("Comment"))
                tmp.Seq = Utility.NullToString(drResult("Seq"))
                tmp.Patient_name_kana = Utility.NullToString(drResult("Patient_name_kana"))
                tmp.Marriage_flag = Utility.NullToBool(drResult("Marriage_flag"))
                tmp.Birth_name = Utility.NullToString(drResult("Birth_name"))
                tmp.Receipt_name = Utility.NullToString(drResult("Receipt_name"))
                tmp.Sex_kbn = DirectCast(Utility.NullToZero(drResult("Sex_kbn")), Sex)
                tmp.Birth_date = Utility.NullToDate(drResult("Birth_date"))
                tmp.Age = Utility.NullToZero(drResult("Age"))
                tmp.Home_phone = Utility.NullToString(drResult("Home_phone"))
                tmp.Contactable_home_phone_flag = Utility.NullToBool(drResult("Contactable_home_phone_flag"))
                tmp.Mobile_phone = Utility.NullToString(drResult("Mobile_phone"))
                tmp.Contactable_mobile_phone_flag = Utility.NullToBool(drResult("Contactable_mobile_phone_flag"))
                tmp.Fax = Utility.NullToString(drResult("Fax"))
                tmp.Contactable_fax_flag = Utility.NullToBool(drResult("Contactable_fax_flag"))
                tmp.Call_by_kbn = DirectCast(Utility.NullToZero(drResult("Call_by_kbn")), CallBy)
                tmp.Call_by_memo = Utility.NullToString(drResult("Call_by_memo"))
                tmp.Mail_personal = Utility.NullToString(drResult("Mail_personal"))
                tmp.Mail_personal_allowed_flag = Utility.NullToBool(drResult("Mail_personal_allowed_flag"))
                tmp.Mail_mobile = Utility.NullToString(drResult("Mail_mobile"))
                tmp.Mail_mobile_allowed_flag = Utility.NullToBool(drResult("Mail_mobile_allowed_flag"))
                tmp.Zip_code_home = Utility.NullToString(drResult("Zip_code_home"))
                tmp.Address_home1 = Utility.NullToString(drResult("Address_home1"))
                tmp.Address_home2 = Utility.NullToString(drResult("Address_home2"))
                tmp.Dm_home_flag = Utility.NullToBool(drResult("Dm_home_flag"))
                tmp.Other_name = Utility.NullToString(drResult("Other_name"))
                tmp.Zip_code_other = Utility.NullToString(drResult("Zip_code_other"))
                tmp.Address_other1 = Utility.NullToString(drResult("Address_other1"))
                tmp.Address_other2 = Utility.NullToString(drResult("Address_other2"))
                tmp.Dm_other_flag = Utility.NullToBool(drResult("Dm_other_flag"))
                tmp.First_visit_date = Utility.NullToDate(drResult("First_visit_date"))
                tmp.Precautions = Utility.NullToString(drResult("Precautions"))
                tmp.Occupation_name = Utility.NullToString(drResult("Occupation_name"))
                tmp.Death_flag = Utility.NullToBool(drResult("Death_flag"))
                tmp.Death_date = Utility.NullToDate(drResult("Death_date"))
                tmp.Point_member_flag = Utility.NullToBool(drResult("Point_member_flag"))
                tmp.Introduce_name = Utility.NullToString(drResult("Introduce_name"))
                tmp.Special_name1 = Utility.NullToString(drResult("Special_name1"))
                tmp.Special_name2 = Utility.NullToString(drResult("Special_name2"))
                tmp.Special_name3 = Utility.NullToString(drResult("Special_name3"))
                tmp.Height = Utility.NullToZeroD(drResult("Height"))
                tmp.Weight = Utility.NullToZeroD(drResult("Weight"))
                tmp.Blood_rhway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_rhway_kbn")), BloodRhway)
                tmp.Blood_abway_kbn = DirectCast(Utility.NullToZero(drResult("Blood_abway_kbn")), BloodAbway)
                tmp.Smoking_flag = Utility.NullToBool(drResult("Smoking_flag"))
                tmp.Smoking_detail = Utility.NullToString(drResult("Smoking_detail"))
                tmp.Drinking_flag = Utility.NullToBool(drResult("Drinking_flag"))
                tmp.Drinking_detail = Utility.NullToString(drResult("Drinking_detail"))
                tmp.Infection_name1 = Utility.NullToString(drResult("Infection_name1"))
                tmp.Infection_name2 = Utility.NullToString(drResult("Infection_name2"))
                tmp.Infection_name3 = Utility.NullToString(drResult("Infection_name3"))
                tmp.Allergy_name1 = Utility.NullToString(drResult("Allergy_name1"))
                tmp.Allergy_name2 = Utility.NullToString(drResult("Allergy_name2"))
                tmp.Allergy_name3 = Utility.NullToString(drResult("Allergy_name3"))
                tmp.Infection_remarks = Utility.NullToString(drResult("Infection_remarks"))
                tmp.Medical_history = Utility.NullToString(drResult("Medical_history"))
                tmp.Other_clinic_time_1 = Utility.NullToString(drResult("Other_clinic_time_1"))
                tmp.Other_clinic_content_1 = Utility.NullToString(drResult("Other_clinic_content_1"))
                tmp.Other_clinic_time_2 = Utility.NullToString(drResult("Other_clinic_time_2"))
                tmp.Other_clinic_content_2 = Utility.NullToString(drResult("Other_clinic_content_2"))
                tmp.Staff_job_name1 = Utility.NullToString(drResult("Staff_job_name1"))
                tmp.Staff_name1 = Utility.NullToString(drResult("Staff_name1"))
                tmp.Staff_job_name2 = Utility.NullToString(drResult("Staff_job_name2"))
                tmp.Staff_name2 = Utility.NullToString(drResult("Staff_name2"))
                tmp.Reception_date = Utility.NullToDate(drResult("Reception_date"))
                tmp.Patient_pconnect_id = Utility.NullToZero(drResult("Patient_pconnect_id"))
                tmp.Patient_pconnect_create_date = Utility.NullToDate(drResult("Patient_pconnect_create_date"))
                tmp.Base_id = Utility.NullToZero(drResult("Base_id"))
                tmp.Create_date = Utility.NullToDate(drResult("Create_date"))
                tmp.Create_user_id = Utility.NullToZero(drResult("Create_user_id"))
                tmp.Update_date = Utility.NullToDate(drResult("Update_date"))
                tmp.Update_user_id = Utility.NullToZero(drResult("Update_user_id"))
                tmp.Data_state = DirectCast(Utility.NullToZero(drResult("Data_state")), DataState)
                ' Adding the row sets its RowState to Added. Every row of the returned table
                ' therefore reports Added until AcceptChanges is called on the table.
                result.AddInspection_data_search_viewRow(tmp)
            Next

            ' The table is handed to the caller with no link back to the DataHandler query, so
            ' later edits to it stay in memory.
            Return result
        End Function

#End Region

#Region "Count"
        ''' <summary>
        ''' Count all inspection_data_search_view.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' CountAll applies the same filter as GetAll, so on unchanged data it equals
            ' GetAll().Count.
            Return CountByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count inspection_data_search_view by WHERE statement.
        ''' </summary>
        ''' <param name="whereSQL">WHERE statement.</param>
        ''' <returns>Count.</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' whereSQL follows the same rules as in GetByWhere. A condition written for one can be
            ' passed to the other to count the rows it would return.
            Dim sql As New StringBuilder()
            ' The trailing space here and the leading space of " WHERE " give two spaces before
            ' WHERE, which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM inspection_data_search_view ")

            ' With an empty whereSQL the count covers the whole view, including deleted rows,
            ' unlike CountAll.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) always yields exactly one non-null value. CInt converts it whether the
            ' provider returns Integer, Long or Decimal, and a count above Integer.MaxValue raises
            ' an OverflowException here.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

        ''' <summary>
        ''' DataManagerを用いてデータ抽出
        ''' </summary>
        ''' <param name="e">Filterにて指定されたWHERE文によるイベント引数</param>
        ''' <returns>取得したDataModel</returns>
        Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Common.Model) Implements IDataExtractable.Extract
            ' Extract is the only instance member because it implements the interface method. The
            ' class holds no fields, so any instance gives the same result for the same arguments.
            Dim dtList As New List(Of Common.Model)
            ' The filter passes straight from e.WhereSQL into GetByWhere, so the same rules apply:
            ' no deleted-state condition is added, an empty string returns the whole view, and
            ' Nothing makes GetByWhere fail.
            For Each dates As FENDAZA.Business.Inspection_data_search_view In GetByWhere(e.WhereSQL)
                ' Comparing with Nothing tests for the default value of Birth_date's type, so only
                ' rows with a birth date get a new Age. Rows without one keep the Age read from
                ' the Age column. The recomputed Age is measured against Today, the local date
                ' when Extract runs, so the same row can yield different ages on different days.
                If Not (dates.Birth_date = Nothing) AndAlso Not (dates.Birth_date = Nothing) Then
                    '生年月日が入っていれば、年齢をセット
                    dates.Age = FENDAZA.Common.Utility.GetAge(dates.Birth_date, Today)
                End If
                ' Every row is added whether or not its Age was recomputed. Adding to a List(Of
                ' Common.Model) requires Inspection_data_search_view to be assignable to
                ' Common.Model.
                dtList.Add(dates)
            Next
            ' The list holds the same objects GetByWhere created, in the same order, with Age
            ' possibly changed in place.
            Return dtList
        End Function
    End Class
End Namespace
