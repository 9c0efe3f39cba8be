Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Text
Imports System.Data.SqlTypes
Imports System.Collections
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers


    ''' <summary>
    ''' データの管理クラス[Account_insurance_card_search_view]
    ''' Account_insurance_card_search_viewManager
    ''' </summary>
    Public NotInheritable Class Account_insurance_card_search_viewManager

        Implements IDataExtractable


#Region "Static Member"

        ''' <summary>
        ''' 指定されたキーと一致するレコードを返す
        ''' 
        ''' </summary>
        ''' <param name="account_insurance_card_id"></param>
        ''' <returns>該当するレコード、無ければnull</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal account_insurance_card_id As Integer) As Account_insurance_card_search_view

            ' Looks up one record by key. The key is rendered as SQL literal text by
            ' Utility.ToSqlValue and concatenated into the statement, so DataHandler receives only
            ' the finished string. The DataObjectMethod attribute above marks this for data-source
            ' designers as a Select method, but not as the default one.
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM account_insurance_card_search_view WHERE ")
            sql.Append(String.Format("account_insurance_card_id = {0}", Utility.ToSqlValue(account_insurance_card_id)))
            ' Rows whose data_state equals Enums.DataState.Deleted are excluded. A key that exists
            ' only as a deleted row therefore yields Nothing, exactly like a key that does not
            ' exist. GetAll, GetTable and CountAll pass this same condition as their whole filter,
            ' so every unfiltered entry point treats deleted rows the same way.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' The query runs synchronously through DataHandler.GetDataTable. Nothing in this
            ' method catches exceptions, so any failure raised there reaches the caller unchanged.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' An empty result is the only case that returns Nothing. Callers must test for Nothing
            ' before reading any property of the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read. If more than one row matched the key, the others are
            ' ignored. Which row comes first is up to the database, because the statement has no
            ' ORDER BY.
            Dim row As DataRow = dt.Rows(0)
            ' Each column of the view is copied into a fresh model, one property at a time.
            ' Columns are looked up by name string, so renaming or dropping a view column makes
            ' the DataRow indexer throw here at run time, not at compile time. The same block
            ' appears in GetByWhere and, for typed rows, in GetTableByWhere. A column added to the
            ' view has to be added in all three places.
            Dim model As Account_insurance_card_search_view = New Account_insurance_card_search_view
            ' The Utility helper is chosen by the kind of each property. Integer ids and codes use
            ' NullToZero, the decimal values Amount_card, Height and Weight use NullToZeroD, text
            ' uses NullToString, dates use NullToDate and flags use NullToBool. When changing a
            ' property's type, switch to the matching helper.
            model.Account_insurance_card_id = Utility.NullToZero(row("Account_insurance_card_id"))
            model.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
            model.Patient_id = Utility.NullToZero(row("Patient_id"))
            model.Medical_no = Utility.NullToString(row("Medical_no"))
            model.Patient_name = Utility.NullToString(row("Patient_name"))
            model.Pay_date = Utility.NullToDate(row("Pay_date"))
            model.Card_category_id = Utility.NullToZero(row("Card_category_id"))
            model.Card_category_name = Utility.NullToString(row("Card_category_name"))
            model.Payment_type_id = Utility.NullToZero(row("Payment_type_id"))
            model.Payment_type_name = Utility.NullToString(row("Payment_type_name"))
            model.Amount_card = Utility.NullToZeroD(row("Amount_card"))
            model.Patient_name_kana = Utility.NullToString(row("Patient_name_kana"))
            model.Marriage_flag = Utility.NullToBool(row("Marriage_flag"))
            model.Birth_name = Utility.NullToString(row("Birth_name"))
            model.Receipt_name = Utility.NullToString(row("Receipt_name"))
            model.Sex_kbn = Utility.NullToZero(row("Sex_kbn"))
            model.Birth_date = Utility.NullToDate(row("Birth_date"))
            ' Age is copied as the view supplies it. Extract later overwrites it from Birth_date,
            ' but GetByPrimaryKey, GetByWhere and GetTableByWhere keep the view's value.
            model.Age = Utility.NullToZero(row("Age"))
            model.Home_phone = Utility.NullToString(row("Home_phone"))
            model.Contactable_home_phone_flag = Utility.NullToBool(row("Contactable_home_phone_flag"))
            model.Mobile_phone = Utility.NullToString(row("Mobile_phone"))
            model.Contactable_mobile_phone_flag = Utility.NullToBool(row("Contactable_mobile_phone_flag"))
            model.Fax = Utility.NullToString(row("Fax"))
            model.Contactable_fax_flag = Utility.NullToBool(row("Contactable_fax_flag"))
            model.Call_by_kbn = Utility.NullToZero(row("Call_by_kbn"))
            model.Call_by_memo = Utility.NullToString(row("Call_by_memo"))
            model.Mail_personal = Utility.NullToString(row("Mail_personal"))
            model.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
            model.Mail_mobile = Utility.NullToString(row("Mail_mobile"))
            model.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
            model.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
            model.Address_home1 = Utility.NullToString(row("Address_home1"))
            model.Address_home2 = Utility.NullToString(row("Address_home2"))
            model.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
            model.Other_name = Utility.NullToString(row("Other_name"))
            model.Zip_code_other = Utility.NullToString(row("Zip_code_other"))
            model.Address_other1 = Utility.NullToString(row("Address_other1"))
            model.Address_other2 = Utility.NullToString(row("Address_other2"))
            model.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
            model.First_visit_date = Utility.NullToDate(row("First_visit_date"))
            model.Precautions = Utility.NullToString(row("Precautions"))
            model.Occupation_name = Utility.NullToString(row("Occupation_name"))
            model.Death_flag = Utility.NullToBool(row("Death_flag"))
            model.Death_date = Utility.NullToDate(row("Death_date"))
            model.Point_member_flag = Utility.NullToBool(row("Point_member_flag"))
            model.Introduce_name = Utility.NullToString(row("Introduce_name"))
            model.Special_name1 = Utility.NullToString(row("Special_name1"))
            model.Special_name2 = Utility.NullToString(row("Special_name2"))
            model.Special_name3 = Utility.NullToString(row("Special_name3"))
            model.Height = Utility.NullToZeroD(row("Height"))
            model.Weight = Utility.NullToZeroD(row("Weight"))
            model.Blood_rhway_kbn = Utility.NullToZero(row("Blood_rhway_kbn"))
            model.Blood_abway_kbn = Utility.NullToZero(row("Blood_abway_kbn"))
            model.Smoking_flag = Utility.NullToBool(row("Smoking_flag"))
            model.Smoking_detail = Utility.NullToString(row("Smoking_detail"))
            model.Drinking_flag = Utility.NullToBool(row("Drinking_flag"))
            model.Drinking_detail = Utility.NullToString(row("Drinking_detail"))
            model.Infection_name1 = Utility.NullToString(row("Infection_name1"))
            model.Infection_name2 = Utility.NullToString(row("Infection_name2"))
            model.Infection_name3 = Utility.NullToString(row("Infection_name3"))
            model.Allergy_name1 = Utility.NullToString(row("Allergy_name1"))
            model.Allergy_name2 = Utility.NullToString(row("Allergy_name2"))
            model.Allergy_name3 = Utility.NullToString(row("Allergy_name3"))
            model.Infection_remarks = Utility.NullToString(row("Infection_remarks"))
            model.Medical_history = Utility.NullToString(row("Medical_history"))
            model.Other_clinic_time_1 = Utility.NullToString(row("Other_clinic_time_1"))
            model.Other_clinic_content_1 = Utility.NullToString(row("Other_clinic_content_1"))
            model.Other_clinic_time_2 = Utility.NullToString(row("Other_clinic_time_2"))
            model.Other_clinic_content_2 = Utility.NullToString(row("Other_clinic_content_2"))
            model.Staff_job_name1 = Utility.NullToString(row("Staff_job_name1"))
            model.Staff_name1 = Utility.NullToString(row("Staff_name1"))
            model.Staff_job_name2 = Utility.NullToString(row("Staff_job_name2"))
            model.Staff_name2 = Utility.NullToString(row("Staff_name2"))
            model.Reception_date = Utility.NullToDate(row("Reception_date"))
            model.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
            model.Patient_pconnect_create_date = Utility.NullToDate(row("Patient_pconnect_create_date"))
            model.Base_id = Utility.NullToZero(row("Base_id"))
            model.Create_date = Utility.NullToDate(row("Create_date"))
            model.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            model.Update_date = Utility.NullToDate(row("Update_date"))
            model.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' Data_state is copied as well. A caller who uses GetByWhere with its own filter can
            ' still tell deleted rows from live ones afterwards.
            model.Data_state = Utility.NullToZero(row("Data_state"))

            ' A new model is built on every call and nothing is cached. Two lookups of the same
            ' key return two independent objects.
            Return model

        End Function

        ''' <summary>
        ''' すべてのデータを返す
        ''' </summary>
        ''' <returns>レコードのコレクション</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Account_insurance_card_search_view)
            ' Delegates to GetByWhere with the not-deleted condition as the entire filter. The
            ' list holds only rows whose data_state differs from Deleted, in whatever order the
            ' database returns them.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された検索条件に一致するレコードを返す
        ''' </summary>
        ''' <returns>レコードのコレクション</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_insurance_card_search_view)

            ' The filter text is appended unchanged after the view name. It must be a complete SQL
            ' boolean expression without the WHERE keyword, such as the data_state text that
            ' GetAll builds. This method does not exclude deleted rows by itself; a caller who
            ' wants them hidden must include that condition in whereSQL.
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM account_insurance_card_search_view")
            ' Append Where
            If whereSQL.Length > 0 Then
                ' An empty string adds no WHERE clause and returns every row, deleted ones
                ' included. Passing Nothing instead of an empty string throws a
                ' NullReferenceException at the Length check just above.
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The whole result set is loaded into memory before any model is built. There is no
            ' paging, so time and memory grow with the number of matching rows.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' The list is created before the loop, so a query with no matches returns an empty
            ' list, never Nothing.
            Dim result As List(Of Account_insurance_card_search_view) = New List(Of Account_insurance_card_search_view)

            ' Rows are mapped in the order the DataTable holds them. No ORDER BY is added here, so
            ' that order is whatever the database produces.
            For Each row As DataRow In dt.Rows
                Dim model As Account_insurance_card_search_view = New Account_insurance_card_search_view
                ' This mapping matches the one in GetByPrimaryKey column for column. A model built
                ' by either method therefore carries the same values for the same record.
                model.Account_insurance_card_id = Utility.NullToZero(row("Account_insurance_card_id"))
                model.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
                model.Patient_id = Utility.NullToZero(row("Patient_id"))
                model.Medical_no = Utility.NullToString(row("Medical_no"))
                model.Patient_name = Utility.NullToString(row("Patient_name"))
                model.Pay_date = Utility.NullToDate(row("Pay_date"))
                model.Card_category_id = Utility.NullToZero(row("Card_category_id"))
                model.Card_category_name = Utility.NullToString(row("Card_category_name"))
                model.Payment_type_id = Utility.NullToZero(row("Payment_type_id"))
                model.Payment_type_name = Utility.NullToString(row("Payment_type_name"))
                model.Amount_card = Utility.NullToZeroD(row("Amount_card"))
                model.Patient_name_kana = Utility.NullToString(row("Patient_name_kana"))
                model.Marriage_flag = Utility.NullToBool(row("Marriage_flag"))
                model.Birth_name = Utility.NullToString(row("Birth_name"))
                model.Receipt_name = Utility.NullToString(row("Receipt_name"))
                model.Sex_kbn = Utility.NullToZero(row("Sex_kbn"))
                model.Birth_date = Utility.NullToDate(row("Birth_date"))
                model.Age = Utility.NullToZero(row("Age"))
                model.Home_phone = Utility.NullToString(row("Home_phone"))
                model.Contactable_home_phone_flag = Utility.NullToBool(row("Contactable_home_phone_flag"))
                model.Mobile_phone = Utility.NullToString(row("Mobile_phone"))
                model.Contactable_mobile_phone_flag = Utility.NullToBool(row("Contactable_mobile_phone_flag"))
                model.Fax = Utility.NullToString(row("Fax"))
                model.Contactable_fax_flag = Utility.NullToBool(row("Contactable_fax_flag"))
                model.Call_by_kbn = Utility.NullToZero(row("Call_by_kbn"))
                model.Call_by_memo = Utility.NullToString(row("Call_by_memo"))
                model.Mail_personal = Utility.NullToString(row("Mail_personal"))
                model.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
                model.Mail_mobile = Utility.NullToString(row("Mail_mobile"))
                model.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
                model.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
                model.Address_home1 = Utility.NullToString(row("Address_home1"))
                model.Address_home2 = Utility.NullToString(row("Address_home2"))
                model.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
                model.Other_name = Utility.NullToString(row("Other_name"))
                model.Zip_code_other = Utility.NullToString(row("Zip_code_other"))
                model.Address_other1 = Utility.NullToString(row("Address_other1"))
                model.Address_other2 = Utility.NullToString(row("Address_other2"))
                model.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
                model.First_visit_date = Utility.NullToDate(row("First_visit_date"))
                model.Precautions = Utility.NullToString(row("Precautions"))
                model.Occupation_name = Utility.NullToString(row("Occupation_name"))
                model.Death_flag = Utility.NullToBool(row("Death_flag"))
                model.Death_date = Utility.NullToDate(row("Death_date"))
                model.Point_member_flag = Utility.NullToBool(row("Point_member_flag"))
                model.Introduce_name = Utility.NullToString(row("Introduce_name"))
                model.Special_name1 = Utility.NullToString(row("Special_name1"))
                model.Special_name2 = Utility.NullToString(row("Special_name2"))
                model.Special_name3 = Utility.NullToString(row("Special_name3"))
                model.Height = Utility.NullToZeroD(row("Height"))
                model.Weight = Utility.NullToZeroD(row("Weight"))
                model.Blood_rhway_kbn = Utility.NullToZero(row("Blood_rhway_kbn"))
                model.Blood_abway_kbn = Utility.NullToZero(row("Blood_abway_kbn"))
                model.Smoking_flag = Utility.NullToBool(row("Smoking_flag"))
                model.Smoking_detail = Utility.NullToString(row("Smoking_detail"))
                model.Drinking_flag = Utility.NullToBool(row("Drinking_flag"))
                model.Drinking_detail = Utility.NullToString(row("Drinking_detail"))
                model.Infection_name1 = Utility.NullToString(row("Infection_name1"))
                model.Infection_name2 = Utility.NullToString(row("Infection_name2"))
                model.Infection_name3 = Utility.NullToString(row("Infection_name3"))
                model.Allergy_name1 = Utility.NullToString(row("Allergy_name1"))
                model.Allergy_name2 = Utility.NullToString(row("Allergy_name2"))
                model.Allergy_name3 = Utility.NullToString(row("Allergy_name3"))
                model.Infection_remarks = Utility.NullToString(row("Infection_remarks"))
                model.Medical_history = Utility.NullToString(row("Medical_history"))
                model.Other_clinic_time_1 = Utility.NullToString(row("Other_clinic_time_1"))
                model.Other_clinic_content_1 = Utility.NullToString(row("Other_clinic_content_1"))
                model.Other_clinic_time_2 = Utility.NullToString(row("Other_clinic_time_2"))
                model.Other_clinic_content_2 = Utility.NullToString(row("Other_clinic_content_2"))
                model.Staff_job_name1 = Utility.NullToString(row("Staff_job_name1"))
                model.Staff_name1 = Utility.NullToString(row("Staff_name1"))
                model.Staff_job_name2 = Utility.NullToString(row("Staff_job_name2"))
                model.Staff_name2 = Utility.NullToString(row("Staff_name2"))
                model.Reception_date = Utility.NullToDate(row("Reception_date"))
                model.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
                model.Patient_pconnect_create_date = Utility.NullToDate(row("Patient_pconnect_create_date"))
                model.Base_id = Utility.NullToZero(row("Base_id"))
                model.Create_date = Utility.NullToDate(row("Create_date"))
                model.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                model.Update_date = Utility.NullToDate(row("Update_date"))
                model.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                model.Data_state = Utility.NullToZero(row("Data_state"))

                ' Each returned row becomes exactly one model. The list length equals the row
                ' count, and duplicate rows from the view give duplicate models.
                result.Add(model)
            Next
            ' The caller owns the returned list. It is built fresh on each call and shares nothing
            ' with earlier results.
            Return result
        End Function

        ''' <summary>
        ''' すべてのデータを返す
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Account_insurance_card_search_viewTable
            ' Applies the same not-deleted filter as GetAll. The rows go into the typed
            ' Account_insurance_card_search_viewTable instead of a list of models, for callers
            ' that bind to a DataTable.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された検索条件に一致するレコードを返す
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_insurance_card_search_viewTable

            ' Builds the same statement as GetByWhere, so the same filter rules apply. An empty
            ' string returns every row including deleted ones, Nothing fails at the Length check,
            ' and the text is inserted verbatim after WHERE.
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM account_insurance_card_search_view")
            ' Append Where
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The untyped DataTable from DataHandler is used only as a source. Its rows are copied
            ' value by value into a new typed table, which is what the method returns.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' The typed table is created before the loop, so an empty query result produces an
            ' empty table, not Nothing.
            Dim result As Account_insurance_card_search_viewTable = New Account_insurance_card_search_viewTable

            For Each row As DataRow In dt.Rows
                ' The typed factory method creates a row that follows the table's schema but is
                ' not yet in its Rows collection. If an exception occurs while the fields are
                ' being filled, the table never receives that partial row.
                Dim record As Account_insurance_card_search_viewRow = result.NewAccount_insurance_card_search_viewRow()
                ' Fills the typed row from the same view columns, using the same Utility helpers
                ' as the model mapping. A typed row and a model built from one record therefore
                ' hold identical values.
                record.Account_insurance_card_id = Utility.NullToZero(row("Account_insurance_card_id"))
                record.Account_insurance_id = Utility.NullToZero(row("Account_insurance_id"))
                record.Patient_id = Utility.NullToZero(row("Patient_id"))
                record.Medical_no = Utility.NullToString(row("Medical_no"))
                record.Patient_name = Utility.NullToString(row("Patient_name"))
                record.Pay_date = Utility.NullToDate(row("Pay_date"))
                record.Card_category_id = Utility.NullToZero(row("Card_category_id"))
                record.Card_category_name = Utility.NullToString(row("Card_category_name"))
                record.Payment_type_id = Utility.NullToZero(row("Payment_type_id"))
                record.Payment_type_name = Utility.NullToString(row("Payment_type_name"))
                record.Amount_card = Utility.NullToZeroD(row("Amount_card"))
                record.Patient_name_kana = Utility.NullToString(row("Patient_name_kana"))
                record.Marriage_flag = Utility.NullToBool(row("Marriage_flag"))
                record.Birth_name = Utility.NullToString(row("Birth_name"))
                record.Receipt_name = Utility.NullToString(row("Receipt_name"))
                record.Sex_kbn = Utility.NullToZero(row("Sex_kbn"))
                record.Birth_date = Utility.NullToDate(row("Birth_date"))
                record.Age = Utility.NullToZero(row("Age"))
                record.Home_phone = Utility.NullToString(row("Home_phone"))
                record.Contactable_home_phone_flag = Utility.NullToBool(row("Contactable_home_phone_flag"))
                record.Mobile_phone = Utility.NullToString(row("Mobile_phone"))
                record.Contactable_mobile_phone_flag = Utility.NullToBool(row("Contactable_mobile_phone_flag"))
                record.Fax = Utility.NullToString(row("Fax"))
                record.Contactable_fax_flag = Utility.NullToBool(row("Contactable_fax_flag"))
                record.Call_by_kbn = Utility.NullToZero(row("Call_by_kbn"))
                record.Call_by_memo = Utility.NullToString(row("Call_by_memo"))
                record.Mail_personal = Utility.NullToString(row("Mail_personal"))
                record.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
                record.Mail_mobile = Utility.NullToString(row("Mail_mobile"))
                record.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
                record.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
                record.Address_home1 = Utility.NullToString(row("Address_home1"))
                record.Address_home2 = Utility.NullToString(row("Address_home2"))
                record.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
                record.Other_name = Utility.NullToString(row("Other_name"))
                record.Zip_code_other = Utility.NullToString(row("Zip_code_other"))
                record.Address_other1 = Utility.NullToString(row("Address_other1"))
                record.Address_other2 = Utility.NullToString(row("Address_other2"))
                record.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
                record.First_visit_date = Utility.NullToDate(row("First_visit_date"))
                record.Precautions = Utility.NullToString(row("Precautions"))
                record.Occupation_name = Utility.NullToString(row("Occupation_name"))
                record.Death_flag = Utility.NullToBool(row("Death_flag"))
                record.Death_date = Utility.NullToDate(row("Death_date"))
                record.Point_member_flag = Utility.NullToBool(row("Point_member_flag"))
                record.Introduce_name = Utility.NullToString(row("Introduce_name"))
                record.Special_name1 = Utility.NullToString(row("Special_name1"))
                record.Special_name2 = Utility.NullToString(row("Special_name2"))
                record.Special_name3 = Utility.NullToString(row("Special_name3"))
                record.Height = Utility.NullToZeroD(row("Height"))
                record.Weight = Utility.NullToZeroD(row("Weight"))
                record.Blood_rhway_kbn = Utility.NullToZero(row("Blood_rhway_kbn"))
                record.Blood_abway_kbn = Utility.NullToZero(row("Blood_abway_kbn"))
                record.Smoking_flag = Utility.NullToBool(row("Smoking_flag"))
                record.Smoking_detail = Utility.NullToString(row("Smoking_detail"))
                record.Drinking_flag = Utility.NullToBool(row("Drinking_flag"))
                record.Drinking_detail = Utility.NullToString(row("Drinking_detail"))
                record.Infection_name1 = Utility.NullToString(row("Infection_name1"))
                record.Infection_name2 = Utility.NullToString(row("Infection_name2"))
                record.Infection_name3 = Utility.NullToString(row("Infection_name3"))
                record.Allergy_name1 = Utility.NullToString(row("Allergy_name1"))
                record.Allergy_name2 = Utility.NullToString(row("Allergy_name2"))
                record.Allergy_name3 = Utility.NullToString(row("Allergy_name3"))
                record.Infection_remarks = Utility.NullToString(row("Infection_remarks"))
                record.Medical_history = Utility.NullToString(row("Medical_history"))
                record.Other_clinic_time_1 = Utility.NullToString(row("Other_clinic_time_1"))
                record.Other_clinic_content_1 = Utility.NullToString(row("Other_clinic_content_1"))
                record.Other_clinic_time_2 = Utility.NullToString(row("Other_clinic_time_2"))
                record.Other_clinic_content_2 = Utility.NullToString(row("Other_clinic_content_2"))
                record.Staff_job_name1 = Utility.NullToString(row("Staff_job_name1"))
                record.Staff_name1 = Utility.NullToString(row("Staff_name1"))
                record.Staff_job_name2 = Utility.NullToString(row("Staff_job_name2"))
                record.Staff_name2 = Utility.NullToString(row("Staff_name2"))
                record.Reception_date = Utility.NullToDate(row("Reception_date"))
                record.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
                record.Patient_pconnect_create_date = Utility.NullToDate(row("Patient_pconnect_create_date"))
                record.Base_id = Utility.NullToZero(row("Base_id"))
                record.Create_date = Utility.NullToDate(row("Create_date"))
                record.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                record.Update_date = Utility.NullToDate(row("Update_date"))
                record.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                record.Data_state = Utility.NullToZero(row("Data_state"))

                ' Only at this point does the row become part of the table. Rows are added in
                ' query order. If the typed table defines a primary key, a repeated id would raise
                ' a constraint exception here.
                result.AddAccount_insurance_card_search_viewRow(record)
            Next

            ' The returned table contains only the rows added in the loop above.
            Return result

        End Function

        ''' <summary>
        ''' 件数を取得する
        ''' </summary>
        ''' <returns>件数</returns>
        Public Shared Function CountAll() As Integer
            ' Counts with the same not-deleted filter used by GetAll and GetTable. At a given
            ' moment, CountAll matches the number of items GetAll would return.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された検索条件に一致する項目の件数を返す
        ''' </summary>
        ''' <returns>件数</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' Only the count is fetched, through DataHandler.GetScalar. No rows are transferred or
            ' mapped, which makes this lighter than calling GetByWhere and reading Count.
            Dim sql As StringBuilder = New StringBuilder
            ' The trailing space here and the leading space of " WHERE " produce two spaces in a
            ' row, which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM account_insurance_card_search_view ")

            ' Follows the GetByWhere filter convention. An empty string counts every row including
            ' deleted ones, and any other text is placed verbatim after WHERE.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' GetScalar's single value is converted to Integer with CType. COUNT(*) always yields
            ' one value, even when no rows match, in which case the result is zero.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

#End Region

#Region "IDataExtractable Members"
        ''' <summary>
        ''' データアカセスクラスのリストで指定されたインスタンスを返す
        ''' </summary>
        ''' <param name="e"></param>
        ''' <returns>リスト<see cref="Common.Model"/></returns>
        Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Common.Model) Implements IDataExtractable.Extract
            ' Extract is the only instance member, so code using this class through
            ' IDataExtractable must create an instance and pass DataExtractEventArgs. The list is
            ' typed as Common.Model, so each view model is stored under that base type.
            Dim modelList As List(Of Common.Model) = New List(Of Model)
            ' e.WhereSQL goes straight to GetByWhere, so the same rules apply. Deleted rows are
            ' not excluded unless the filter says so, and an empty filter returns every row.
            For Each item As Account_insurance_card_search_view In GetByWhere(e.WhereSQL)
                ' Age is recomputed only when Birth_date is not DateTime.MinValue. A row whose
                ' birth date equals that minimum keeps the Age value the view supplied.
                If Not (item.Birth_date = DateTime.MinValue) AndAlso Not (item.Birth_date = DateTime.MinValue) Then
                    ' Age is derived from Birth_date against Today, the local date at the moment
                    ' Extract runs, and replaces the view's value. Calls made on different days
                    ' can therefore return different ages for the same row. How the years are
                    ' counted is decided inside Utility.GetAge.
                    item.Age = Utility.GetAge(item.Birth_date, Today)
                End If
                ' Every item is added, whether or not its age was recomputed. The output has one
                ' entry per row returned by GetByWhere, in the same order.
                modelList.Add(item)
            Next
            ' A new list is returned on each call. It is empty, not Nothing, when the filter
            ' matches no rows.
            Return modelList
        End Function
#End Region

    End Class

End Namespace
