Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Shared data-access gateway for the patient_insurance table. Each member builds a SQL string by
''' concatenation and passes it to DataHandler. Reads copy each column into
''' Business.Patient_insurance objects or typed Patient_insuranceRow rows. Writes take a
''' Models.Patient_insurance, check it first, then emit INSERT or UPDATE. GetByPrimaryKey, GetAll,
''' GetTable, CountAll, GetNewInsuraneSeq and GetPatientInsuranceCategory hide rows whose data_state
''' equals Enums.DataState.Deleted. The ByWhere variants apply only the condition the caller passes,
''' and Delete removes rows outright.
''' </summary>
Public NotInheritable Class Patient_insuranceManager

#Region "Constructors"
    ''' <summary>
    ''' Empty public constructor; every member is Shared, so callers use the class name directly and
    ''' an instance carries no state.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region 'Constructors

#Region "Methods - Public - Singleton"

    ''' <summary>
    ''' The DataObjectMethod attribute lets design-time tools such as ObjectDataSource list this as
    ''' a Select method; False marks it as not the default one.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal patient_insurance_id As Integer) As Business.Patient_insurance
        ' The extra data_state condition treats a soft-deleted record the same as a missing one,
        ' and Nothing is returned in both cases, so callers must check for Nothing before using
        ' the result.
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_insurance WHERE ")
        sql.Append(String.Format("patient_insurance_id = {0}", Utility.ToSqlValue(patient_insurance_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is mapped; any further rows matching the key would be ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Business.Patient_insurance()
        ' Columns are read by name, and DataRow lookup by name falls back to a case-insensitive
        ' match, so these mixed-case names find the lower-case columns used in the INSERT and
        ' UPDATE statements. A column absent from the result set makes the indexer throw
        ' ArgumentException. Each value goes through the Utility.NullTo helper that matches the
        ' property's type, so a raw DBNull is not assigned to the property.
        biz.Patient_insurance_id = Utility.NullToZero(dr("Patient_insurance_id"))
        biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
        biz.Insurance_seq = Utility.NullToZero(dr("Insurance_seq"))
        biz.Insurance_no = Utility.NullToString(dr("Insurance_no"))
        biz.Insurer_no = Utility.NullToString(dr("Insurer_no"))
        biz.Insurer_first_name = Utility.NullToString(dr("Insurer_first_name"))
        biz.Insurer_last_name = Utility.NullToString(dr("Insurer_last_name"))
        biz.Family = Utility.NullToString(dr("Family"))
        biz.Rate = Utility.NullToZero(dr("Rate"))
        biz.Renewal = Utility.NullToString(dr("Renewal"))
        biz.Reason = Utility.NullToString(dr("Reason"))
        biz.Delivering_no = Utility.NullToString(dr("Delivering_no"))
        biz.Insurance_code = Utility.NullToString(dr("Insurance_code"))
        biz.Insurance_num = Utility.NullToString(dr("Insurance_num"))
        biz.Special_item = Utility.NullToString(dr("Special_item"))
        biz.Qualification_date = Utility.NullToDate(dr("Qualification_date"))
        biz.Application_start_date = Utility.NullToDate(dr("Application_start_date"))
        biz.Application_end_date = Utility.NullToDate(dr("Application_end_date"))
        biz.Check_date = Utility.NullToDate(dr("Check_date"))
        biz.Age_kbn = Utility.NullToString(dr("Age_kbn"))
        biz.Largemedical_id = Utility.NullToZero(dr("Largemedical_id"))
        biz.Insurance_change_flg = Utility.NullToBool(dr("Insurance_change_flg"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' The stored integer is cast straight to Enums.DataState; CType on an enum does not check
        ' that the number is a defined member, so an unexpected stored value passes through
        ' unchanged.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        biz.Main_first_name = Utility.NullToString(dr("Main_first_name"))
        biz.Main_last_name = Utility.NullToString(dr("Main_last_name"))
        biz.Ins_address1 = Utility.NullToString(dr("Ins_address1"))
        biz.Ins_address2 = Utility.NullToString(dr("Ins_address2"))
        biz.Ins_phone = Utility.NullToString(dr("Ins_phone"))
        biz.Ins_title = Utility.NullToString(dr("Ins_title"))
        biz.Office_address1 = Utility.NullToString(dr("Office_address1"))
        biz.Office_address2 = Utility.NullToString(dr("Office_address2"))
        biz.Office_phone = Utility.NullToString(dr("Office_phone"))
        biz.Office_title = Utility.NullToString(dr("Office_title"))
        biz.Insurer_first_name_kana = Utility.NullToString(dr("Insurer_first_name_kana"))
        biz.Insurer_last_name_kana = Utility.NullToString(dr("Insurer_last_name_kana"))
        Return biz
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Patient_insurance)
        ' GetByWhere with only the not-deleted filter, so it returns every live record across all
        ' patients, in whatever order the database yields since no ORDER BY is added.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Patient_insurance)
        ' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition with
        ' its literals already formatted. An empty string returns every row, including
        ' soft-deleted ones, and Nothing throws NullReferenceException at .Length. Unlike GetAll,
        ' no data_state filter is added here, so callers who want to hide deleted records must
        ' include that condition themselves. No rows gives an empty list, not Nothing.
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_insurance")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim list As New List(Of Business.Patient_insurance)

        For Each dr As DataRow In dt.Rows
            ' This column-to-property mapping repeats the one in GetByPrimaryKey and
            ' GetTableByWhere. A new column must be added in all three places, and in Insert and
            ' Update, for a record to round-trip.
            Dim biz As New Business.Patient_insurance()
            biz.Patient_insurance_id = Utility.NullToZero(dr("Patient_insurance_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Insurance_seq = Utility.NullToZero(dr("Insurance_seq"))
            biz.Insurance_no = Utility.NullToString(dr("Insurance_no"))
            biz.Insurer_no = Utility.NullToString(dr("Insurer_no"))
            biz.Insurer_first_name = Utility.NullToString(dr("Insurer_first_name"))
            biz.Insurer_last_name = Utility.NullToString(dr("Insurer_last_name"))
            biz.Family = Utility.NullToString(dr("Family"))
            biz.Rate = Utility.NullToZero(dr("Rate"))
            biz.Renewal = Utility.NullToString(dr("Renewal"))
            biz.Reason = Utility.NullToString(dr("Reason"))
            biz.Delivering_no = Utility.NullToString(dr("Delivering_no"))
            biz.Insurance_code = Utility.NullToString(dr("Insurance_code"))
            biz.Insurance_num = Utility.NullToString(dr("Insurance_num"))
            biz.Special_item = Utility.NullToString(dr("Special_item"))
            biz.Qualification_date = Utility.NullToDate(dr("Qualification_date"))
            biz.Application_start_date = Utility.NullToDate(dr("Application_start_date"))
            biz.Application_end_date = Utility.NullToDate(dr("Application_end_date"))
            biz.Check_date = Utility.NullToDate(dr("Check_date"))
            biz.Age_kbn = Utility.NullToString(dr("Age_kbn"))
            biz.Largemedical_id = Utility.NullToZero(dr("Largemedical_id"))
            biz.Insurance_change_flg = Utility.NullToBool(dr("Insurance_change_flg"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            biz.Main_first_name = Utility.NullToString(dr("Main_first_name"))
            biz.Main_last_name = Utility.NullToString(dr("Main_last_name"))
            biz.Ins_address1 = Utility.NullToString(dr("Ins_address1"))
            biz.Ins_address2 = Utility.NullToString(dr("Ins_address2"))
            biz.Ins_phone = Utility.NullToString(dr("Ins_phone"))
            biz.Ins_title = Utility.NullToString(dr("Ins_title"))
            biz.Office_address1 = Utility.NullToString(dr("Office_address1"))
            biz.Office_address2 = Utility.NullToString(dr("Office_address2"))
            biz.Office_phone = Utility.NullToString(dr("Office_phone"))
            biz.Office_title = Utility.NullToString(dr("Office_title"))
            biz.Insurer_first_name_kana = Utility.NullToString(dr("Insurer_first_name_kana"))
            biz.Insurer_last_name_kana = Utility.NullToString(dr("Insurer_last_name_kana"))
            list.Add(biz)
        Next
        Return list
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Patient_insuranceTable
        ' Same not-deleted filter as GetAll, but the records come back as a typed
        ' Patient_insuranceTable instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_insuranceTable
        ' Builds the same query text as GetByWhere, with the same rules for whereSQL: it is used
        ' verbatim, an empty string means no filter, and no data_state condition is added.
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM patient_insurance")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim table As New Patient_insuranceTable()

        For Each dr As DataRow In dt.Rows
            ' NewPatient_insuranceRow creates a row that has the table's schema but is not yet in
            ' the table. The row is filled first and only then attached by
            ' AddPatient_insuranceRow, so a failure while reading a column leaves no half-filled
            ' row behind.
            Dim row As Patient_insuranceRow = table.NewPatient_insuranceRow()
            row.Patient_insurance_id = Utility.NullToZero(dr("Patient_insurance_id"))
            row.Patient_id = Utility.NullToZero(dr("Patient_id"))
            row.Insurance_seq = Utility.NullToZero(dr("Insurance_seq"))
            row.Insurance_no = Utility.NullToString(dr("Insurance_no"))
            row.Insurer_no = Utility.NullToString(dr("Insurer_no"))
            row.Insurer_first_name = Utility.NullToString(dr("Insurer_first_name"))
            row.Insurer_last_name = Utility.NullToString(dr("Insurer_last_name"))
            row.Family = Utility.NullToString(dr("Family"))
            row.Rate = Utility.NullToZero(dr("Rate"))
            row.Renewal = Utility.NullToString(dr("Renewal"))
            row.Reason = Utility.NullToString(dr("Reason"))
            row.Delivering_no = Utility.NullToString(dr("Delivering_no"))
            row.Insurance_code = Utility.NullToString(dr("Insurance_code"))
            row.Insurance_num = Utility.NullToString(dr("Insurance_num"))
            row.Special_item = Utility.NullToString(dr("Special_item"))
            row.Qualification_date = Utility.NullToDate(dr("Qualification_date"))
            row.Application_start_date = Utility.NullToDate(dr("Application_start_date"))
            row.Application_end_date = Utility.NullToDate(dr("Application_end_date"))
            row.Check_date = Utility.NullToDate(dr("Check_date"))
            row.Age_kbn = Utility.NullToString(dr("Age_kbn"))
            row.Largemedical_id = Utility.NullToZero(dr("Largemedical_id"))
            row.Insurance_change_flg = Utility.NullToBool(dr("Insurance_change_flg"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            row.Main_first_name = Utility.NullToString(dr("Main_first_name"))
            row.Main_last_name = Utility.NullToString(dr("Main_last_name"))
            row.Ins_address1 = Utility.NullToString(dr("Ins_address1"))
            row.Ins_address2 = Utility.NullToString(dr("Ins_address2"))
            row.Ins_phone = Utility.NullToString(dr("Ins_phone"))
            row.Ins_title = Utility.NullToString(dr("Ins_title"))
            row.Office_address1 = Utility.NullToString(dr("Office_address1"))
            row.Office_address2 = Utility.NullToString(dr("Office_address2"))
            row.Office_phone = Utility.NullToString(dr("Office_phone"))
            row.Office_title = Utility.NullToString(dr("Office_title"))
            row.Insurer_first_name_kana = Utility.NullToString(dr("Insurer_first_name_kana"))
            row.Insurer_last_name_kana = Utility.NullToString(dr("Insurer_last_name_kana"))
            table.AddPatient_insuranceRow(row)
        Next
        Return table
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Patient_insurance)
        ' Validation runs before any SQL is built, so an invalid object never reaches DataHandler;
        ' the thrown exception carries the text of BrokenRulesList.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()
        ' The column list and the VALUES list must stay in the same order, one entry each. Adding,
        ' removing or reordering a column on one side only shifts every later value into the wrong
        ' column or changes the value count.
        sql.Append("INSERT INTO patient_insurance (")
        sql.Append("patient_insurance_id")
        sql.Append(",patient_id")
        sql.Append(",insurance_seq")
        sql.Append(",insurance_no")
        sql.Append(",insurer_no")
        sql.Append(",insurer_first_name")
        sql.Append(",insurer_last_name")
        sql.Append(",family")
        sql.Append(",rate")
        sql.Append(",renewal")
        sql.Append(",reason")
        sql.Append(",delivering_no")
        sql.Append(",insurance_code")
        sql.Append(",insurance_num")
        sql.Append(",special_item")
        sql.Append(",qualification_date")
        sql.Append(",application_start_date")
        sql.Append(",application_end_date")
        sql.Append(",check_date")
        sql.Append(",age_kbn")
        sql.Append(",largemedical_id")
        sql.Append(",insurance_change_flg")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(",main_first_name")
        sql.Append(",main_last_name")
        sql.Append(",ins_address1")
        sql.Append(",ins_address2")
        sql.Append(",ins_phone")
        sql.Append(",ins_title")
        sql.Append(",office_address1")
        sql.Append(",office_address2")
        sql.Append(",office_phone")
        sql.Append(",office_title")
        sql.Append(",insurer_first_name_kana")
        sql.Append(",insurer_last_name_kana")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' patient_insurance_id is written from the object, not produced by the database, so the
        ' caller must set it beforehand, for example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Patient_insurance_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurance_seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurance_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurer_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurer_first_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurer_last_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Family))
        sql.Append(", " & Utility.ToSqlValue(biz.Rate))
        sql.Append(", " & Utility.ToSqlValue(biz.Renewal))
        sql.Append(", " & Utility.ToSqlValue(biz.Reason))
        sql.Append(", " & Utility.ToSqlValue(biz.Delivering_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurance_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurance_num))
        sql.Append(", " & Utility.ToSqlValue(biz.Special_item))
        sql.Append(", " & Utility.ToSqlValue(biz.Qualification_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Application_start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Application_end_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Check_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Age_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Largemedical_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurance_change_flg))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        ' Creation and update stamps are also taken from the object as given; nothing here fills
        ' them in.
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(", " & Utility.ToSqlValue(biz.Main_first_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Main_last_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Ins_address1))
        sql.Append(", " & Utility.ToSqlValue(biz.Ins_address2))
        sql.Append(", " & Utility.ToSqlValue(biz.Ins_phone))
        sql.Append(", " & Utility.ToSqlValue(biz.Ins_title))
        sql.Append(", " & Utility.ToSqlValue(biz.Office_address1))
        sql.Append(", " & Utility.ToSqlValue(biz.Office_address2))
        sql.Append(", " & Utility.ToSqlValue(biz.Office_phone))
        sql.Append(", " & Utility.ToSqlValue(biz.Office_title))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurer_first_name_kana))
        sql.Append(", " & Utility.ToSqlValue(biz.Insurer_last_name_kana))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Patient_insurance)
        'Check bussiness rules
        If Not biz.IsValid Then
            ' Same guard as Insert: an object that fails its business rules stops here, before any
            ' SQL is built.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()

        ' Every column except the key is overwritten, including create_date and create_user_id, so
        ' the object must carry the values it was loaded with or those stamps are replaced.
        ' AppendLine puts line breaks between the assignments, which SQL treats as plain
        ' whitespace.
        sql.Append("UPDATE patient_insurance SET ")
        sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", insurance_seq = {0}", Utility.ToSqlValue(biz.Insurance_seq)))
        sql.AppendLine(String.Format(", insurance_no = {0}", Utility.ToSqlValue(biz.Insurance_no)))
        sql.AppendLine(String.Format(", insurer_no = {0}", Utility.ToSqlValue(biz.Insurer_no)))
        sql.AppendLine(String.Format(", insurer_first_name = {0}", Utility.ToSqlValue(biz.Insurer_first_name)))
        sql.AppendLine(String.Format(", insurer_last_name = {0}", Utility.ToSqlValue(biz.Insurer_last_name)))
        sql.AppendLine(String.Format(", family = {0}", Utility.ToSqlValue(biz.Family)))
        sql.AppendLine(String.Format(", rate = {0}", Utility.ToSqlValue(biz.Rate)))
        sql.AppendLine(String.Format(", renewal = {0}", Utility.ToSqlValue(biz.Renewal)))
        sql.AppendLine(String.Format(", reason = {0}", Utility.ToSqlValue(biz.Reason)))
        sql.AppendLine(String.Format(", delivering_no = {0}", Utility.ToSqlValue(biz.Delivering_no)))
        sql.AppendLine(String.Format(", insurance_code = {0}", Utility.ToSqlValue(biz.Insurance_code)))
        sql.AppendLine(String.Format(", insurance_num = {0}", Utility.ToSqlValue(biz.Insurance_num)))
        sql.AppendLine(String.Format(", special_item = {0}", Utility.ToSqlValue(biz.Special_item)))
        sql.AppendLine(String.Format(", qualification_date = {0}", Utility.ToSqlValue(biz.Qualification_date)))
        sql.AppendLine(String.Format(", application_start_date = {0}", Utility.ToSqlValue(biz.Application_start_date)))
        sql.AppendLine(String.Format(", application_end_date = {0}", Utility.ToSqlValue(biz.Application_end_date)))
        sql.AppendLine(String.Format(", check_date = {0}", Utility.ToSqlValue(biz.Check_date)))
        sql.AppendLine(String.Format(", age_kbn = {0}", Utility.ToSqlValue(biz.Age_kbn)))
        sql.AppendLine(String.Format(", largemedical_id = {0}", Utility.ToSqlValue(biz.Largemedical_id)))
        sql.AppendLine(String.Format(", insurance_change_flg = {0}", Utility.ToSqlValue(biz.Insurance_change_flg)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        sql.AppendLine(String.Format(", main_first_name = {0}", Utility.ToSqlValue(biz.Main_first_name)))
        sql.AppendLine(String.Format(", main_last_name = {0}", Utility.ToSqlValue(biz.Main_last_name)))
        sql.AppendLine(String.Format(", ins_address1 = {0}", Utility.ToSqlValue(biz.Ins_address1)))
        sql.AppendLine(String.Format(", ins_address2 = {0}", Utility.ToSqlValue(biz.Ins_address2)))
        sql.AppendLine(String.Format(", ins_phone = {0}", Utility.ToSqlValue(biz.Ins_phone)))
        sql.AppendLine(String.Format(", ins_title = {0}", Utility.ToSqlValue(biz.Ins_title)))
        sql.AppendLine(String.Format(", office_address1 = {0}", Utility.ToSqlValue(biz.Office_address1)))
        sql.AppendLine(String.Format(", office_address2 = {0}", Utility.ToSqlValue(biz.Office_address2)))
        sql.AppendLine(String.Format(", office_phone = {0}", Utility.ToSqlValue(biz.Office_phone)))
        sql.AppendLine(String.Format(", office_title = {0}", Utility.ToSqlValue(biz.Office_title)))
        sql.AppendLine(String.Format(", insurer_first_name_kana = {0}", Utility.ToSqlValue(biz.Insurer_first_name_kana)))
        sql.AppendLine(String.Format(", insurer_last_name_kana = {0}", Utility.ToSqlValue(biz.Insurer_last_name_kana)))
        ' The key is used only to pick the row and is never changed. No data_state condition is
        ' applied, so a soft-deleted record with this id is updated too, and an id with no
        ' matching row leaves the table untouched.
        sql.Append(String.Format(" WHERE patient_insurance_id = {0}", Utility.ToSqlValue(biz.Patient_insurance_id)))


        DataHandler.Update(sql.ToString())
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal patient_insurance_id As Integer)
        ' Removes the row physically rather than setting data_state to Deleted. No data_state
        ' condition is applied, so a soft-deleted row is removed as well.
        Dim sql As New StringBuilder()

        sql.Append("DELETE FROM patient_insurance WHERE ")
        sql.Append(String.Format("patient_insurance_id = {0}", Utility.ToSqlValue(patient_insurance_id)))

        DataHandler.Delete(sql.ToString())
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder()

        sql.Append("DELETE FROM patient_insurance")
        ' Unlike the select and count helpers, WHERE is always appended here, so whereSQL must be
        ' a non-empty condition. It is used verbatim, and a condition that is true for every row
        ' removes them all, soft-deleted or not.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString())
    End Sub

    Public Shared Function CountAll() As Integer
        ' Counts live records only, the same set of rows GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder()

        ' The trailing space before " WHERE " only doubles the whitespace. An empty whereSQL
        ' counts every row, soft-deleted included, and the scalar COUNT result is converted to
        ' Integer with CType.
        sql.Append("SELECT COUNT(*) FROM patient_insurance ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder()
        ' NEXTVAL advances the PostgreSQL sequence on every call, and a number fetched but never
        ' inserted is not handed out again, so unused calls leave gaps in the ids. Insert writes
        ' Patient_insurance_id from the object, and this is how a caller can get a fresh value for
        ' it.
        sql.Append("SELECT NEXTVAL('patient_insurance_patient_insurance_id_seq')")
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

    Public Shared Function GetNewInsuraneSeq(ByVal patientID As Integer) As Integer
        Dim sql As New StringBuilder()
        ' The next per-patient sequence is the highest insurance_seq among the patient's
        ' non-deleted records plus one. With live sequences 1 and 2 the query returns 3. If
        ' sequence 3 is later soft-deleted, the next call returns 3 again, because deleted rows
        ' are left out of the MAX.
        sql.Append("SELECT MAX(insurance_seq) + 1 FROM patient_insurance")
        sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        sql.AppendFormat(" AND patient_id = {0}", patientID)

        ' When the patient has no live rows, MAX yields NULL and NULL + 1 is still NULL, so the
        ' scalar is DBNull. That case is caught here, which gives a patient's first insurance the
        ' number 1; otherwise the scalar is converted to Integer.
        If IsDBNull(DataHandler.GetScalar(sql.ToString())) Then Return 1
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetPatientInsuranceCategory(ByVal patient_id As Integer) As List(Of Business.Patient_insurance)
        ' Returns all non-deleted insurance records of one patient through GetByWhere, so the
        ' mapping rules are the same. With no ORDER BY, records come in database order rather than
        ' by insurance_seq, and a patient with no records yields an empty list.
        Dim sql As New StringBuilder()
        sql.AppendFormat("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
        sql.AppendFormat(" AND patient_id = {0}", patient_id)
        Return GetByWhere(sql.ToString())
    End Function

#End Region 'Methods - Public - Singleton

End Class
End Namespace
