Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Medicalrecord72_search_view Manager Class
    ''' </summary>
  Public NotInheritable Class Medicalrecord72_search_viewManager
    Implements IDataExtractable 

#Region "Select"
     
    ''' <summary>
    ''' Gets a row from the medicalrecord72_search_view table by its primary key
    ''' </summary>
    ''' <param name="medicalrecord72_id">The medicalrecord72_id value</param>
    ''' <returns>One Medicalrecord72_search_view object</returns>
    <DataObjectMethod(DataObjectMethodType.[Select])> _
    Public Shared Function GetByPrimaryKey(ByVal medicalrecord72_id As Integer) As Medicalrecord72_search_view
      ' Stays unassigned until the query is known to have returned a row, so the early return
      ' below never leaves a half-filled object.
      Dim data As Medicalrecord72_search_view

      Dim sql As StringBuilder = New StringBuilder
      ' SELECT * is read back by column name below, so the view must expose every column the
      ' mapping reads; a missing one makes the DataRow indexer throw ArgumentException.
      sql.Append("SELECT * FROM medicalrecord72_search_view WHERE ")
      ' The integer key is passed through Utility.ToSqlValue and embedded directly in the SQL
      ' text, the same way every other value in this class reaches the query.
      sql.Append(String.Format("medicalrecord72_id = {0}", Utility.ToSqlValue(medicalrecord72_id)))
      ' Rows whose data_state equals DataState.Deleted are excluded, so a soft-deleted record and
      ' a nonexistent key both produce the same Nothing result.
      sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

      ' DataHandler.GetDataTable runs the finished statement and returns the whole result set in
      ' memory. Every read in this class goes through it or through DataHandler.GetScalar.
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      ' An empty result yields Nothing rather than an exception or an empty object, so callers
      ' must test the return value before using it.
      If dt.Rows.Count = 0 Then
          Return Nothing
      End If

      ' Only the first row is used; if the view ever returns several rows for one
      ' medicalrecord72_id, the rest are ignored without notice.
      Dim dr As DataRow = dt.Rows(0)

      ' The column-to-property mapping that follows is repeated with the same columns and order in
      ' GetByWhere and GetTableByWhere. Adding or renaming a view column means editing all three
      ' blocks.
      data = New Medicalrecord72_search_view
      ' Each column goes through a Utility helper matched to the property's type: integers,
      ' strings, booleans, dates and, for Height and Weight, the D variant.
      data.Medicalrecord72_id =Utility.NullToZero(dr("Medicalrecord72_id"))    
      data.Patient_id =Utility.NullToZero(dr("Patient_id"))    
      data.Medical_no =Utility.NullToString(dr("Medical_no"))    
      data.Patient_name =Utility.NullToString(dr("Patient_name"))    
      data.Medicalrecord_category_id =Utility.NullToZero(dr("Medicalrecord_category_id"))    
      data.Medicalrecord_category_name =Utility.NullToString(dr("Medicalrecord_category_name"))    
      data.Patient_name_kana =Utility.NullToString(dr("Patient_name_kana"))    
      data.Marriage_flag =Utility.NullToBool(dr("Marriage_flag"))    
      data.Birth_name =Utility.NullToString(dr("Birth_name"))    
      data.Receipt_name =Utility.NullToString(dr("Receipt_name"))    
      ' The stored numeric code is cast straight to the Sex enum. CType to an enum does not check
      ' that the value is defined, so an unexpected code in the view becomes an unnamed Sex value
      ' instead of an error.
      data.Sex_kbn =CType(Utility.NullToZero( dr("Sex_kbn")),Sex)
      data.Birth_date =Utility.NullToDate(dr("Birth_date"))    
      data.Age =Utility.NullToZero(dr("Age"))    
      data.Home_phone =Utility.NullToString(dr("Home_phone"))    
      data.Contactable_home_phone_flag =Utility.NullToBool(dr("Contactable_home_phone_flag"))    
      data.Mobile_phone =Utility.NullToString(dr("Mobile_phone"))    
      data.Contactable_mobile_phone_flag =Utility.NullToBool(dr("Contactable_mobile_phone_flag"))    
      data.Fax =Utility.NullToString(dr("Fax"))    
      data.Contactable_fax_flag =Utility.NullToBool(dr("Contactable_fax_flag"))    
      ' Same unchecked enum cast as Sex_kbn, here for the CallBy code.
      data.Call_by_kbn =CType(Utility.NullToZero( dr("Call_by_kbn")),CallBy)
      data.Call_by_memo =Utility.NullToString(dr("Call_by_memo"))    
      data.Mail_personal =Utility.NullToString(dr("Mail_personal"))    
      data.Mail_personal_allowed_flag =Utility.NullToBool(dr("Mail_personal_allowed_flag"))    
      data.Mail_mobile =Utility.NullToString(dr("Mail_mobile"))    
      data.Mail_mobile_allowed_flag =Utility.NullToBool(dr("Mail_mobile_allowed_flag"))    
      data.Zip_code_home =Utility.NullToString(dr("Zip_code_home"))    
      data.Address_home1 =Utility.NullToString(dr("Address_home1"))    
      data.Address_home2 =Utility.NullToString(dr("Address_home2"))    
      data.Dm_home_flag =Utility.NullToBool(dr("Dm_home_flag"))    
      data.Other_name =Utility.NullToString(dr("Other_name"))    
      data.Zip_code_other =Utility.NullToString(dr("Zip_code_other"))    
      data.Address_other1 =Utility.NullToString(dr("Address_other1"))    
      data.Address_other2 =Utility.NullToString(dr("Address_other2"))    
      data.Dm_other_flag =Utility.NullToBool(dr("Dm_other_flag"))    
      data.First_visit_date =Utility.NullToDate(dr("First_visit_date"))    
      data.Precautions =Utility.NullToString(dr("Precautions"))    
      data.Occupation_name =Utility.NullToString(dr("Occupation_name"))    
      data.Death_flag =Utility.NullToBool(dr("Death_flag"))    
      data.Death_date =Utility.NullToDate(dr("Death_date"))    
      data.Point_member_flag =Utility.NullToBool(dr("Point_member_flag"))    
      data.Introduce_name =Utility.NullToString(dr("Introduce_name"))    
      data.Special_name1 =Utility.NullToString(dr("Special_name1"))    
      data.Special_name2 =Utility.NullToString(dr("Special_name2"))    
      data.Special_name3 =Utility.NullToString(dr("Special_name3"))    
      ' Height and Weight are the only columns read with NullToZeroD rather than NullToZero,
      ' matching their non-integer properties.
      data.Height =Utility.NullToZeroD(dr("Height"))    
      data.Weight =Utility.NullToZeroD(dr("Weight"))    
      ' Both blood-type codes use the same unchecked enum cast as Sex_kbn.
      data.Blood_rhway_kbn =CType(Utility.NullToZero( dr("Blood_rhway_kbn")),BloodRhway)
      data.Blood_abway_kbn =CType(Utility.NullToZero( dr("Blood_abway_kbn")),BloodAbway)
      data.Smoking_flag =Utility.NullToBool(dr("Smoking_flag"))    
      data.Smoking_detail =Utility.NullToString(dr("Smoking_detail"))    
      data.Drinking_flag =Utility.NullToBool(dr("Drinking_flag"))    
      data.Drinking_detail =Utility.NullToString(dr("Drinking_detail"))    
      data.Infection_name1 =Utility.NullToString(dr("Infection_name1"))    
      data.Infection_name2 =Utility.NullToString(dr("Infection_name2"))    
      data.Infection_name3 =Utility.NullToString(dr("Infection_name3"))    
      data.Allergy_name1 =Utility.NullToString(dr("Allergy_name1"))    
      data.Allergy_name2 =Utility.NullToString(dr("Allergy_name2"))    
      data.Allergy_name3 =Utility.NullToString(dr("Allergy_name3"))    
      data.Infection_remarks =Utility.NullToString(dr("Infection_remarks"))    
      data.Medical_history =Utility.NullToString(dr("Medical_history"))    
      data.Other_clinic_time_1 =Utility.NullToString(dr("Other_clinic_time_1"))    
      data.Other_clinic_content_1 =Utility.NullToString(dr("Other_clinic_content_1"))    
      data.Other_clinic_time_2 =Utility.NullToString(dr("Other_clinic_time_2"))    
      data.Other_clinic_content_2 =Utility.NullToString(dr("Other_clinic_content_2"))    
      data.Staff_job_name1 =Utility.NullToString(dr("Staff_job_name1"))    
      data.Staff_name1 =Utility.NullToString(dr("Staff_name1"))    
      data.Staff_job_name2 =Utility.NullToString(dr("Staff_job_name2"))    
      data.Staff_name2 =Utility.NullToString(dr("Staff_name2"))    
      data.Reception_date =Utility.NullToDate(dr("Reception_date"))    
      data.Patient_pconnect_id =Utility.NullToZero(dr("Patient_pconnect_id"))    
      data.Patient_pconnect_create_date =Utility.NullToDate(dr("Patient_pconnect_create_date"))    
      data.Base_id =Utility.NullToZero(dr("Base_id"))    
      data.Create_date =Utility.NullToDate(dr("Create_date"))    
      data.Create_user_id =Utility.NullToZero(dr("Create_user_id"))    
      data.Update_date =Utility.NullToDate(dr("Update_date"))    
      data.Update_user_id =Utility.NullToZero(dr("Update_user_id"))    
      ' Because the WHERE clause removed deleted rows, Data_state here is never DataState.Deleted.
      data.Data_state =CType(Utility.NullToZero( dr("Data_state")),DataState)

      ' The caller receives a freshly built object with no link back to the DataTable, so changing
      ' it does not touch the database.
      Return data
    End Function


    ''' <summary>
    ''' Retrieves all Medicalrecord72_search_view
    ''' </summary>
    ''' <returns>A List of Medicalrecord72_search_view objects</returns>
    <DataObjectMethod(DataObjectMethodType.[Select])> _
    Public Shared Function GetAll() As List(Of Medicalrecord72_search_view)
      ' GetAll adds nothing to GetByWhere beyond the non-deleted filter. When nothing matches it
      ' returns an empty list, not Nothing.
      Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Retrieves a List of Medicalrecord72_search_view objects using the supplied where 
    ''' </summary>
    ''' <param name="whereSQL">The WHERE condition to retrieve the data with</param>
    ''' <returns>A List of Medicalrecord72_search_view objects</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalrecord72_search_view)
      ' Unlike GetByPrimaryKey and GetAll, this method adds no data_state condition. Callers who
      ' want to hide deleted rows must put that test into whereSQL themselves.
      Dim sql As StringBuilder = New StringBuilder()
      sql.Append("SELECT * FROM medicalrecord72_search_view")
      Dim data As Medicalrecord72_search_view

      ' An empty whereSQL drops the WHERE clause and returns every row of the view, deleted ones
      ' included. whereSQL must not be Nothing, because .Length is read without a check.
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        ' The fragment is appended verbatim and must be valid SQL without the WHERE keyword. For
        ' example, "patient_id = 5" produces "SELECT * FROM medicalrecord72_search_view WHERE
        ' patient_id = 5".
        sql.Append(whereSQL)
      End If

      ' No ORDER BY is added, so list order is whatever the database returns for this query.
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      ' The list is created before the loop, so zero matching rows give an empty list rather than
      ' Nothing.
      Dim list As List(Of Medicalrecord72_search_view) = New List(Of Medicalrecord72_search_view)

      For Each dr As DataRow In dt.Rows

        ' A new object is created on every pass. Without it, every list entry would be the same
        ' instance holding the last row's values.
        data = New Medicalrecord72_search_view
        data.Medicalrecord72_id =Utility.NullToZero(dr("Medicalrecord72_id"))    
        data.Patient_id =Utility.NullToZero(dr("Patient_id"))    
        data.Medical_no =Utility.NullToString(dr("Medical_no"))    
        data.Patient_name =Utility.NullToString(dr("Patient_name"))    
        data.Medicalrecord_category_id =Utility.NullToZero(dr("Medicalrecord_category_id"))    
        data.Medicalrecord_category_name =Utility.NullToString(dr("Medicalrecord_category_name"))    
        data.Patient_name_kana =Utility.NullToString(dr("Patient_name_kana"))    
        data.Marriage_flag =Utility.NullToBool(dr("Marriage_flag"))    
        data.Birth_name =Utility.NullToString(dr("Birth_name"))    
        data.Receipt_name =Utility.NullToString(dr("Receipt_name"))    
        data.Sex_kbn =CType(Utility.NullToZero( dr("Sex_kbn")),Sex)
        data.Birth_date =Utility.NullToDate(dr("Birth_date"))    
        ' Age is copied as stored in the view. Only Extract recalculates it from Birth_date, so
        ' callers of this method see the view's value.
        data.Age =Utility.NullToZero(dr("Age"))    
        data.Home_phone =Utility.NullToString(dr("Home_phone"))    
        data.Contactable_home_phone_flag =Utility.NullToBool(dr("Contactable_home_phone_flag"))    
        data.Mobile_phone =Utility.NullToString(dr("Mobile_phone"))    
        data.Contactable_mobile_phone_flag =Utility.NullToBool(dr("Contactable_mobile_phone_flag"))    
        data.Fax =Utility.NullToString(dr("Fax"))    
        data.Contactable_fax_flag =Utility.NullToBool(dr("Contactable_fax_flag"))    
        data.Call_by_kbn =CType(Utility.NullToZero( dr("Call_by_kbn")),CallBy)
        data.Call_by_memo =Utility.NullToString(dr("Call_by_memo"))    
        data.Mail_personal =Utility.NullToString(dr("Mail_personal"))    
        data.Mail_personal_allowed_flag =Utility.NullToBool(dr("Mail_personal_allowed_flag"))    
        data.Mail_mobile =Utility.NullToString(dr("Mail_mobile"))    
        data.Mail_mobile_allowed_flag =Utility.NullToBool(dr("Mail_mobile_allowed_flag"))    
        data.Zip_code_home =Utility.NullToString(dr("Zip_code_home"))    
        data.Address_home1 =Utility.NullToString(dr("Address_home1"))    
        data.Address_home2 =Utility.NullToString(dr("Address_home2"))    
        data.Dm_home_flag =Utility.NullToBool(dr("Dm_home_flag"))    
        data.Other_name =Utility.NullToString(dr("Other_name"))    
        data.Zip_code_other =Utility.NullToString(dr("Zip_code_other"))    
        data.Address_other1 =Utility.NullToString(dr("Address_other1"))    
        data.Address_other2 =Utility.NullToString(dr("Address_other2"))    
        data.Dm_other_flag =Utility.NullToBool(dr("Dm_other_flag"))    
        data.First_visit_date =Utility.NullToDate(dr("First_visit_date"))    
        data.Precautions =Utility.NullToString(dr("Precautions"))    
        data.Occupation_name =Utility.NullToString(dr("Occupation_name"))    
        data.Death_flag =Utility.NullToBool(dr("Death_flag"))    
        data.Death_date =Utility.NullToDate(dr("Death_date"))    
        data.Point_member_flag =Utility.NullToBool(dr("Point_member_flag"))    
        data.Introduce_name =Utility.NullToString(dr("Introduce_name"))    
        data.Special_name1 =Utility.NullToString(dr("Special_name1"))    
        data.Special_name2 =Utility.NullToString(dr("Special_name2"))    
        data.Special_name3 =Utility.NullToString(dr("Special_name3"))    
        data.Height =Utility.NullToZeroD(dr("Height"))    
        data.Weight =Utility.NullToZeroD(dr("Weight"))    
        data.Blood_rhway_kbn =CType(Utility.NullToZero( dr("Blood_rhway_kbn")),BloodRhway)
        data.Blood_abway_kbn =CType(Utility.NullToZero( dr("Blood_abway_kbn")),BloodAbway)
        data.Smoking_flag =Utility.NullToBool(dr("Smoking_flag"))    
        data.Smoking_detail =Utility.NullToString(dr("Smoking_detail"))    
        data.Drinking_flag =Utility.NullToBool(dr("Drinking_flag"))    
        data.Drinking_detail =Utility.NullToString(dr("Drinking_detail"))    
        data.Infection_name1 =Utility.NullToString(dr("Infection_name1"))    
        data.Infection_name2 =Utility.NullToString(dr("Infection_name2"))    
        data.Infection_name3 =Utility.NullToString(dr("Infection_name3"))    
        data.Allergy_name1 =Utility.NullToString(dr("Allergy_name1"))    
        data.Allergy_name2 =Utility.NullToString(dr("Allergy_name2"))    
        data.Allergy_name3 =Utility.NullToString(dr("Allergy_name3"))    
        data.Infection_remarks =Utility.NullToString(dr("Infection_remarks"))    
        data.Medical_history =Utility.NullToString(dr("Medical_history"))    
        data.Other_clinic_time_1 =Utility.NullToString(dr("Other_clinic_time_1"))    
        data.Other_clinic_content_1 =Utility.NullToString(dr("Other_clinic_content_1"))    
        data.Other_clinic_time_2 =Utility.NullToString(dr("Other_clinic_time_2"))    
        data.Other_clinic_content_2 =Utility.NullToString(dr("Other_clinic_content_2"))    
        data.Staff_job_name1 =Utility.NullToString(dr("Staff_job_name1"))    
        data.Staff_name1 =Utility.NullToString(dr("Staff_name1"))    
        data.Staff_job_name2 =Utility.NullToString(dr("Staff_job_name2"))    
        data.Staff_name2 =Utility.NullToString(dr("Staff_name2"))    
        data.Reception_date =Utility.NullToDate(dr("Reception_date"))    
        data.Patient_pconnect_id =Utility.NullToZero(dr("Patient_pconnect_id"))    
        data.Patient_pconnect_create_date =Utility.NullToDate(dr("Patient_pconnect_create_date"))    
        data.Base_id =Utility.NullToZero(dr("Base_id"))    
        data.Create_date =Utility.NullToDate(dr("Create_date"))    
        data.Create_user_id =Utility.NullToZero(dr("Create_user_id"))    
        data.Update_date =Utility.NullToDate(dr("Update_date"))    
        data.Update_user_id =Utility.NullToZero(dr("Update_user_id"))    
        data.Data_state =CType(Utility.NullToZero( dr("Data_state")),DataState)
        ' Objects are added in DataTable row order, one per row, with no de-duplication by
        ' medicalrecord72_id.
        list.Add(data)

      Next

    ' The DataTable is not returned or kept; only the mapped objects leave this method.
    Return list
    End Function

    ''' <summary>
    ''' Retrieves a Medicalrecord72_search_viewTable object
    ''' </summary>
    ''' <returns>A Medicalrecord72_search_viewTable param</returns>
    <DataObjectMethod(DataObjectMethodType.[Select])> _
    Public Shared Function GetTable() As Medicalrecord72_search_viewTable
      ' This is the typed-table counterpart of GetAll, using the same non-deleted filter.
      Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Retrieves a Medicalrecord72_search_viewTable object using the supplied where
    ''' </summary>
    ''' <param name="whereSQL">The WHERE condition to retrieve the data with</param>
    ''' <returns>A Medicalrecord72_search_viewTable param</returns>
    <DataObjectMethod(DataObjectMethodType.[Select])> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalrecord72_search_viewTable
      ' The SQL is built exactly as in GetByWhere, with the same whereSQL contract: no WHERE
      ' keyword, not Nothing, and no automatic deleted-row filter.
      Dim sql As StringBuilder = New StringBuilder()
      sql.Append("SELECT * FROM medicalrecord72_search_view")

      ' An empty condition again means the whole view, including rows marked deleted.
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      ' The untyped result is copied field by field into the typed table below rather than
      ' returned directly, so the typed row properties decide each value's final type.
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      ' The typed table starts empty, so a query with no rows returns an empty table rather than
      ' Nothing.
      Dim typedTable As Medicalrecord72_search_viewTable = New Medicalrecord72_search_viewTable()

      Dim row As Medicalrecord72_search_viewRow
      For Each dr As DataRow In dt.Rows
        ' NewMedicalrecord72_search_viewRow creates a detached row carrying the typed table's
        ' schema. The CType gives access to the typed properties assigned below.
        row = CType(typedTable.NewMedicalrecord72_search_viewRow(),Medicalrecord72_search_viewRow)
        row.Medicalrecord72_id =Utility.NullToZero(dr("Medicalrecord72_id"))    
        row.Patient_id =Utility.NullToZero(dr("Patient_id"))    
        row.Medical_no =Utility.NullToString(dr("Medical_no"))    
        row.Patient_name =Utility.NullToString(dr("Patient_name"))    
        row.Medicalrecord_category_id =Utility.NullToZero(dr("Medicalrecord_category_id"))    
        row.Medicalrecord_category_name =Utility.NullToString(dr("Medicalrecord_category_name"))    
        row.Patient_name_kana =Utility.NullToString(dr("Patient_name_kana"))    
        row.Marriage_flag =Utility.NullToBool(dr("Marriage_flag"))    
        row.Birth_name =Utility.NullToString(dr("Birth_name"))    
        row.Receipt_name =Utility.NullToString(dr("Receipt_name"))    
        ' Enum columns receive the same unchecked casts as in the object-mapping methods.
        row.Sex_kbn =CType(Utility.NullToZero( dr("Sex_kbn")),Sex)
        row.Birth_date =Utility.NullToDate(dr("Birth_date"))    
        row.Age =Utility.NullToZero(dr("Age"))    
        row.Home_phone =Utility.NullToString(dr("Home_phone"))    
        row.Contactable_home_phone_flag =Utility.NullToBool(dr("Contactable_home_phone_flag"))    
        row.Mobile_phone =Utility.NullToString(dr("Mobile_phone"))    
        row.Contactable_mobile_phone_flag =Utility.NullToBool(dr("Contactable_mobile_phone_flag"))    
        row.Fax =Utility.NullToString(dr("Fax"))    
        row.Contactable_fax_flag =Utility.NullToBool(dr("Contactable_fax_flag"))    
        row.Call_by_kbn =CType(Utility.NullToZero( dr("Call_by_kbn")),CallBy)
        row.Call_by_memo =Utility.NullToString(dr("Call_by_memo"))    
        row.Mail_personal =Utility.NullToString(dr("Mail_personal"))    
        row.Mail_personal_allowed_flag =Utility.NullToBool(dr("Mail_personal_allowed_flag"))    
        row.Mail_mobile =Utility.NullToString(dr("Mail_mobile"))    
        row.Mail_mobile_allowed_flag =Utility.NullToBool(dr("Mail_mobile_allowed_flag"))    
        row.Zip_code_home =Utility.NullToString(dr("Zip_code_home"))    
        row.Address_home1 =Utility.NullToString(dr("Address_home1"))    
        row.Address_home2 =Utility.NullToString(dr("Address_home2"))    
        row.Dm_home_flag =Utility.NullToBool(dr("Dm_home_flag"))    
        row.Other_name =Utility.NullToString(dr("Other_name"))    
        row.Zip_code_other =Utility.NullToString(dr("Zip_code_other"))    
        row.Address_other1 =Utility.NullToString(dr("Address_other1"))    
        row.Address_other2 =Utility.NullToString(dr("Address_other2"))    
        row.Dm_other_flag =Utility.NullToBool(dr("Dm_other_flag"))    
        row.First_visit_date =Utility.NullToDate(dr("First_visit_date"))    
        row.Precautions =Utility.NullToString(dr("Precautions"))    
        row.Occupation_name =Utility.NullToString(dr("Occupation_name"))    
        row.Death_flag =Utility.NullToBool(dr("Death_flag"))    
        row.Death_date =Utility.NullToDate(dr("Death_date"))    
        row.Point_member_flag =Utility.NullToBool(dr("Point_member_flag"))    
        row.Introduce_name =Utility.NullToString(dr("Introduce_name"))    
        row.Special_name1 =Utility.NullToString(dr("Special_name1"))    
        row.Special_name2 =Utility.NullToString(dr("Special_name2"))    
        row.Special_name3 =Utility.NullToString(dr("Special_name3"))    
        row.Height =Utility.NullToZeroD(dr("Height"))    
        row.Weight =Utility.NullToZeroD(dr("Weight"))    
        row.Blood_rhway_kbn =CType(Utility.NullToZero( dr("Blood_rhway_kbn")),BloodRhway)
        row.Blood_abway_kbn =CType(Utility.NullToZero( dr("Blood_abway_kbn")),BloodAbway)
        row.Smoking_flag =Utility.NullToBool(dr("Smoking_flag"))    
        row.Smoking_detail =Utility.NullToString(dr("Smoking_detail"))    
        row.Drinking_flag =Utility.NullToBool(dr("Drinking_flag"))    
        row.Drinking_detail =Utility.NullToString(dr("Drinking_detail"))    
        row.Infection_name1 =Utility.NullToString(dr("Infection_name1"))    
        row.Infection_name2 =Utility.NullToString(dr("Infection_name2"))    
        row.Infection_name3 =Utility.NullToString(dr("Infection_name3"))    
        row.Allergy_name1 =Utility.NullToString(dr("Allergy_name1"))    
        row.Allergy_name2 =Utility.NullToString(dr("Allergy_name2"))    
        row.Allergy_name3 =Utility.NullToString(dr("Allergy_name3"))    
        row.Infection_remarks =Utility.NullToString(dr("Infection_remarks"))    
        row.Medical_history =Utility.NullToString(dr("Medical_history"))    
        row.Other_clinic_time_1 =Utility.NullToString(dr("Other_clinic_time_1"))    
        row.Other_clinic_content_1 =Utility.NullToString(dr("Other_clinic_content_1"))    
        row.Other_clinic_time_2 =Utility.NullToString(dr("Other_clinic_time_2"))    
        row.Other_clinic_content_2 =Utility.NullToString(dr("Other_clinic_content_2"))    
        row.Staff_job_name1 =Utility.NullToString(dr("Staff_job_name1"))    
        row.Staff_name1 =Utility.NullToString(dr("Staff_name1"))    
        row.Staff_job_name2 =Utility.NullToString(dr("Staff_job_name2"))    
        row.Staff_name2 =Utility.NullToString(dr("Staff_name2"))    
        row.Reception_date =Utility.NullToDate(dr("Reception_date"))    
        row.Patient_pconnect_id =Utility.NullToZero(dr("Patient_pconnect_id"))    
        row.Patient_pconnect_create_date =Utility.NullToDate(dr("Patient_pconnect_create_date"))    
        row.Base_id =Utility.NullToZero(dr("Base_id"))    
        row.Create_date =Utility.NullToDate(dr("Create_date"))    
        row.Create_user_id =Utility.NullToZero(dr("Create_user_id"))    
        row.Update_date =Utility.NullToDate(dr("Update_date"))    
        row.Update_user_id =Utility.NullToZero(dr("Update_user_id"))    
        row.Data_state =CType(Utility.NullToZero( dr("Data_state")),DataState)
          ' The row becomes part of typedTable.Rows only at this call. If an assignment above
          ' throws, that row is never added.
          typedTable.AddMedicalrecord72_search_viewRow(row)
      Next

      ' The typed table is filled purely from the query result and is not attached to a data
      ' adapter here.
      Return typedTable
    End Function

    ''' <summary>
    ''' CountAll applies the same non-deleted filter as GetAll and GetTable, so for the same data
    ''' its count matches the size of GetAll's list.
    ''' </summary>
    Public Shared Function CountAll() As Integer
      Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The whereSQL contract matches GetByWhere: a raw condition without WHERE, and an empty string
    ''' counts every row, deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim sql As StringBuilder = New StringBuilder()
      ' The trailing space here plus the leading space of " WHERE " leaves two spaces in the SQL,
      ' which the database ignores.
      sql.Append("SELECT COUNT(*) FROM medicalrecord72_search_view ")

      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      ' GetScalar's result is converted with CInt; a count larger than Integer.MaxValue would
      ' overflow during this conversion.
      Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
   
    ''' <summary>
    ''' Extract implements IDataExtractable.Extract. It is an instance method, unlike every other
    ''' member here, so callers need an instance of this manager to reach it.
    ''' </summary>
    Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of Model) Implements IDataExtractable.Extract
      ' Each Medicalrecord72_search_view is added to a List(Of Model), so the record type must be
      ' usable as a Model.
      Dim result As New List(Of Model)
	  Dim project As Medicalrecord72_search_view
	  ' e.WhereSQL goes straight to GetByWhere, which adds no data_state filter. Deleted records
	  ' are extracted unless the event arguments' condition excludes them.
	  For Each project In GetByWhere(e.WhereSQL)
                ' For a Date, Nothing means the type's default value, which is also Date.MinValue,
                ' so both tests check the same value. A record whose birth date equals it keeps
                ' the Age that came from the view.
                If project.Birth_date <> Nothing AndAlso project.Birth_date <> Date.MinValue Then
                    ' Age is recalculated with Utility.GetAge as of today's local date, replacing
                    ' the view's value only in the extracted objects; the database is not updated.
                    project.Age = Utility.GetAge(project.Birth_date, Today)
                End If

        ' Every record returned by GetByWhere is added, whether or not its Age was recalculated.
        result.Add(project)
      Next

      ' The result is one Model per matching view row, in the order GetByWhere returned them.
      Return result
    End Function

#End Region

  End Class

End Namespace
