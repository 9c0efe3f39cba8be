Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Reads rows of the account_search_view database view and returns them as Account_search_view
''' objects, lists of them, a typed Account_search_viewTable, or a row count. All SQL goes through
''' DataHandler. GetByPrimaryKey, GetByWhere and GetTableByWhere fetch a DataTable and copy each
''' column into a property by name, while CountByWhere asks for a single scalar. GetAll, GetTable
''' and CountAll add only a condition that drops rows whose data_state equals DataState.Deleted,
''' then hand off to their ByWhere counterparts; the ByWhere methods apply exactly the caller's text
''' and nothing else. No state is kept between calls, and Extract, the only instance method, serves
''' IDataExtractable by reusing GetByWhere and recomputing each record's Age.
''' </summary>
Public NotInheritable Class Account_search_viewManager
    Implements IDataExtractable

    ''' <summary>
    ''' A public parameterless constructor is needed even though every query method is Shared.
    ''' Extract is an instance method required by IDataExtractable, so whatever calls it through the
    ''' interface must first be able to create an instance.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' The attribute marks this as a Select method for design-time data source tooling such as
    ''' ObjectDataSource; False means it is not the default Select method. The query itself does not
    ''' depend on it.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_id As Integer) As Account_search_view

        ' The lookup needs both conditions to match, so a soft-deleted account is not found even
        ' when its id exists in the view.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM account_search_view WHERE ")
        ' The id is passed through Utility.ToSqlValue before it goes into the text. For account_id
        ' 15 the SQL becomes "SELECT * FROM account_search_view WHERE account_id = " followed by
        ' ToSqlValue(15), and then the data_state clause appended on the next line.
        sb.Append(String.Format("account_id = {0}", Utility.ToSqlValue(account_id)))
        ' This uses the same deleted-state literal as GetAll, GetTable and CountAll, so all four
        ' agree on which rows count as deleted.
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' DataHandler runs the finished SQL string and returns the whole result as an in-memory
        ' DataTable; nothing is read lazily after this point.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' No match, or only a deleted match, gives Nothing rather than an exception, so callers
        ' must check for Nothing before using the result.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read. If the view ever returned several rows for one account_id,
        ' the rest would be ignored without notice, and which one comes first depends on the
        ' database because the query has no ORDER BY.
        Dim dr As DataRow = dt.Rows(0)

        ' Each column is looked up by name on the DataRow. A column missing from the view makes
        ' the DataRow indexer throw. This mapping is repeated in GetByWhere and GetTableByWhere,
        ' so any change to the view's columns has to be made in all three places.
        Dim obj As New Account_search_view
        obj.Account_id = Utility.NullToZero(dr("Account_id"))
        obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
        obj.Medical_no = Utility.NullToString(dr("Medical_no"))
        obj.Patient_name = Utility.NullToString(dr("Patient_name"))
        obj.Pay_date = Utility.NullToDate(dr("Pay_date"))
        obj.Pay_time = Utility.NullToString(dr("Pay_time"))
        obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
        obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
        obj.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
        obj.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
        obj.Discount_id = Utility.NullToZero(dr("Discount_id"))
        obj.Discount_name = Utility.NullToString(dr("Discount_name"))
        obj.Amount_total_at = Utility.NullToZeroD(dr("Amount_total_at"))
        obj.Amount_total_tax = Utility.NullToZeroD(dr("Amount_total_tax"))
        obj.Amount_total = Utility.NullToZeroD(dr("Amount_total"))
        obj.Amount_total_at_true = Utility.NullToZeroD(dr("Amount_total_at_true"))
        obj.Amount_total_tax_true = Utility.NullToZeroD(dr("Amount_total_tax_true"))
        obj.Amount_total_true = Utility.NullToZeroD(dr("Amount_total_true"))
        obj.Course_balance_total = Utility.NullToZeroD(dr("Course_balance_total"))
        obj.Amount_deposit = Utility.NullToZeroD(dr("Amount_deposit"))
        obj.Amount_receipt_uncollect = Utility.NullToZeroD(dr("Amount_receipt_uncollect"))
        obj.Amount_add_tax = Utility.NullToZeroD(dr("Amount_add_tax"))
        obj.Amount_receipt_all = Utility.NullToZeroD(dr("Amount_receipt_all"))
        obj.Amount_cash = Utility.NullToZeroD(dr("Amount_cash"))
        obj.Amount_point_appropriation = Utility.NullToZeroD(dr("Amount_point_appropriation"))
        obj.Amount_bank = Utility.NullToZeroD(dr("Amount_bank"))
        obj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(dr("Amount_deposit_appropriation_cash"))
        obj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(dr("Amount_deposit_appropriation_bank"))
        obj.Amount_deposit_appropriation_card = Utility.NullToZeroD(dr("Amount_deposit_appropriation_card"))
        obj.Amount_card_total = Utility.NullToZeroD(dr("Amount_card_total"))
        obj.Uncollect_payment_date = Utility.NullToDate(dr("Uncollect_payment_date"))
        obj.Amount_uncollect = Utility.NullToZeroD(dr("Amount_uncollect"))
        obj.Amount_pay_all = Utility.NullToZeroD(dr("Amount_pay_all"))
        ' Flag columns go through NullToBool, code columns ending in _kbn through NullToZero, and
        ' money, height and weight columns through NullToZeroD. Each Utility helper is paired with
        ' the kind of property it fills.
        obj.Point_add_flag = Utility.NullToBool(dr("Point_add_flag"))
        obj.Introduce_point_flag = Utility.NullToBool(dr("Introduce_point_flag"))
        obj.Birthmonth_point_flag = Utility.NullToBool(dr("Birthmonth_point_flag"))
        obj.Insurance_kbn = Utility.NullToZero(dr("Insurance_kbn"))
        obj.Tempreg_flag = Utility.NullToBool(dr("Tempreg_flag"))
        obj.Print_receipt_flag = Utility.NullToBool(dr("Print_receipt_flag"))
        obj.Remarks = Utility.NullToString(dr("Remarks"))
        obj.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
        obj.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
        obj.Birth_name = Utility.NullToString(dr("Birth_name"))
        obj.Receipt_name = Utility.NullToString(dr("Receipt_name"))
        obj.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
        obj.Birth_date = Utility.NullToDate(dr("Birth_date"))
        ' Here Age is copied straight from the view. Only Extract replaces it with a value
        ' calculated from Birth_date.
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
        obj.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
        obj.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
        obj.Base_id = Utility.NullToZero(dr("Base_id"))
        obj.Create_date = Utility.NullToDate(dr("Create_date"))
        obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        obj.Update_date = Utility.NullToDate(dr("Update_date"))
        obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is copied like any other column. Because of the WHERE clause above, a row
        ' returned by this method never holds the Deleted value here.
        obj.Data_state = Utility.NullToZero(dr("Data_state"))
        Return obj
    End Function

    ''' <summary>
    ''' GetAll is the non-deleted shortcut over GetByWhere and returns an empty list, not Nothing,
    ''' when no rows qualify.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Account_search_view)

        ' The filter text is built once here and passed as the whole WHERE condition. It uses the
        ' same Utility.ToSqlValue rendering of DataState.Deleted as GetByPrimaryKey.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Unlike GetAll, this method adds no deleted-state filter. Callers who want soft-deleted rows
    ''' excluded must include that condition in whereSQL themselves.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_search_view)

        Dim sb As New StringBuilder
        ' Without a condition the statement selects every row of the view, deleted ones included.
        sb.Append("SELECT * FROM account_search_view")

        ' whereSQL must not be Nothing, because reading .Length on Nothing throws
        ' NullReferenceException. An empty string is the way to ask for no filter. For example,
        ' "patient_id = 7" produces "SELECT * FROM account_search_view WHERE patient_id = 7",
        ' while "" leaves the statement unfiltered.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' The condition is inserted exactly as given, so it must be a valid SQL boolean expression
        ' over the view's columns. A syntax error surfaces from DataHandler when the query runs,
        ' not here.
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim objList As New List(Of Account_search_view)

        ' Rows come back in whatever order the database returns them, since no ORDER BY is added;
        ' the list keeps that order.
        For Each dr As DataRow In dt.Rows

            ' A new object is created for every row, so no element of the returned list shares
            ' state with another.
            Dim obj As New Account_search_view
            obj.Account_id = Utility.NullToZero(dr("Account_id"))
            obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
            obj.Medical_no = Utility.NullToString(dr("Medical_no"))
            obj.Patient_name = Utility.NullToString(dr("Patient_name"))
            obj.Pay_date = Utility.NullToDate(dr("Pay_date"))
            obj.Pay_time = Utility.NullToString(dr("Pay_time"))
            obj.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            obj.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            obj.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
            obj.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
            obj.Discount_id = Utility.NullToZero(dr("Discount_id"))
            obj.Discount_name = Utility.NullToString(dr("Discount_name"))
            obj.Amount_total_at = Utility.NullToZeroD(dr("Amount_total_at"))
            obj.Amount_total_tax = Utility.NullToZeroD(dr("Amount_total_tax"))
            obj.Amount_total = Utility.NullToZeroD(dr("Amount_total"))
            obj.Amount_total_at_true = Utility.NullToZeroD(dr("Amount_total_at_true"))
            obj.Amount_total_tax_true = Utility.NullToZeroD(dr("Amount_total_tax_true"))
            obj.Amount_total_true = Utility.NullToZeroD(dr("Amount_total_true"))
            obj.Course_balance_total = Utility.NullToZeroD(dr("Course_balance_total"))
            obj.Amount_deposit = Utility.NullToZeroD(dr("Amount_deposit"))
            obj.Amount_receipt_uncollect = Utility.NullToZeroD(dr("Amount_receipt_uncollect"))
            obj.Amount_add_tax = Utility.NullToZeroD(dr("Amount_add_tax"))
            obj.Amount_receipt_all = Utility.NullToZeroD(dr("Amount_receipt_all"))
            obj.Amount_cash = Utility.NullToZeroD(dr("Amount_cash"))
            obj.Amount_point_appropriation = Utility.NullToZeroD(dr("Amount_point_appropriation"))
            obj.Amount_bank = Utility.NullToZeroD(dr("Amount_bank"))
            obj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(dr("Amount_deposit_appropriation_cash"))
            obj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(dr("Amount_deposit_appropriation_bank"))
            obj.Amount_deposit_appropriation_card = Utility.NullToZeroD(dr("Amount_deposit_appropriation_card"))
            obj.Amount_card_total = Utility.NullToZeroD(dr("Amount_card_total"))
            obj.Uncollect_payment_date = Utility.NullToDate(dr("Uncollect_payment_date"))
            obj.Amount_uncollect = Utility.NullToZeroD(dr("Amount_uncollect"))
            obj.Amount_pay_all = Utility.NullToZeroD(dr("Amount_pay_all"))
            obj.Point_add_flag = Utility.NullToBool(dr("Point_add_flag"))
            obj.Introduce_point_flag = Utility.NullToBool(dr("Introduce_point_flag"))
            obj.Birthmonth_point_flag = Utility.NullToBool(dr("Birthmonth_point_flag"))
            obj.Insurance_kbn = Utility.NullToZero(dr("Insurance_kbn"))
            obj.Tempreg_flag = Utility.NullToBool(dr("Tempreg_flag"))
            obj.Print_receipt_flag = Utility.NullToBool(dr("Print_receipt_flag"))
            obj.Remarks = Utility.NullToString(dr("Remarks"))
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
            obj.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
            obj.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr("Data_state"))
            ' Each object is added only after all of its properties are filled, so the list never
            ' holds a partly mapped record.
            objList.Add(obj)
        Next

        ' An empty result gives an empty list. Extract relies on this when it loops over the
        ' result without a null check.
        Return objList

    End Function

    ''' <summary>
    ''' This is the table-returning counterpart of GetAll. It applies the same non-deleted filter
    ''' but builds a typed Account_search_viewTable instead of a list of objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Account_search_viewTable

        ' It passes the same data_state condition used by GetAll and CountAll, so the table, the
        ' list and the count cover the same set of rows.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Like GetByWhere, this adds no deleted-state filter of its own and inserts whereSQL into the
    ''' SQL exactly as given.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_search_viewTable

        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM account_search_view")

        ' The same rules as in GetByWhere apply here: an empty string means no WHERE clause, and
        ' Nothing throws on .Length.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' The typed table is filled row by row from the untyped DataTable returned by DataHandler.
        ' The two tables stay separate, and only the typed one is returned.
        Dim objTb As New Account_search_viewTable

        For Each dr As DataRow In dt.Rows

            ' NewAccount_search_viewRow creates a row that follows the typed table's schema but is
            ' not yet part of it. It only joins the table at AddAccount_search_viewRow below, so
            ' all columns are set before it is added.
            Dim row = objTb.NewAccount_search_viewRow()
            row.Account_id = Utility.NullToZero(dr("Account_id"))
            row.Patient_id = Utility.NullToZero(dr("Patient_id"))
            row.Medical_no = Utility.NullToString(dr("Medical_no"))
            row.Patient_name = Utility.NullToString(dr("Patient_name"))
            row.Pay_date = Utility.NullToDate(dr("Pay_date"))
            row.Pay_time = Utility.NullToString(dr("Pay_time"))
            row.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            row.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            row.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
            row.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
            row.Discount_id = Utility.NullToZero(dr("Discount_id"))
            row.Discount_name = Utility.NullToString(dr("Discount_name"))
            row.Amount_total_at = Utility.NullToZeroD(dr("Amount_total_at"))
            row.Amount_total_tax = Utility.NullToZeroD(dr("Amount_total_tax"))
            row.Amount_total = Utility.NullToZeroD(dr("Amount_total"))
            row.Amount_total_at_true = Utility.NullToZeroD(dr("Amount_total_at_true"))
            row.Amount_total_tax_true = Utility.NullToZeroD(dr("Amount_total_tax_true"))
            row.Amount_total_true = Utility.NullToZeroD(dr("Amount_total_true"))
            row.Course_balance_total = Utility.NullToZeroD(dr("Course_balance_total"))
            row.Amount_deposit = Utility.NullToZeroD(dr("Amount_deposit"))
            row.Amount_receipt_uncollect = Utility.NullToZeroD(dr("Amount_receipt_uncollect"))
            row.Amount_add_tax = Utility.NullToZeroD(dr("Amount_add_tax"))
            row.Amount_receipt_all = Utility.NullToZeroD(dr("Amount_receipt_all"))
            row.Amount_cash = Utility.NullToZeroD(dr("Amount_cash"))
            row.Amount_point_appropriation = Utility.NullToZeroD(dr("Amount_point_appropriation"))
            row.Amount_bank = Utility.NullToZeroD(dr("Amount_bank"))
            row.Amount_deposit_appropriation_cash = Utility.NullToZeroD(dr("Amount_deposit_appropriation_cash"))
            row.Amount_deposit_appropriation_bank = Utility.NullToZeroD(dr("Amount_deposit_appropriation_bank"))
            row.Amount_deposit_appropriation_card = Utility.NullToZeroD(dr("Amount_deposit_appropriation_card"))
            row.Amount_card_total = Utility.NullToZeroD(dr("Amount_card_total"))
            row.Uncollect_payment_date = Utility.NullToDate(dr("Uncollect_payment_date"))
            row.Amount_uncollect = Utility.NullToZeroD(dr("Amount_uncollect"))
            row.Amount_pay_all = Utility.NullToZeroD(dr("Amount_pay_all"))
            row.Point_add_flag = Utility.NullToBool(dr("Point_add_flag"))
            row.Introduce_point_flag = Utility.NullToBool(dr("Introduce_point_flag"))
            row.Birthmonth_point_flag = Utility.NullToBool(dr("Birthmonth_point_flag"))
            row.Insurance_kbn = Utility.NullToZero(dr("Insurance_kbn"))
            row.Tempreg_flag = Utility.NullToBool(dr("Tempreg_flag"))
            row.Print_receipt_flag = Utility.NullToBool(dr("Print_receipt_flag"))
            row.Remarks = Utility.NullToString(dr("Remarks"))
            row.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
            row.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
            row.Birth_name = Utility.NullToString(dr("Birth_name"))
            row.Receipt_name = Utility.NullToString(dr("Receipt_name"))
            row.Sex_kbn = Utility.NullToZero(dr("Sex_kbn"))
            row.Birth_date = Utility.NullToDate(dr("Birth_date"))
            row.Age = Utility.NullToZero(dr("Age"))
            row.Home_phone = Utility.NullToString(dr("Home_phone"))
            row.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
            row.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
            row.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
            row.Fax = Utility.NullToString(dr("Fax"))
            row.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
            row.Call_by_kbn = Utility.NullToZero(dr("Call_by_kbn"))
            row.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
            row.Mail_personal = Utility.NullToString(dr("Mail_personal"))
            row.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
            row.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
            row.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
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
            row.Precautions = Utility.NullToString(dr("Precautions"))
            row.Occupation_name = Utility.NullToString(dr("Occupation_name"))
            row.Death_flag = Utility.NullToBool(dr("Death_flag"))
            row.Death_date = Utility.NullToDate(dr("Death_date"))
            row.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
            row.Introduce_name = Utility.NullToString(dr("Introduce_name"))
            row.Special_name1 = Utility.NullToString(dr("Special_name1"))
            row.Special_name2 = Utility.NullToString(dr("Special_name2"))
            row.Special_name3 = Utility.NullToString(dr("Special_name3"))
            row.Height = Utility.NullToZeroD(dr("Height"))
            row.Weight = Utility.NullToZeroD(dr("Weight"))
            row.Blood_rhway_kbn = Utility.NullToZero(dr("Blood_rhway_kbn"))
            row.Blood_abway_kbn = Utility.NullToZero(dr("Blood_abway_kbn"))
            row.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
            row.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
            row.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
            row.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
            row.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
            row.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
            row.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
            row.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
            row.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
            row.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
            row.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
            row.Medical_history = Utility.NullToString(dr("Medical_history"))
            row.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
            row.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
            row.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
            row.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
            row.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
            row.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
            row.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
            row.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
            row.Reception_date = Utility.NullToDate(dr("Reception_date"))
            row.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
            row.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
            row.Foreigner_flag = Utility.NullToBool(dr("Foreigner_flag"))
            row.Monitor_flag = Utility.NullToBool(dr("Monitor_flag"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))

            ' Adding the row only after every column is assigned means the table never holds a
            ' half-filled row if one of the assignments throws.
            objTb.AddAccount_search_viewRow(row)
        Next

        ' When no rows match, the caller gets an empty typed table, never Nothing.
        Return objTb

    End Function

    ''' <summary>
    ''' CountAll returns the number of rows GetAll would return, because both send the same
    ''' non-deleted condition to their ByWhere method.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' The condition string matches GetAll and GetTable character for character, which keeps
        ' the three non-deleted entry points consistent.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' CountByWhere lets the database count the matching rows instead of loading them into memory.
    ''' As with the other ByWhere methods, no deleted-state filter is added.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sb As New StringBuilder
        ' The trailing space followed by " WHERE " gives a double space, which SQL ignores. With
        ' an empty whereSQL the statement counts every row of the view, deleted ones included.
        sb.Append("SELECT COUNT(*) FROM account_search_view ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' The scalar from DataHandler.GetScalar is returned as the Integer result of the function,
        ' so the first column of the single result row, COUNT(*), becomes the count.
        Return DataHandler.GetScalar(sb.ToString)

    End Function


    ''' <summary>
    ''' Extract fulfils IDataExtractable. It takes the filter from e.WhereSQL, loads matching
    ''' records through GetByWhere, and returns them as Common.Model items with Age recalculated.
    ''' </summary>
    Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of Common.Model) Implements IDataExtractable.Extract

        ' The list is typed as Common.Model because that is what the interface requires. Each
        ' Account_search_view is added as a Common.Model.
        Dim list As New List(Of Common.Model)

        ' e.WhereSQL goes straight to GetByWhere, so the rules for that parameter apply here too:
        ' it must not be Nothing, it is inserted without changes, and deleted rows are included
        ' unless the condition excludes them.
        For Each acn As Account_search_view In GetByWhere(e.WhereSQL)

            ' A Date compared with Nothing is compared against its default value. Rows with a real
            ' Birth_date have Age recalculated, and rows with the default date keep the Age value
            ' read from the view.
            If acn.Birth_date <> Nothing AndAlso acn.Birth_date <> Nothing Then
                ' Age is computed by Utility.GetAge from Birth_date and the current date, so it
                ' reflects the moment of extraction rather than any value stored in the view.
                acn.Age = Utility.GetAge(acn.Birth_date, Today)
            End If

            ' Every record is added, whether or not its Age was recalculated. The output therefore
            ' has one entry per row returned by GetByWhere, in the same order.
            list.Add(acn)
        Next

        ' When the query matches nothing, the result is an empty list rather than Nothing.
        Return list

    End Function

End Class
End Namespace
