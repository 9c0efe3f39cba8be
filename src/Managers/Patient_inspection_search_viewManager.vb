Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Imports System.Text

Namespace Managers
    ''' <summary>
    ''' Patient_inspection_search_viewの操作を行う業務クラスです。
    ''' </summary>
    Public NotInheritable Class Patient_inspection_search_viewManager

       Implements IDataExtractable


#Region " Constructor "

        ''' <summary>
        ''' The constructor does nothing. An instance is needed only to call Extract through
        ''' IDataExtractable, because every query and count method here is Shared and is called on
        ''' the class itself.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Query Method "

        ''' <summary>
        ''' 主キーを条件にPatient_inspection_search_viewの情報を取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
             System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey( _
             ByVal patient_inspection_id As Integer _
        ) As Patient_inspection_search_view

            ' The query text is built piece by piece. For patient_inspection_id 5 it reads "SELECT
            ' * FROM patient_inspection_search_view WHERE patient_inspection_id = ", then
            ' ToSqlValue's rendering of 5, then " AND data_state <> ", then ToSqlValue's rendering
            ' of DataState.Deleted.
            Dim builder As New StringBuilder

            ' SELECT句
            builder.Append("SELECT * FROM patient_inspection_search_view ")

            ' WHERE句
            builder.Append("WHERE ")
            ' The key goes through ToSqlValue, the same helper used for the data_state filter
            ' below, so both values are turned into SQL text in one consistent way.
            builder.Append(String.Format("patient_inspection_id = {0}", ToSqlValue(patient_inspection_id)))

            ' 削除データを除く
            builder.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' GetDataTable runs the finished text and returns the result rows. Unlike GetByWhere,
            ' there is no caller-supplied condition here, so only the key and the deleted-state
            ' filter narrow the result.
            Dim table As DataTable = GetDataTable(builder.ToString)

            ' Nothing is returned when no row has this key, or when the only matching row is in
            ' the deleted state. Callers must check for Nothing before reading any property.
            If table.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read. If the view returned more than one row for the same key,
            ' the extra rows are ignored without any error.
            Dim row As DataRow = table.Rows(0)

            ' Businessオブジェクトに設定します。
            Dim item As New Patient_inspection_search_view

            ' Each property is filled from the column of the same name through a helper chosen by
            ' the property's type: NullToZero for integers and enum codes, NullToString for text,
            ' NullToDate for dates, NullToBool for flags and NullToZeroD for Height and Weight.
            ' The same mapping is repeated in GetByWhere and GetTableByWhere, so a new or renamed
            ' view column must be changed in all three places. A DataTable matches column names
            ' case-sensitively first and then case-insensitively, and row.Item throws if a named
            ' column is missing from the result.
            item.Patient_inspection_id = NullToZero(row.Item("Patient_inspection_id"))
            item.Patient_id = NullToZero(row.Item("Patient_id"))
            item.Medical_no = NullToString(row.Item("Medical_no"))
            item.Patient_name = NullToString(row.Item("Patient_name"))
            item.Medicalrecord_id = NullToZero(row.Item("Medicalrecord_id"))
            item.Medical_record_category_name = NullToString(row.Item("Medical_record_category_name"))
            item.Inspection_id = NullToZero(row.Item("Inspection_id"))
            item.Inspection_name = NullToString(row.Item("Inspection_name"))
            ' Inspection_date is read through NullToDate like every date column here. Extract
            ' later tests Birth_date against Nothing, the default Date value, to decide whether a
            ' birth date is present.
            item.Inspection_date = NullToDate(row.Item("Inspection_date"))
            item.Completion_flag = NullToBool(row.Item("Completion_flag"))
            item.Remarks = NullToString(row.Item("Remarks"))
            item.Patient_name_kana = NullToString(row.Item("Patient_name_kana"))
            item.Marriage_flag = NullToBool(row.Item("Marriage_flag"))
            item.Birth_name = NullToString(row.Item("Birth_name"))
            item.Receipt_name = NullToString(row.Item("Receipt_name"))
            ' The integer code is cast to Enums.Sex with CType. A code with no matching enum
            ' member is kept as its raw number rather than rejected, so later comparisons against
            ' named members may match none of them.
            item.Sex_kbn = CType(NullToZero(row.Item("Sex_kbn")), Enums.Sex)
            item.Birth_date = NullToDate(row.Item("Birth_date"))
            ' Age is copied as stored in the view. Only Extract recalculates it from Birth_date;
            ' this method and the other query methods keep the stored value.
            item.Age = NullToZero(row.Item("Age"))
            item.Home_phone = NullToString(row.Item("Home_phone"))
            item.Contactable_home_phone_flag = NullToBool(row.Item("Contactable_home_phone_flag"))
            item.Mobile_phone = NullToString(row.Item("Mobile_phone"))
            item.Contactable_mobile_phone_flag = NullToBool(row.Item("Contactable_mobile_phone_flag"))
            item.Fax = NullToString(row.Item("Fax"))
            item.Contactable_fax_flag = NullToBool(row.Item("Contactable_fax_flag"))
            ' Call_by_kbn follows the same pattern as Sex_kbn: the stored integer becomes an
            ' Enums.CallBy value without any range check.
            item.Call_by_kbn = CType(NullToZero(row.Item("Call_by_kbn")), Enums.CallBy)
            item.Call_by_memo = NullToString(row.Item("Call_by_memo"))
            item.Mail_personal = NullToString(row.Item("Mail_personal"))
            item.Mail_personal_allowed_flag = NullToBool(row.Item("Mail_personal_allowed_flag"))
            item.Mail_mobile = NullToString(row.Item("Mail_mobile"))
            item.Mail_mobile_allowed_flag = NullToBool(row.Item("Mail_mobile_allowed_flag"))
            item.Zip_code_home = NullToString(row.Item("Zip_code_home"))
            item.Address_home1 = NullToString(row.Item("Address_home1"))
            item.Address_home2 = NullToString(row.Item("Address_home2"))
            item.Dm_home_flag = NullToBool(row.Item("Dm_home_flag"))
            item.Other_name = NullToString(row.Item("Other_name"))
            item.Zip_code_other = NullToString(row.Item("Zip_code_other"))
            item.Address_other1 = NullToString(row.Item("Address_other1"))
            item.Address_other2 = NullToString(row.Item("Address_other2"))
            item.Dm_other_flag = NullToBool(row.Item("Dm_other_flag"))
            item.First_visit_date = NullToDate(row.Item("First_visit_date"))
            item.Precautions = NullToString(row.Item("Precautions"))
            item.Occupation_name = NullToString(row.Item("Occupation_name"))
            item.Death_flag = NullToBool(row.Item("Death_flag"))
            item.Death_date = NullToDate(row.Item("Death_date"))
            item.Point_member_flag = NullToBool(row.Item("Point_member_flag"))
            item.Introduce_name = NullToString(row.Item("Introduce_name"))
            item.Special_name1 = NullToString(row.Item("Special_name1"))
            item.Special_name2 = NullToString(row.Item("Special_name2"))
            item.Special_name3 = NullToString(row.Item("Special_name3"))
            ' Height and Weight are the only two columns read through NullToZeroD instead of
            ' NullToZero.
            item.Height = NullToZeroD(row.Item("Height"))
            item.Weight = NullToZeroD(row.Item("Weight"))
            ' Both blood type codes are cast like Sex_kbn. The number is kept even if it has no
            ' named member in Enums.BloodRhway or Enums.BloodAbway.
            item.Blood_rhway_kbn = CType(NullToZero(row.Item("Blood_rhway_kbn")), Enums.BloodRhway)
            item.Blood_abway_kbn = CType(NullToZero(row.Item("Blood_abway_kbn")), Enums.BloodAbway)
            item.Smoking_flag = NullToBool(row.Item("Smoking_flag"))
            item.Smoking_detail = NullToString(row.Item("Smoking_detail"))
            item.Drinking_flag = NullToBool(row.Item("Drinking_flag"))
            item.Drinking_detail = NullToString(row.Item("Drinking_detail"))
            item.Infection_name1 = NullToString(row.Item("Infection_name1"))
            item.Infection_name2 = NullToString(row.Item("Infection_name2"))
            item.Infection_name3 = NullToString(row.Item("Infection_name3"))
            item.Allergy_name1 = NullToString(row.Item("Allergy_name1"))
            item.Allergy_name2 = NullToString(row.Item("Allergy_name2"))
            item.Allergy_name3 = NullToString(row.Item("Allergy_name3"))
            item.Infection_remarks = NullToString(row.Item("Infection_remarks"))
            item.Medical_history = NullToString(row.Item("Medical_history"))
            item.Other_clinic_time_1 = NullToString(row.Item("Other_clinic_time_1"))
            item.Other_clinic_content_1 = NullToString(row.Item("Other_clinic_content_1"))
            item.Other_clinic_time_2 = NullToString(row.Item("Other_clinic_time_2"))
            item.Other_clinic_content_2 = NullToString(row.Item("Other_clinic_content_2"))
            item.Staff_job_name1 = NullToString(row.Item("Staff_job_name1"))
            item.Staff_name1 = NullToString(row.Item("Staff_name1"))
            item.Staff_job_name2 = NullToString(row.Item("Staff_job_name2"))
            item.Staff_name2 = NullToString(row.Item("Staff_name2"))
            item.Reception_date = NullToDate(row.Item("Reception_date"))
            item.Patient_pconnect_id = NullToZero(row.Item("Patient_pconnect_id"))
            item.Patient_pconnect_create_date = NullToDate(row.Item("Patient_pconnect_create_date"))
            item.Base_id = NullToZero(row.Item("Base_id"))
            item.Create_date = NullToDate(row.Item("Create_date"))
            item.Create_user_id = NullToZero(row.Item("Create_user_id"))
            item.Update_date = NullToDate(row.Item("Update_date"))
            item.Update_user_id = NullToZero(row.Item("Update_user_id"))
            ' Data_state is read back as an Enums.DataState value. The query above filtered out
            ' the deleted state, so a record returned here holds some other state.
            item.Data_state = CType(NullToZero(row.Item("Data_state")), Enums.DataState)

            Return item

        End Function

        ''' <summary>
        ''' 全てのPatient_inspection_search_viewの情報を取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
             System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Patient_inspection_search_view)
            ' GetAll is GetByWhere with only the deleted-state condition. Calling GetByWhere with
            ' an empty string instead would also return rows marked deleted.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Where句を指定してPatient_inspection_search_viewの情報を取得します。
        ''' </summary>
        ''' <param name="whereSQL">Where句の式（Where自体は含まない）</param>
        ''' <example>
        ''' <code>
        ''' Dim list As List(Of Patient_inspection_search_view) = Patient_inspection_search_viewManager.GetByWhere("condition1 = 'hoge' AND condition2 = 'fuga'")
        ''' </code>
        ''' </example>
        <System.ComponentModel.DataObjectMethodAttribute( _
             System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_inspection_search_view)

            ' whereSQL is appended verbatim after " WHERE ". It must therefore be a complete
            ' boolean SQL expression without the WHERE keyword, with column names and value
            ' quoting already written out for the view.
            Dim builder As New StringBuilder

            ' SELECT句
            builder.Append("SELECT * FROM patient_inspection_search_view")

            ' WHERE句
            If whereSQL.Length > 0 Then
                ' The leading space is needed because the SELECT text above ends directly with the
                ' view name; without it the view name and WHERE would run together into one word.
                builder.Append(" WHERE ")
                ' Nothing in this method changes or filters the caller's text. Any data_state
                ' condition, quoting or escaping has to be part of whereSQL itself.
                builder.Append(whereSQL)
            End If

            ' When whereSQL is empty the WHERE clause is skipped, and every row of the view comes
            ' back, including rows marked deleted, because this method adds no data_state filter
            ' of its own.
            Dim table As DataTable = GetDataTable(builder.ToString)
            ' The list starts empty and is returned even when no row matches. Callers get an empty
            ' list, never Nothing, unlike GetByPrimaryKey.
            Dim list As New List(Of Patient_inspection_search_view)

            ' Rows are added in the order GetDataTable returns them. The text built here has no
            ' ORDER BY of its own, so any ordering must come from the caller's whereSQL or be
            ' applied afterwards.
            For Each row As DataRow In table.Rows
                ' A new object is created for each row, so the list entries are independent.
                ' Reusing one instance would leave every entry holding the last row's values.
                Dim item As New Patient_inspection_search_view

                ' This is the same column-to-property mapping as in GetByPrimaryKey, in the same
                ' order. A change to one copy must be repeated here and in GetTableByWhere.
                item.Patient_inspection_id = NullToZero(row.Item("Patient_inspection_id"))
                item.Patient_id = NullToZero(row.Item("Patient_id"))
                item.Medical_no = NullToString(row.Item("Medical_no"))
                item.Patient_name = NullToString(row.Item("Patient_name"))
                item.Medicalrecord_id = NullToZero(row.Item("Medicalrecord_id"))
                item.Medical_record_category_name = NullToString(row.Item("Medical_record_category_name"))
                item.Inspection_id = NullToZero(row.Item("Inspection_id"))
                item.Inspection_name = NullToString(row.Item("Inspection_name"))
                item.Inspection_date = NullToDate(row.Item("Inspection_date"))
                item.Completion_flag = NullToBool(row.Item("Completion_flag"))
                item.Remarks = NullToString(row.Item("Remarks"))
                item.Patient_name_kana = NullToString(row.Item("Patient_name_kana"))
                item.Marriage_flag = NullToBool(row.Item("Marriage_flag"))
                item.Birth_name = NullToString(row.Item("Birth_name"))
                item.Receipt_name = NullToString(row.Item("Receipt_name"))
                item.Sex_kbn = CType(NullToZero(row.Item("Sex_kbn")), Enums.Sex)
                item.Birth_date = NullToDate(row.Item("Birth_date"))
                ' As in GetByPrimaryKey, Age keeps the view's stored value. Extract overwrites it
                ' afterwards for records that have a birth date.
                item.Age = NullToZero(row.Item("Age"))
                item.Home_phone = NullToString(row.Item("Home_phone"))
                item.Contactable_home_phone_flag = NullToBool(row.Item("Contactable_home_phone_flag"))
                item.Mobile_phone = NullToString(row.Item("Mobile_phone"))
                item.Contactable_mobile_phone_flag = NullToBool(row.Item("Contactable_mobile_phone_flag"))
                item.Fax = NullToString(row.Item("Fax"))
                item.Contactable_fax_flag = NullToBool(row.Item("Contactable_fax_flag"))
                item.Call_by_kbn = CType(NullToZero(row.Item("Call_by_kbn")), Enums.CallBy)
                item.Call_by_memo = NullToString(row.Item("Call_by_memo"))
                item.Mail_personal = NullToString(row.Item("Mail_personal"))
                item.Mail_personal_allowed_flag = NullToBool(row.Item("Mail_personal_allowed_flag"))
                item.Mail_mobile = NullToString(row.Item("Mail_mobile"))
                item.Mail_mobile_allowed_flag = NullToBool(row.Item("Mail_mobile_allowed_flag"))
                item.Zip_code_home = NullToString(row.Item("Zip_code_home"))
                item.Address_home1 = NullToString(row.Item("Address_home1"))
                item.Address_home2 = NullToString(row.Item("Address_home2"))
                item.Dm_home_flag = NullToBool(row.Item("Dm_home_flag"))
                item.Other_name = NullToString(row.Item("Other_name"))
                item.Zip_code_other = NullToString(row.Item("Zip_code_other"))
                item.Address_other1 = NullToString(row.Item("Address_other1"))
                item.Address_other2 = NullToString(row.Item("Address_other2"))
                item.Dm_other_flag = NullToBool(row.Item("Dm_other_flag"))
                item.First_visit_date = NullToDate(row.Item("First_visit_date"))
                item.Precautions = NullToString(row.Item("Precautions"))
                item.Occupation_name = NullToString(row.Item("Occupation_name"))
                item.Death_flag = NullToBool(row.Item("Death_flag"))
                item.Death_date = NullToDate(row.Item("Death_date"))
                item.Point_member_flag = NullToBool(row.Item("Point_member_flag"))
                item.Introduce_name = NullToString(row.Item("Introduce_name"))
                item.Special_name1 = NullToString(row.Item("Special_name1"))
                item.Special_name2 = NullToString(row.Item("Special_name2"))
                item.Special_name3 = NullToString(row.Item("Special_name3"))
                item.Height = NullToZeroD(row.Item("Height"))
                item.Weight = NullToZeroD(row.Item("Weight"))
                item.Blood_rhway_kbn = CType(NullToZero(row.Item("Blood_rhway_kbn")), Enums.BloodRhway)
                item.Blood_abway_kbn = CType(NullToZero(row.Item("Blood_abway_kbn")), Enums.BloodAbway)
                item.Smoking_flag = NullToBool(row.Item("Smoking_flag"))
                item.Smoking_detail = NullToString(row.Item("Smoking_detail"))
                item.Drinking_flag = NullToBool(row.Item("Drinking_flag"))
                item.Drinking_detail = NullToString(row.Item("Drinking_detail"))
                item.Infection_name1 = NullToString(row.Item("Infection_name1"))
                item.Infection_name2 = NullToString(row.Item("Infection_name2"))
                item.Infection_name3 = NullToString(row.Item("Infection_name3"))
                item.Allergy_name1 = NullToString(row.Item("Allergy_name1"))
                item.Allergy_name2 = NullToString(row.Item("Allergy_name2"))
                item.Allergy_name3 = NullToString(row.Item("Allergy_name3"))
                item.Infection_remarks = NullToString(row.Item("Infection_remarks"))
                item.Medical_history = NullToString(row.Item("Medical_history"))
                item.Other_clinic_time_1 = NullToString(row.Item("Other_clinic_time_1"))
                item.Other_clinic_content_1 = NullToString(row.Item("Other_clinic_content_1"))
                item.Other_clinic_time_2 = NullToString(row.Item("Other_clinic_time_2"))
                item.Other_clinic_content_2 = NullToString(row.Item("Other_clinic_content_2"))
                item.Staff_job_name1 = NullToString(row.Item("Staff_job_name1"))
                item.Staff_name1 = NullToString(row.Item("Staff_name1"))
                item.Staff_job_name2 = NullToString(row.Item("Staff_job_name2"))
                item.Staff_name2 = NullToString(row.Item("Staff_name2"))
                item.Reception_date = NullToDate(row.Item("Reception_date"))
                item.Patient_pconnect_id = NullToZero(row.Item("Patient_pconnect_id"))
                item.Patient_pconnect_create_date = NullToDate(row.Item("Patient_pconnect_create_date"))
                item.Base_id = NullToZero(row.Item("Base_id"))
                item.Create_date = NullToDate(row.Item("Create_date"))
                item.Create_user_id = NullToZero(row.Item("Create_user_id"))
                item.Update_date = NullToDate(row.Item("Update_date"))
                item.Update_user_id = NullToZero(row.Item("Update_user_id"))
                ' Data_state is copied as stored. Because this method does not filter on it, rows
                ' returned by a caller's condition may hold DataState.Deleted unless that
                ' condition excluded them.
                item.Data_state = CType(NullToZero(row.Item("Data_state")), Enums.DataState)

                list.Add(item)
            Next

            Return list

        End Function

#End Region

#Region "GetTable"

        ''' <summary>
        ''' 全てのPatient_inspection_search_viewの情報を取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute( _
             System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Patient_inspection_search_viewTable
            ' GetTable mirrors GetAll, with the same deleted-state condition, but returns a typed
            ' Patient_inspection_search_viewTable instead of a list of business objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", _
                                                ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Where句を指定してPatient_inspection_search_viewの情報を取得します。
        ''' </summary>
        ''' <param name="whereSQL">Where句の式（Where自体は含まない）</param>
        ''' <example>
        ''' <code>
        ''' Dim table As Patient_inspection_search_viewTable = Patient_inspection_search_viewManager.GetTableByWhere("condition1 = 'hoge' AND condition2 = 'fuga'")
        ''' </code>
        ''' </example>
        <System.ComponentModel.DataObjectMethodAttribute( _
             System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_inspection_search_viewTable

            ' The query is built exactly as in GetByWhere, so the same rules for whereSQL apply,
            ' including that an empty string returns deleted rows too.
            Dim builder As New StringBuilder

            ' SELECT句
            builder.Append("SELECT * FROM patient_inspection_search_view")

            ' WHERE句
            If whereSQL.Length > 0 Then
                ' As in GetByWhere, the leading space separates the view name from the WHERE
                ' keyword.
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' dt holds the untyped result from GetDataTable. Its rows are copied field by field
            ' into the typed table below rather than returned directly, so the result has the
            ' typed table's row type.
            Dim dt As DataTable = GetDataTable(builder.ToString)
            Dim table As New Patient_inspection_search_viewTable

            For Each row As DataRow In dt.Rows
                ' In a typed DataTable, the New...Row method creates a row with the table's schema
                ' but does not insert it. The row joins table only at
                ' AddPatient_inspection_search_viewRow below, after every field is set.
                Dim item As Patient_inspection_search_viewRow = table.NewPatient_inspection_search_viewRow()

                ' This is the third copy of the column mapping, here writing to typed row
                ' properties instead of a business object. It must stay in step with the other two
                ' copies.
                item.Patient_inspection_id = NullToZero(row.Item("Patient_inspection_id"))
                item.Patient_id = NullToZero(row.Item("Patient_id"))
                item.Medical_no = NullToString(row.Item("Medical_no"))
                item.Patient_name = NullToString(row.Item("Patient_name"))
                item.Medicalrecord_id = NullToZero(row.Item("Medicalrecord_id"))
                item.Medical_record_category_name = NullToString(row.Item("Medical_record_category_name"))
                item.Inspection_id = NullToZero(row.Item("Inspection_id"))
                item.Inspection_name = NullToString(row.Item("Inspection_name"))
                item.Inspection_date = NullToDate(row.Item("Inspection_date"))
                item.Completion_flag = NullToBool(row.Item("Completion_flag"))
                item.Remarks = NullToString(row.Item("Remarks"))
                item.Patient_name_kana = NullToString(row.Item("Patient_name_kana"))
                item.Marriage_flag = NullToBool(row.Item("Marriage_flag"))
                item.Birth_name = NullToString(row.Item("Birth_name"))
                item.Receipt_name = NullToString(row.Item("Receipt_name"))
                ' The typed row stores the same enum casts as the business object, so unmatched
                ' codes again survive as raw numbers.
                item.Sex_kbn = CType(NullToZero(row.Item("Sex_kbn")), Enums.Sex)
                item.Birth_date = NullToDate(row.Item("Birth_date"))
                item.Age = NullToZero(row.Item("Age"))
                item.Home_phone = NullToString(row.Item("Home_phone"))
                item.Contactable_home_phone_flag = NullToBool(row.Item("Contactable_home_phone_flag"))
                item.Mobile_phone = NullToString(row.Item("Mobile_phone"))
                item.Contactable_mobile_phone_flag = NullToBool(row.Item("Contactable_mobile_phone_flag"))
                item.Fax = NullToString(row.Item("Fax"))
                item.Contactable_fax_flag = NullToBool(row.Item("Contactable_fax_flag"))
                item.Call_by_kbn = CType(NullToZero(row.Item("Call_by_kbn")), Enums.CallBy)
                item.Call_by_memo = NullToString(row.Item("Call_by_memo"))
                item.Mail_personal = NullToString(row.Item("Mail_personal"))
                item.Mail_personal_allowed_flag = NullToBool(row.Item("Mail_personal_allowed_flag"))
                item.Mail_mobile = NullToString(row.Item("Mail_mobile"))
                item.Mail_mobile_allowed_flag = NullToBool(row.Item("Mail_mobile_allowed_flag"))
                item.Zip_code_home = NullToString(row.Item("Zip_code_home"))
                item.Address_home1 = NullToString(row.Item("Address_home1"))
                item.Address_home2 = NullToString(row.Item("Address_home2"))
                item.Dm_home_flag = NullToBool(row.Item("Dm_home_flag"))
                item.Other_name = NullToString(row.Item("Other_name"))
                item.Zip_code_other = NullToString(row.Item("Zip_code_other"))
                item.Address_other1 = NullToString(row.Item("Address_other1"))
                item.Address_other2 = NullToString(row.Item("Address_other2"))
                item.Dm_other_flag = NullToBool(row.Item("Dm_other_flag"))
                item.First_visit_date = NullToDate(row.Item("First_visit_date"))
                item.Precautions = NullToString(row.Item("Precautions"))
                item.Occupation_name = NullToString(row.Item("Occupation_name"))
                item.Death_flag = NullToBool(row.Item("Death_flag"))
                item.Death_date = NullToDate(row.Item("Death_date"))
                item.Point_member_flag = NullToBool(row.Item("Point_member_flag"))
                item.Introduce_name = NullToString(row.Item("Introduce_name"))
                item.Special_name1 = NullToString(row.Item("Special_name1"))
                item.Special_name2 = NullToString(row.Item("Special_name2"))
                item.Special_name3 = NullToString(row.Item("Special_name3"))
                item.Height = NullToZeroD(row.Item("Height"))
                item.Weight = NullToZeroD(row.Item("Weight"))
                item.Blood_rhway_kbn = CType(NullToZero(row.Item("Blood_rhway_kbn")), Enums.BloodRhway)
                item.Blood_abway_kbn = CType(NullToZero(row.Item("Blood_abway_kbn")), Enums.BloodAbway)
                item.Smoking_flag = NullToBool(row.Item("Smoking_flag"))
                item.Smoking_detail = NullToString(row.Item("Smoking_detail"))
                item.Drinking_flag = NullToBool(row.Item("Drinking_flag"))
                item.Drinking_detail = NullToString(row.Item("Drinking_detail"))
                item.Infection_name1 = NullToString(row.Item("Infection_name1"))
                item.Infection_name2 = NullToString(row.Item("Infection_name2"))
                item.Infection_name3 = NullToString(row.Item("Infection_name3"))
                item.Allergy_name1 = NullToString(row.Item("Allergy_name1"))
                item.Allergy_name2 = NullToString(row.Item("Allergy_name2"))
                item.Allergy_name3 = NullToString(row.Item("Allergy_name3"))
                item.Infection_remarks = NullToString(row.Item("Infection_remarks"))
                item.Medical_history = NullToString(row.Item("Medical_history"))
                item.Other_clinic_time_1 = NullToString(row.Item("Other_clinic_time_1"))
                item.Other_clinic_content_1 = NullToString(row.Item("Other_clinic_content_1"))
                item.Other_clinic_time_2 = NullToString(row.Item("Other_clinic_time_2"))
                item.Other_clinic_content_2 = NullToString(row.Item("Other_clinic_content_2"))
                item.Staff_job_name1 = NullToString(row.Item("Staff_job_name1"))
                item.Staff_name1 = NullToString(row.Item("Staff_name1"))
                item.Staff_job_name2 = NullToString(row.Item("Staff_job_name2"))
                item.Staff_name2 = NullToString(row.Item("Staff_name2"))
                item.Reception_date = NullToDate(row.Item("Reception_date"))
                item.Patient_pconnect_id = NullToZero(row.Item("Patient_pconnect_id"))
                item.Patient_pconnect_create_date = NullToDate(row.Item("Patient_pconnect_create_date"))
                item.Base_id = NullToZero(row.Item("Base_id"))
                item.Create_date = NullToDate(row.Item("Create_date"))
                item.Create_user_id = NullToZero(row.Item("Create_user_id"))
                item.Update_date = NullToDate(row.Item("Update_date"))
                item.Update_user_id = NullToZero(row.Item("Update_user_id"))
                ' Data_state is copied without filtering. Deleted rows appear here whenever the
                ' caller's condition lets them through.
                item.Data_state = CType(NullToZero(row.Item("Data_state")), Enums.DataState)

                ' The row is added only after every assignment, so it enters the table fully
                ' populated, and any constraint the typed table defines is checked at that moment.
                table.AddPatient_inspection_search_viewRow(item)
            Next

            ' An empty result gives an empty typed table, not Nothing.
            Return table

        End Function

#End Region

#Region " Count Method "

        ''' <summary>
        ''' Patient_inspection_search_viewのレコード数を取得します。
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' CountAll passes the same deleted-state condition as GetAll and GetTable, so it
            ' counts exactly the rows those methods would return.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Where句を指定してPatient_inspection_search_viewのレコード数を取得します。
        ''' </summary>
        ''' <param name="whereSQL">Where句の式（Where自体は含まない）</param>
        ''' <example>
        ''' <code>
        ''' Dim count As Integer = Patient_inspection_search_viewManager.CountByWhere("condtion1 = 'hoge'")
        ''' </code>
        ''' </example>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' The COUNT query yields one value. With an empty whereSQL it counts every row of the
            ' view, deleted ones included. The SELECT text here already ends in a space, so "
            ' WHERE " adds a second one, which SQL ignores.
            Dim builder As New StringBuilder

            ' SELECT句
            builder.Append("SELECT COUNT(*) FROM patient_inspection_search_view ")

            ' Where句
            If whereSQL.Length > 0 Then
                ' The caller's condition is appended unchanged, just as in GetByWhere, so a
                ' condition passed to both methods describes the same set of rows.
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' GetScalar's result is converted with CInt. COUNT(*) returns zero rather than no
            ' value when nothing matches, so an empty match gives 0.
            Return CInt(GetScalar(builder.ToString))
        End Function

#End Region

#Region " IDataExtractable.Extract Method "

        ''' <summary>
        ''' Extract is the IDataExtractable entry point. It passes e.WhereSQL unchanged to
        ''' GetByWhere, so the event arguments carry the only filter, and deleted rows are included
        ''' unless that condition excludes them.
        ''' </summary>
        Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Model) Implements IDataExtractable.Extract
            ' List(Of Model) is the return type the interface requires. Each
            ' Patient_inspection_search_view is added to it as a Model.
            Dim objList As New List(Of Model)
            ' GetByWhere runs once, before the loop. Each returned item is then modified in place
            ' and collected.
            For Each item As FENDAZA.Business.Patient_inspection_search_view In Patient_inspection_search_viewManager.GetByWhere(e.WhereSQL)

                'Age設定
                If item.Birth_date <> Nothing Or item.Birth_date <> Nothing Then
                    ' The view's stored Age is replaced by GetAge applied to Birth_date and
                    ' today's date, so the extracted age reflects the day of extraction. Records
                    ' whose Birth_date equals the default Date value skip this step and keep their
                    ' stored Age.
                    item.Age = (FENDAZA.Common.Utility.GetAge(item.Birth_date, Today))
                End If

                ' Every record is added, whether or not its Age was recalculated.
                objList.Add(item)
            Next
            ' The list is empty, not Nothing, when the condition matches no rows.
            Return objList
        End Function

#End Region


    End Class
End Namespace
