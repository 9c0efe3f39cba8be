Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business

Namespace Managers

''' <summary>
''' Gives read-only access to the account_line_search_view database view. Each method builds a
''' SELECT, runs it through DataHandler and copies the columns by name into Account_line_search_view
''' objects or into rows of a typed Schema table. There are no fields, so calls share no state: each
''' builds its own StringBuilder, DataTable and result. Every member except Extract is Shared.
''' Extract is an instance method because IDataExtractable requires it.
''' </summary>
Public NotInheritable Class Account_line_search_viewManager
    Implements IDataExtractable
#Region "コンストラクタ"

    ''' <summary>
    ''' The constructor does nothing. It exists so the extraction machinery can create an instance
    ''' and call Extract through IDataExtractable; the Shared methods need no instance.
    ''' </summary>
    Public Sub New()

    End Sub
#End Region

#Region "<GetByPrimaryKey>プライマリキーを指定してデータを取得する"
    '******************************************************************************
    ' プライマリキーを指定してデータを取得する。
    ' 
    '******************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_line_id As Integer) As Account_line_search_view
        ' Looks up one line by account_line_id, skipping rows in the Deleted state, and returns a
        ' filled Account_line_search_view, or Nothing when no row qualifies. The
        ' DataObjectMethodAttribute with Select and False marks it as a non-default select method
        ' for data-source designers.
        Dim objTable As New DataTable
        Dim objRow As DataRow
        Dim objBusiness As Account_line_search_view

        ' The SQL text is built by string concatenation. The id and the DataState.Deleted value
        ' both pass through Utility.ToSqlValue so they are rendered as SQL literals inside the
        ' statement.
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT * FROM account_line_search_view")
        strSQL.Append(" WHERE ")
        strSQL.Append(String.Format("account_line_id = {0}", Utility.ToSqlValue(account_line_id)))
        ' Because deleted rows are filtered here, a deleted line and a nonexistent id both produce
        ' Nothing, and callers cannot tell the two cases apart.
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))


        ' The whole row set for the query is loaded into memory as a DataTable before anything is
        ' mapped.
        objTable = DataHandler.GetDataTable(strSQL.ToString)

        ' Callers must check for Nothing before using the result. If the view ever returns several
        ' rows for one id, only Rows(0) is used. The query has no ORDER BY, so which of those rows
        ' comes first is up to the database.
        If objTable.Rows.Count = 0 Then
            Return Nothing
        Else
            'データがあれば１件目を対象とする
            objRow = objTable.Rows(0)
        End If

        ' From here each property is copied from the column of the same name. DataRow lookup by
        ' name falls back to a case-insensitive match, so "Account_line_id" finds account_line_id.
        ' A column missing from the view makes the indexer throw ArgumentException. The converter
        ' follows the property's type: NullToZero for ids, kbn codes and Age, NullToZeroD for
        ' quantities, money, rates, Height and Weight, NullToString for text, NullToDate for dates
        ' and NullToBool for flags.
        objBusiness = New Account_line_search_view

        objBusiness.Account_line_id = Utility.NullToZero(objRow("Account_line_id"))
        objBusiness.Account_id = Utility.NullToZero(objRow("Account_id"))
        objBusiness.Patient_id = Utility.NullToZero(objRow("Patient_id"))
        objBusiness.Medical_no = Utility.NullToString(objRow("Medical_no"))
        objBusiness.Patient_name = Utility.NullToString(objRow("Patient_name"))
        objBusiness.Pay_date = Utility.NullToDate(objRow("Pay_date"))
        objBusiness.Account_item_kbn = Utility.NullToZero(objRow("Account_item_kbn"))
        objBusiness.Treatment_id = Utility.NullToZero(objRow("Treatment_id"))
        objBusiness.Treatment_name = Utility.NullToString(objRow("Treatment_name"))
        objBusiness.Course_id = Utility.NullToZero(objRow("Course_id"))
        objBusiness.Goods_id = Utility.NullToZero(objRow("Goods_id"))
        objBusiness.Goods_name = Utility.NullToString(objRow("Goods_name"))
        objBusiness.Actions_id = Utility.NullToZero(objRow("Actions_id"))
        objBusiness.Actions_name = Utility.NullToString(objRow("Actions_name"))
        objBusiness.Quantity = Utility.NullToZeroD(objRow("Quantity"))
        objBusiness.Staff_id = Utility.NullToZero(objRow("Staff_id"))
        objBusiness.Staff2_id = Utility.NullToZero(objRow("Staff2_id"))
        objBusiness.Staff_name = Utility.NullToString(objRow("Staff_name"))
        objBusiness.Staff2_name = Utility.NullToString(objRow("Staff2_name"))
        ' Amount_before, Discount_rate, Discount_amount, Amount and Amount_true are each copied as
        ' the view supplies them. Nothing here derives one from another, so a change in how
        ' amounts are calculated belongs in the view, not in this mapping.
        objBusiness.Amount_before = Utility.NullToZeroD(objRow("Amount_before"))
        objBusiness.Discount_rate = Utility.NullToZeroD(objRow("Discount_rate"))
        objBusiness.Discount_amount = Utility.NullToZeroD(objRow("Discount_amount"))
        objBusiness.Amount = Utility.NullToZeroD(objRow("Amount"))
        objBusiness.No_tax_flag = Utility.NullToBool(objRow("No_tax_flag"))
        objBusiness.Amount_true = Utility.NullToZeroD(objRow("Amount_true"))
        objBusiness.Course_balance = Utility.NullToZeroD(objRow("Course_balance"))
        objBusiness.Course_account_kbn = Utility.NullToZero(objRow("Course_account_kbn"))
        objBusiness.Point_flag = Utility.NullToBool(objRow("Point_flag"))
        objBusiness.Reservation_line_id = Utility.NullToZero(objRow("Reservation_line_id"))
        objBusiness.Analysis_item_id1 = Utility.NullToZero(objRow("Analysis_item_id1"))
        objBusiness.Analysis_item_name1 = Utility.NullToString(objRow("Analysis_item_name1"))
        objBusiness.Analysis_item_id2 = Utility.NullToZero(objRow("Analysis_item_id2"))
        objBusiness.Analysis_item_name2 = Utility.NullToString(objRow("Analysis_item_name2"))
        objBusiness.Patient_name_kana = Utility.NullToString(objRow("Patient_name_kana"))
        objBusiness.Marriage_flag = Utility.NullToBool(objRow("Marriage_flag"))
        objBusiness.Birth_name = Utility.NullToString(objRow("Birth_name"))
        objBusiness.Receipt_name = Utility.NullToString(objRow("Receipt_name"))
        objBusiness.Sex_kbn = Utility.NullToZero(objRow("Sex_kbn"))
        objBusiness.Birth_date = Utility.NullToDate(objRow("Birth_date"))
        ' Age is taken as stored in the view here and is not recalculated from Birth_date. Extract
        ' and GetBySearchDataByTreatmentHierarchy do recalculate it, so the same line can show a
        ' different Age depending on which method loaded it.
        objBusiness.Age = Utility.NullToZero(objRow("Age"))
        objBusiness.Home_phone = Utility.NullToString(objRow("Home_phone"))
        objBusiness.Contactable_home_phone_flag = Utility.NullToBool(objRow("Contactable_home_phone_flag"))
        objBusiness.Mobile_phone = Utility.NullToString(objRow("Mobile_phone"))
        objBusiness.Contactable_mobile_phone_flag = Utility.NullToBool(objRow("Contactable_mobile_phone_flag"))
        objBusiness.Fax = Utility.NullToString(objRow("Fax"))
        objBusiness.Contactable_fax_flag = Utility.NullToBool(objRow("Contactable_fax_flag"))
        objBusiness.Call_by_kbn = Utility.NullToZero(objRow("Call_by_kbn"))
        objBusiness.Call_by_memo = Utility.NullToString(objRow("Call_by_memo"))
        objBusiness.Mail_personal = Utility.NullToString(objRow("Mail_personal"))
        objBusiness.Mail_personal_allowed_flag = Utility.NullToBool(objRow("Mail_personal_allowed_flag"))
        objBusiness.Mail_mobile = Utility.NullToString(objRow("Mail_mobile"))
        objBusiness.Mail_mobile_allowed_flag = Utility.NullToBool(objRow("Mail_mobile_allowed_flag"))
        objBusiness.Zip_code_home = Utility.NullToString(objRow("Zip_code_home"))
        objBusiness.Address_home1 = Utility.NullToString(objRow("Address_home1"))
        objBusiness.Address_home2 = Utility.NullToString(objRow("Address_home2"))
        objBusiness.Dm_home_flag = Utility.NullToBool(objRow("Dm_home_flag"))
        objBusiness.Other_name = Utility.NullToString(objRow("Other_name"))
        objBusiness.Zip_code_other = Utility.NullToString(objRow("Zip_code_other"))
        objBusiness.Address_other1 = Utility.NullToString(objRow("Address_other1"))
        objBusiness.Address_other2 = Utility.NullToString(objRow("Address_other2"))
        objBusiness.Dm_other_flag = Utility.NullToBool(objRow("Dm_other_flag"))
        objBusiness.First_visit_date = Utility.NullToDate(objRow("First_visit_date"))
        objBusiness.Precautions = Utility.NullToString(objRow("Precautions"))
        objBusiness.Occupation_name = Utility.NullToString(objRow("Occupation_name"))
        objBusiness.Death_flag = Utility.NullToBool(objRow("Death_flag"))
        objBusiness.Death_date = Utility.NullToDate(objRow("Death_date"))
        objBusiness.Point_member_flag = Utility.NullToBool(objRow("Point_member_flag"))
        objBusiness.Introduce_name = Utility.NullToString(objRow("Introduce_name"))
        objBusiness.Special_name1 = Utility.NullToString(objRow("Special_name1"))
        objBusiness.Special_name2 = Utility.NullToString(objRow("Special_name2"))
        objBusiness.Special_name3 = Utility.NullToString(objRow("Special_name3"))
        objBusiness.Height = Utility.NullToZeroD(objRow("Height"))
        objBusiness.Weight = Utility.NullToZeroD(objRow("Weight"))
        objBusiness.Blood_rhway_kbn = Utility.NullToZero(objRow("Blood_rhway_kbn"))
        objBusiness.Blood_abway_kbn = Utility.NullToZero(objRow("Blood_abway_kbn"))
        objBusiness.Smoking_flag = Utility.NullToBool(objRow("Smoking_flag"))
        objBusiness.Smoking_detail = Utility.NullToString(objRow("Smoking_detail"))
        objBusiness.Drinking_flag = Utility.NullToBool(objRow("Drinking_flag"))
        objBusiness.Drinking_detail = Utility.NullToString(objRow("Drinking_detail"))
        objBusiness.Infection_name1 = Utility.NullToString(objRow("Infection_name1"))
        objBusiness.Infection_name2 = Utility.NullToString(objRow("Infection_name2"))
        objBusiness.Infection_name3 = Utility.NullToString(objRow("Infection_name3"))
        objBusiness.Allergy_name1 = Utility.NullToString(objRow("Allergy_name1"))
        objBusiness.Allergy_name2 = Utility.NullToString(objRow("Allergy_name2"))
        objBusiness.Allergy_name3 = Utility.NullToString(objRow("Allergy_name3"))
        objBusiness.Infection_remarks = Utility.NullToString(objRow("Infection_remarks"))
        objBusiness.Medical_history = Utility.NullToString(objRow("Medical_history"))
        objBusiness.Other_clinic_time_1 = Utility.NullToString(objRow("Other_clinic_time_1"))
        objBusiness.Other_clinic_content_1 = Utility.NullToString(objRow("Other_clinic_content_1"))
        objBusiness.Other_clinic_time_2 = Utility.NullToString(objRow("Other_clinic_time_2"))
        objBusiness.Other_clinic_content_2 = Utility.NullToString(objRow("Other_clinic_content_2"))
        objBusiness.Staff_job_name1 = Utility.NullToString(objRow("Staff_job_name1"))
        objBusiness.Staff_name1 = Utility.NullToString(objRow("Staff_name1"))
        objBusiness.Staff_job_name2 = Utility.NullToString(objRow("Staff_job_name2"))
        objBusiness.Staff_name2 = Utility.NullToString(objRow("Staff_name2"))
        objBusiness.Reception_date = Utility.NullToDate(objRow("Reception_date"))
        objBusiness.Patient_pconnect_id = Utility.NullToZero(objRow("Patient_pconnect_id"))
        objBusiness.Patient_pconnect_create_date = Utility.NullToDate(objRow("Patient_pconnect_create_date"))
        objBusiness.Foreigner_flag = Utility.NullToBool(objRow("Foreigner_flag"))
        objBusiness.Monitor_flag = Utility.NullToBool(objRow("Monitor_flag"))
        objBusiness.Base_id = Utility.NullToZero(objRow("Base_id"))
        objBusiness.Create_date = Utility.NullToDate(objRow("Create_date"))
        objBusiness.Create_user_id = Utility.NullToZero(objRow("Create_user_id"))
        objBusiness.Update_date = Utility.NullToDate(objRow("Update_date"))
        objBusiness.Update_user_id = Utility.NullToZero(objRow("Update_user_id"))
        objBusiness.Data_state = Utility.NullToZero(objRow("Data_state"))

        ' The Treatment_p*_name and Goods_p*_name properties are left untouched on this path.
        ' Unlike GetByWhere, they keep whatever value the class gives them by default.
        Return objBusiness

    End Function
#End Region

#Region "<GetAll>業務データを全件取得する"
    '******************************************************************************
    ' [機能]全てのデータを取得する
    ' 
    ' [引数]なし
    ' 
    ' [戻値]取得した業務リスト
    ' 
    ' [機能説明] 業務データをすべて(但し、DataStateがDeleted以外)を取得します。
    ' 
    '******************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Account_line_search_view)

        ' Delegates to GetByWhere with only the not-deleted filter. The filter text is the same
        ' one GetTable and CountAll use, so for unchanged data the list length matches CountAll.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function
#End Region

#Region "<GetByWhere>条件を指定してデータを取得する"
    '******************************************************************************
    '条件を指定してデータを取得する
    ' 
    '******************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_line_search_view)
        ' Returns every row of the view matching whereSQL as a list of Account_line_search_view
        ' objects. whereSQL is placed after WHERE exactly as given, so callers pass a complete
        ' boolean expression with literals already formatted, as GetAll does with
        ' Utility.ToSqlValue. An empty string yields all rows, deleted ones included. Nothing
        ' makes the Length check throw NullReferenceException.
        Dim objTable As DataTable
        Dim objRow As DataRow
        Dim objBusiness As Account_line_search_view
        Dim objBusiness_list As List(Of Account_line_search_view)

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT * FROM account_line_search_view")

        ' The WHERE keyword is added only for a non-empty fragment, so "" produces a plain SELECT
        ' * over the whole view.
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        ' The query runs once and all matching rows are held in memory. A very broad fragment
        ' loads the entire view.
        objTable = DataHandler.GetDataTable(strSQL.ToString)

        ' The list is created before the loop, so a query with no rows returns an empty list
        ' rather than Nothing. This differs from GetByPrimaryKey.
        objBusiness_list = New List(Of Account_line_search_view)

        ' One object per DataRow, in the order the table holds them. No ORDER BY is issued here,
        ' so the order is whatever the database returns.
        For Each objRow In objTable.Rows
            objBusiness = New Account_line_search_view
            objBusiness.Account_line_id = Utility.NullToZero(objRow("Account_line_id"))
            objBusiness.Account_id = Utility.NullToZero(objRow("Account_id"))
            objBusiness.Patient_id = Utility.NullToZero(objRow("Patient_id"))
            objBusiness.Medical_no = Utility.NullToString(objRow("Medical_no"))
            objBusiness.Patient_name = Utility.NullToString(objRow("Patient_name"))
            objBusiness.Pay_date = Utility.NullToDate(objRow("Pay_date"))
            objBusiness.Account_item_kbn = Utility.NullToZero(objRow("Account_item_kbn"))
            objBusiness.Treatment_id = Utility.NullToZero(objRow("Treatment_id"))
            objBusiness.Treatment_name = Utility.NullToString(objRow("Treatment_name"))
            objBusiness.Course_id = Utility.NullToZero(objRow("Course_id"))
            objBusiness.Goods_id = Utility.NullToZero(objRow("Goods_id"))
            objBusiness.Goods_name = Utility.NullToString(objRow("Goods_name"))
            objBusiness.Actions_id = Utility.NullToZero(objRow("Actions_id"))
            objBusiness.Actions_name = Utility.NullToString(objRow("Actions_name"))
            objBusiness.Quantity = Utility.NullToZeroD(objRow("Quantity"))
            objBusiness.Staff_id = Utility.NullToZero(objRow("Staff_id"))
            objBusiness.Staff2_id = Utility.NullToZero(objRow("Staff2_id"))
            objBusiness.Staff_name = Utility.NullToString(objRow("Staff_name"))
            objBusiness.Staff2_name = Utility.NullToString(objRow("Staff2_name"))
            objBusiness.Amount_before = Utility.NullToZeroD(objRow("Amount_before"))
            objBusiness.Discount_rate = Utility.NullToZeroD(objRow("Discount_rate"))
            objBusiness.Discount_amount = Utility.NullToZeroD(objRow("Discount_amount"))
            objBusiness.Amount = Utility.NullToZeroD(objRow("Amount"))
            objBusiness.No_tax_flag = Utility.NullToBool(objRow("No_tax_flag"))
            objBusiness.Amount_true = Utility.NullToZeroD(objRow("Amount_true"))
            objBusiness.Course_balance = Utility.NullToZeroD(objRow("Course_balance"))
            objBusiness.Course_account_kbn = Utility.NullToZero(objRow("Course_account_kbn"))
            objBusiness.Point_flag = Utility.NullToBool(objRow("Point_flag"))
            objBusiness.Reservation_line_id = Utility.NullToZero(objRow("Reservation_line_id"))
            objBusiness.Analysis_item_id1 = Utility.NullToZero(objRow("Analysis_item_id1"))
            objBusiness.Analysis_item_name1 = Utility.NullToString(objRow("Analysis_item_name1"))
            objBusiness.Analysis_item_id2 = Utility.NullToZero(objRow("Analysis_item_id2"))
            objBusiness.Analysis_item_name2 = Utility.NullToString(objRow("Analysis_item_name2"))
            objBusiness.Patient_name_kana = Utility.NullToString(objRow("Patient_name_kana"))
            objBusiness.Marriage_flag = Utility.NullToBool(objRow("Marriage_flag"))
            objBusiness.Birth_name = Utility.NullToString(objRow("Birth_name"))
            objBusiness.Receipt_name = Utility.NullToString(objRow("Receipt_name"))
            objBusiness.Sex_kbn = Utility.NullToZero(objRow("Sex_kbn"))
            objBusiness.Birth_date = Utility.NullToDate(objRow("Birth_date"))
            ' As in GetByPrimaryKey, Age is the view's stored value. Extract, which calls this
            ' method, overwrites it afterwards when a birth date is present.
            objBusiness.Age = Utility.NullToZero(objRow("Age"))
            objBusiness.Home_phone = Utility.NullToString(objRow("Home_phone"))
            objBusiness.Contactable_home_phone_flag = Utility.NullToBool(objRow("Contactable_home_phone_flag"))
            objBusiness.Mobile_phone = Utility.NullToString(objRow("Mobile_phone"))
            objBusiness.Contactable_mobile_phone_flag = Utility.NullToBool(objRow("Contactable_mobile_phone_flag"))
            objBusiness.Fax = Utility.NullToString(objRow("Fax"))
            objBusiness.Contactable_fax_flag = Utility.NullToBool(objRow("Contactable_fax_flag"))
            objBusiness.Call_by_kbn = Utility.NullToZero(objRow("Call_by_kbn"))
            objBusiness.Call_by_memo = Utility.NullToString(objRow("Call_by_memo"))
            objBusiness.Mail_personal = Utility.NullToString(objRow("Mail_personal"))
            objBusiness.Mail_personal_allowed_flag = Utility.NullToBool(objRow("Mail_personal_allowed_flag"))
            objBusiness.Mail_mobile = Utility.NullToString(objRow("Mail_mobile"))
            objBusiness.Mail_mobile_allowed_flag = Utility.NullToBool(objRow("Mail_mobile_allowed_flag"))
            objBusiness.Zip_code_home = Utility.NullToString(objRow("Zip_code_home"))
            objBusiness.Address_home1 = Utility.NullToString(objRow("Address_home1"))
            objBusiness.Address_home2 = Utility.NullToString(objRow("Address_home2"))
            objBusiness.Dm_home_flag = Utility.NullToBool(objRow("Dm_home_flag"))
            objBusiness.Other_name = Utility.NullToString(objRow("Other_name"))
            objBusiness.Zip_code_other = Utility.NullToString(objRow("Zip_code_other"))
            objBusiness.Address_other1 = Utility.NullToString(objRow("Address_other1"))
            objBusiness.Address_other2 = Utility.NullToString(objRow("Address_other2"))
            objBusiness.Dm_other_flag = Utility.NullToBool(objRow("Dm_other_flag"))
            objBusiness.First_visit_date = Utility.NullToDate(objRow("First_visit_date"))
            objBusiness.Precautions = Utility.NullToString(objRow("Precautions"))
            objBusiness.Occupation_name = Utility.NullToString(objRow("Occupation_name"))
            objBusiness.Death_flag = Utility.NullToBool(objRow("Death_flag"))
            objBusiness.Death_date = Utility.NullToDate(objRow("Death_date"))
            objBusiness.Point_member_flag = Utility.NullToBool(objRow("Point_member_flag"))
            objBusiness.Introduce_name = Utility.NullToString(objRow("Introduce_name"))
            objBusiness.Special_name1 = Utility.NullToString(objRow("Special_name1"))
            objBusiness.Special_name2 = Utility.NullToString(objRow("Special_name2"))
            objBusiness.Special_name3 = Utility.NullToString(objRow("Special_name3"))
            objBusiness.Height = Utility.NullToZeroD(objRow("Height"))
            objBusiness.Weight = Utility.NullToZeroD(objRow("Weight"))
            objBusiness.Blood_rhway_kbn = Utility.NullToZero(objRow("Blood_rhway_kbn"))
            objBusiness.Blood_abway_kbn = Utility.NullToZero(objRow("Blood_abway_kbn"))
            objBusiness.Smoking_flag = Utility.NullToBool(objRow("Smoking_flag"))
            objBusiness.Smoking_detail = Utility.NullToString(objRow("Smoking_detail"))
            objBusiness.Drinking_flag = Utility.NullToBool(objRow("Drinking_flag"))
            objBusiness.Drinking_detail = Utility.NullToString(objRow("Drinking_detail"))
            objBusiness.Infection_name1 = Utility.NullToString(objRow("Infection_name1"))
            objBusiness.Infection_name2 = Utility.NullToString(objRow("Infection_name2"))
            objBusiness.Infection_name3 = Utility.NullToString(objRow("Infection_name3"))
            objBusiness.Allergy_name1 = Utility.NullToString(objRow("Allergy_name1"))
            objBusiness.Allergy_name2 = Utility.NullToString(objRow("Allergy_name2"))
            objBusiness.Allergy_name3 = Utility.NullToString(objRow("Allergy_name3"))
            objBusiness.Infection_remarks = Utility.NullToString(objRow("Infection_remarks"))
            objBusiness.Medical_history = Utility.NullToString(objRow("Medical_history"))
            objBusiness.Other_clinic_time_1 = Utility.NullToString(objRow("Other_clinic_time_1"))
            objBusiness.Other_clinic_content_1 = Utility.NullToString(objRow("Other_clinic_content_1"))
            objBusiness.Other_clinic_time_2 = Utility.NullToString(objRow("Other_clinic_time_2"))
            objBusiness.Other_clinic_content_2 = Utility.NullToString(objRow("Other_clinic_content_2"))
            objBusiness.Staff_job_name1 = Utility.NullToString(objRow("Staff_job_name1"))
            objBusiness.Staff_name1 = Utility.NullToString(objRow("Staff_name1"))
            objBusiness.Staff_job_name2 = Utility.NullToString(objRow("Staff_job_name2"))
            objBusiness.Staff_name2 = Utility.NullToString(objRow("Staff_name2"))
            objBusiness.Reception_date = Utility.NullToDate(objRow("Reception_date"))
            objBusiness.Patient_pconnect_id = Utility.NullToZero(objRow("Patient_pconnect_id"))
            objBusiness.Patient_pconnect_create_date = Utility.NullToDate(objRow("Patient_pconnect_create_date"))
            objBusiness.Foreigner_flag = Utility.NullToBool(objRow("Foreigner_flag"))
            objBusiness.Monitor_flag = Utility.NullToBool(objRow("Monitor_flag"))
            objBusiness.Base_id = Utility.NullToZero(objRow("Base_id"))
            objBusiness.Create_date = Utility.NullToDate(objRow("Create_date"))
            objBusiness.Create_user_id = Utility.NullToZero(objRow("Create_user_id"))
            objBusiness.Update_date = Utility.NullToDate(objRow("Update_date"))
            objBusiness.Update_user_id = Utility.NullToZero(objRow("Update_user_id"))

            ' The view has no hierarchy path columns, so these ten properties are explicitly set
            ' to empty strings. Only GetBySearchDataByTreatmentHierarchy fills them from its
            ' joined query; code reading them from GetByWhere or Extract results always sees "".
            objBusiness.Treatment_p1_name = String.Empty
            objBusiness.Treatment_p2_name = String.Empty
            objBusiness.Treatment_p3_name = String.Empty
            objBusiness.Treatment_p4_name = String.Empty
            objBusiness.Treatment_p5_name = String.Empty

            objBusiness.Goods_p1_name = String.Empty
            objBusiness.Goods_p2_name = String.Empty
            objBusiness.Goods_p3_name = String.Empty
            objBusiness.Goods_p4_name = String.Empty
            objBusiness.Goods_p5_name = String.Empty
            objBusiness.Data_state = Utility.NullToZero(objRow("Data_state"))

            ' Each object is fully assigned before it is added, and a new instance is made per
            ' row, so list entries share no references.
            objBusiness_list.Add(objBusiness)
        Next

        Return objBusiness_list
    End Function
#End Region

#Region "<GetTable>全データを取得する（テーブル型）"
    '******************************************************************************
    ' [機能]全てのデータを取得する
    ' 
    ' [引数]なし
    ' 
    ' [戻値]取得データが格納された業務テーブル
    ' 
    ' [機能説明] 業務データをすべて(但し、DataStateがDeleted以外)を取得します。
    ' 
    '******************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Account_line_search_viewTable

        ' Same filter and result set as GetAll, but returned as the typed Schema table. This suits
        ' binding to grids or other DataTable consumers.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function
#End Region

#Region "<GetTableByWhere>条件を指定してデータを取得する（テーブル型）"
    '******************************************************************************
    '条件を指定してデータを取得する
    ' 
    '******************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Account_line_search_viewTable
        ' Runs the same SELECT as GetByWhere, with the same rules for whereSQL (verbatim, empty
        ' means all rows, Nothing throws). It copies each row into a typed
        ' Schema.Account_line_search_viewRow. No rows gives an empty table. The path-name
        ' properties are not assigned on this path.
        Dim objTable As DataTable
        Dim objRow As DataRow
        Dim objSchema As Schema.Account_line_search_viewRow    ' スキーマオブジェクトの１行分
        Dim objSchemaTable As Schema.Account_line_search_viewTable    '取得したデータを格納するスキーマオブジェクト

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT * FROM account_line_search_view")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        objTable = DataHandler.GetDataTable(strSQL.ToString)

        ' A new typed table is created on every call, so tables returned to different callers are
        ' independent.
        objSchemaTable = New Schema.Account_line_search_viewTable

        For Each objRow In objTable.Rows
            ' A typed row must be created by the table's own New...Row factory so it carries that
            ' table's column schema. It is only a detached row until
            ' AddAccount_line_search_viewRow attaches it below.
            objSchema = objSchemaTable.NewAccount_line_search_viewRow()

            objSchema.Account_line_id = Utility.NullToZero(objRow("Account_line_id"))
            objSchema.Account_id = Utility.NullToZero(objRow("Account_id"))
            objSchema.Patient_id = Utility.NullToZero(objRow("Patient_id"))
            objSchema.Medical_no = Utility.NullToString(objRow("Medical_no"))
            objSchema.Patient_name = Utility.NullToString(objRow("Patient_name"))
            objSchema.Pay_date = Utility.NullToDate(objRow("Pay_date"))
            objSchema.Account_item_kbn = Utility.NullToZero(objRow("Account_item_kbn"))
            objSchema.Treatment_id = Utility.NullToZero(objRow("Treatment_id"))
            objSchema.Treatment_name = Utility.NullToString(objRow("Treatment_name"))
            objSchema.Course_id = Utility.NullToZero(objRow("Course_id"))
            objSchema.Goods_id = Utility.NullToZero(objRow("Goods_id"))
            objSchema.Goods_name = Utility.NullToString(objRow("Goods_name"))
            objSchema.Actions_id = Utility.NullToZero(objRow("Actions_id"))
            objSchema.Actions_name = Utility.NullToString(objRow("Actions_name"))
            objSchema.Quantity = Utility.NullToZeroD(objRow("Quantity"))
            objSchema.Staff_id = Utility.NullToZero(objRow("Staff_id"))
            objSchema.Staff2_id = Utility.NullToZero(objRow("Staff2_id"))
            objSchema.Staff_name = Utility.NullToString(objRow("Staff_name"))
            objSchema.Staff2_name = Utility.NullToString(objRow("Staff2_name"))
            objSchema.Amount_before = Utility.NullToZeroD(objRow("Amount_before"))
            objSchema.Discount_rate = Utility.NullToZeroD(objRow("Discount_rate"))
            objSchema.Discount_amount = Utility.NullToZeroD(objRow("Discount_amount"))
            objSchema.Amount = Utility.NullToZeroD(objRow("Amount"))
            objSchema.No_tax_flag = Utility.NullToBool(objRow("No_tax_flag"))
            objSchema.Amount_true = Utility.NullToZeroD(objRow("Amount_true"))
            objSchema.Course_balance = Utility.NullToZeroD(objRow("Course_balance"))
            objSchema.Course_account_kbn = Utility.NullToZero(objRow("Course_account_kbn"))
            objSchema.Point_flag = Utility.NullToBool(objRow("Point_flag"))
            objSchema.Reservation_line_id = Utility.NullToZero(objRow("Reservation_line_id"))
            objSchema.Analysis_item_id1 = Utility.NullToZero(objRow("Analysis_item_id1"))
            objSchema.Analysis_item_name1 = Utility.NullToString(objRow("Analysis_item_name1"))
            objSchema.Analysis_item_id2 = Utility.NullToZero(objRow("Analysis_item_id2"))
            objSchema.Analysis_item_name2 = Utility.NullToString(objRow("Analysis_item_name2"))
            objSchema.Patient_name_kana = Utility.NullToString(objRow("Patient_name_kana"))
            objSchema.Marriage_flag = Utility.NullToBool(objRow("Marriage_flag"))
            objSchema.Birth_name = Utility.NullToString(objRow("Birth_name"))
            objSchema.Receipt_name = Utility.NullToString(objRow("Receipt_name"))
            objSchema.Sex_kbn = Utility.NullToZero(objRow("Sex_kbn"))
            objSchema.Birth_date = Utility.NullToDate(objRow("Birth_date"))
            ' Age is copied from the view without recalculation, matching GetByWhere rather than
            ' Extract.
            objSchema.Age = Utility.NullToZero(objRow("Age"))
            objSchema.Home_phone = Utility.NullToString(objRow("Home_phone"))
            objSchema.Contactable_home_phone_flag = Utility.NullToBool(objRow("Contactable_home_phone_flag"))
            objSchema.Mobile_phone = Utility.NullToString(objRow("Mobile_phone"))
            objSchema.Contactable_mobile_phone_flag = Utility.NullToBool(objRow("Contactable_mobile_phone_flag"))
            objSchema.Fax = Utility.NullToString(objRow("Fax"))
            objSchema.Contactable_fax_flag = Utility.NullToBool(objRow("Contactable_fax_flag"))
            objSchema.Call_by_kbn = Utility.NullToZero(objRow("Call_by_kbn"))
            objSchema.Call_by_memo = Utility.NullToString(objRow("Call_by_memo"))
            objSchema.Mail_personal = Utility.NullToString(objRow("Mail_personal"))
            objSchema.Mail_personal_allowed_flag = Utility.NullToBool(objRow("Mail_personal_allowed_flag"))
            objSchema.Mail_mobile = Utility.NullToString(objRow("Mail_mobile"))
            objSchema.Mail_mobile_allowed_flag = Utility.NullToBool(objRow("Mail_mobile_allowed_flag"))
            objSchema.Zip_code_home = Utility.NullToString(objRow("Zip_code_home"))
            objSchema.Address_home1 = Utility.NullToString(objRow("Address_home1"))
            objSchema.Address_home2 = Utility.NullToString(objRow("Address_home2"))
            objSchema.Dm_home_flag = Utility.NullToBool(objRow("Dm_home_flag"))
            objSchema.Other_name = Utility.NullToString(objRow("Other_name"))
            objSchema.Zip_code_other = Utility.NullToString(objRow("Zip_code_other"))
            objSchema.Address_other1 = Utility.NullToString(objRow("Address_other1"))
            objSchema.Address_other2 = Utility.NullToString(objRow("Address_other2"))
            objSchema.Dm_other_flag = Utility.NullToBool(objRow("Dm_other_flag"))
            objSchema.First_visit_date = Utility.NullToDate(objRow("First_visit_date"))
            objSchema.Precautions = Utility.NullToString(objRow("Precautions"))
            objSchema.Occupation_name = Utility.NullToString(objRow("Occupation_name"))
            objSchema.Death_flag = Utility.NullToBool(objRow("Death_flag"))
            objSchema.Death_date = Utility.NullToDate(objRow("Death_date"))
            objSchema.Point_member_flag = Utility.NullToBool(objRow("Point_member_flag"))
            objSchema.Introduce_name = Utility.NullToString(objRow("Introduce_name"))
            objSchema.Special_name1 = Utility.NullToString(objRow("Special_name1"))
            objSchema.Special_name2 = Utility.NullToString(objRow("Special_name2"))
            objSchema.Special_name3 = Utility.NullToString(objRow("Special_name3"))
            objSchema.Height = Utility.NullToZeroD(objRow("Height"))
            objSchema.Weight = Utility.NullToZeroD(objRow("Weight"))
            objSchema.Blood_rhway_kbn = Utility.NullToZero(objRow("Blood_rhway_kbn"))
            objSchema.Blood_abway_kbn = Utility.NullToZero(objRow("Blood_abway_kbn"))
            objSchema.Smoking_flag = Utility.NullToBool(objRow("Smoking_flag"))
            objSchema.Smoking_detail = Utility.NullToString(objRow("Smoking_detail"))
            objSchema.Drinking_flag = Utility.NullToBool(objRow("Drinking_flag"))
            objSchema.Drinking_detail = Utility.NullToString(objRow("Drinking_detail"))
            objSchema.Infection_name1 = Utility.NullToString(objRow("Infection_name1"))
            objSchema.Infection_name2 = Utility.NullToString(objRow("Infection_name2"))
            objSchema.Infection_name3 = Utility.NullToString(objRow("Infection_name3"))
            objSchema.Allergy_name1 = Utility.NullToString(objRow("Allergy_name1"))
            objSchema.Allergy_name2 = Utility.NullToString(objRow("Allergy_name2"))
            objSchema.Allergy_name3 = Utility.NullToString(objRow("Allergy_name3"))
            objSchema.Infection_remarks = Utility.NullToString(objRow("Infection_remarks"))
            objSchema.Medical_history = Utility.NullToString(objRow("Medical_history"))
            objSchema.Other_clinic_time_1 = Utility.NullToString(objRow("Other_clinic_time_1"))
            objSchema.Other_clinic_content_1 = Utility.NullToString(objRow("Other_clinic_content_1"))
            objSchema.Other_clinic_time_2 = Utility.NullToString(objRow("Other_clinic_time_2"))
            objSchema.Other_clinic_content_2 = Utility.NullToString(objRow("Other_clinic_content_2"))
            objSchema.Staff_job_name1 = Utility.NullToString(objRow("Staff_job_name1"))
            objSchema.Staff_name1 = Utility.NullToString(objRow("Staff_name1"))
            objSchema.Staff_job_name2 = Utility.NullToString(objRow("Staff_job_name2"))
            objSchema.Staff_name2 = Utility.NullToString(objRow("Staff_name2"))
            objSchema.Reception_date = Utility.NullToDate(objRow("Reception_date"))
            objSchema.Patient_pconnect_id = Utility.NullToZero(objRow("Patient_pconnect_id"))
            objSchema.Patient_pconnect_create_date = Utility.NullToDate(objRow("Patient_pconnect_create_date"))
            objSchema.Foreigner_flag = Utility.NullToBool(objRow("Foreigner_flag"))
            objSchema.Monitor_flag = Utility.NullToBool(objRow("Monitor_flag"))
            objSchema.Base_id = Utility.NullToZero(objRow("Base_id"))
            objSchema.Create_date = Utility.NullToDate(objRow("Create_date"))
            objSchema.Create_user_id = Utility.NullToZero(objRow("Create_user_id"))
            objSchema.Update_date = Utility.NullToDate(objRow("Update_date"))
            objSchema.Update_user_id = Utility.NullToZero(objRow("Update_user_id"))
            objSchema.Data_state = Utility.NullToZero(objRow("Data_state"))

            ' Attaches the filled row to the table. A row created by the factory but never added
            ' would not appear in the result.
            objSchemaTable.AddAccount_line_search_viewRow(objSchema)
        Next

        Return objSchemaTable
    End Function
#End Region

#Region "<CountAll>データ件数を取得する"
    '******************************************************************************
    ' データの件数を取得する
    ' 
    '******************************************************************************
    Public Shared Function CountAll() As Integer

        ' Counts only non-deleted rows, using the same filter text as GetAll and GetTable. For the
        ' same data the three agree on how many lines exist.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function
#End Region

#Region "<Count>データの件数を取得する"
    '******************************************************************************
    'データの件数を取得する
    ' 
    '******************************************************************************
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        ' Returns COUNT(*) over the view for the given fragment, with the same WHERE rules as
        ' GetByWhere, so an empty string also counts deleted rows. The count and a later
        ' GetByWhere call run as separate queries, so data changed in between can make them
        ' differ.
        Dim objScalar As Object

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT COUNT(*) FROM account_line_search_view ")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        ' GetScalar returns the single value of the COUNT query as an Object.
        objScalar = DataHandler.GetScalar(strSQL.ToString)

        ' CInt converts the database's count to Integer. A count above 2,147,483,647 would raise
        ' OverflowException, since CInt checks the range.
        Return CInt(objScalar)

    End Function
#End Region

#Region "<Extract>データを抽出する"
    '******************************************************************************
    ' データを抽出する
    ' 
    '
    '******************************************************************************
    Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Common.Model) Implements IDataExtractable.Extract
        ' Implements IDataExtractable by loading rows through GetByWhere with the caller's
        ' e.WhereSQL, then recalculating Age from Birth_date relative to the current date. Results
        ' are returned as Common.Model items. Because the rows come from GetByWhere, all path-name
        ' properties are empty strings and deleted rows are included unless e.WhereSQL excludes
        ' them.
        Dim business As Account_line_search_view
        Dim results As New List(Of Common.Model)

        ' GetByWhere is called once. The loop works on the fresh list it returns, so changing Age
        ' here affects only these objects.
        For Each business In GetByWhere(e.WhereSQL)

            '抽出した生年月日、カレンダーデート（年月日）から年齢を求める
            If business.Birth_date <> Nothing And business.Birth_date <> Nothing Then
                '年齢計算実行
                business.Age = Utility.GetAge(business.Birth_date, Today)
            End If
            ' Before each add, Age has been replaced by Utility.GetAge(Birth_date, Today) whenever
            ' Birth_date differs from the default Date value, which is what Nothing means for a
            ' Date. The same data therefore gives different ages on different days. When
            ' Birth_date equals the default, the view's stored Age is kept.
            results.Add(business)
        Next

        ' An empty list comes back when e.WhereSQL matches nothing. The result is never Nothing.
        Return results
    End Function

#End Region

#Region "<GetBySearchDataByTreatmentHierarchy>必要な項目でソート&データを取得する"
    ''' <summary>
    ''' Returns view rows joined with two path expansions: the treatment tree and the goods tree are
    ''' each unrolled into up to five ancestor names (p1 root to p5). The caller's whereSQL is then
    ''' applied, rows are sorted by patient_id and mapped to objects, and Age is recalculated. This
    ''' is the only method that fills the Treatment_p*_name and Goods_p*_name properties.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetBySearchDataByTreatmentHierarchy(ByVal whereSQL As String) As List(Of Account_line_search_view)
        Dim objTable As DataTable
        Dim objRow As DataRow
        Dim objBusiness As Account_line_search_view
        Dim objBusiness_list As List(Of Account_line_search_view)

        Dim strSQL As New System.Text.StringBuilder

        ' The output columns are every view column (c.*) plus the ten path names. level, parent
        ' ids and the subqueries' own ids are not selected, so they appear only in the joined rows
        ' the WHERE clause sees, not in the mapped objects.
        strSQL.Append("SELECT    c.*, ")
        strSQL.Append("split_treatment_tb.treatment_p1_name, ")
        strSQL.Append("split_treatment_tb.treatment_p2_name, ")
        strSQL.Append("split_treatment_tb.treatment_p3_name, ")
        strSQL.Append("split_treatment_tb.treatment_p4_name, ")
        strSQL.Append("split_treatment_tb.treatment_p5_name ")

        strSQL.Append(", split_goods.goods_p1_name, ")
        strSQL.Append("split_goods.goods_p2_name, ")
        strSQL.Append("split_goods.goods_p3_name, ")
        strSQL.Append("split_goods.goods_p4_name, ")
        strSQL.Append("split_goods.goods_p5_name ")

        ' LEFT JOIN keeps every view row even when its treatment_id has no node in the expanded
        ' tree, for example 0 or an id whose chain never reaches a root. Such rows get NULL path
        ' columns, which NullToString converts below.
        strSQL.Append(" from account_line_search_view  c left join  ")
        ' A recursive common table expression walks the treatment table from roots downward. It is
        ' wrapped in two derived tables so the WITH can sit inside the FROM clause, and the
        ' database must support WITH RECURSIVE.
        strSQL.Append("( select * from (WITH recursive t1 AS ")
        strSQL.Append("(  ")
        ' Anchor rows are roots, meaning parent_treatment_id = 0. Each starts at level 1 with its
        ' own name in p1 and empty strings in p2 to p5, so a root-level treatment ends with only
        ' p1 filled.
        strSQL.Append("       SELECT treatment_id, ")
        strSQL.Append("              parent_treatment_id, ")
        strSQL.Append("              1              AS level , ")
        strSQL.Append("              treatment_name AS treatment_p1_name , ")
        strSQL.Append("              ''             AS treatment_p2_name , ")
        strSQL.Append("              ''             AS treatment_p3_name , ")
        strSQL.Append("              ''             AS treatment_p4_name , ")
        strSQL.Append("              ''             AS treatment_p5_name  ")
        strSQL.Append("       FROM   treatment  ")
        strSQL.Append("       WHERE  parent_treatment_id = 0  ")
        strSQL.Append("       UNION ALL  ")
        ' Each recursive step adds the children of rows already found, one level deeper, copying
        ' p1 and the parent's other path names. Example: root A (level 1), its child B becomes
        ' level 2 with p1=A, p2=B; B's child C becomes level 3 with p1=A, p2=B, p3=C, and p4 and
        ' p5 stay empty.
        strSQL.Append("       SELECT g.treatment_id,  ")
        strSQL.Append("              g.parent_treatment_id, ")
        strSQL.Append("              t1.level + 1    AS level ,  ")
        strSQL.Append("              t1.treatment_p1_name AS treatment_p1_name, ")
        ' Exactly one of these CASE branches fires for a parent at level 1 to 4, writing the
        ' child's name into the slot for the child's level. When the parent is at level 5 or
        ' deeper, no branch matches. The child then repeats its parent's five names and its own
        ' name appears nowhere, so paths beyond five levels are truncated to their first five
        ' names.
        strSQL.Append("              CASE WHEN t1.level = 1 THEN g.treatment_name ELSE t1.treatment_p2_name END AS treatment_p2_name, ")
        strSQL.Append("              CASE WHEN t1.level = 2 THEN g.treatment_name ELSE t1.treatment_p3_name END AS treatment_p3_name, ")
        strSQL.Append("              CASE WHEN t1.level = 3 THEN g.treatment_name ELSE t1.treatment_p4_name END AS treatment_p4_name, ")
        strSQL.Append("              CASE WHEN t1.level = 4 THEN g.treatment_name ELSE t1.treatment_p5_name END AS treatment_p5_name ")
        strSQL.Append("       FROM   treatment g,  ")
        strSQL.Append("              t1  ")
        ' Children are found only through a parent already in t1, so only treatments whose parent
        ' chain ends at a root with parent 0 are produced. Each row has a single
        ' parent_treatment_id, so each reachable row is produced once and the recursion stops at
        ' the deepest leaf.
        strSQL.Append("       WHERE  g.parent_treatment_id = t1.treatment_id )  ")
        strSQL.Append(" SELECT *  ")
        strSQL.Append(" FROM   t1) as s) as split_treatment_tb ")
        ' The join is on the view row's own treatment_id, so the path shown is the full ancestry
        ' of the treatment on that account line, ending with the line's own treatment when it is
        ' within five levels.
        strSQL.Append(" on split_treatment_tb.treatment_id = c.treatment_id ")

        ' The goods tree gets an identical, independent expansion. Its CTE is also named t1; this
        ' causes no clash because each WITH is scoped inside its own derived table.
        strSQL.Append(" LEFT JOIN  ")
        strSQL.Append("( select * from (WITH recursive t1 AS ")
        strSQL.Append("(  ")
        strSQL.Append("       SELECT goods_id, ")
        strSQL.Append("              parent_goods_id, ")
        strSQL.Append("              1              AS level , ")
        strSQL.Append("              goods_name AS goods_p1_name , ")
        strSQL.Append("              ''             AS goods_p2_name , ")
        strSQL.Append("              ''             AS goods_p3_name , ")
        strSQL.Append("              ''             AS goods_p4_name , ")
        strSQL.Append("              ''             AS goods_p5_name  ")
        strSQL.Append("       FROM   goods  ")
        ' Goods roots are those with parent_goods_id = 0. They start at level 1 with their own
        ' name in goods_p1_name and empty strings in the other four slots.
        strSQL.Append("       WHERE  parent_goods_id = 0  ")
        strSQL.Append("       UNION ALL  ")
        strSQL.Append("       SELECT g.goods_id,  ")
        strSQL.Append("              g.parent_goods_id, ")
        strSQL.Append("              t1.level + 1    AS level ,  ")
        strSQL.Append("              t1.goods_p1_name AS goods_p1_name, ")
        ' Same slot rule as the treatment side. Example: goods root X with child Y and grandchild
        ' Z gives Z's row p1=X, p2=Y, p3=Z with p4 and p5 empty. A line whose goods_id is not in
        ' the tree gets NULLs from the LEFT JOIN.
        strSQL.Append("              CASE WHEN t1.level = 1 THEN g.goods_name ELSE t1.goods_p2_name END AS goods_p2_name, ")
        strSQL.Append("              CASE WHEN t1.level = 2 THEN g.goods_name ELSE t1.goods_p3_name END AS goods_p3_name, ")
        strSQL.Append("              CASE WHEN t1.level = 3 THEN g.goods_name ELSE t1.goods_p4_name END AS goods_p4_name, ")
        strSQL.Append("              CASE WHEN t1.level = 4 THEN g.goods_name ELSE t1.goods_p5_name END AS goods_p5_name ")
        strSQL.Append("       FROM   goods g,  ")
        strSQL.Append("              t1  ")
        strSQL.Append("       WHERE  g.parent_goods_id = t1.goods_id )  ")
        strSQL.Append(" SELECT *  ")
        strSQL.Append(" FROM   t1) as s) as split_goods ")
        ' The two joins do not depend on each other. A line with both a treatment and goods gets
        ' both paths; a line with only one gets NULLs for the other set.
        strSQL.Append(" on split_goods.goods_id = c.goods_id ")


        ' whereSQL is applied to the joined rows, not to the view alone. Columns that exist in
        ' more than one source, such as treatment_id, goods_id or level, must be qualified with
        ' c., split_treatment_tb or split_goods to avoid ambiguity. An empty string keeps all
        ' rows, deleted ones included.
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        ' Only the view has patient_id, so it needs no qualifier here. Rows for the same patient
        ' have no further ordering, so their relative order is left to the database.
        strSQL.Append(" order by  patient_id    ")


        ' The full joined result is loaded into memory in one DataTable before mapping.
        objTable = DataHandler.GetDataTable(strSQL.ToString)

        objBusiness_list = New List(Of Account_line_search_view)

        ' Mapping follows the same name-based copy as GetByWhere, except for the Age handling and
        ' the path-name columns.
        For Each objRow In objTable.Rows
            objBusiness = New Account_line_search_view
            objBusiness.Account_line_id = Utility.NullToZero(objRow("Account_line_id"))
            objBusiness.Account_id = Utility.NullToZero(objRow("Account_id"))
            objBusiness.Patient_id = Utility.NullToZero(objRow("Patient_id"))
            objBusiness.Medical_no = Utility.NullToString(objRow("Medical_no"))
            objBusiness.Patient_name = Utility.NullToString(objRow("Patient_name"))
            objBusiness.Pay_date = Utility.NullToDate(objRow("Pay_date"))
            objBusiness.Account_item_kbn = Utility.NullToZero(objRow("Account_item_kbn"))
            objBusiness.Treatment_id = Utility.NullToZero(objRow("Treatment_id"))
            objBusiness.Treatment_name = Utility.NullToString(objRow("Treatment_name"))
            objBusiness.Course_id = Utility.NullToZero(objRow("Course_id"))
            objBusiness.Goods_id = Utility.NullToZero(objRow("Goods_id"))
            objBusiness.Goods_name = Utility.NullToString(objRow("Goods_name"))
            objBusiness.Actions_id = Utility.NullToZero(objRow("Actions_id"))
            objBusiness.Actions_name = Utility.NullToString(objRow("Actions_name"))
            objBusiness.Quantity = Utility.NullToZeroD(objRow("Quantity"))
            objBusiness.Staff_id = Utility.NullToZero(objRow("Staff_id"))
            objBusiness.Staff2_id = Utility.NullToZero(objRow("Staff2_id"))
            objBusiness.Staff_name = Utility.NullToString(objRow("Staff_name"))
            objBusiness.Staff2_name = Utility.NullToString(objRow("Staff2_name"))
            objBusiness.Amount_before = Utility.NullToZeroD(objRow("Amount_before"))
            objBusiness.Discount_rate = Utility.NullToZeroD(objRow("Discount_rate"))
            objBusiness.Discount_amount = Utility.NullToZeroD(objRow("Discount_amount"))
            objBusiness.Amount = Utility.NullToZeroD(objRow("Amount"))
            objBusiness.No_tax_flag = Utility.NullToBool(objRow("No_tax_flag"))
            objBusiness.Amount_true = Utility.NullToZeroD(objRow("Amount_true"))
            objBusiness.Course_balance = Utility.NullToZeroD(objRow("Course_balance"))
            objBusiness.Course_account_kbn = Utility.NullToZero(objRow("Course_account_kbn"))
            objBusiness.Point_flag = Utility.NullToBool(objRow("Point_flag"))
            objBusiness.Reservation_line_id = Utility.NullToZero(objRow("Reservation_line_id"))
            objBusiness.Analysis_item_id1 = Utility.NullToZero(objRow("Analysis_item_id1"))
            objBusiness.Analysis_item_name1 = Utility.NullToString(objRow("Analysis_item_name1"))
            objBusiness.Analysis_item_id2 = Utility.NullToZero(objRow("Analysis_item_id2"))
            objBusiness.Analysis_item_name2 = Utility.NullToString(objRow("Analysis_item_name2"))
            objBusiness.Patient_name_kana = Utility.NullToString(objRow("Patient_name_kana"))
            objBusiness.Marriage_flag = Utility.NullToBool(objRow("Marriage_flag"))
            objBusiness.Birth_name = Utility.NullToString(objRow("Birth_name"))
            objBusiness.Receipt_name = Utility.NullToString(objRow("Receipt_name"))
            objBusiness.Sex_kbn = Utility.NullToZero(objRow("Sex_kbn"))
            objBusiness.Birth_date = Utility.NullToDate(objRow("Birth_date"))
            ' Age is recalculated with Utility.GetAge against Today when Birth_date differs from
            ' the default Date value. Otherwise the view's stored Age is used, which matches what
            ' Extract ends with for the same row.
            If objBusiness.Birth_date <> Nothing And objBusiness.Birth_date <> Nothing Then
                '年齢計算実行
                objBusiness.Age = Utility.GetAge(objBusiness.Birth_date, Today)
            Else
                objBusiness.Age = Utility.NullToZero(objRow("Age"))
            End If
            objBusiness.Home_phone = Utility.NullToString(objRow("Home_phone"))
            objBusiness.Contactable_home_phone_flag = Utility.NullToBool(objRow("Contactable_home_phone_flag"))
            objBusiness.Mobile_phone = Utility.NullToString(objRow("Mobile_phone"))
            objBusiness.Contactable_mobile_phone_flag = Utility.NullToBool(objRow("Contactable_mobile_phone_flag"))
            objBusiness.Fax = Utility.NullToString(objRow("Fax"))
            objBusiness.Contactable_fax_flag = Utility.NullToBool(objRow("Contactable_fax_flag"))
            objBusiness.Call_by_kbn = Utility.NullToZero(objRow("Call_by_kbn"))
            objBusiness.Call_by_memo = Utility.NullToString(objRow("Call_by_memo"))
            objBusiness.Mail_personal = Utility.NullToString(objRow("Mail_personal"))
            objBusiness.Mail_personal_allowed_flag = Utility.NullToBool(objRow("Mail_personal_allowed_flag"))
            objBusiness.Mail_mobile = Utility.NullToString(objRow("Mail_mobile"))
            objBusiness.Mail_mobile_allowed_flag = Utility.NullToBool(objRow("Mail_mobile_allowed_flag"))
            objBusiness.Zip_code_home = Utility.NullToString(objRow("Zip_code_home"))
            objBusiness.Address_home1 = Utility.NullToString(objRow("Address_home1"))
            objBusiness.Address_home2 = Utility.NullToString(objRow("Address_home2"))
            objBusiness.Dm_home_flag = Utility.NullToBool(objRow("Dm_home_flag"))
            objBusiness.Other_name = Utility.NullToString(objRow("Other_name"))
            objBusiness.Zip_code_other = Utility.NullToString(objRow("Zip_code_other"))
            objBusiness.Address_other1 = Utility.NullToString(objRow("Address_other1"))
            objBusiness.Address_other2 = Utility.NullToString(objRow("Address_other2"))
            objBusiness.Dm_other_flag = Utility.NullToBool(objRow("Dm_other_flag"))
            objBusiness.First_visit_date = Utility.NullToDate(objRow("First_visit_date"))
            objBusiness.Precautions = Utility.NullToString(objRow("Precautions"))
            objBusiness.Occupation_name = Utility.NullToString(objRow("Occupation_name"))
            objBusiness.Death_flag = Utility.NullToBool(objRow("Death_flag"))
            objBusiness.Death_date = Utility.NullToDate(objRow("Death_date"))
            objBusiness.Point_member_flag = Utility.NullToBool(objRow("Point_member_flag"))
            objBusiness.Introduce_name = Utility.NullToString(objRow("Introduce_name"))
            objBusiness.Special_name1 = Utility.NullToString(objRow("Special_name1"))
            objBusiness.Special_name2 = Utility.NullToString(objRow("Special_name2"))
            objBusiness.Special_name3 = Utility.NullToString(objRow("Special_name3"))
            objBusiness.Height = Utility.NullToZeroD(objRow("Height"))
            objBusiness.Weight = Utility.NullToZeroD(objRow("Weight"))
            objBusiness.Blood_rhway_kbn = Utility.NullToZero(objRow("Blood_rhway_kbn"))
            objBusiness.Blood_abway_kbn = Utility.NullToZero(objRow("Blood_abway_kbn"))
            objBusiness.Smoking_flag = Utility.NullToBool(objRow("Smoking_flag"))
            objBusiness.Smoking_detail = Utility.NullToString(objRow("Smoking_detail"))
            objBusiness.Drinking_flag = Utility.NullToBool(objRow("Drinking_flag"))
            objBusiness.Drinking_detail = Utility.NullToString(objRow("Drinking_detail"))
            objBusiness.Infection_name1 = Utility.NullToString(objRow("Infection_name1"))
            objBusiness.Infection_name2 = Utility.NullToString(objRow("Infection_name2"))
            objBusiness.Infection_name3 = Utility.NullToString(objRow("Infection_name3"))
            objBusiness.Allergy_name1 = Utility.NullToString(objRow("Allergy_name1"))
            objBusiness.Allergy_name2 = Utility.NullToString(objRow("Allergy_name2"))
            objBusiness.Allergy_name3 = Utility.NullToString(objRow("Allergy_name3"))
            objBusiness.Infection_remarks = Utility.NullToString(objRow("Infection_remarks"))
            objBusiness.Medical_history = Utility.NullToString(objRow("Medical_history"))
            objBusiness.Other_clinic_time_1 = Utility.NullToString(objRow("Other_clinic_time_1"))
            objBusiness.Other_clinic_content_1 = Utility.NullToString(objRow("Other_clinic_content_1"))
            objBusiness.Other_clinic_time_2 = Utility.NullToString(objRow("Other_clinic_time_2"))
            objBusiness.Other_clinic_content_2 = Utility.NullToString(objRow("Other_clinic_content_2"))
            objBusiness.Staff_job_name1 = Utility.NullToString(objRow("Staff_job_name1"))
            objBusiness.Staff_name1 = Utility.NullToString(objRow("Staff_name1"))
            objBusiness.Staff_job_name2 = Utility.NullToString(objRow("Staff_job_name2"))
            objBusiness.Staff_name2 = Utility.NullToString(objRow("Staff_name2"))
            objBusiness.Reception_date = Utility.NullToDate(objRow("Reception_date"))
            objBusiness.Patient_pconnect_id = Utility.NullToZero(objRow("Patient_pconnect_id"))
            objBusiness.Patient_pconnect_create_date = Utility.NullToDate(objRow("Patient_pconnect_create_date"))
            objBusiness.Foreigner_flag = Utility.NullToBool(objRow("Foreigner_flag"))
            objBusiness.Monitor_flag = Utility.NullToBool(objRow("Monitor_flag"))
            objBusiness.Base_id = Utility.NullToZero(objRow("Base_id"))
            objBusiness.Create_date = Utility.NullToDate(objRow("Create_date"))
            objBusiness.Create_user_id = Utility.NullToZero(objRow("Create_user_id"))
            objBusiness.Update_date = Utility.NullToDate(objRow("Update_date"))
            objBusiness.Update_user_id = Utility.NullToZero(objRow("Update_user_id"))
            ' Path names come from the joined columns. NULLs from an unmatched LEFT JOIN and the
            ' '' placeholders from the CTE anchor both go through NullToString before reaching the
            ' properties.
            objBusiness.Treatment_p1_name = Utility.NullToString(objRow("Treatment_p1_name"))
            objBusiness.Treatment_p2_name = Utility.NullToString(objRow("Treatment_p2_name"))
            objBusiness.Treatment_p3_name = Utility.NullToString(objRow("Treatment_p3_name"))
            objBusiness.Treatment_p4_name = Utility.NullToString(objRow("Treatment_p4_name"))
            objBusiness.Treatment_p5_name = Utility.NullToString(objRow("Treatment_p5_name"))
            objBusiness.Goods_p1_name = Utility.NullToString(objRow("Goods_p1_name"))
            objBusiness.Goods_p2_name = Utility.NullToString(objRow("Goods_p2_name"))
            objBusiness.Goods_p3_name = Utility.NullToString(objRow("Goods_p3_name"))
            objBusiness.Goods_p4_name = Utility.NullToString(objRow("Goods_p4_name"))
            objBusiness.Goods_p5_name = Utility.NullToString(objRow("Goods_p5_name"))

            objBusiness.Data_state = Utility.NullToZero(objRow("Data_state"))

            objBusiness_list.Add(objBusiness)
        Next

        ' The list keeps the patient_id order from the query. An empty list is returned when
        ' nothing matches.
        Return objBusiness_list
    End Function
#End Region

End Class


End Namespace
