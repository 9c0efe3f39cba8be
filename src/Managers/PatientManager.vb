' Builds SQL text for the patient table, hands it to DataHandler, and maps each result row back
' into a Business.Patient object or a typed PatientTable row. Utility.ToSqlValue renders values
' into the SQL, and the Utility.NullTo… helpers convert each column on the way back. The
' convenience readers and counters add a filter that hides rows whose data_state is Deleted, but
' the …ByWhere methods apply only the condition they are given. Update and Insert first require a
' Models.Patient that passes IsValid, and Insert writes whatever Patient_id the object already
' carries, so that ID is drawn beforehand with GetNewID. A family of GetNewMedicalNo… functions
' derives the next medical number from the current stored maximum, shaped by Cache.Clinic settings
' and Cache.CurrentTimeStamp, and two lookups search related tables for the most recent advertise
' or discount value before a point in time.
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Every member is Shared and there are no fields, so the class keeps no state of its own; each
    ''' call reads or writes the database directly, and the only other state it reads is what Cache
    ''' exposes.
    ''' </summary>
    Public NotInheritable Class PatientManager

#Region "Static Methods"
        ''' <summary>
        ''' Looks up one patient by ID and skips a row marked Deleted, so a soft-deleted patient
        ''' reads as absent here. Update and Delete still act on such a row because they key on
        ''' patient_id alone. Returns Nothing when no row matches, so callers such as GetAge must
        ''' test for Nothing before using the result. The DataObjectMethod attribute marks this as a
        ''' Select method for design-time data source binding, as on the other attributed members.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal patient_id As Integer) As Business.Patient
            Dim sql As StringBuilder = New StringBuilder

            sql.Append("SELECT * FROM patient WHERE ")
            ' Most values written into SQL in this class go through Utility.ToSqlValue, so a
            ' change to how it renders a type changes every statement built here at once.
            sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))

            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty table means either no such ID or a Deleted row, and both cases give the
            ' same Nothing result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only Rows(0) is mapped. If the condition ever matched several rows, the rest would
            ' be ignored.
            Dim dr As DataRow = dt.Rows(0)
            ' Each column is read by name and passed through the Utility.NullTo… helper for the
            ' property's type. The same column list is repeated in GetByWhere and GetTableByWhere
            ' and again in Update and CreateSqlForInsert, so adding or renaming a column means
            ' editing all five places with matching names.
            Dim biz As New Business.Patient

            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Medical_no = Utility.NullToString(dr("Medical_no"))
            biz.First_name = Utility.NullToString(dr("First_name"))
            biz.Last_name = Utility.NullToString(dr("Last_name"))
            biz.First_name_kana = Utility.NullToString(dr("First_name_kana"))
            biz.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
            biz.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            biz.Birth_name = Utility.NullToString(dr("Birth_name"))
            ' Enum-typed columns are read as integers and cast with CType. VB does not check that
            ' the number is a defined member, so an unexpected stored code becomes an unnamed enum
            ' value rather than an error.
            biz.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
            biz.Birth_date = Utility.NullToDate(dr("Birth_date"))
            biz.Age = Utility.NullToZero(dr("Age"))
            biz.Home_phone = Utility.NullToString(dr("Home_phone"))
            biz.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            biz.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            biz.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            biz.Fax = Utility.NullToString(dr("Fax"))
            biz.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            biz.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
            biz.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            biz.Mail_personal = Utility.NullToString(dr("Mail_personal"))
            biz.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            biz.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            biz.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
            biz.Regular_mail_allowed_flag = Utility.NullToBool(dr("Regular_mail_allowed_flag"))
            biz.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
            biz.Address_home1 = Utility.NullToString(dr("Address_home1"))
            biz.Address_home2 = Utility.NullToString(dr("Address_home2"))
            biz.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
            biz.Other_name = Utility.NullToString(dr("Other_name"))
            biz.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
            biz.Address_other1 = Utility.NullToString(dr("Address_other1"))
            biz.Address_other2 = Utility.NullToString(dr("Address_other2"))
            biz.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
            biz.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
            biz.Occupation_id = Utility.NullToZero(dr("Occupation_id"))
            biz.Death_flag = Utility.NullToBool(dr("Death_flag"))
            biz.Death_date = Utility.NullToDate(dr("Death_date"))
            biz.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            biz.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
            biz.Special_id1 = Utility.NullToZero(dr("Special_id1"))
            biz.Special_id2 = Utility.NullToZero(dr("Special_id2"))
            biz.Special_id3 = Utility.NullToZero(dr("Special_id3"))
            ' Height and Weight are the only columns read with NullToZeroD instead of NullToZero.
            ' They keep that variant in the two other mapping blocks as well.
            biz.Height = Utility.NullToZeroD(dr("Height"))
            biz.Weight = Utility.NullToZeroD(dr("Weight"))
            biz.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
            biz.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
            biz.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            biz.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            biz.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            biz.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            biz.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
            biz.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
            biz.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
            biz.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
            biz.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
            biz.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
            biz.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            biz.Medical_history = Utility.NullToString(dr("Medical_history"))
            biz.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            biz.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            biz.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            biz.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            biz.Staff_job_1 = Utility.NullToZero(dr("Staff_job_1"))
            biz.Staff_id1 = Utility.NullToZero(dr("Staff_id1"))
            biz.Staff_job_2 = Utility.NullToZero(dr("Staff_job_2"))
            biz.Staff_id2 = Utility.NullToZero(dr("Staff_id2"))
            biz.Image_id = Utility.NullToZero(dr("Image_id"))
            biz.Reception_date = Utility.NullToDate(dr("Reception_date"))
            biz.Precautions = Utility.NullToString(dr("Precautions"))
            biz.Receipt_name = Utility.NullToString(dr("Receipt_name"))
            biz.Initial_base_id = Utility.NullToZero(dr("Initial_base_id"))
            biz.Old_medical_no = Utility.NullToString(dr("Old_medical_no"))
            biz.Pregnancy_flag = Utility.NullToBool(dr("Pregnancy_flag"))
            biz.Pregnancy_detail = Utility.NullToString(dr("Pregnancy_detail"))
            biz.Suckle_flag = Utility.NullToBool(dr("Suckle_flag"))
            biz.Suckle_detail = Utility.NullToString(dr("Suckle_detail"))
            biz.Update_flag = Utility.NullToBool(dr("Update_flag"))
            biz.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
            biz.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
            biz.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
            biz.Treatment_experience = Utility.NullToString(dr("Treatment_experience"))
            biz.Season = Utility.NullToString(dr("Season"))
            biz.Cl_dr = Utility.NullToString(dr("Cl_dr"))
            biz.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            biz.Extra_path = Utility.NullToString(dr("Extra_path"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state is mapped even though the filter above guarantees it is never Deleted
            ' here. In GetByWhere it can be Deleted when the caller's condition does not exclude
            ' it.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            Return biz
        End Function

        ''' <summary>
        ''' Returns every non-deleted patient. It is GetByWhere with the standard Deleted filter,
        ''' and no ORDER BY is added, so the order is whatever the database returns.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Patient)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Runs SELECT * and appends the caller's text verbatim after WHERE, so whereSQL may also
        ''' carry trailing clauses such as the ORDER BY that GetByIntroduce adds. An empty string
        ''' returns every row, Deleted ones included, because no data_state filter is added here. A
        ''' Nothing argument fails at the .Length test. When no row matches, the result is an empty
        ''' list, never Nothing.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Patient)
            Dim sql As StringBuilder = New StringBuilder

            sql.Append("SELECT * FROM patient")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of Business.Patient)
            Dim biz As Business.Patient
            Dim dr As DataRow
            ' A new Business.Patient is created on each pass, so no object is shared between list
            ' entries, and list order follows the row order of the query.
            For Each dr In dt.Rows
                biz = New Business.Patient

                ' This mapping mirrors GetByPrimaryKey column for column. A column added there
                ' without being added here leaves that property at its default in list results.
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Medical_no = Utility.NullToString(dr("Medical_no"))
                biz.First_name = Utility.NullToString(dr("First_name"))
                biz.Last_name = Utility.NullToString(dr("Last_name"))
                biz.First_name_kana = Utility.NullToString(dr("First_name_kana"))
                biz.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
                biz.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
                biz.Birth_name = Utility.NullToString(dr("Birth_name"))
                biz.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
                biz.Birth_date = Utility.NullToDate(dr("Birth_date"))
                biz.Age = Utility.NullToZero(dr("Age"))
                biz.Home_phone = Utility.NullToString(dr("Home_phone"))
                biz.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
                biz.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
                biz.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
                biz.Fax = Utility.NullToString(dr("Fax"))
                biz.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
                biz.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
                biz.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
                biz.Mail_personal = Utility.NullToString(dr("Mail_personal"))
                biz.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
                biz.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
                biz.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
                biz.Regular_mail_allowed_flag = Utility.NullToBool(dr("Regular_mail_allowed_flag"))
                biz.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
                biz.Address_home1 = Utility.NullToString(dr("Address_home1"))
                biz.Address_home2 = Utility.NullToString(dr("Address_home2"))
                biz.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
                biz.Other_name = Utility.NullToString(dr("Other_name"))
                biz.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
                biz.Address_other1 = Utility.NullToString(dr("Address_other1"))
                biz.Address_other2 = Utility.NullToString(dr("Address_other2"))
                biz.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
                biz.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
                biz.Occupation_id = Utility.NullToZero(dr("Occupation_id"))
                biz.Death_flag = Utility.NullToBool(dr("Death_flag"))
                biz.Death_date = Utility.NullToDate(dr("Death_date"))
                biz.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
                biz.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
                biz.Special_id1 = Utility.NullToZero(dr("Special_id1"))
                biz.Special_id2 = Utility.NullToZero(dr("Special_id2"))
                biz.Special_id3 = Utility.NullToZero(dr("Special_id3"))
                biz.Height = Utility.NullToZeroD(dr("Height"))
                biz.Weight = Utility.NullToZeroD(dr("Weight"))
                biz.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
                biz.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
                biz.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
                biz.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
                biz.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
                biz.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
                biz.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
                biz.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
                biz.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
                biz.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
                biz.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
                biz.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
                biz.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
                biz.Medical_history = Utility.NullToString(dr("Medical_history"))
                biz.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
                biz.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
                biz.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
                biz.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
                biz.Staff_job_1 = Utility.NullToZero(dr("Staff_job_1"))
                biz.Staff_id1 = Utility.NullToZero(dr("Staff_id1"))
                biz.Staff_job_2 = Utility.NullToZero(dr("Staff_job_2"))
                biz.Staff_id2 = Utility.NullToZero(dr("Staff_id2"))
                biz.Image_id = Utility.NullToZero(dr("Image_id"))
                biz.Reception_date = Utility.NullToDate(dr("Reception_date"))
                biz.Precautions = Utility.NullToString(dr("Precautions"))
                biz.Receipt_name = Utility.NullToString(dr("Receipt_name"))
                biz.Initial_base_id = Utility.NullToZero(dr("Initial_base_id"))
                biz.Old_medical_no = Utility.NullToString(dr("Old_medical_no"))
                biz.Pregnancy_flag = Utility.NullToBool(dr("Pregnancy_flag"))
                biz.Pregnancy_detail = Utility.NullToString(dr("Pregnancy_detail"))
                biz.Suckle_flag = Utility.NullToBool(dr("Suckle_flag"))
                biz.Suckle_detail = Utility.NullToString(dr("Suckle_detail"))
                biz.Update_flag = Utility.NullToBool(dr("Update_flag"))
                biz.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
                biz.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
                biz.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
                biz.Treatment_experience = Utility.NullToString(dr("Treatment_experience"))
                biz.Season = Utility.NullToString(dr("Season"))
                biz.Cl_dr = Utility.NullToString(dr("Cl_dr"))
                biz.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
                biz.Extra_path = Utility.NullToString(dr("Extra_path"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                ' The object is added only after all properties are set, so a conversion failure
                ' on any column aborts the whole call rather than adding a partial patient.
                list.Add(biz)
            Next

            Return list
        End Function

        ''' <summary>
        ''' Same Deleted filter as GetAll, but the result is the typed PatientTable instead of a
        ''' list of business objects.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As PatientTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Builds the query exactly as GetByWhere does, with the same empty-string and
        ''' trailing-clause behaviour. Each result row is copied into a fresh PatientTable through
        ''' NewPatientRow and AddPatientRow. The table is new on every call, so rows from earlier
        ''' calls never accumulate.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As PatientTable
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM patient")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim tbl As New PatientTable
            Dim row As PatientRow
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' NewPatientRow creates the row from this table's schema. It is filled completely
                ' below and only then passed to AddPatientRow at the end of the pass.
                row = tbl.NewPatientRow

                ' These assignments use PatientRow properties with the same names as the
                ' Business.Patient ones, so a schema change has to be mirrored in the typed table
                ' as well as in the two object mappings.
                row.Patient_id = Utility.NullToZero(dr("Patient_id"))
                row.Medical_no = Utility.NullToString(dr("Medical_no"))
                row.First_name = Utility.NullToString(dr("First_name"))
                row.Last_name = Utility.NullToString(dr("Last_name"))
                row.First_name_kana = Utility.NullToString(dr("First_name_kana"))
                row.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
                row.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
                row.Birth_name = Utility.NullToString(dr("Birth_name"))
                row.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
                row.Birth_date = Utility.NullToDate(dr("Birth_date"))
                row.Age = Utility.NullToZero(dr("Age"))
                row.Home_phone = Utility.NullToString(dr("Home_phone"))
                row.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
                row.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
                row.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
                row.Fax = Utility.NullToString(dr("Fax"))
                row.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
                row.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
                row.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
                row.Mail_personal = Utility.NullToString(dr("Mail_personal"))
                row.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
                row.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
                row.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
                row.Regular_mail_allowed_flag = Utility.NullToBool(dr("Regular_mail_allowed_flag"))
                row.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
                row.Address_home1 = Utility.NullToString(dr("Address_home1"))
                row.Address_home2 = Utility.NullToString(dr("Address_home2"))
                row.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
                row.Other_name = Utility.NullToString(dr("Other_name"))
                row.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
                row.Address_other1 = Utility.NullToString(dr("Address_other1"))
                row.Address_other2 = Utility.NullToString(dr("Address_other2"))
                row.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
                row.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
                row.Occupation_id = Utility.NullToZero(dr("Occupation_id"))
                row.Death_flag = Utility.NullToBool(dr("Death_flag"))
                row.Death_date = Utility.NullToDate(dr("Death_date"))
                row.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
                row.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
                row.Special_id1 = Utility.NullToZero(dr("Special_id1"))
                row.Special_id2 = Utility.NullToZero(dr("Special_id2"))
                row.Special_id3 = Utility.NullToZero(dr("Special_id3"))
                row.Height = Utility.NullToZeroD(dr("Height"))
                row.Weight = Utility.NullToZeroD(dr("Weight"))
                row.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
                row.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
                row.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
                row.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
                row.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
                row.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
                row.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
                row.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
                row.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
                row.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
                row.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
                row.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
                row.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
                row.Medical_history = Utility.NullToString(dr("Medical_history"))
                row.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
                row.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
                row.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
                row.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
                row.Staff_job_1 = Utility.NullToZero(dr("Staff_job_1"))
                row.Staff_id1 = Utility.NullToZero(dr("Staff_id1"))
                row.Staff_job_2 = Utility.NullToZero(dr("Staff_job_2"))
                row.Staff_id2 = Utility.NullToZero(dr("Staff_id2"))
                row.Image_id = Utility.NullToZero(dr("Image_id"))
                row.Reception_date = Utility.NullToDate(dr("Reception_date"))
                row.Precautions = Utility.NullToString(dr("Precautions"))
                row.Receipt_name = Utility.NullToString(dr("Receipt_name"))
                row.Initial_base_id = Utility.NullToZero(dr("Initial_base_id"))
                row.Old_medical_no = Utility.NullToString(dr("Old_medical_no"))
                row.Pregnancy_flag = Utility.NullToBool(dr("Pregnancy_flag"))
                row.Pregnancy_detail = Utility.NullToString(dr("Pregnancy_detail"))
                row.Suckle_flag = Utility.NullToBool(dr("Suckle_flag"))
                row.Suckle_detail = Utility.NullToString(dr("Suckle_detail"))
                row.Update_flag = Utility.NullToBool(dr("Update_flag"))
                row.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
                row.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
                row.Introduce_kbn_id = Utility.NullToZero(dr("Introduce_kbn_id"))
                row.Treatment_experience = Utility.NullToString(dr("Treatment_experience"))
                row.Season = Utility.NullToString(dr("Season"))
                row.Cl_dr = Utility.NullToString(dr("Cl_dr"))
                row.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
                row.Extra_path = Utility.NullToString(dr("Extra_path"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                tbl.AddPatientRow(row)
            Next
            Return tbl
        End Function

        ''' <summary>
        ''' Rejects an invalid object before any SQL is built, throwing
        ''' InvalidBusinessObjectException with the BrokenRulesList text. Otherwise it overwrites
        ''' every listed column of the row whose patient_id equals biz.Patient_id. No data_state
        ''' filter is applied, so a Deleted row is updated too. When no row has that ID, nothing
        ''' here raises an error.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Patient)
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As StringBuilder = New StringBuilder
            sql.Append("UPDATE patient SET ")
            ' Each assignment ends with AppendLine, and every later one starts with its own comma.
            ' A new column must therefore keep the ", column = {0}" shape to leave the SET list
            ' valid.
            sql.AppendLine(String.Format("medical_no = {0}", Utility.ToSqlValue(biz.Medical_no)))
            sql.AppendLine(String.Format(", first_name = {0}", Utility.ToSqlValue(biz.First_name)))
            sql.AppendLine(String.Format(", last_name = {0}", Utility.ToSqlValue(biz.Last_name)))
            sql.AppendLine(String.Format(", first_name_kana = {0}", Utility.ToSqlValue(biz.First_name_kana)))
            sql.AppendLine(String.Format(", last_name_kana = {0}", Utility.ToSqlValue(biz.Last_name_kana)))
            sql.AppendLine(String.Format(", marriage_flag = {0}", Utility.ToSqlValue(biz.Marriage_flag)))
            sql.AppendLine(String.Format(", birth_name = {0}", Utility.ToSqlValue(biz.Birth_name)))
            sql.AppendLine(String.Format(", sex_kbn = {0}", Utility.ToSqlValue(biz.Sex_kbn)))
            sql.AppendLine(String.Format(", birth_date = {0}", Utility.ToSqlValue(biz.Birth_date)))
            sql.AppendLine(String.Format(", age = {0}", Utility.ToSqlValue(biz.Age)))
            sql.AppendLine(String.Format(", home_phone = {0}", Utility.ToSqlValue(biz.Home_phone)))
            sql.AppendLine(String.Format(", contactable_home_phone_flag = {0}", Utility.ToSqlValue(biz.Contactable_home_phone_flag)))
            sql.AppendLine(String.Format(", mobile_phone = {0}", Utility.ToSqlValue(biz.Mobile_phone)))
            sql.AppendLine(String.Format(", contactable_mobile_phone_flag = {0}", Utility.ToSqlValue(biz.Contactable_mobile_phone_flag)))
            sql.AppendLine(String.Format(", fax = {0}", Utility.ToSqlValue(biz.Fax)))
            sql.AppendLine(String.Format(", contactable_fax_flag = {0}", Utility.ToSqlValue(biz.Contactable_fax_flag)))
            sql.AppendLine(String.Format(", call_by_kbn = {0}", Utility.ToSqlValue(biz.Call_by_kbn)))
            sql.AppendLine(String.Format(", call_by_memo = {0}", Utility.ToSqlValue(biz.Call_by_memo)))
            sql.AppendLine(String.Format(", mail_personal = {0}", Utility.ToSqlValue(biz.Mail_personal)))
            sql.AppendLine(String.Format(", mail_personal_allowed_flag = {0}", Utility.ToSqlValue(biz.Mail_personal_allowed_flag)))
            sql.AppendLine(String.Format(", mail_mobile = {0}", Utility.ToSqlValue(biz.Mail_mobile)))
            sql.AppendLine(String.Format(", mail_mobile_allowed_flag = {0}", Utility.ToSqlValue(biz.Mail_mobile_allowed_flag)))
            sql.AppendLine(String.Format(", regular_mail_allowed_flag = {0}", Utility.ToSqlValue(biz.Regular_mail_allowed_flag)))
            sql.AppendLine(String.Format(", zip_code_home = {0}", Utility.ToSqlValue(biz.Zip_code_home)))
            sql.AppendLine(String.Format(", address_home1 = {0}", Utility.ToSqlValue(biz.Address_home1)))
            sql.AppendLine(String.Format(", address_home2 = {0}", Utility.ToSqlValue(biz.Address_home2)))
            sql.AppendLine(String.Format(", dm_home_flag = {0}", Utility.ToSqlValue(biz.Dm_home_flag)))
            sql.AppendLine(String.Format(", other_name = {0}", Utility.ToSqlValue(biz.Other_name)))
            sql.AppendLine(String.Format(", zip_code_other = {0}", Utility.ToSqlValue(biz.Zip_code_other)))
            sql.AppendLine(String.Format(", address_other1 = {0}", Utility.ToSqlValue(biz.Address_other1)))
            sql.AppendLine(String.Format(", address_other2 = {0}", Utility.ToSqlValue(biz.Address_other2)))
            sql.AppendLine(String.Format(", dm_other_flag = {0}", Utility.ToSqlValue(biz.Dm_other_flag)))
            sql.AppendLine(String.Format(", first_visit_date = {0}", Utility.ToSqlValue(biz.First_visit_date)))
            sql.AppendLine(String.Format(", occupation_id = {0}", Utility.ToSqlValue(biz.Occupation_id)))
            sql.AppendLine(String.Format(", death_flag = {0}", Utility.ToSqlValue(biz.Death_flag)))
            sql.AppendLine(String.Format(", death_date = {0}", Utility.ToSqlValue(biz.Death_date)))
            sql.AppendLine(String.Format(", point_member_flag = {0}", Utility.ToSqlValue(biz.Point_member_flag)))
            sql.AppendLine(String.Format(", introduce_id = {0}", Utility.ToSqlValue(biz.Introduce_id)))
            sql.AppendLine(String.Format(", special_id1 = {0}", Utility.ToSqlValue(biz.Special_id1)))
            sql.AppendLine(String.Format(", special_id2 = {0}", Utility.ToSqlValue(biz.Special_id2)))
            sql.AppendLine(String.Format(", special_id3 = {0}", Utility.ToSqlValue(biz.Special_id3)))
            sql.AppendLine(String.Format(", height = {0}", Utility.ToSqlValue(biz.Height)))
            sql.AppendLine(String.Format(", weight = {0}", Utility.ToSqlValue(biz.Weight)))
            sql.AppendLine(String.Format(", blood_rhway_kbn = {0}", Utility.ToSqlValue(biz.Blood_rhway_kbn)))
            sql.AppendLine(String.Format(", blood_abway_kbn = {0}", Utility.ToSqlValue(biz.Blood_abway_kbn)))
            sql.AppendLine(String.Format(", smoking_flag = {0}", Utility.ToSqlValue(biz.Smoking_flag)))
            sql.AppendLine(String.Format(", smoking_detail = {0}", Utility.ToSqlValue(biz.Smoking_detail)))
            sql.AppendLine(String.Format(", drinking_flag = {0}", Utility.ToSqlValue(biz.Drinking_flag)))
            sql.AppendLine(String.Format(", drinking_detail = {0}", Utility.ToSqlValue(biz.Drinking_detail)))
            sql.AppendLine(String.Format(", infection_id1 = {0}", Utility.ToSqlValue(biz.Infection_id1)))
            sql.AppendLine(String.Format(", infection_id2 = {0}", Utility.ToSqlValue(biz.Infection_id2)))
            sql.AppendLine(String.Format(", infection_id3 = {0}", Utility.ToSqlValue(biz.Infection_id3)))
            sql.AppendLine(String.Format(", allergy_id1 = {0}", Utility.ToSqlValue(biz.Allergy_id1)))
            sql.AppendLine(String.Format(", allergy_id2 = {0}", Utility.ToSqlValue(biz.Allergy_id2)))
            sql.AppendLine(String.Format(", allergy_id3 = {0}", Utility.ToSqlValue(biz.Allergy_id3)))
            sql.AppendLine(String.Format(", infection_remarks = {0}", Utility.ToSqlValue(biz.Infection_remarks)))
            sql.AppendLine(String.Format(", medical_history = {0}", Utility.ToSqlValue(biz.Medical_history)))
            sql.AppendLine(String.Format(", other_clinic_time_1 = {0}", Utility.ToSqlValue(biz.Other_clinic_time_1)))
            sql.AppendLine(String.Format(", other_clinic_content_1 = {0}", Utility.ToSqlValue(biz.Other_clinic_content_1)))
            sql.AppendLine(String.Format(", other_clinic_time_2 = {0}", Utility.ToSqlValue(biz.Other_clinic_time_2)))
            sql.AppendLine(String.Format(", other_clinic_content_2 = {0}", Utility.ToSqlValue(biz.Other_clinic_content_2)))
            sql.AppendLine(String.Format(", staff_job_1 = {0}", Utility.ToSqlValue(biz.Staff_job_1)))
            sql.AppendLine(String.Format(", staff_id1 = {0}", Utility.ToSqlValue(biz.Staff_id1)))
            sql.AppendLine(String.Format(", staff_job_2 = {0}", Utility.ToSqlValue(biz.Staff_job_2)))
            sql.AppendLine(String.Format(", staff_id2 = {0}", Utility.ToSqlValue(biz.Staff_id2)))
            sql.AppendLine(String.Format(", image_id = {0}", Utility.ToSqlValue(biz.Image_id)))
            sql.AppendLine(String.Format(", reception_date = {0}", Utility.ToSqlValue(biz.Reception_date)))
            sql.AppendLine(String.Format(", precautions = {0}", Utility.ToSqlValue(biz.Precautions)))
            sql.AppendLine(String.Format(", receipt_name = {0}", Utility.ToSqlValue(biz.Receipt_name)))
            sql.AppendLine(String.Format(", initial_base_id = {0}", Utility.ToSqlValue(biz.Initial_base_id)))
            sql.AppendLine(String.Format(", old_medical_no = {0}", Utility.ToSqlValue(biz.Old_medical_no)))
            sql.AppendLine(String.Format(", pregnancy_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_flag)))
            sql.AppendLine(String.Format(", pregnancy_detail = {0}", Utility.ToSqlValue(biz.Pregnancy_detail)))
            sql.AppendLine(String.Format(", suckle_flag = {0}", Utility.ToSqlValue(biz.Suckle_flag)))
            sql.AppendLine(String.Format(", suckle_detail = {0}", Utility.ToSqlValue(biz.Suckle_detail)))
            sql.AppendLine(String.Format(", update_flag = {0}", Utility.ToSqlValue(biz.Update_flag)))
            sql.AppendLine(String.Format(", foreigner_flag = {0}", Utility.ToSqlValue(biz.Foreigner_flag)))
            sql.AppendLine(String.Format(", monitor_flag = {0}", Utility.ToSqlValue(biz.Monitor_flag)))
            sql.AppendLine(String.Format(", introduce_kbn_id = {0}", Utility.ToSqlValue(biz.Introduce_kbn_id)))
            sql.AppendLine(String.Format(", treatment_experience = {0}", Utility.ToSqlValue(biz.Treatment_experience)))
            sql.AppendLine(String.Format(", season = {0}", Utility.ToSqlValue(biz.Season)))
            sql.AppendLine(String.Format(", cl_dr = {0}", Utility.ToSqlValue(biz.Cl_dr)))
            sql.AppendLine(String.Format(", advertise_id = {0}", Utility.ToSqlValue(biz.Advertise_id)))
            sql.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Creation fields are written back as well. The object passed in must carry the stored
            ' create_date and create_user_id, or they are replaced by whatever the object holds.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Writing Data_state as Deleted here hides the row from the filtered readers while
            ' keeping it. Delete, by contrast, removes the row.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' patient_id appears only in this WHERE and never in the SET list, so Update cannot
            ' change a patient's ID. The ID only selects which row is rewritten.
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            DataHandler.Update(sql.ToString)
        End Sub

        ''' <summary>
        ''' Physically removes the row with this ID, whatever its data_state. If no row matches, the
        ''' statement affects nothing. Related rows in other tables are not touched by this method.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal patient_id As Integer)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM patient WHERE ")

            sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))

            DataHandler.Delete(sql.ToString)
        End Sub

        ''' <summary>
        ''' Unlike the readers, this writes WHERE unconditionally and places whereSQL straight after
        ''' it, so callers must always pass a condition. Every row the condition matches is removed,
        ''' whether Deleted or not.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM patient")

            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)
        End Sub

        ''' <summary>
        ''' Counts the same set of rows that GetAll returns, without loading them.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns COUNT(*) for the caller's condition. An empty string counts all rows, Deleted
        ''' included. COUNT(*) always yields exactly one row, so the scalar only needs the CType
        ''' conversion to Integer.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT COUNT(*) FROM patient ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

        ''' <summary>
        ''' Draws the next value of the patient_patient_id_seq sequence with PostgreSQL's NEXTVAL.
        ''' Each call consumes a number even if no patient is ever inserted with it, so IDs can have
        ''' gaps, but two calls never receive the same value.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT NEXTVAL('patient_patient_id_seq')")
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

        'SQLのタイミングの問題でGetNewIDで採番したIDを先に取得している
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Patient)
            ' Validation happens inside CreateSqlForInsert, so an invalid object throws before
            ' DataHandler.Insert is reached and nothing is written.
            DataHandler.Insert(CreateSqlForInsert(biz))
        End Sub

        ''' <summary>
        ''' Validates like Update, then returns the INSERT text without running it, which lets a
        ''' caller execute the statement through its own path. The column list and the VALUES list
        ''' are built as two separate sequences. They must keep the same order and the same count,
        ''' or values land in the wrong columns or the statement fails.
        ''' </summary>
        Public Shared Function CreateSqlForInsert(ByVal biz As Models.Patient) As String
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As StringBuilder = New StringBuilder
            sql.Append("INSERT INTO patient (")
            ' patient_id is inserted explicitly from biz.Patient_id. The object must already hold
            ' the ID drawn with GetNewID, and a 0 left in it is written as given.
            sql.Append("patient_id")
            sql.Append(",medical_no")
            sql.Append(",first_name")
            sql.Append(",last_name")
            sql.Append(",first_name_kana")
            sql.Append(",last_name_kana")
            sql.Append(",marriage_flag")
            sql.Append(",birth_name")
            sql.Append(",sex_kbn")
            sql.Append(",birth_date")
            sql.Append(",age")
            sql.Append(",home_phone")
            sql.Append(",contactable_home_phone_flag")
            sql.Append(",mobile_phone")
            sql.Append(",contactable_mobile_phone_flag")
            sql.Append(",fax")
            sql.Append(",contactable_fax_flag")
            sql.Append(",call_by_kbn")
            sql.Append(",call_by_memo")
            sql.Append(",mail_personal")
            sql.Append(",mail_personal_allowed_flag")
            sql.Append(",mail_mobile")
            sql.Append(",mail_mobile_allowed_flag")
            sql.Append(",regular_mail_allowed_flag")
            sql.Append(",zip_code_home")
            sql.Append(",address_home1")
            sql.Append(",address_home2")
            sql.Append(",dm_home_flag")
            sql.Append(",other_name")
            sql.Append(",zip_code_other")
            sql.Append(",address_other1")
            sql.Append(",address_other2")
            sql.Append(",dm_other_flag")
            sql.Append(",first_visit_date")
            sql.Append(",occupation_id")
            sql.Append(",death_flag")
            sql.Append(",death_date")
            sql.Append(",point_member_flag")
            sql.Append(",introduce_id")
            sql.Append(",special_id1")
            sql.Append(",special_id2")
            sql.Append(",special_id3")
            sql.Append(",height")
            sql.Append(",weight")
            sql.Append(",blood_rhway_kbn")
            sql.Append(",blood_abway_kbn")
            sql.Append(",smoking_flag")
            sql.Append(",smoking_detail")
            sql.Append(",drinking_flag")
            sql.Append(",drinking_detail")
            sql.Append(",infection_id1")
            sql.Append(",infection_id2")
            sql.Append(",infection_id3")
            sql.Append(",allergy_id1")
            sql.Append(",allergy_id2")
            sql.Append(",allergy_id3")
            sql.Append(",infection_remarks")
            sql.Append(",medical_history")
            sql.Append(",other_clinic_time_1")
            sql.Append(",other_clinic_content_1")
            sql.Append(",other_clinic_time_2")
            sql.Append(",other_clinic_content_2")
            sql.Append(",staff_job_1")
            sql.Append(",staff_id1")
            sql.Append(",staff_job_2")
            sql.Append(",staff_id2")
            sql.Append(",image_id")
            sql.Append(",reception_date")
            sql.Append(",precautions")
            sql.Append(",receipt_name")
            sql.Append(",initial_base_id")
            sql.Append(",old_medical_no")
            sql.Append(",pregnancy_flag")
            sql.Append(",pregnancy_detail")
            sql.Append(",suckle_flag")
            sql.Append(",suckle_detail")
            sql.Append(",update_flag")
            sql.Append(",foreigner_flag")
            sql.Append(",monitor_flag")
            sql.Append(",introduce_kbn_id")
            sql.Append(",treatment_experience")
            sql.Append(",season")
            sql.Append(",cl_dr")
            sql.Append(",advertise_id")
            sql.Append(",extra_path")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The first value carries no leading comma because it pairs with patient_id. Each
            ' later value is prefixed with ", " and must sit at the same position as its column in
            ' the list above.
            sql.Append(Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Medical_no))
            sql.Append(", " & Utility.ToSqlValue(biz.First_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Last_name))
            sql.Append(", " & Utility.ToSqlValue(biz.First_name_kana))
            sql.Append(", " & Utility.ToSqlValue(biz.Last_name_kana))
            sql.Append(", " & Utility.ToSqlValue(biz.Marriage_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Birth_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Sex_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Birth_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Age))
            sql.Append(", " & Utility.ToSqlValue(biz.Home_phone))
            sql.Append(", " & Utility.ToSqlValue(biz.Contactable_home_phone_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Mobile_phone))
            sql.Append(", " & Utility.ToSqlValue(biz.Contactable_mobile_phone_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Fax))
            sql.Append(", " & Utility.ToSqlValue(biz.Contactable_fax_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Call_by_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Call_by_memo))
            sql.Append(", " & Utility.ToSqlValue(biz.Mail_personal))
            sql.Append(", " & Utility.ToSqlValue(biz.Mail_personal_allowed_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Mail_mobile))
            sql.Append(", " & Utility.ToSqlValue(biz.Mail_mobile_allowed_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Regular_mail_allowed_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Zip_code_home))
            sql.Append(", " & Utility.ToSqlValue(biz.Address_home1))
            sql.Append(", " & Utility.ToSqlValue(biz.Address_home2))
            sql.Append(", " & Utility.ToSqlValue(biz.Dm_home_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Other_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Zip_code_other))
            sql.Append(", " & Utility.ToSqlValue(biz.Address_other1))
            sql.Append(", " & Utility.ToSqlValue(biz.Address_other2))
            sql.Append(", " & Utility.ToSqlValue(biz.Dm_other_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.First_visit_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Occupation_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Death_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Death_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Point_member_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Introduce_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Special_id1))
            sql.Append(", " & Utility.ToSqlValue(biz.Special_id2))
            sql.Append(", " & Utility.ToSqlValue(biz.Special_id3))
            sql.Append(", " & Utility.ToSqlValue(biz.Height))
            sql.Append(", " & Utility.ToSqlValue(biz.Weight))
            sql.Append(", " & Utility.ToSqlValue(biz.Blood_rhway_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Blood_abway_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Smoking_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Smoking_detail))
            sql.Append(", " & Utility.ToSqlValue(biz.Drinking_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Drinking_detail))
            sql.Append(", " & Utility.ToSqlValue(biz.Infection_id1))
            sql.Append(", " & Utility.ToSqlValue(biz.Infection_id2))
            sql.Append(", " & Utility.ToSqlValue(biz.Infection_id3))
            sql.Append(", " & Utility.ToSqlValue(biz.Allergy_id1))
            sql.Append(", " & Utility.ToSqlValue(biz.Allergy_id2))
            sql.Append(", " & Utility.ToSqlValue(biz.Allergy_id3))
            sql.Append(", " & Utility.ToSqlValue(biz.Infection_remarks))
            sql.Append(", " & Utility.ToSqlValue(biz.Medical_history))
            sql.Append(", " & Utility.ToSqlValue(biz.Other_clinic_time_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Other_clinic_content_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Other_clinic_time_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Other_clinic_content_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_job_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_id1))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_job_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Staff_id2))
            sql.Append(", " & Utility.ToSqlValue(biz.Image_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Reception_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Precautions))
            sql.Append(", " & Utility.ToSqlValue(biz.Receipt_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Initial_base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Old_medical_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Pregnancy_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Pregnancy_detail))
            sql.Append(", " & Utility.ToSqlValue(biz.Suckle_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Suckle_detail))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Foreigner_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Monitor_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Introduce_kbn_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_experience))
            sql.Append(", " & Utility.ToSqlValue(biz.Season))
            sql.Append(", " & Utility.ToSqlValue(biz.Cl_dr))
            sql.Append(", " & Utility.ToSqlValue(biz.Advertise_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            Return sql.ToString
        End Function
#End Region

#Region "カルテNO関連"
        ''' <summary>
        ''' Returns the next plain numeric medical number: the highest non-empty, non-Deleted
        ''' medical_no plus one, left-padded with zeros to Cache.Clinic.Medical_no_digits. When no
        ''' patient has a number yet, COALESCE supplies Initial_medical_no - 1, so the first number
        ''' issued is Initial_medical_no. For example, with 6 digits and a highest stored 000041,
        ''' the result is 41 + 1 = 42, giving "000042". With no numbers and Initial_medical_no 1000,
        ''' 999 + 1 gives "001000". The number is only computed here, not stored, so two calls
        ''' before a save return the same value.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewMedicalNo() As String
            Dim sql As StringBuilder = New StringBuilder
            sql.Append(String.Format("SELECT COALESCE(MAX(medical_no), '{0}')", Cache.Clinic.Initial_medical_no - 1))
            sql.Append(" FROM patient")
            sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))


            ' The scalar is converted to Decimal, so a stored maximum that is not purely numeric
            ' makes this conversion fail. Decimal also allows more digits than Integer would.
            Dim MaxMedicalNo As Decimal = CType(DataHandler.GetScalar(sql.ToString), Decimal)
            ' The ceiling is Medical_no_digits nines, for example 999999 for 6 digits. A maximum
            ' at or above it throws ApplicationException quoting that maximum, rather than issuing
            ' a number that would need an extra digit.
            Dim MaxMedicalNo_H As String = String.Empty.PadLeft(Cache.Clinic.Medical_no_digits, "9")

            If MaxMedicalNo >= CType(MaxMedicalNo_H, Decimal) Then
                Throw New ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。" & vbCrLf & "【現在の最大カルテNO：{0}】", MaxMedicalNo))
            End If
            MaxMedicalNo = MaxMedicalNo + 1
            ' PadLeft restores the leading zeros lost in the Decimal, for example 42 becomes
            ' "000042". Because of the ceiling check, the result is never longer than
            ' Medical_no_digits.
            Return String.Format("{0}", MaxMedicalNo).PadLeft(Cache.Clinic.Medical_no_digits, "0")
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewMedicalNoYY() As String
            Dim sql As StringBuilder = New StringBuilder
            Dim Header As String = Cache.CurrentTimeStamp().ToString("yy")
            sql.Append("SELECT COALESCE(MAX(medical_no), '0')")
            sql.Append(" FROM patient")
            sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
            ' Comparing left(medical_no,2) with the year limits the maximum to the current year's
            ' numbers, so the first call in a new year falls into the zero case and the sequence
            ' starts again at 1.
            sql.Append(String.Format(" AND left(medical_no,2) = {0}", Utility.ToSqlValue(Header)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))


            Dim MaxMedicalNo As Decimal = CType(DataHandler.GetScalar(sql.ToString), Decimal)
            ' The ceiling is the year followed by Medical_no_digits - 2 nines. With 8 digits this
            ' is YY999999, so each year can issue up to 999999 sequence numbers before the
            ' exception.
            Dim MaxMedicalNo_H As String = Header & String.Empty.PadLeft(Cache.Clinic.Medical_no_digits - 2, "9")

            If MaxMedicalNo >= CType(MaxMedicalNo_H, Decimal) Then
                Throw New ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。" & vbCrLf & "【現在の最大カルテNO：{0}】", MaxMedicalNo))
            ElseIf MaxMedicalNo = 0 Then
                Return Header & New String("0", Cache.Clinic.Medical_no_digits - 3) & "1"
            End If
            ' The year sits in the leading digits, so adding one to the whole number only advances
            ' the tail. When the year starts with 0, the Decimal has lost that zero and PadLeft
            ' restores it: with 8 digits, 05000041 becomes 5000042 and then "05000042".
            MaxMedicalNo = MaxMedicalNo + 1
            Return String.Format("{0}", MaxMedicalNo).PadLeft(Cache.Clinic.Medical_no_digits, "0")
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewMedicalNoYYMMDD() As String
            Dim sql As StringBuilder = New StringBuilder
            Dim Header As String = Cache.CurrentTimeStamp().ToString("yyMMdd")
            sql.Append("SELECT COALESCE(MAX(medical_no), '0')")
            sql.Append(" FROM patient")
            sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
            sql.Append(String.Format(" AND left(medical_no,6) = {0}", Utility.ToSqlValue(Header)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))


            Dim MaxMedicalNo As Decimal = CType(DataHandler.GetScalar(sql.ToString), Decimal)
            ' The ceiling is the day prefix plus Medical_no_digits - 6 nines. With 10 digits, a
            ' day can issue 9999 numbers before the exception.
            Dim MaxMedicalNo_H As String = Header & String.Empty.PadLeft(Cache.Clinic.Medical_no_digits - 6, "9")

            If MaxMedicalNo >= CType(MaxMedicalNo_H, Decimal) Then
                Throw New ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。" & vbCrLf & "【現在の最大カルテNO：{0}】", MaxMedicalNo))
            ElseIf MaxMedicalNo = 0 Then
                ' The first number of the day is the prefix, Medical_no_digits - 7 zeros and a 1.
                ' With 10 digits this is the six-character day followed by 0001, giving exactly 10
                ' characters.
                Return Header & New String("0", Cache.Clinic.Medical_no_digits - 7) & "1"
            End If
            MaxMedicalNo = MaxMedicalNo + 1
            ' As in the yearly version, a prefix starting with 0 loses that zero in the Decimal,
            ' and PadLeft to the full width puts it back.
            Return String.Format("{0}", MaxMedicalNo).PadLeft(Cache.Clinic.Medical_no_digits, "0")
        End Function

        '数字前にカットを行い採番
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewMedicalNoCharYY(ByVal header As String) As String
            ' Builds numbers from a caller-supplied prefix, the two-digit year and a zero-padded
            ' sequence of Medical_no_digits - 3 characters. The row filter compares the first
            ' three characters with header & yy, so only a one-character header can match stored
            ' numbers and yield a total length of Medical_no_digits. The maximum is taken over the
            ' RIGHT-hand tail alone, so the letter prefix never reaches the Decimal conversion.
            Dim sql As StringBuilder = New StringBuilder
            Dim yy As String = Cache.CurrentTimeStamp().ToString("yy")
            sql.Append(String.Format("SELECT COALESCE(MAX(RIGHT(medical_no,{0})), '0')", Cache.Clinic.Medical_no_digits - 3))
            sql.Append(" FROM patient")
            sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
            sql.Append(String.Format(" AND left(medical_no,3) = {0}", Utility.ToSqlValue(header & yy)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim MaxMedicalNo As Decimal = CType(DataHandler.GetScalar(sql.ToString), Decimal)
            Dim MaxMedicalNo_H As String = header & yy & String.Empty.PadLeft(Cache.Clinic.Medical_no_digits - 3, "9")

            ' The ceiling test compares strings, not numbers, and the tail is written without
            ' leading zeros. With 8 digits and header A, a tail maximum of 41 gives "AYY41"
            ' against "AYY99999", which is lower at the first differing character and passes. A
            ' maximum of 99999 equals the ceiling and throws.
            If (header & yy & MaxMedicalNo.ToString) >= MaxMedicalNo_H Then
                Throw New ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。" & vbCrLf & "【現在の最大カルテNO：{0}】", MaxMedicalNo))
            ElseIf MaxMedicalNo = 0 Then
                ' The first number of the year is the prefix, the year, Medical_no_digits - 4
                ' zeros and a 1, for example A, YY, then 00001 with 8 digits.
                Return header & yy & New String("0", Cache.Clinic.Medical_no_digits - 4) & "1"
            End If
            MaxMedicalNo = MaxMedicalNo + 1
            ' Only the tail is incremented and padded back to Medical_no_digits - 3 characters,
            ' for example 41 becomes "00042". The prefix and year are added as text, so they are
            ' never affected by the Decimal.
            Return header & yy & MaxMedicalNo.ToString.PadLeft(Cache.Clinic.Medical_no_digits - 3, "0")
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewMedicalNoChar(ByVal header As String) As String
            Dim sql As StringBuilder = New StringBuilder
            sql.Append(String.Format("SELECT COALESCE(MAX(RIGHT(medical_no,{0})), '0')", Cache.Clinic.Medical_no_digits - 1))
            sql.Append(" FROM patient")
            sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
            sql.Append(String.Format(" AND left(medical_no,1) = {0}", Utility.ToSqlValue(header)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim MaxMedicalNo As Decimal = CType(DataHandler.GetScalar(sql.ToString), Decimal)
            Dim MaxMedicalNo_H As String = header & String.Empty.PadLeft(Cache.Clinic.Medical_no_digits - 1, "9")

            ' This is the same string comparison as in the yearly version. The tail is compared
            ' without its leading zeros against the header followed by nines.
            If (header & MaxMedicalNo.ToString) >= MaxMedicalNo_H Then
                Throw New ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。" & vbCrLf & "【現在の最大カルテNO：{0}】", MaxMedicalNo))
            ElseIf MaxMedicalNo = 0 Then
                Return header & String.Format("{0}1", New String("0", Cache.Clinic.Medical_no_digits - 2))
            End If
            MaxMedicalNo = MaxMedicalNo + 1
            Return header & String.Format("{0}", MaxMedicalNo.ToString.PadLeft(Cache.Clinic.Medical_no_digits - 1, "0"))
        End Function
#End Region

#Region "Self Defined Methods"
        ''' <summary>
        ''' Lists non-deleted patients whose introduce_id equals the argument, ordered by
        ''' patient_id. The ORDER BY travels inside whereSQL, which works only because GetByWhere
        ''' appends the condition at the very end of the statement. An ID with no matches returns an
        ''' empty list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByIntroduce(ByVal introduce_id As Integer) As List(Of Business.Patient)
            Dim sql As StringBuilder = New StringBuilder

            sql.Append(String.Format("(introduce_id = {0})", Utility.ToSqlValue(introduce_id)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(String.Format(" ORDER BY patient_id"))

            Return GetByWhere(sql.ToString)
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByMedicalNo(ByVal medical_no As String) As Business.Patient
            Dim sql As StringBuilder = New StringBuilder

            sql.Append(String.Format("medical_no = {0}", Utility.ToSqlValue(medical_no)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim list As List(Of Business.Patient) = GetByWhere(sql.ToString)
            If list.Count > 0 Then
                Return list.Item(0)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Counts non-deleted patients that have a non-empty medical number. Patients whose
        ''' medical_no is NULL or empty are left out.
        ''' </summary>
        Public Shared Function CountByMedicalNo() As Integer
            Return CountByWhere(String.Format("medical_no IS NOT NULL AND medical_no <> '' AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Counts non-deleted patients holding exactly this number. A result above 1 means the
        ''' number is shared by more than one patient.
        ''' </summary>
        Public Shared Function CountByMedicalNo(ByVal medical_no As String) As Integer
            Return CountByWhere(String.Format("medical_no = {0} AND data_state <> '{1}'", Utility.ToSqlValue(medical_no), Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub UpdateSamePatient(ByVal patientId As Integer, ByVal medical_no As String)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("UPDATE patient SET ")
            sql.AppendLine(String.Format("medical_no = {0}", Utility.ToSqlValue(medical_no)))

            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patientId)))
            DataHandler.Update(sql.ToString)
        End Sub

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function SelectSameMedicalNo(ByVal whereSQL As String) As List(Of Integer)
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT patient_id FROM patient")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of Integer)
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' Each ID is cast straight from the row with CType, without a NullTo… helper.
                list.Add(CType(dr("patient_id"), Integer))
            Next
            Return list
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetPreviousAdvertiseId(ByVal patient_id As Integer, ByVal [date] As Date, ByVal time As String) As Integer
            Dim sql As StringBuilder = New StringBuilder
            ' date_time is the date as YYYYMMDD followed by the stored time text. Sorting these
            ' strings orders by date first and then by time, provided the time columns share the
            ' fixed-width format of the time argument.
            sql.Append(" SELECT advertise_id, TO_CHAR(contact_date,'YYYYMMDD') || contact_time AS date_time")
            sql.Append(" FROM contact")
            ' patient_id is an Integer, so all four branches format it straight into the text.
            sql.Append(String.Format(" WHERE patient_id = {0}", patient_id))
            sql.Append(" AND advertise_id > 0")
            ' A contact counts if it falls on an earlier day, or on the same day at a strictly
            ' earlier time. One at exactly the given time is excluded.
            sql.Append(String.Format(" AND (contact_date < {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" OR (contact_date = {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND contact_time < {0}))", Utility.ToSqlValue(time)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' UNION also drops duplicate (advertise_id, date_time) pairs, which never changes
            ' which row is newest.
            sql.Append(" UNION")
            ' Reservations carry no time here. They get '00:00' and are taken on or before the
            ' date, so a same-day reservation counts whatever its hour, and it sorts below
            ' same-day contacts or payments with later times.
            sql.Append(" SELECT advertise_id, TO_CHAR(reservation_date,'YYYYMMDD') || '00:00' AS date_time")
            sql.Append(" FROM reservation")
            sql.Append(String.Format(" WHERE patient_id = {0}", patient_id))
            sql.Append(" AND advertise_id > 0")
            sql.Append(String.Format(" AND reservation_date <= {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" UNION")
            sql.Append(" SELECT advertise_id, TO_CHAR(pay_date,'YYYYMMDD') || pay_time AS date_time")
            sql.Append(" FROM account")
            sql.Append(String.Format(" WHERE patient_id = {0}", patient_id))
            sql.Append(" AND advertise_id > 0")
            sql.Append(String.Format(" AND (pay_date < {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" OR (pay_date = {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND pay_time < {0}))", Utility.ToSqlValue(time)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" UNION")
            ' The patient's own advertise_id gets a stamp built from DateTime.MinValue, which
            ' sorts below any real date, so it wins only when no dated row qualifies.
            sql.AppendFormat(" SELECT advertise_id, '{0}'", DateTime.MinValue.ToString("yyyyMMddHH:mm"))
            sql.Append(" FROM patient")
            sql.Append(String.Format(" WHERE patient_id = {0}", patient_id))
            sql.Append(" AND advertise_id > 0")
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' Descending order puts the newest candidate first. Suppose a contact on day D at
            ' 10:30 has ad 5, a payment on D at 09:00 has ad 7, and the query is for D 11:00. Then
            ' "D10:30" sorts above "D09:00", and the result is 5.
            sql.Append(" ORDER BY date_time DESC")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' The loop returns on its first pass, so it reads only the top row. An empty result
            ' falls through to 0.
            For Each dr As DataRow In dt.Rows
                Return Utility.NullToZero(dr("advertise_id"))
            Next
            Return 0
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAge(ByVal patient_id As Integer, ByVal [date] As Date) As Integer
            Dim target As Date
            If [date] = DateTime.MinValue Then
                ' Today is the machine's local date, not Cache.CurrentTimeStamp as used by the
                ' numbering methods.
                target = Today
            Else
                target = [date]
            End If


            Dim biz As Business.Patient = GetByPrimaryKey(patient_id)
            If biz Is Nothing Then
                Return 0
            End If

            Dim flag As Integer
            ' The birth date is used only when it is recorded (not MinValue) and not after the
            ' target. Otherwise flag is set to 1 and the stored Age is returned.
            If Not biz.Birth_date = DateTime.MinValue AndAlso biz.Birth_date <= target Then
                flag = 0
            Else
                flag = 1
            End If
            ' flag is an Integer tested as a Boolean, so 1 selects the stored Age and 0 the
            ' computed one. For example, a Birth_date later than the target falls back to biz.Age
            ' instead of producing a negative age.
            If flag Then
                Return biz.Age
            Else
                Return Utility.GetAge(biz.Birth_date, target)
            End If
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetPreviousDiscountId(ByVal patient_id As Integer, ByVal [date] As Date, ByVal time As String) As Integer
            ' The discount of the account row found by AccountManager.GetByPreviousData for this
            ' patient, date and time takes priority. The result is read without a Nothing test, so
            ' this relies on that call always returning an object, whose Account_id is 0 or less
            ' when nothing matched.
            Dim account As Business.Account = Managers.AccountManager.GetByPreviousData(0, patient_id, 0, [date], time)
            If account.Account_id > 0 Then
                Return account.Discount_id
            End If

            ' As a fallback, the non-deleted course with the highest course_id is used. Its
            ' discount_id is returned even when it is 0, and older courses are not searched. This
            ' query ignores the date and time arguments, so a course created after that moment can
            ' still be chosen.
            Dim sql As New StringBuilder
            sql.Append(" SELECT discount_id")
            sql.Append(" FROM course")
            sql.Append(String.Format(" WHERE patient_id = {0}", patient_id))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" ORDER BY course_id DESC")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' Only the first row is read. A patient with no non-deleted course falls through to 0.
            For Each dr As DataRow In dt.Rows
                Return Utility.NullToZero(dr("discount_id"))
            Next
            Return 0
        End Function
#End Region

    End Class

End Namespace
