Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' An object representation of the 'account_card_search_view' table.
''' </summary>
Public NotInheritable Class Account_card_search_viewManager
    Implements IDataExtractable

#Region "Select Methods"

    ''' <summary>
    ''' Gets a record from the account_card_search_view table by a composite primary key.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_card_id As Integer) As Account_card_search_view
        ' Builds the query as plain text. The key and the Deleted state are both rendered by
        ' Utility.ToSqlValue and spliced in, so a key of 42 gives SELECT * FROM
        ' account_card_search_view WHERE account_card_id = <42 as rendered> AND data_state <>
        ' <Deleted as rendered>. Because SELECT * is used, every column the view exposes comes
        ' back, and the mapping below picks out the ones it needs by name.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM account_card_search_view WHERE ")
        sql.Append(String.Format("account_card_id = {0}", Utility.ToSqlValue(account_card_id)))
        ' The Deleted filter makes a soft-deleted card look absent. A key that exists only in the
        ' Deleted state yields Nothing, exactly like a key that does not exist at all. Callers
        ' must read Nothing as "not found or deleted", not just "not found".
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Execution, connection handling and any error from a malformed query are left to
        ' DataHandler.GetDataTable. This method adds no error handling of its own, so such
        ' exceptions reach the caller unchanged.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' An empty result returns Nothing rather than an empty record. Callers must check for
        ' Nothing before reading any property.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        ' Only the first row is read. If the view ever returned several rows for one
        ' account_card_id, the others would be silently ignored. Which row comes first follows the
        ' unordered query.
        With dt.Rows(0)
            Dim rec As Account_card_search_view = New Account_card_search_view
            ' Columns are looked up by name, and DataRow.Item falls back to a case-insensitive
            ' match, so the capitalisation used here need not match the view's exactly. A name the
            ' view does not expose throws ArgumentException at this point. Renaming or dropping a
            ' view column therefore breaks this method at run time, not at compile time. Each
            ' value passes through the Utility.NullTo* helper that fits the target property's
            ' type.
            rec.Account_card_id = Utility.NullToZero(.Item("Account_card_id"))
            rec.Account_id = Utility.NullToZero(.Item("Account_id"))
            rec.Patient_id = Utility.NullToZero(.Item("Patient_id"))
            rec.Medical_no = Utility.NullToString(.Item("Medical_no"))
            rec.Patient_name = Utility.NullToString(.Item("Patient_name"))
            rec.Pay_date = Utility.NullToDate(.Item("Pay_date"))
            rec.Card_category_id = Utility.NullToZero(.Item("Card_category_id"))
            rec.Card_category_name = Utility.NullToString(.Item("Card_category_name"))
            rec.Payment_type_id = Utility.NullToZero(.Item("Payment_type_id"))
            rec.Payment_type_name = Utility.NullToString(.Item("Payment_type_name"))
            rec.Amount_card = Utility.NullToZeroD(.Item("Amount_card"))
            rec.Patient_name_kana = Utility.NullToString(.Item("Patient_name_kana"))
            rec.Marriage_flag = Utility.NullToBool(.Item("Marriage_flag"))
            rec.Birth_name = Utility.NullToString(.Item("Birth_name"))
            rec.Receipt_name = Utility.NullToString(.Item("Receipt_name"))
            ' CType from an integer to an enum does not check that the value is a defined member.
            ' An unexpected code stored in Sex_kbn is carried over as an undefined Enums.Sex value
            ' instead of failing. The same holds for Call_by_kbn, the two blood-type codes and
            ' Data_state.
            rec.Sex_kbn = CType(Utility.NullToZero(.Item("Sex_kbn")), Enums.Sex)
            rec.Birth_date = Utility.NullToDate(.Item("Birth_date"))
            ' Age is copied as the view stores it. Extract may later overwrite it from Birth_date,
            ' but this method, GetByWhere and GetTableByWhere return the stored value unchanged.
            rec.Age = Utility.NullToZero(.Item("Age"))
            rec.Home_phone = Utility.NullToString(.Item("Home_phone"))
            rec.Contactable_home_phone_flag = Utility.NullToBool(.Item("Contactable_home_phone_flag"))
            rec.Mobile_phone = Utility.NullToString(.Item("Mobile_phone"))
            rec.Contactable_mobile_phone_flag = Utility.NullToBool(.Item("Contactable_mobile_phone_flag"))
            rec.Fax = Utility.NullToString(.Item("Fax"))
            rec.Contactable_fax_flag = Utility.NullToBool(.Item("Contactable_fax_flag"))
            rec.Call_by_kbn = CType(Utility.NullToZero(.Item("Call_by_kbn")), Enums.CallBy)
            rec.Call_by_memo = Utility.NullToString(.Item("Call_by_memo"))
            rec.Mail_personal = Utility.NullToString(.Item("Mail_personal"))
            rec.Mail_personal_allowed_flag = Utility.NullToBool(.Item("Mail_personal_allowed_flag"))
            rec.Mail_mobile = Utility.NullToString(.Item("Mail_mobile"))
            rec.Mail_mobile_allowed_flag = Utility.NullToBool(.Item("Mail_mobile_allowed_flag"))
            rec.Zip_code_home = Utility.NullToString(.Item("Zip_code_home"))
            rec.Address_home1 = Utility.NullToString(.Item("Address_home1"))
            rec.Address_home2 = Utility.NullToString(.Item("Address_home2"))
            rec.Dm_home_flag = Utility.NullToBool(.Item("Dm_home_flag"))
            rec.Other_name = Utility.NullToString(.Item("Other_name"))
            rec.Zip_code_other = Utility.NullToString(.Item("Zip_code_other"))
            rec.Address_other1 = Utility.NullToString(.Item("Address_other1"))
            rec.Address_other2 = Utility.NullToString(.Item("Address_other2"))
            rec.Dm_other_flag = Utility.NullToBool(.Item("Dm_other_flag"))
            rec.First_visit_date = Utility.NullToDate(.Item("First_visit_date"))
            rec.Precautions = Utility.NullToString(.Item("Precautions"))
            rec.Occupation_name = Utility.NullToString(.Item("Occupation_name"))
            rec.Death_flag = Utility.NullToBool(.Item("Death_flag"))
            rec.Death_date = Utility.NullToDate(.Item("Death_date"))
            rec.Point_member_flag = Utility.NullToBool(.Item("Point_member_flag"))
            rec.Introduce_name = Utility.NullToString(.Item("Introduce_name"))
            rec.Special_name1 = Utility.NullToString(.Item("Special_name1"))
            rec.Special_name2 = Utility.NullToString(.Item("Special_name2"))
            rec.Special_name3 = Utility.NullToString(.Item("Special_name3"))
            rec.Height = Utility.NullToZeroD(.Item("Height"))
            rec.Weight = Utility.NullToZeroD(.Item("Weight"))
            rec.Blood_rhway_kbn = CType(Utility.NullToZero(.Item("Blood_rhway_kbn")), Enums.BloodRhway)
            rec.Blood_abway_kbn = CType(Utility.NullToZero(.Item("Blood_abway_kbn")), Enums.BloodAbway)
            rec.Smoking_flag = Utility.NullToBool(.Item("Smoking_flag"))
            rec.Smoking_detail = Utility.NullToString(.Item("Smoking_detail"))
            rec.Drinking_flag = Utility.NullToBool(.Item("Drinking_flag"))
            rec.Drinking_detail = Utility.NullToString(.Item("Drinking_detail"))
            rec.Infection_name1 = Utility.NullToString(.Item("Infection_name1"))
            rec.Infection_name2 = Utility.NullToString(.Item("Infection_name2"))
            rec.Infection_name3 = Utility.NullToString(.Item("Infection_name3"))
            rec.Allergy_name1 = Utility.NullToString(.Item("Allergy_name1"))
            rec.Allergy_name2 = Utility.NullToString(.Item("Allergy_name2"))
            rec.Allergy_name3 = Utility.NullToString(.Item("Allergy_name3"))
            rec.Infection_remarks = Utility.NullToString(.Item("Infection_remarks"))
            rec.Medical_history = Utility.NullToString(.Item("Medical_history"))
            rec.Other_clinic_time_1 = Utility.NullToString(.Item("Other_clinic_time_1"))
            rec.Other_clinic_content_1 = Utility.NullToString(.Item("Other_clinic_content_1"))
            rec.Other_clinic_time_2 = Utility.NullToString(.Item("Other_clinic_time_2"))
            rec.Other_clinic_content_2 = Utility.NullToString(.Item("Other_clinic_content_2"))
            rec.Staff_job_name1 = Utility.NullToString(.Item("Staff_job_name1"))
            rec.Staff_name1 = Utility.NullToString(.Item("Staff_name1"))
            rec.Staff_job_name2 = Utility.NullToString(.Item("Staff_job_name2"))
            rec.Staff_name2 = Utility.NullToString(.Item("Staff_name2"))
            rec.Reception_date = Utility.NullToDate(.Item("Reception_date"))
            rec.Patient_pconnect_id = Utility.NullToZero(.Item("Patient_pconnect_id"))
            rec.Patient_pconnect_create_date = Utility.NullToDate(.Item("Patient_pconnect_create_date"))
            rec.Base_id = Utility.NullToZero(.Item("Base_id"))
            rec.Create_date = Utility.NullToDate(.Item("Create_date"))
            rec.Create_user_id = Utility.NullToZero(.Item("Create_user_id"))
            rec.Update_date = Utility.NullToDate(.Item("Update_date"))
            rec.Update_user_id = Utility.NullToZero(.Item("Update_user_id"))
            ' Data_state is mapped onto the record even though the query already excluded Deleted.
            ' Callers therefore see whichever non-deleted state the row actually has.
            rec.Data_state = CType(Utility.NullToZero(.Item("Data_state")), Enums.DataState)
            ' A new record object is built on every call, so callers can modify the returned
            ' record without affecting other results.
            Return rec
        End With
    End Function

    ''' <summary>
    ''' Gets all the records in the account_card_search_view table.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Account_card_search_view)
        ' GetAll is GetByWhere with only the not-Deleted condition. For a view holding 10 rows, 3
        ' of them Deleted, it returns a list of 7. No other filter applies, so the whole remaining
        ' view is loaded into memory in one call.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets a list of records in the account_card_search_view table by the where clause provided.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_card_search_view)
        ' whereSQL is appended verbatim after WHERE, with no parameters or escaping. The caller
        ' supplies both the condition and any quoting of its values, for instance through
        ' Utility.ToSqlValue as GetAll does.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM account_card_search_view")
        ' An empty string skips the WHERE keyword and selects every row, Deleted ones included.
        ' Unlike GetByPrimaryKey, this method adds no data_state condition of its own. whereSQL
        ' must not be Nothing, because reading .Length on it throws NullReferenceException.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' The list exists before the rows are walked, so no matching rows yields an empty list,
        ' never Nothing. Callers can iterate the result without a null check.
        Dim list As List(Of Account_card_search_view) = New List(Of Account_card_search_view)
        ' Records are built in the order the query returns rows. The built text contains no ORDER
        ' BY, so that order is whatever the database produces unless whereSQL itself ends with an
        ' ORDER BY clause.
        For Each dr As DataRow In dt.Rows
            Dim rec As Account_card_search_view = New Account_card_search_view
            ' This block repeats the mapping of GetByPrimaryKey column for column, and
            ' GetTableByWhere repeats it again onto a typed row. A column added to or removed from
            ' the view must be changed in all three places, or the methods will disagree about
            ' what a record contains.
            rec.Account_card_id = Utility.NullToZero(dr.Item("Account_card_id"))
            rec.Account_id = Utility.NullToZero(dr.Item("Account_id"))
            rec.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
            rec.Medical_no = Utility.NullToString(dr.Item("Medical_no"))
            rec.Patient_name = Utility.NullToString(dr.Item("Patient_name"))
            rec.Pay_date = Utility.NullToDate(dr.Item("Pay_date"))
            rec.Card_category_id = Utility.NullToZero(dr.Item("Card_category_id"))
            rec.Card_category_name = Utility.NullToString(dr.Item("Card_category_name"))
            rec.Payment_type_id = Utility.NullToZero(dr.Item("Payment_type_id"))
            rec.Payment_type_name = Utility.NullToString(dr.Item("Payment_type_name"))
            rec.Amount_card = Utility.NullToZeroD(dr.Item("Amount_card"))
            rec.Patient_name_kana = Utility.NullToString(dr.Item("Patient_name_kana"))
            rec.Marriage_flag = Utility.NullToBool(dr.Item("Marriage_flag"))
            rec.Birth_name = Utility.NullToString(dr.Item("Birth_name"))
            rec.Receipt_name = Utility.NullToString(dr.Item("Receipt_name"))
            rec.Sex_kbn = CType(Utility.NullToZero(dr.Item("Sex_kbn")), Enums.Sex)
            rec.Birth_date = Utility.NullToDate(dr.Item("Birth_date"))
            rec.Age = Utility.NullToZero(dr.Item("Age"))
            rec.Home_phone = Utility.NullToString(dr.Item("Home_phone"))
            rec.Contactable_home_phone_flag = Utility.NullToBool(dr.Item("Contactable_home_phone_flag"))
            rec.Mobile_phone = Utility.NullToString(dr.Item("Mobile_phone"))
            rec.Contactable_mobile_phone_flag = Utility.NullToBool(dr.Item("Contactable_mobile_phone_flag"))
            rec.Fax = Utility.NullToString(dr.Item("Fax"))
            rec.Contactable_fax_flag = Utility.NullToBool(dr.Item("Contactable_fax_flag"))
            rec.Call_by_kbn = CType(Utility.NullToZero(dr.Item("Call_by_kbn")), Enums.CallBy)
            rec.Call_by_memo = Utility.NullToString(dr.Item("Call_by_memo"))
            rec.Mail_personal = Utility.NullToString(dr.Item("Mail_personal"))
            rec.Mail_personal_allowed_flag = Utility.NullToBool(dr.Item("Mail_personal_allowed_flag"))
            rec.Mail_mobile = Utility.NullToString(dr.Item("Mail_mobile"))
            rec.Mail_mobile_allowed_flag = Utility.NullToBool(dr.Item("Mail_mobile_allowed_flag"))
            rec.Zip_code_home = Utility.NullToString(dr.Item("Zip_code_home"))
            rec.Address_home1 = Utility.NullToString(dr.Item("Address_home1"))
            rec.Address_home2 = Utility.NullToString(dr.Item("Address_home2"))
            rec.Dm_home_flag = Utility.NullToBool(dr.Item("Dm_home_flag"))
            rec.Other_name = Utility.NullToString(dr.Item("Other_name"))
            rec.Zip_code_other = Utility.NullToString(dr.Item("Zip_code_other"))
            rec.Address_other1 = Utility.NullToString(dr.Item("Address_other1"))
            rec.Address_other2 = Utility.NullToString(dr.Item("Address_other2"))
            rec.Dm_other_flag = Utility.NullToBool(dr.Item("Dm_other_flag"))
            rec.First_visit_date = Utility.NullToDate(dr.Item("First_visit_date"))
            rec.Precautions = Utility.NullToString(dr.Item("Precautions"))
            rec.Occupation_name = Utility.NullToString(dr.Item("Occupation_name"))
            rec.Death_flag = Utility.NullToBool(dr.Item("Death_flag"))
            rec.Death_date = Utility.NullToDate(dr.Item("Death_date"))
            rec.Point_member_flag = Utility.NullToBool(dr.Item("Point_member_flag"))
            rec.Introduce_name = Utility.NullToString(dr.Item("Introduce_name"))
            rec.Special_name1 = Utility.NullToString(dr.Item("Special_name1"))
            rec.Special_name2 = Utility.NullToString(dr.Item("Special_name2"))
            rec.Special_name3 = Utility.NullToString(dr.Item("Special_name3"))
            rec.Height = Utility.NullToZeroD(dr.Item("Height"))
            rec.Weight = Utility.NullToZeroD(dr.Item("Weight"))
            rec.Blood_rhway_kbn = CType(Utility.NullToZero(dr.Item("Blood_rhway_kbn")), Enums.BloodRhway)
            rec.Blood_abway_kbn = CType(Utility.NullToZero(dr.Item("Blood_abway_kbn")), Enums.BloodAbway)
            rec.Smoking_flag = Utility.NullToBool(dr.Item("Smoking_flag"))
            rec.Smoking_detail = Utility.NullToString(dr.Item("Smoking_detail"))
            rec.Drinking_flag = Utility.NullToBool(dr.Item("Drinking_flag"))
            rec.Drinking_detail = Utility.NullToString(dr.Item("Drinking_detail"))
            rec.Infection_name1 = Utility.NullToString(dr.Item("Infection_name1"))
            rec.Infection_name2 = Utility.NullToString(dr.Item("Infection_name2"))
            rec.Infection_name3 = Utility.NullToString(dr.Item("Infection_name3"))
            rec.Allergy_name1 = Utility.NullToString(dr.Item("Allergy_name1"))
            rec.Allergy_name2 = Utility.NullToString(dr.Item("Allergy_name2"))
            rec.Allergy_name3 = Utility.NullToString(dr.Item("Allergy_name3"))
            rec.Infection_remarks = Utility.NullToString(dr.Item("Infection_remarks"))
            rec.Medical_history = Utility.NullToString(dr.Item("Medical_history"))
            rec.Other_clinic_time_1 = Utility.NullToString(dr.Item("Other_clinic_time_1"))
            rec.Other_clinic_content_1 = Utility.NullToString(dr.Item("Other_clinic_content_1"))
            rec.Other_clinic_time_2 = Utility.NullToString(dr.Item("Other_clinic_time_2"))
            rec.Other_clinic_content_2 = Utility.NullToString(dr.Item("Other_clinic_content_2"))
            rec.Staff_job_name1 = Utility.NullToString(dr.Item("Staff_job_name1"))
            rec.Staff_name1 = Utility.NullToString(dr.Item("Staff_name1"))
            rec.Staff_job_name2 = Utility.NullToString(dr.Item("Staff_job_name2"))
            rec.Staff_name2 = Utility.NullToString(dr.Item("Staff_name2"))
            rec.Reception_date = Utility.NullToDate(dr.Item("Reception_date"))
            rec.Patient_pconnect_id = Utility.NullToZero(dr.Item("Patient_pconnect_id"))
            rec.Patient_pconnect_create_date = Utility.NullToDate(dr.Item("Patient_pconnect_create_date"))
            rec.Base_id = Utility.NullToZero(dr.Item("Base_id"))
            rec.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            rec.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            rec.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            rec.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            rec.Data_state = CType(Utility.NullToZero(dr.Item("Data_state")), Enums.DataState)
            list.Add(rec)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Gets a data table of all the records in the account_card_search_view table.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Account_card_search_viewTable
        ' Applies the same not-Deleted filter as GetAll, but returns the typed table for callers
        ' that bind to a DataTable rather than a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets a data table of records in the account_card_search_view table by the where clause provided.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_card_search_viewTable
        ' The query text and empty-whereSQL handling match GetByWhere exactly. An empty clause
        ' returns all rows including Deleted ones, and a Nothing clause throws on .Length.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM account_card_search_view")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' A new typed table is created on each call, so the caller owns the returned table and all
        ' of its rows.
        Dim tbl As Account_card_search_viewTable = New Account_card_search_viewTable
        For Each dr As DataRow In dt.Rows
            ' The row is created from tbl, so it carries that table's columns. It stays outside
            ' the table until AddAccount_card_search_viewRow is called at the end of the loop
            ' body, so each row enters the table already fully populated.
            Dim rec As Account_card_search_viewRow = tbl.NewAccount_card_search_viewRow
            rec.Account_card_id = Utility.NullToZero(dr.Item("Account_card_id"))
            rec.Account_id = Utility.NullToZero(dr.Item("Account_id"))
            rec.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
            rec.Medical_no = Utility.NullToString(dr.Item("Medical_no"))
            rec.Patient_name = Utility.NullToString(dr.Item("Patient_name"))
            rec.Pay_date = Utility.NullToDate(dr.Item("Pay_date"))
            rec.Card_category_id = Utility.NullToZero(dr.Item("Card_category_id"))
            rec.Card_category_name = Utility.NullToString(dr.Item("Card_category_name"))
            rec.Payment_type_id = Utility.NullToZero(dr.Item("Payment_type_id"))
            rec.Payment_type_name = Utility.NullToString(dr.Item("Payment_type_name"))
            rec.Amount_card = Utility.NullToZeroD(dr.Item("Amount_card"))
            rec.Patient_name_kana = Utility.NullToString(dr.Item("Patient_name_kana"))
            rec.Marriage_flag = Utility.NullToBool(dr.Item("Marriage_flag"))
            rec.Birth_name = Utility.NullToString(dr.Item("Birth_name"))
            rec.Receipt_name = Utility.NullToString(dr.Item("Receipt_name"))
            rec.Sex_kbn = CType(Utility.NullToZero(dr.Item("Sex_kbn")), Enums.Sex)
            rec.Birth_date = Utility.NullToDate(dr.Item("Birth_date"))
            rec.Age = Utility.NullToZero(dr.Item("Age"))
            rec.Home_phone = Utility.NullToString(dr.Item("Home_phone"))
            rec.Contactable_home_phone_flag = Utility.NullToBool(dr.Item("Contactable_home_phone_flag"))
            rec.Mobile_phone = Utility.NullToString(dr.Item("Mobile_phone"))
            rec.Contactable_mobile_phone_flag = Utility.NullToBool(dr.Item("Contactable_mobile_phone_flag"))
            rec.Fax = Utility.NullToString(dr.Item("Fax"))
            rec.Contactable_fax_flag = Utility.NullToBool(dr.Item("Contactable_fax_flag"))
            rec.Call_by_kbn = CType(Utility.NullToZero(dr.Item("Call_by_kbn")), Enums.CallBy)
            rec.Call_by_memo = Utility.NullToString(dr.Item("Call_by_memo"))
            rec.Mail_personal = Utility.NullToString(dr.Item("Mail_personal"))
            rec.Mail_personal_allowed_flag = Utility.NullToBool(dr.Item("Mail_personal_allowed_flag"))
            rec.Mail_mobile = Utility.NullToString(dr.Item("Mail_mobile"))
            rec.Mail_mobile_allowed_flag = Utility.NullToBool(dr.Item("Mail_mobile_allowed_flag"))
            rec.Zip_code_home = Utility.NullToString(dr.Item("Zip_code_home"))
            rec.Address_home1 = Utility.NullToString(dr.Item("Address_home1"))
            rec.Address_home2 = Utility.NullToString(dr.Item("Address_home2"))
            rec.Dm_home_flag = Utility.NullToBool(dr.Item("Dm_home_flag"))
            rec.Other_name = Utility.NullToString(dr.Item("Other_name"))
            rec.Zip_code_other = Utility.NullToString(dr.Item("Zip_code_other"))
            rec.Address_other1 = Utility.NullToString(dr.Item("Address_other1"))
            rec.Address_other2 = Utility.NullToString(dr.Item("Address_other2"))
            rec.Dm_other_flag = Utility.NullToBool(dr.Item("Dm_other_flag"))
            rec.First_visit_date = Utility.NullToDate(dr.Item("First_visit_date"))
            rec.Precautions = Utility.NullToString(dr.Item("Precautions"))
            rec.Occupation_name = Utility.NullToString(dr.Item("Occupation_name"))
            rec.Death_flag = Utility.NullToBool(dr.Item("Death_flag"))
            rec.Death_date = Utility.NullToDate(dr.Item("Death_date"))
            rec.Point_member_flag = Utility.NullToBool(dr.Item("Point_member_flag"))
            rec.Introduce_name = Utility.NullToString(dr.Item("Introduce_name"))
            rec.Special_name1 = Utility.NullToString(dr.Item("Special_name1"))
            rec.Special_name2 = Utility.NullToString(dr.Item("Special_name2"))
            rec.Special_name3 = Utility.NullToString(dr.Item("Special_name3"))
            rec.Height = Utility.NullToZeroD(dr.Item("Height"))
            rec.Weight = Utility.NullToZeroD(dr.Item("Weight"))
            rec.Blood_rhway_kbn = CType(Utility.NullToZero(dr.Item("Blood_rhway_kbn")), Enums.BloodRhway)
            rec.Blood_abway_kbn = CType(Utility.NullToZero(dr.Item("Blood_abway_kbn")), Enums.BloodAbway)
            rec.Smoking_flag = Utility.NullToBool(dr.Item("Smoking_flag"))
            rec.Smoking_detail = Utility.NullToString(dr.Item("Smoking_detail"))
            rec.Drinking_flag = Utility.NullToBool(dr.Item("Drinking_flag"))
            rec.Drinking_detail = Utility.NullToString(dr.Item("Drinking_detail"))
            rec.Infection_name1 = Utility.NullToString(dr.Item("Infection_name1"))
            rec.Infection_name2 = Utility.NullToString(dr.Item("Infection_name2"))
            rec.Infection_name3 = Utility.NullToString(dr.Item("Infection_name3"))
            rec.Allergy_name1 = Utility.NullToString(dr.Item("Allergy_name1"))
            rec.Allergy_name2 = Utility.NullToString(dr.Item("Allergy_name2"))
            rec.Allergy_name3 = Utility.NullToString(dr.Item("Allergy_name3"))
            rec.Infection_remarks = Utility.NullToString(dr.Item("Infection_remarks"))
            rec.Medical_history = Utility.NullToString(dr.Item("Medical_history"))
            rec.Other_clinic_time_1 = Utility.NullToString(dr.Item("Other_clinic_time_1"))
            rec.Other_clinic_content_1 = Utility.NullToString(dr.Item("Other_clinic_content_1"))
            rec.Other_clinic_time_2 = Utility.NullToString(dr.Item("Other_clinic_time_2"))
            rec.Other_clinic_content_2 = Utility.NullToString(dr.Item("Other_clinic_content_2"))
            rec.Staff_job_name1 = Utility.NullToString(dr.Item("Staff_job_name1"))
            rec.Staff_name1 = Utility.NullToString(dr.Item("Staff_name1"))
            rec.Staff_job_name2 = Utility.NullToString(dr.Item("Staff_job_name2"))
            rec.Staff_name2 = Utility.NullToString(dr.Item("Staff_name2"))
            rec.Reception_date = Utility.NullToDate(dr.Item("Reception_date"))
            rec.Patient_pconnect_id = Utility.NullToZero(dr.Item("Patient_pconnect_id"))
            rec.Patient_pconnect_create_date = Utility.NullToDate(dr.Item("Patient_pconnect_create_date"))
            rec.Base_id = Utility.NullToZero(dr.Item("Base_id"))
            rec.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            rec.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            rec.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            rec.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            rec.Data_state = CType(Utility.NullToZero(dr.Item("Data_state")), Enums.DataState)
            ' If any assignment above throws, this row is never added and the exception leaves the
            ' method. No partly filled table is ever returned.
            tbl.AddAccount_card_search_viewRow(rec)
        Next
        Return tbl
    End Function
#End Region

#Region "Count"
    ''' <summary>
    ''' Count all of records in the account_card_search_view table.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Applies the same not-Deleted filter as GetAll and GetTable, so for the same data its
        ' result equals the size of those results: 7 for a view of 10 rows with 3 Deleted.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Count a list of records in the account_card_search_view table by the where clause provided.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        ' The table name ends with a space and " WHERE " adds another, giving a double space that
        ' SQL ignores. WHERE handling mirrors GetByWhere: an empty whereSQL counts every row
        ' including Deleted ones, and a Nothing whereSQL throws on .Length.
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT COUNT(*) FROM account_card_search_view ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' COUNT(*) yields a single value, fetched through DataHandler.GetScalar. CInt converts
        ' that boxed result to an Integer for the caller.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region

#Region "Insert Methods"
#End Region

#Region "Update Methods"
#End Region

#Region "Delete Methods"
#End Region

#Region "Magic Methods"
#End Region

#Region "DataExtractable Methods"

    ''' <summary>
    ''' This is the IDataExtractable entry point. The WhereSQL carried by the event arguments goes
    ''' straight into GetByWhere, so it follows the same rules: appended verbatim, and an empty
    ''' string means every row including Deleted ones. The returned list is created fresh on each
    ''' call and is empty when nothing matches.
    ''' </summary>
    Function Extract(ByVal e As DataExtractEventArgs) As List(Of Common.Model) Implements IDataExtractable.Extract
        Dim list As List(Of Common.Model) = New List(Of Common.Model)
        For Each i As Account_card_search_view In GetByWhere(e.WhereSQL)
            ' Age is recalculated only when Birth_date differs from Nothing; records without a
            ' birth date keep the Age read from the view. For the others, Age becomes
            ' Utility.GetAge applied to Birth_date and Today(). The value therefore reflects the
            ' day Extract runs, not the moment the view computed it.
            If i.Birth_date <> Nothing AndAlso i.Birth_date <> Nothing Then
                i.Age = Utility.GetAge(i.Birth_date, Today())
            End If
            ' Every record is added whether or not its Age was recomputed, so the result has
            ' exactly one entry per row that GetByWhere returned.
            list.Add(i)
        Next
        Return list
    End Function

#End Region

End Class
End Namespace
