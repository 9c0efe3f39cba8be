#Region "Imports statements"
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.Text
Imports FENDAZA.Common.Enums
#End Region

Namespace Managers
''' <summary>
''' Read-only data access for the contact_search_view view. Every query here is built as SQL text
''' and run through DataHandler, and each result row is copied column by column into a
''' Contact_search_view object or a typed Contact_search_viewRow. The class cannot be inherited, and
''' all its members are Shared except Extract. Extract exists so that an instance can be handed to
''' code that works through IDataExtractable.
''' </summary>
Public NotInheritable Class Contact_search_viewManager
    Implements IDataExtractable

#Region "Instance Methods"

    ''' <summary>
    ''' The attribute marks this as a Select method for design-time data-source tools, and the False
    ''' means it is not the default select method. The method returns the first row whose contact_id
    ''' matches and that is not flagged Deleted. It returns Nothing when no such row exists, so
    ''' callers must check for Nothing before using the result.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal contact_id As Integer) As Contact_search_view
        ' obj is only created after the query finds a row, so no half-filled object is ever
        ' returned.
        Dim obj As Contact_search_view
        Dim dt As DataTable
        Dim dr As DataRow

        ' The statement is assembled piece by piece. The WHERE keyword is written here because the
        ' key condition below is always present.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM contact_search_view WHERE ")
        ' Utility.ToSqlValue turns the integer into SQL literal text. For example, an id of 42
        ' becomes the condition "contact_id = 42" in the statement.
        sql.Append(String.Format("contact_id = {0}", Utility.ToSqlValue(contact_id)))
        ' Soft-deleted rows are excluded even when asked for by key. A contact marked Deleted
        ' therefore comes back as Nothing here, just as if it did not exist.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' The whole result is loaded into a DataTable before any of it is read.
        dt = DataHandler.GetDataTable(sql.ToString())
        ' No match, or a match that is only a deleted row, leads to Nothing instead of an empty
        ' object.
        If (dt.Rows.Count = 0) Then
            Return Nothing
        End If
        ' Only the first row is used. If the view returned more than one row for the same
        ' contact_id, the rest would be ignored.
        dr = dt.Rows(0)

        ' This mapping has to stay in step with the matching blocks in GetByWhere, GetTableByWhere
        ' and GetBySearchDataByTreatmentHierarchy. Every column name read here must exist in the
        ' view, or the DataRow indexer throws.
        obj = New Contact_search_view
        ' The Utility helper for each column is picked by the property's type: NullToZero for ids
        ' and kbn codes, NullToString for text, NullToDate for dates, NullToBool for flags, and
        ' NullToZeroD for Height and Weight.
        obj.Contact_id = Utility.NullToZero(dr("Contact_id"))
        obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
        obj.Medical_no = Utility.NullToString(dr("Medical_no"))
        obj.Patient_name = Utility.NullToString(dr("Patient_name"))
        obj.Contact_date = Utility.NullToDate(dr("Contact_date"))
        obj.Contact_time = Utility.NullToString(dr("Contact_time"))
        obj.Contact_category_kbn = Utility.NullToZero(dr("Contact_category_kbn"))
        obj.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
        obj.Treatment_name = Utility.NullToString(dr("Treatment_name"))
        obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
        obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
        obj.Contact_media_kbn = Utility.NullToZero(dr("Contact_media_kbn"))
        obj.Content = Utility.NullToString(dr("Content"))
        obj.Content_text = Utility.NullToString(dr("Content_text"))
        obj.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
        obj.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
        obj.Birth_name = Utility.NullToString(dr("Birth_name"))
        obj.Receipt_name = Utility.NullToString(dr("Receipt_name"))
        obj.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
        obj.Birth_date = Utility.NullToDate(dr("Birth_date"))
        ' Age is copied as stored in the view. Unlike Extract and
        ' GetBySearchDataByTreatmentHierarchy, this method does not work it out again from
        ' Birth_date.
        obj.Age = Utility.NullToZero(dr("Age"))
        obj.Home_phone = Utility.NullToString(dr("Home_phone"))
        obj.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
        obj.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
        obj.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
        obj.Fax = Utility.NullToString(dr("Fax"))
        obj.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
        obj.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
        obj.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
        obj.Mail_personal = Utility.NullToString(dr("Mail_personal"))
        obj.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
        obj.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
        obj.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
        obj.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
        obj.Address_home1 = Utility.NullToString(dr("Address_home1"))
        obj.Address_home2 = Utility.NullToString(dr("Address_home2"))
        obj.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
        obj.Other_name = Utility.NullToString(dr("Other_name"))
        obj.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
        obj.Address_other1 = Utility.NullToString(dr("Address_other1"))
        obj.Address_other2 = Utility.NullToString(dr("Address_other2"))
        obj.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
        obj.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
        obj.Precautions = Utility.NullToString(dr("Precautions"))
        obj.Occupation_name = Utility.NullToString(dr("Occupation_name"))
        obj.Death_flag = Utility.NullToBool(dr("Death_flag"))
        obj.Death_date = Utility.NullToDate(dr("Death_date"))
        obj.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
        obj.Introduce_name = Utility.NullToString(dr("Introduce_name"))
        obj.Special_name1 = Utility.NullToString(dr("Special_name1"))
        obj.Special_name2 = Utility.NullToString(dr("Special_name2"))
        obj.Special_name3 = Utility.NullToString(dr("Special_name3"))
        ' Height and Weight are the only columns read with NullToZeroD, which keeps their
        ' fractional part apart from the integer columns.
        obj.Height = Utility.NullToZeroD(dr("Height"))
        obj.Weight = Utility.NullToZeroD(dr("Weight"))
        obj.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
        obj.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
        obj.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
        obj.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
        obj.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
        obj.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
        obj.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
        obj.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
        obj.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
        obj.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
        obj.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
        obj.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
        obj.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
        obj.Medical_history = Utility.NullToString(dr("Medical_history"))
        obj.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
        obj.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
        obj.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
        obj.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
        obj.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
        obj.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
        obj.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
        obj.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
        obj.Reception_date = Utility.NullToDate(dr("Reception_date"))
        obj.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
        obj.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
        obj.Base_id = Utility.NullToZero(dr("Base_id"))
        obj.Create_date = Utility.NullToDate(dr("Create_date"))
        obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        obj.Update_date = Utility.NullToDate(dr("Update_date"))
        obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' The Treatment_p1_name to Treatment_p5_name properties are never set in this method. They
        ' keep whatever the Contact_search_view constructor gives them.
        obj.Data_state = Utility.NullToZero(dr("Data_state"))

        Return obj
    End Function

    ''' <summary>
    ''' Returns every contact in the view that is not flagged Deleted, as a list. It does this by
    ''' passing the deleted-state condition to GetByWhere.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Contact_search_view)
        ' GetByWhere adds no deleted-state filter of its own, so the data_state condition has to
        ' be written into the WHERE text here.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Runs "SELECT * FROM contact_search_view" with the caller's condition and returns one
    ''' Contact_search_view for each row, in the order the database returns them. whereSQL is pasted
    ''' into the statement as written, so it must be valid SQL against the view's columns. Deleted
    ''' rows are included unless the condition leaves them out.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Contact_search_view)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM contact_search_view")

        ' An empty string means no filter: the WHERE keyword is left out and the whole view is
        ' read. whereSQL must not be Nothing, because reading .Length on Nothing throws.
        If (whereSQL.Length > 0) Then
            ' The spaces on both sides of WHERE keep it apart from the table name and from the
            ' condition text.
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Any SQL error in whereSQL comes out of this call. No list is built in that case.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' When the query finds no rows, the result is an empty list, never Nothing.
        Dim objs As New List(Of Contact_search_view)
        Dim obj As Contact_search_view

        ' A new object is made for each row, so the list never holds two references to the same
        ' object.
        For Each dr As DataRow In dt.Rows
            obj = New Contact_search_view
            obj.Contact_id = Utility.NullToZero(dr("Contact_id"))
            obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
            obj.Medical_no = Utility.NullToString(dr("Medical_no"))
            obj.Patient_name = Utility.NullToString(dr("Patient_name"))
            obj.Contact_date = Utility.NullToDate(dr("Contact_date"))
            obj.Contact_time = Utility.NullToString(dr("Contact_time"))
            obj.Contact_category_kbn = Utility.NullToZero(dr("Contact_category_kbn"))
            obj.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            obj.Treatment_name = Utility.NullToString(dr("Treatment_name"))
            obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            obj.Contact_media_kbn = Utility.NullToZero(dr("Contact_media_kbn"))
            obj.Content = Utility.NullToString(dr("Content"))
            obj.Content_text = Utility.NullToString(dr("Content_text"))
            obj.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
            obj.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            obj.Birth_name = Utility.NullToString(dr("Birth_name"))
            obj.Receipt_name = Utility.NullToString(dr("Receipt_name"))
            obj.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
            obj.Birth_date = Utility.NullToDate(dr("Birth_date"))
            ' Age is taken from the stored column. Extract, which calls this method, works Age out
            ' again from Birth_date where one is set.
            obj.Age = Utility.NullToZero(dr("Age"))
            obj.Home_phone = Utility.NullToString(dr("Home_phone"))
            obj.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            obj.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            obj.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            obj.Fax = Utility.NullToString(dr("Fax"))
            obj.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            obj.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
            obj.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            obj.Mail_personal = Utility.NullToString(dr("Mail_personal"))
            obj.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            obj.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            obj.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
            obj.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
            obj.Address_home1 = Utility.NullToString(dr("Address_home1"))
            obj.Address_home2 = Utility.NullToString(dr("Address_home2"))
            obj.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
            obj.Other_name = Utility.NullToString(dr("Other_name"))
            obj.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
            obj.Address_other1 = Utility.NullToString(dr("Address_other1"))
            obj.Address_other2 = Utility.NullToString(dr("Address_other2"))
            obj.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
            obj.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
            obj.Precautions = Utility.NullToString(dr("Precautions"))
            obj.Occupation_name = Utility.NullToString(dr("Occupation_name"))
            obj.Death_flag = Utility.NullToBool(dr("Death_flag"))
            obj.Death_date = Utility.NullToDate(dr("Death_date"))
            obj.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            obj.Introduce_name = Utility.NullToString(dr("Introduce_name"))
            obj.Special_name1 = Utility.NullToString(dr("Special_name1"))
            obj.Special_name2 = Utility.NullToString(dr("Special_name2"))
            obj.Special_name3 = Utility.NullToString(dr("Special_name3"))
            obj.Height = Utility.NullToZeroD(dr("Height"))
            obj.Weight = Utility.NullToZeroD(dr("Weight"))
            obj.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
            obj.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
            obj.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            obj.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            obj.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            obj.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            obj.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
            obj.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
            obj.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
            obj.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
            obj.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
            obj.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
            obj.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            obj.Medical_history = Utility.NullToString(dr("Medical_history"))
            obj.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            obj.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            obj.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            obj.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            obj.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
            obj.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
            obj.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
            obj.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
            obj.Reception_date = Utility.NullToDate(dr("Reception_date"))
            obj.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
            obj.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The five treatment hierarchy names are set to String.Empty and are not read from the
            ' row. Only GetBySearchDataByTreatmentHierarchy fills them from its recursive join.
            obj.Treatment_p1_name = String.Empty
            obj.Treatment_p2_name = String.Empty
            obj.Treatment_p3_name = String.Empty
            obj.Treatment_p4_name = String.Empty
            obj.Treatment_p5_name = String.Empty
            obj.Data_state = Utility.NullToZero(dr("Data_state"))
            ' Rows are added in the order the reader returns them. This query has no ORDER BY.
            objs.Add(obj)
        Next

        Return objs
    End Function

    ''' <summary>
    ''' Same filter as GetAll, but the result comes back as a typed Contact_search_viewTable, which
    ''' suits data binding.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Contact_search_viewTable
        ' As in GetAll, the deleted-state condition has to be supplied here because
        ' GetTableByWhere adds none.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Builds the same statement as GetByWhere, with the same rules for empty and Nothing whereSQL.
    ''' Rows are copied into a new Contact_search_viewTable instead of a list. The treatment
    ''' hierarchy columns are not set here.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Contact_search_viewTable
        Dim sql As New StringBuilder
        ' No WHERE is written here. It is added below only when whereSQL has text.
        sql.Append("SELECT * FROM contact_search_view")

        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' A failing query throws here, before any typed table is created.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' Each call creates a new table, so callers own the result and can change it without
        ' affecting other calls.
        Dim objs As New Contact_search_viewTable
        Dim obj As Contact_search_viewRow

        For Each dr As DataRow In dt.Rows
            ' A row has to be made by the table it will join. NewContact_search_viewRow only makes
            ' a detached row, and it becomes part of objs once AddContact_search_viewRow runs.
            obj = objs.NewContact_search_viewRow
            obj.Contact_id = Utility.NullToZero(dr("Contact_id"))
            obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
            obj.Medical_no = Utility.NullToString(dr("Medical_no"))
            obj.Patient_name = Utility.NullToString(dr("Patient_name"))
            obj.Contact_date = Utility.NullToDate(dr("Contact_date"))
            obj.Contact_time = Utility.NullToString(dr("Contact_time"))
            obj.Contact_category_kbn = Utility.NullToZero(dr("Contact_category_kbn"))
            obj.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            obj.Treatment_name = Utility.NullToString(dr("Treatment_name"))
            obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            obj.Contact_media_kbn = Utility.NullToZero(dr("Contact_media_kbn"))
            obj.Content = Utility.NullToString(dr("Content"))
            obj.Content_text = Utility.NullToString(dr("Content_text"))
            obj.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
            obj.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            obj.Birth_name = Utility.NullToString(dr("Birth_name"))
            obj.Receipt_name = Utility.NullToString(dr("Receipt_name"))
            obj.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
            obj.Birth_date = Utility.NullToDate(dr("Birth_date"))
            obj.Age = Utility.NullToZero(dr("Age"))
            obj.Home_phone = Utility.NullToString(dr("Home_phone"))
            obj.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            obj.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            obj.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            obj.Fax = Utility.NullToString(dr("Fax"))
            obj.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            obj.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
            obj.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            obj.Mail_personal = Utility.NullToString(dr("Mail_personal"))
            obj.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            obj.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            obj.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
            obj.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
            obj.Address_home1 = Utility.NullToString(dr("Address_home1"))
            obj.Address_home2 = Utility.NullToString(dr("Address_home2"))
            obj.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
            obj.Other_name = Utility.NullToString(dr("Other_name"))
            obj.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
            obj.Address_other1 = Utility.NullToString(dr("Address_other1"))
            obj.Address_other2 = Utility.NullToString(dr("Address_other2"))
            obj.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
            obj.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
            obj.Precautions = Utility.NullToString(dr("Precautions"))
            obj.Occupation_name = Utility.NullToString(dr("Occupation_name"))
            obj.Death_flag = Utility.NullToBool(dr("Death_flag"))
            obj.Death_date = Utility.NullToDate(dr("Death_date"))
            obj.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            obj.Introduce_name = Utility.NullToString(dr("Introduce_name"))
            obj.Special_name1 = Utility.NullToString(dr("Special_name1"))
            obj.Special_name2 = Utility.NullToString(dr("Special_name2"))
            obj.Special_name3 = Utility.NullToString(dr("Special_name3"))
            obj.Height = Utility.NullToZeroD(dr("Height"))
            obj.Weight = Utility.NullToZeroD(dr("Weight"))
            obj.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
            obj.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
            obj.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            obj.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            obj.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            obj.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            obj.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
            obj.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
            obj.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
            obj.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
            obj.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
            obj.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
            obj.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            obj.Medical_history = Utility.NullToString(dr("Medical_history"))
            obj.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            obj.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            obj.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            obj.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            obj.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
            obj.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
            obj.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
            obj.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
            obj.Reception_date = Utility.NullToDate(dr("Reception_date"))
            obj.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
            obj.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr("Data_state"))
            ' The row joins the table only after all of its columns are set, so the table never
            ' holds a partly filled row.
            objs.AddContact_search_viewRow(obj)
        Next

        ' When no rows match, the result is an empty typed table, not Nothing.
        Return objs
    End Function

    ''' <summary>
    ''' Counts the contacts that are not flagged Deleted, using the same condition as GetAll. The
    ''' result therefore matches GetAll().Count as long as nothing changes between the two calls.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns the number of rows in the view that match whereSQL. An empty whereSQL counts every
    ''' row, deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        ' The table name ends with a space and WHERE adds another. The doubled space does not
        ' change the SQL.
        sql.Append("SELECT COUNT(*) FROM contact_search_view ")

        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' GetScalar's result is converted with CInt. A COUNT returned as a wider integer type
        ' converts without trouble as long as it fits in Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

#End Region

#Region "Serializing Methods"

    ''' <summary>
    ''' Implements IDataExtractable.Extract. It loads the contacts that match e.WhereSQL through
    ''' GetByWhere and returns them as Common.Model items. Age is worked out again from Birth_date
    ''' so that it is correct as of today.
    ''' </summary>
    Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Common.Model) Implements IDataExtractable.Extract
        Dim models As New List(Of Common.Model)

        ' e.WhereSQL goes through unchanged. GetByWhere adds no deleted-state filter, so whether
        ' deleted rows appear depends only on the caller's condition.
        For Each item As Contact_search_view In Contact_search_viewManager.GetByWhere(e.WhereSQL)

            ' Age is worked out again only when Birth_date holds a real value. When it holds
            ' Nothing or Date.MinValue, the Age read from the view is kept. Because the condition
            ' uses And and not AndAlso, both comparisons are always evaluated.
            If item.Birth_date <> Nothing And item.Birth_date <> Date.MinValue Then
                ' Age is measured against Today, the local current date, so the same record can
                ' give a different Age on a later day.
                item.Age = Utility.GetAge(item.Birth_date, Today)
            End If

            ' Each Contact_search_view is added as a Common.Model. The returned list keeps the
            ' order from GetByWhere.
            models.Add(item)
        Next
        Return models

    End Function

#End Region

#Region "GetBySearchDataByTreatmentHierarchy"
    ''' <summary>
    ''' Returns contacts joined to the full ancestry of each contact's treatment. The ancestry comes
    ''' as up to five names, from the root treatment down, in Treatment_p1_name to
    ''' Treatment_p5_name. Rows are sorted by patient_id, and Age is worked out from Birth_date
    ''' where one is set. No deleted-state filter is added, so whereSQL has to include one if
    ''' deleted rows should be left out.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetBySearchDataByTreatmentHierarchy(ByVal whereSQL As String) As List(Of Contact_search_view)

        Dim sql As New StringBuilder
        ' The contact's own columns come from alias c, and the five path names come from the
        ' derived table split_treatment_tb. Other columns of the derived table are not selected.
        sql.Append("SELECT    c.*, ")
        sql.Append("split_treatment_tb.treatment_p1_name, ")
        sql.Append("split_treatment_tb.treatment_p2_name, ")
        sql.Append("split_treatment_tb.treatment_p3_name, ")
        sql.Append("split_treatment_tb.treatment_p4_name, ")
        sql.Append("split_treatment_tb.treatment_p5_name ")
        ' A LEFT JOIN keeps every contact. If a contact's treatment_id matches no row in the
        ' hierarchy (for example 0, or a treatment not reachable from a root), the five path
        ' columns come back NULL and are then turned into text by NullToString.
        sql.Append(" from Contact_search_view  c left join  ")
        ' The recursive CTE is wrapped in "select * from (...) as s" so that it can be used as an
        ' ordinary derived table on the right side of the join.
        sql.Append("( select * from (WITH recursive t1 AS ")
        sql.Append("(  ")
        ' Anchor member: each treatment whose parent_treatment_id is 0 is a root at level 1. Its
        ' own name goes in slot 1 and slots 2 to 5 start as empty strings.
        sql.Append("       SELECT treatment_id, ")
        sql.Append("              parent_treatment_id, ")
        sql.Append("              1              AS level , ")
        sql.Append("              treatment_name AS treatment_p1_name , ")
        sql.Append("              ''             AS treatment_p2_name , ")
        sql.Append("              ''             AS treatment_p3_name , ")
        sql.Append("              ''             AS treatment_p4_name , ")
        sql.Append("              ''             AS treatment_p5_name  ")
        sql.Append("       FROM   treatment  ")
        ' Only parent_treatment_id = 0 marks a root. Treatments whose chain of parents never
        ' reaches a 0 never appear in t1.
        sql.Append("       WHERE  parent_treatment_id = 0  ")
        ' Recursive member: each pass joins treatments to rows already in t1 through
        ' parent_treatment_id. The child is one level deeper than its parent and carries the
        ' parent's path names.
        sql.Append("       UNION ALL  ")
        sql.Append("       SELECT g.treatment_id,  ")
        sql.Append("              g.parent_treatment_id, ")
        ' Example: root A (parent 0) gives level 1 with p1 = A. Its child B gives level 2 with p1
        ' = A and p2 = B. B's child C gives level 3 with p1 = A, p2 = B and p3 = C.
        sql.Append("              t1.level + 1    AS level ,  ")
        ' Slot 1 always holds the root's name, copied down unchanged through every level.
        sql.Append("              t1.treatment_p1_name AS treatment_p1_name, ")
        ' Each slot takes the child's name only when the parent sits one level above that slot.
        ' Otherwise it keeps the parent's value. This is how each name lands in the slot equal to
        ' its own level, while earlier slots are kept and later ones stay empty.
        sql.Append("              CASE WHEN t1.level = 1 THEN g.treatment_name ELSE t1.treatment_p2_name END AS treatment_p2_name, ")
        sql.Append("              CASE WHEN t1.level = 2 THEN g.treatment_name ELSE t1.treatment_p3_name END AS treatment_p3_name, ")
        sql.Append("              CASE WHEN t1.level = 3 THEN g.treatment_name ELSE t1.treatment_p4_name END AS treatment_p4_name, ")
        ' A treatment at level 6 or deeper matches none of these CASE tests. It keeps its level-5
        ' ancestor's five names, and its own name does not appear in the path.
        sql.Append("              CASE WHEN t1.level = 4 THEN g.treatment_name ELSE t1.treatment_p5_name END AS treatment_p5_name ")
        ' The comma join with the condition below is an inner join. A treatment with no parent row
        ' in t1 adds nothing in that pass.
        sql.Append("       FROM   treatment g,  ")
        sql.Append("              t1  ")
        ' Recursion stops when a pass finds no more children. The SQL sets no depth limit of its
        ' own.
        sql.Append("       WHERE  g.parent_treatment_id = t1.treatment_id )  ")
        sql.Append(" SELECT *  ")
        ' All CTE columns are exposed, but only treatment_id is used for the join and only the
        ' five name columns are selected.
        sql.Append(" FROM   t1) as s) as split_treatment_tb ")
        ' Each treatment row names a single parent, so a reachable treatment appears once in t1 as
        ' long as treatment_id is unique. The join then gives at most one row per contact.
        sql.Append(" on split_treatment_tb.treatment_id = c.treatment_id ")

        ' whereSQL is added after the join, so it can test columns from either side. treatment_id
        ' exists in both c and split_treatment_tb, so a condition on it has to be qualified, for
        ' example as c.treatment_id. As in the other methods, whereSQL must not be Nothing.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' Rows are ordered by patient_id, so all of a patient's contacts come together. The order
        ' within one patient is left to the database.
        sql.Append(" order by  patient_id    ")
        ' The database runs the recursive query in full on every call. Nothing here caches the
        ' hierarchy.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim objs As New List(Of Contact_search_view)
        Dim obj As Contact_search_view

        For Each dr As DataRow In dt.Rows
            obj = New Contact_search_view
            obj.Contact_id = Utility.NullToZero(dr("Contact_id"))
            obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
            obj.Medical_no = Utility.NullToString(dr("Medical_no"))
            obj.Patient_name = Utility.NullToString(dr("Patient_name"))
            obj.Contact_date = Utility.NullToDate(dr("Contact_date"))
            obj.Contact_time = Utility.NullToString(dr("Contact_time"))
            obj.Contact_category_kbn = Utility.NullToZero(dr("Contact_category_kbn"))
            obj.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            obj.Treatment_name = Utility.NullToString(dr("Treatment_name"))
            obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            obj.Contact_media_kbn = Utility.NullToZero(dr("Contact_media_kbn"))
            obj.Content = Utility.NullToString(dr("Content"))
            obj.Content_text = Utility.NullToString(dr("Content_text"))
            obj.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
            obj.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            obj.Birth_name = Utility.NullToString(dr("Birth_name"))
            obj.Receipt_name = Utility.NullToString(dr("Receipt_name"))
            obj.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
            obj.Birth_date = Utility.NullToDate(dr("Birth_date"))
            ' Age is worked out from Birth_date against Today when a birth date is set, as Extract
            ' does. This puts today's age in the list without a separate pass.
            If obj.Birth_date <> Nothing And obj.Birth_date <> Date.MinValue Then
                obj.Age = Utility.GetAge(obj.Birth_date, Today)
            Else
                ' When there is no usable birth date, the view's stored Age is used instead, the
                ' same value the other read methods return.
                obj.Age = Utility.NullToZero(dr("Age"))
            End If

            obj.Home_phone = Utility.NullToString(dr("Home_phone"))
            obj.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            obj.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            obj.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            obj.Fax = Utility.NullToString(dr("Fax"))
            obj.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            obj.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
            obj.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            obj.Mail_personal = Utility.NullToString(dr("Mail_personal"))
            obj.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            obj.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            obj.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
            obj.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
            obj.Address_home1 = Utility.NullToString(dr("Address_home1"))
            obj.Address_home2 = Utility.NullToString(dr("Address_home2"))
            obj.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
            obj.Other_name = Utility.NullToString(dr("Other_name"))
            obj.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
            obj.Address_other1 = Utility.NullToString(dr("Address_other1"))
            obj.Address_other2 = Utility.NullToString(dr("Address_other2"))
            obj.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
            obj.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
            obj.Precautions = Utility.NullToString(dr("Precautions"))
            obj.Occupation_name = Utility.NullToString(dr("Occupation_name"))
            obj.Death_flag = Utility.NullToBool(dr("Death_flag"))
            obj.Death_date = Utility.NullToDate(dr("Death_date"))
            obj.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            obj.Introduce_name = Utility.NullToString(dr("Introduce_name"))
            obj.Special_name1 = Utility.NullToString(dr("Special_name1"))
            obj.Special_name2 = Utility.NullToString(dr("Special_name2"))
            obj.Special_name3 = Utility.NullToString(dr("Special_name3"))
            obj.Height = Utility.NullToZeroD(dr("Height"))
            obj.Weight = Utility.NullToZeroD(dr("Weight"))
            obj.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
            obj.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
            obj.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            obj.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            obj.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            obj.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            obj.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
            obj.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
            obj.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
            obj.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
            obj.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
            obj.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
            obj.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            obj.Medical_history = Utility.NullToString(dr("Medical_history"))
            obj.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            obj.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            obj.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            obj.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            obj.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
            obj.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
            obj.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
            obj.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
            obj.Reception_date = Utility.NullToDate(dr("Reception_date"))
            obj.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
            obj.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' These five columns exist only in this query's result, which is why GetByWhere sets
            ' them to String.Empty instead of reading them. NULLs from an unmatched LEFT JOIN
            ' arrive here and go through NullToString.
            obj.Treatment_p1_name = Utility.NullToString(dr("Treatment_p1_name"))
            obj.Treatment_p2_name = Utility.NullToString(dr("Treatment_p2_name"))
            obj.Treatment_p3_name = Utility.NullToString(dr("Treatment_p3_name"))
            obj.Treatment_p4_name = Utility.NullToString(dr("Treatment_p4_name"))
            obj.Treatment_p5_name = Utility.NullToString(dr("Treatment_p5_name"))
            ' Data_state is still copied even though this query does not filter on it, so callers
            ' can tell deleted rows apart if their whereSQL lets them through.
            obj.Data_state = Utility.NullToZero(dr("Data_state"))
            objs.Add(obj)
        Next

        ' When nothing matches, the result is an empty list. Otherwise the list follows the
        ' patient_id order set in the SQL.
        Return objs
    End Function
#End Region

End Class

End Namespace
