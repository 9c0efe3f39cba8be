Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Gives read-only access to rows of division_receipt_search_view. Each public query builds a
    ''' SELECT against that one view, runs it through DataHandler, and copies every DataRow column
    ''' by column into either a Division_receipt_search_view model or a typed
    ''' Division_receipt_search_viewRow. The class writes nothing back. The same column-to-property
    ''' mapping is repeated in GetByPrimaryKey, GetByWhere and GetTableByWhere, so a column added to
    ''' or renamed in the view has to be changed in all three blocks.
    ''' </summary>
    Public NotInheritable Class Division_receipt_search_viewManager
        Implements IDataExtractable

        ''' <summary>
        ''' Holds no state, since the data methods are Shared. This public parameterless constructor
        ''' lets an instance be created to serve the instance-level Extract that IDataExtractable
        ''' requires.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Returns the single non-deleted row whose division_receipt_id matches, or Nothing when
        ''' there is no such row. A soft-deleted row gives the same Nothing as an unknown id, so
        ''' callers must check for Nothing before use. The DataObjectMethod attribute marks this as
        ''' a Select method for design-time data binding, not the default one.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_receipt_id As Integer) As Division_receipt_search_view
            ' Stays unassigned until a row is known to exist, so no half-filled model can be
            ' returned.
            Dim returnModel As Division_receipt_search_view
            Dim whereSQL As New StringBuilder()
            ' Although it is named whereSQL, this builder holds the whole statement, SELECT
            ' included, unlike the whereSQL parameters of the other methods, which carry only the
            ' condition.
            whereSQL.Append("SELECT * FROM division_receipt_search_view WHERE ")
            ' The id goes through ToSqlValue rather than being written raw. For id 42 the text
            ' reads SELECT * FROM division_receipt_search_view WHERE division_receipt_id =
            ' followed by ToSqlValue(42), and then the data_state condition below is added.
            whereSQL.Append(String.Format("division_receipt_id = {0}", ToSqlValue(division_receipt_id)))
            ' This is the soft-delete filter: a row is kept only while its data_state differs from
            ' Enums.DataState.Deleted. Deleted rows stay in the view but never reach callers of
            ' this method.
            whereSQL.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

            ' DataHandler runs the text and returns the result set as a DataTable, which the
            ' mapping below reads by column name.
            Dim dt As DataTable = DataHandler.GetDataTable(whereSQL.ToString())
            ' An empty result returns Nothing rather than an empty model, so any model returned
            ' here came from a real row.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim dr As DataRow
            ' Only the first row is used. If the view yields more than one row for this id, the
            ' rest are dropped without notice, and which row comes first is up to the database
            ' because the statement has no ORDER BY.
            dr = dt.Rows(0)

            returnModel = New Division_receipt_search_view()
            ' Columns are looked up by name, and DataTable lookup falls back to a case-insensitive
            ' match, which is why these mixed-case names reach the view's columns. A name the view
            ' lacks makes the DataRow indexer throw ArgumentException. Each value passes through
            ' the helper used for its property's kind: NullToZero for ids and codes, NullToZeroD
            ' for Suryo, Tensu, Amount, Height and Weight, and NullToString, NullToDate or
            ' NullToBool for the rest.
            returnModel.Division_receipt_id = NullToZero(dr("Division_receipt_id"))
            returnModel.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
            returnModel.Patient_id = NullToZero(dr("Patient_id"))
            returnModel.Medical_no = NullToString(dr("Medical_no"))
            returnModel.Patient_name = NullToString(dr("Patient_name"))
            returnModel.Examination_date = NullToDate(dr("Examination_date"))
            returnModel.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
            returnModel.Treatment_user_name = NullToString(dr("Treatment_user_name"))
            returnModel.Master_kind = NullToString(dr("Master_kind"))
            returnModel.Master_code = NullToString(dr("Master_code"))
            returnModel.Input_comment = NullToString(dr("Input_comment"))
            returnModel.Zainum = NullToZero(dr("Zainum"))
            returnModel.Rennum = NullToZero(dr("Rennum"))
            returnModel.Division_category = NullToZero(dr("Division_category"))
            returnModel.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
            returnModel.Division_code = NullToString(dr("Division_code"))
            returnModel.Suryo = NullToZeroD(dr("Suryo"))
            returnModel.AUTO_KBN = NullToString(dr("AUTO_KBN"))
            returnModel.Tensu_discrimination = NullToString(dr("Tensu_discrimination"))
            returnModel.Tensu = NullToZeroD(dr("Tensu"))
            returnModel.Amount = NullToZeroD(dr("Amount"))
            returnModel.Input_1 = NullToString(dr("Input_1"))
            returnModel.Input_2 = NullToString(dr("Input_2"))
            returnModel.Input_3 = NullToString(dr("Input_3"))
            returnModel.Input_4 = NullToString(dr("Input_4"))

            ' From here on, the columns describe the patient rather than the receipt line:
            ' profile, contact, address, medical and create/update fields that the view returns
            ' with every receipt row.
            returnModel.Patient_name_kana = NullToString(dr("Patient_name_kana"))
            ' Every flag column in this block, from Marriage_flag to Drinking_flag, goes through
            ' NullToBool.
            returnModel.Marriage_flag = NullToBool(dr("Marriage_flag"))
            returnModel.Birth_name = NullToString(dr("Birth_name"))
            returnModel.Receipt_name = NullToString(dr("Receipt_name"))
            returnModel.Sex_kbn = NullToZero(dr("Sex_kbn"))
            returnModel.Birth_date = NullToDate(dr("Birth_date"))
            ' Age is copied as stored in the view. Extract later overwrites it from Birth_date, so
            ' the two paths can give different ages for the same row.
            returnModel.Age = NullToZero(dr("Age"))
            returnModel.Home_phone = NullToString(dr("Home_phone"))
            returnModel.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
            returnModel.Mobile_phone = NullToString(dr("Mobile_phone"))
            returnModel.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
            returnModel.Fax = NullToString(dr("Fax"))
            returnModel.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
            returnModel.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
            returnModel.Call_by_memo = NullToString(dr("Call_by_memo"))
            returnModel.Mail_personal = NullToString(dr("Mail_personal"))
            returnModel.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
            returnModel.Mail_mobile = NullToString(dr("Mail_mobile"))
            returnModel.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
            returnModel.Zip_code_home = NullToString(dr("Zip_code_home"))
            returnModel.Address_home1 = NullToString(dr("Address_home1"))
            returnModel.Address_home2 = NullToString(dr("Address_home2"))
            returnModel.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
            returnModel.Other_name = NullToString(dr("Other_name"))
            returnModel.Zip_code_other = NullToString(dr("Zip_code_other"))
            returnModel.Address_other1 = NullToString(dr("Address_other1"))
            returnModel.Address_other2 = NullToString(dr("Address_other2"))
            returnModel.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
            returnModel.First_visit_date = NullToDate(dr("First_visit_date"))
            returnModel.Precautions = NullToString(dr("Precautions"))
            returnModel.Occupation_name = NullToString(dr("Occupation_name"))
            returnModel.Death_flag = NullToBool(dr("Death_flag"))
            returnModel.Death_date = NullToDate(dr("Death_date"))
            returnModel.Point_member_flag = NullToBool(dr("Point_member_flag"))
            returnModel.Introduce_name = NullToString(dr("Introduce_name"))
            returnModel.Special_name1 = NullToString(dr("Special_name1"))
            returnModel.Special_name2 = NullToString(dr("Special_name2"))
            returnModel.Special_name3 = NullToString(dr("Special_name3"))
            returnModel.Height = NullToZeroD(dr("Height"))
            returnModel.Weight = NullToZeroD(dr("Weight"))
            returnModel.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
            returnModel.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
            returnModel.Smoking_flag = NullToBool(dr("Smoking_flag"))
            returnModel.Smoking_detail = NullToString(dr("Smoking_detail"))
            returnModel.Drinking_flag = NullToBool(dr("Drinking_flag"))
            returnModel.Drinking_detail = NullToString(dr("Drinking_detail"))
            returnModel.Infection_name1 = NullToString(dr("Infection_name1"))
            returnModel.Infection_name2 = NullToString(dr("Infection_name2"))
            returnModel.Infection_name3 = NullToString(dr("Infection_name3"))
            returnModel.Allergy_name1 = NullToString(dr("Allergy_name1"))
            returnModel.Allergy_name2 = NullToString(dr("Allergy_name2"))
            returnModel.Allergy_name3 = NullToString(dr("Allergy_name3"))
            returnModel.Infection_remarks = NullToString(dr("Infection_remarks"))
            returnModel.Medical_history = NullToString(dr("Medical_history"))
            returnModel.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
            returnModel.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
            returnModel.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
            returnModel.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
            returnModel.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
            returnModel.Staff_name1 = NullToString(dr("Staff_name1"))
            returnModel.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
            returnModel.Staff_name2 = NullToString(dr("Staff_name2"))
            returnModel.Reception_date = NullToDate(dr("Reception_date"))
            returnModel.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
            returnModel.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
            returnModel.Base_id = NullToZero(dr("Base_id"))
            returnModel.Create_date = NullToDate(dr("Create_date"))
            returnModel.Create_user_id = NullToZero(dr("Create_user_id"))
            returnModel.Update_date = NullToDate(dr("Update_date"))
            returnModel.Update_user_id = NullToZero(dr("Update_user_id"))
            ' Data_state is mapped as well, though on this path it can never equal Deleted because
            ' of the filter in the statement.
            returnModel.Data_state = NullToZero(dr("Data_state"))

            Return returnModel
        End Function

        ''' <summary>
        ''' Returns non-deleted rows only, by calling GetByWhere with the soft-delete condition as
        ''' the whole filter. Passing an empty string to GetByWhere instead would also return
        ''' deleted rows.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As System.Collections.Generic.List(Of Division_receipt_search_view)
            ' The Deleted state is passed through ToSqlValue, in the same form GetByPrimaryKey
            ' uses, so both methods agree on which rows count as deleted.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Runs a caller-supplied condition against the view and maps every returned row to a new
        ''' model. It returns an empty list, not Nothing, when nothing matches. whereSQL is appended
        ''' verbatim after WHERE, so it must be a complete SQL condition without the keyword, with
        ''' values already formatted. No soft-delete condition is added here, so callers that want
        ''' deleted rows hidden must include the data_state condition themselves.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of Division_receipt_search_view)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM division_receipt_search_view")
            ' An empty string skips the WHERE clause and returns every row in the view. A Nothing
            ' argument throws NullReferenceException at this Length check before any query runs.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The whole result set is loaded into memory before mapping, so a broad condition
            ' materialises every matching row at once.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim returnList As System.Collections.Generic.List(Of Division_receipt_search_view) = New System.Collections.Generic.List(Of Division_receipt_search_view)
            Dim returnModel As Division_receipt_search_view
            Dim dr As DataRow
            ' Rows come in whatever order the database returns, because no ORDER BY is added.
            For Each dr In dt.Rows
                ' A fresh model is created for each row. Reusing one instance would leave every
                ' list entry pointing at the values of the last row.
                returnModel = New Division_receipt_search_view()
                ' This repeats GetByPrimaryKey's mapping in full, so keep both blocks in step when
                ' the view changes.
                returnModel.Division_receipt_id = NullToZero(dr("Division_receipt_id"))
                returnModel.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
                returnModel.Patient_id = NullToZero(dr("Patient_id"))
                returnModel.Medical_no = NullToString(dr("Medical_no"))
                returnModel.Patient_name = NullToString(dr("Patient_name"))
                returnModel.Examination_date = NullToDate(dr("Examination_date"))
                returnModel.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
                returnModel.Treatment_user_name = NullToString(dr("Treatment_user_name"))
                returnModel.Master_kind = NullToString(dr("Master_kind"))
                returnModel.Master_code = NullToString(dr("Master_code"))
                returnModel.Input_comment = NullToString(dr("Input_comment"))
                returnModel.Zainum = NullToZero(dr("Zainum"))
                returnModel.Rennum = NullToZero(dr("Rennum"))
                returnModel.Division_category = NullToZero(dr("Division_category"))
                returnModel.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
                returnModel.Division_code = NullToString(dr("Division_code"))
                returnModel.Suryo = NullToZeroD(dr("Suryo"))
                returnModel.AUTO_KBN = NullToString(dr("AUTO_KBN"))
                returnModel.Tensu_discrimination = NullToString(dr("Tensu_discrimination"))
                returnModel.Tensu = NullToZeroD(dr("Tensu"))
                returnModel.Amount = NullToZeroD(dr("Amount"))
                returnModel.Input_1 = NullToString(dr("Input_1"))
                returnModel.Input_2 = NullToString(dr("Input_2"))
                returnModel.Input_3 = NullToString(dr("Input_3"))
                returnModel.Input_4 = NullToString(dr("Input_4"))

                returnModel.Patient_name_kana = NullToString(dr("Patient_name_kana"))
                returnModel.Marriage_flag = NullToBool(dr("Marriage_flag"))
                returnModel.Birth_name = NullToString(dr("Birth_name"))
                returnModel.Receipt_name = NullToString(dr("Receipt_name"))
                returnModel.Sex_kbn = NullToZero(dr("Sex_kbn"))
                returnModel.Birth_date = NullToDate(dr("Birth_date"))
                returnModel.Age = NullToZero(dr("Age"))
                returnModel.Home_phone = NullToString(dr("Home_phone"))
                returnModel.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                returnModel.Mobile_phone = NullToString(dr("Mobile_phone"))
                returnModel.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                returnModel.Fax = NullToString(dr("Fax"))
                returnModel.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                returnModel.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                returnModel.Call_by_memo = NullToString(dr("Call_by_memo"))
                returnModel.Mail_personal = NullToString(dr("Mail_personal"))
                returnModel.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                returnModel.Mail_mobile = NullToString(dr("Mail_mobile"))
                returnModel.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                returnModel.Zip_code_home = NullToString(dr("Zip_code_home"))
                returnModel.Address_home1 = NullToString(dr("Address_home1"))
                returnModel.Address_home2 = NullToString(dr("Address_home2"))
                returnModel.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                returnModel.Other_name = NullToString(dr("Other_name"))
                returnModel.Zip_code_other = NullToString(dr("Zip_code_other"))
                returnModel.Address_other1 = NullToString(dr("Address_other1"))
                returnModel.Address_other2 = NullToString(dr("Address_other2"))
                returnModel.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                returnModel.First_visit_date = NullToDate(dr("First_visit_date"))
                returnModel.Precautions = NullToString(dr("Precautions"))
                returnModel.Occupation_name = NullToString(dr("Occupation_name"))
                returnModel.Death_flag = NullToBool(dr("Death_flag"))
                returnModel.Death_date = NullToDate(dr("Death_date"))
                returnModel.Point_member_flag = NullToBool(dr("Point_member_flag"))
                returnModel.Introduce_name = NullToString(dr("Introduce_name"))
                returnModel.Special_name1 = NullToString(dr("Special_name1"))
                returnModel.Special_name2 = NullToString(dr("Special_name2"))
                returnModel.Special_name3 = NullToString(dr("Special_name3"))
                returnModel.Height = NullToZeroD(dr("Height"))
                returnModel.Weight = NullToZeroD(dr("Weight"))
                returnModel.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                returnModel.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                returnModel.Smoking_flag = NullToBool(dr("Smoking_flag"))
                returnModel.Smoking_detail = NullToString(dr("Smoking_detail"))
                returnModel.Drinking_flag = NullToBool(dr("Drinking_flag"))
                returnModel.Drinking_detail = NullToString(dr("Drinking_detail"))
                returnModel.Infection_name1 = NullToString(dr("Infection_name1"))
                returnModel.Infection_name2 = NullToString(dr("Infection_name2"))
                returnModel.Infection_name3 = NullToString(dr("Infection_name3"))
                returnModel.Allergy_name1 = NullToString(dr("Allergy_name1"))
                returnModel.Allergy_name2 = NullToString(dr("Allergy_name2"))
                returnModel.Allergy_name3 = NullToString(dr("Allergy_name3"))
                returnModel.Infection_remarks = NullToString(dr("Infection_remarks"))
                returnModel.Medical_history = NullToString(dr("Medical_history"))
                returnModel.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                returnModel.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                returnModel.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                returnModel.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                returnModel.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                returnModel.Staff_name1 = NullToString(dr("Staff_name1"))
                returnModel.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                returnModel.Staff_name2 = NullToString(dr("Staff_name2"))
                returnModel.Reception_date = NullToDate(dr("Reception_date"))
                returnModel.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                returnModel.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                returnModel.Base_id = NullToZero(dr("Base_id"))
                returnModel.Create_date = NullToDate(dr("Create_date"))
                returnModel.Create_user_id = NullToZero(dr("Create_user_id"))
                returnModel.Update_date = NullToDate(dr("Update_date"))
                returnModel.Update_user_id = NullToZero(dr("Update_user_id"))
                returnModel.Data_state = NullToZero(dr("Data_state"))

                ' Added only after all properties are set, so the list never holds a partly mapped
                ' row.
                returnList.Add(returnModel)
            Next

            ' Holds one model per returned row, in the database's order.
            Return returnList
        End Function

        ''' <summary>
        ''' Typed-table counterpart of GetAll: it returns the non-deleted rows as a
        ''' Division_receipt_search_viewTable, for binding code that expects a DataTable rather than
        ''' a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Division_receipt_search_viewTable
            ' Uses the same soft-delete condition as GetAll, so the list and table forms return
            ' the same set of rows.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Follows the same query rules as GetByWhere: the condition is used verbatim, an empty
        ''' string means no filter, and no soft-delete condition is added. It fills a typed table
        ''' instead of a model list, and an empty result gives an empty table.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Division_receipt_search_viewTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM division_receipt_search_view")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' A new table is built on each call, so separate calls never share rows.
            Dim returnTable As Division_receipt_search_viewTable = New Division_receipt_search_viewTable()
            Dim returnRow As Division_receipt_search_viewRow
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' The row is created from returnTable so it carries that table's schema. It joins
                ' the table only when AddDivision_receipt_search_viewRow runs at the end of the
                ' loop body, so an exception during mapping leaves that row out.
                returnRow = returnTable.NewDivision_receipt_search_viewRow()
                ' The mapping is identical to the model paths but written against typed-row
                ' properties, making it a third copy to keep aligned with the view.
                returnRow.Division_receipt_id = NullToZero(dr("Division_receipt_id"))
                returnRow.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
                returnRow.Patient_id = NullToZero(dr("Patient_id"))
                returnRow.Medical_no = NullToString(dr("Medical_no"))
                returnRow.Patient_name = NullToString(dr("Patient_name"))
                returnRow.Examination_date = NullToDate(dr("Examination_date"))
                returnRow.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
                returnRow.Treatment_user_name = NullToString(dr("Treatment_user_name"))
                returnRow.Master_kind = NullToString(dr("Master_kind"))
                returnRow.Master_code = NullToString(dr("Master_code"))
                returnRow.Input_comment = NullToString(dr("Input_comment"))
                returnRow.Zainum = NullToZero(dr("Zainum"))
                returnRow.Rennum = NullToZero(dr("Rennum"))
                returnRow.Division_category = NullToZero(dr("Division_category"))
                returnRow.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
                returnRow.Division_code = NullToString(dr("Division_code"))
                returnRow.Suryo = NullToZeroD(dr("Suryo"))
                returnRow.AUTO_KBN = NullToString(dr("AUTO_KBN"))
                returnRow.Tensu_discrimination = NullToString(dr("Tensu_discrimination"))
                returnRow.Tensu = NullToZeroD(dr("Tensu"))
                returnRow.Amount = NullToZeroD(dr("Amount"))
                returnRow.Input_1 = NullToString(dr("Input_1"))
                returnRow.Input_2 = NullToString(dr("Input_2"))
                returnRow.Input_3 = NullToString(dr("Input_3"))
                returnRow.Input_4 = NullToString(dr("Input_4"))

                returnRow.Patient_name_kana = NullToString(dr("Patient_name_kana"))
                returnRow.Marriage_flag = NullToBool(dr("Marriage_flag"))
                returnRow.Birth_name = NullToString(dr("Birth_name"))
                returnRow.Receipt_name = NullToString(dr("Receipt_name"))
                returnRow.Sex_kbn = NullToZero(dr("Sex_kbn"))
                returnRow.Birth_date = NullToDate(dr("Birth_date"))
                returnRow.Age = NullToZero(dr("Age"))
                returnRow.Home_phone = NullToString(dr("Home_phone"))
                returnRow.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
                returnRow.Mobile_phone = NullToString(dr("Mobile_phone"))
                returnRow.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
                returnRow.Fax = NullToString(dr("Fax"))
                returnRow.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
                returnRow.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
                returnRow.Call_by_memo = NullToString(dr("Call_by_memo"))
                returnRow.Mail_personal = NullToString(dr("Mail_personal"))
                returnRow.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
                returnRow.Mail_mobile = NullToString(dr("Mail_mobile"))
                returnRow.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
                returnRow.Zip_code_home = NullToString(dr("Zip_code_home"))
                returnRow.Address_home1 = NullToString(dr("Address_home1"))
                returnRow.Address_home2 = NullToString(dr("Address_home2"))
                returnRow.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
                returnRow.Other_name = NullToString(dr("Other_name"))
                returnRow.Zip_code_other = NullToString(dr("Zip_code_other"))
                returnRow.Address_other1 = NullToString(dr("Address_other1"))
                returnRow.Address_other2 = NullToString(dr("Address_other2"))
                returnRow.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
                returnRow.First_visit_date = NullToDate(dr("First_visit_date"))
                returnRow.Precautions = NullToString(dr("Precautions"))
                returnRow.Occupation_name = NullToString(dr("Occupation_name"))
                returnRow.Death_flag = NullToBool(dr("Death_flag"))
                returnRow.Death_date = NullToDate(dr("Death_date"))
                returnRow.Point_member_flag = NullToBool(dr("Point_member_flag"))
                returnRow.Introduce_name = NullToString(dr("Introduce_name"))
                returnRow.Special_name1 = NullToString(dr("Special_name1"))
                returnRow.Special_name2 = NullToString(dr("Special_name2"))
                returnRow.Special_name3 = NullToString(dr("Special_name3"))
                returnRow.Height = NullToZeroD(dr("Height"))
                returnRow.Weight = NullToZeroD(dr("Weight"))
                returnRow.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
                returnRow.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
                returnRow.Smoking_flag = NullToBool(dr("Smoking_flag"))
                returnRow.Smoking_detail = NullToString(dr("Smoking_detail"))
                returnRow.Drinking_flag = NullToBool(dr("Drinking_flag"))
                returnRow.Drinking_detail = NullToString(dr("Drinking_detail"))
                returnRow.Infection_name1 = NullToString(dr("Infection_name1"))
                returnRow.Infection_name2 = NullToString(dr("Infection_name2"))
                returnRow.Infection_name3 = NullToString(dr("Infection_name3"))
                returnRow.Allergy_name1 = NullToString(dr("Allergy_name1"))
                returnRow.Allergy_name2 = NullToString(dr("Allergy_name2"))
                returnRow.Allergy_name3 = NullToString(dr("Allergy_name3"))
                returnRow.Infection_remarks = NullToString(dr("Infection_remarks"))
                returnRow.Medical_history = NullToString(dr("Medical_history"))
                returnRow.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
                returnRow.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
                returnRow.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
                returnRow.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
                returnRow.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
                returnRow.Staff_name1 = NullToString(dr("Staff_name1"))
                returnRow.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
                returnRow.Staff_name2 = NullToString(dr("Staff_name2"))
                returnRow.Reception_date = NullToDate(dr("Reception_date"))
                returnRow.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
                returnRow.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
                returnRow.Base_id = NullToZero(dr("Base_id"))
                returnRow.Create_date = NullToDate(dr("Create_date"))
                returnRow.Create_user_id = NullToZero(dr("Create_user_id"))
                returnRow.Update_date = NullToDate(dr("Update_date"))
                returnRow.Update_user_id = NullToZero(dr("Update_user_id"))
                returnRow.Data_state = NullToZero(dr("Data_state"))

                ' The row is attached to the same table that created it, which the typed-table add
                ' requires.
                returnTable.AddDivision_receipt_search_viewRow(returnRow)
            Next

            ' AcceptChanges is never called, so every row keeps RowState Added. Code that inspects
            ' changes on this table will treat all rows as new.
            Return returnTable
        End Function

        ''' <summary>
        ''' Counts non-deleted rows using the same condition as GetAll and GetTable, so the count
        ''' matches the number of items those return while the data is unchanged.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function


        ''' <summary>
        ''' レコードの件数を取得する
        ''' </summary>
        ''' <param name="whereSQL">抽出条件</param>
        ''' <returns>抽出されるレコード数</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' Uses the same WHERE rules as GetByWhere, so a condition that yields N rows there
            ' counts N here if the data does not change in between.
            Dim sql As New StringBuilder()
            ' The trailing space here and the leading space of " WHERE " produce a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM division_receipt_search_view ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns one value even when no row matches, so an empty match gives 0
            ' rather than no result. CType converts the boxed scalar to Integer.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        ''' <summary>
        ''' Implements IDataExtractable.Extract. It loads rows through GetByWhere with e.WhereSQL
        ''' unchanged, so the same condition rules apply, including the lack of any automatic
        ''' soft-delete filter. It then recomputes Age from Birth_date for rows whose Birth_date is
        ''' set and returns the rows as Model items. Rows whose Birth_date equals its default value
        ''' keep the Age read from the view.
        ''' </summary>
        Public Function Extract(e As DataExtractEventArgs) As System.Collections.Generic.List(Of Model) Implements IDataExtractable.Extract
            ' The list is typed as Model so it fits the interface, and each view model is stored
            ' in it as a Model.
            Dim returnList As New List(Of Model)
            For Each item As Division_receipt_search_view In GetByWhere(e.WhereSQL)
                ' This local is a flag, not an age: it is 0 when Birth_date equals Nothing, the
                ' default value for its type, and 1 otherwise.
                Dim age As Integer = If((item.Birth_date = Nothing OrElse item.Birth_date = Nothing), 0, 1)
                ' The Integer is used as a condition, so 1 reads as True and 0 as False. For
                ' example, a row with a set Birth_date gives flag 1, and its Age is replaced
                ' below, while a row with an unset Birth_date gives 0 and keeps the stored Age.
                If age Then
                    ' Today is the local date at the moment of the call, so the same row can give
                    ' a different Age on a later day. The new value changes only this returned
                    ' object, since nothing is written back to the view.
                    item.Age = Utility.GetAge(item.Birth_date, Today)
                End If
                ' Every row from GetByWhere is returned, whether or not its Age was recomputed.
                returnList.Add(item)
            Next
            ' Returns an empty list when the condition matches no rows.
            Return returnList
        End Function
    End Class
End Namespace
