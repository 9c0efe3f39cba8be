Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Managers

    ''' <summary>
    ''' Reads division_receipt_sum rows together with data joined in from the insurance combination,
    ''' primary patient insurance, patient and treatment user tables, and turns each row into a
    ''' Business.Receipt_file_output object. GetByWhere builds one SELECT statement as text and
    ''' appends the caller's predicate. It then hands the statement to DataHandler.GetDataTable and
    ''' copies each returned column into a new object. Nothing is kept between calls, so each call
    ''' runs exactly one query. The DataObjectMethod attribute marks the method as a non-default
    ''' Select for data-source controls that bind to this class.
    ''' </summary>
    Public Class Receipt_file_outputManager

        ''' <summary>
        ''' Whereǂ݉ʃ[h𐶐
        ''' </summary>
        ''' <param name="whereSQL">Where</param>
        ''' <returns>͉ʃfCN[gR[hobN</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Receipt_file_output)

            'SQLByte[worL
            Dim sbSQL As New StringBuilder

            'SQL쐬
            sbSQL.Append("SELECT ")
            ' Every column gets an alias equal to its own name, so the DataTable columns carry
            ' these names. The mapping loop below reads them back by name. DataTable column lookup
            ' falls back to a case-insensitive match, which is why mixed-case keys such as
            ' "Division_receipt_sum_id" still find these lowercase aliases. Renaming an alias
            ' without changing the matching key makes the lookup throw when the row is read.
            sbSQL.Append(" drs.division_receipt_sum_id AS division_receipt_sum_id, drs.patient_id AS patient_id, drs.examination_date AS examination_date ")
            sbSQL.Append(", drs.medical_seq AS medical_seq, drs.treatment_user_id AS treatment_user_id, drs.burden_amount AS burden_amount ")
            sbSQL.Append(", drs.fault_kbn AS fault_kbn, drs.fault_examination_month AS fault_examination_month, drs.remarks AS remarks")
            sbSQL.Append(", drs.medical_examination_score AS medical_examination_score, drs.medical_management_score AS medical_management_score, drs.home_medical_score AS home_medical_score")
            sbSQL.Append(", drs.medicine_score AS medicine_score, drs.injection_score AS injection_score, drs.treatment_score AS treatment_score, drs.operation_score AS operation_score")
            sbSQL.Append(", drs.esthesia_score AS esthesia_score, drs.inspection_score AS inspection_score, drs.image_examination_score AS image_examination_score")
            sbSQL.Append(", drs.rehabilitation_score AS rehabilitation_score, drs.mental_score AS mental_score, drs.radiation_score AS radiation_score")
            sbSQL.Append(", drs.pathology_examination_score AS pathology_examination_score, drs.total_score AS total_score, drs.insurance_combi AS insurance_combi")
            sbSQL.Append(", drs.burden_rate AS burden_rate, drs.division_work_flag AS division_work_flag, drs.division_receipt_flag AS division_receipt_flag")
            sbSQL.Append(", drs.base_id AS base_id, drs.create_date AS create_date, drs.create_user_id AS create_user_id")
            sbSQL.Append(", drs.update_date AS update_date, drs.update_user_id AS update_user_id, drs.data_state AS data_state")
            ' These columns come from tables reached through LEFT JOINs. A summary row with no
            ' matching insurance combination, insurance, patient or treatment user is still
            ' returned, but with these columns null.
            sbSQL.Append(", pin.insurer_first_name AS insurer_first_name, pin.insurer_last_name AS insurer_last_name, pti. medical_no AS medical_no ")
            sbSQL.Append(", tru.treatment_user_name AS treatment_user_name, inc.primary_patient_insurance_id AS primary_patient_insurance_id, inc.patient_public_money_id1 AS patient_public_money_id1 ")
            sbSQL.Append(", inc.patient_public_money_id2 AS patient_public_money_id2, inc.patient_public_money_id3 AS patient_public_money_id3, inc.patient_public_money_id4 AS patient_public_money_id4 ")
            sbSQL.Append(" FROM division_receipt_sum AS drs ")
            ' The joins chain drs to inc to pin, so the primary patient insurance is found only
            ' through the combination. When no combination matches, the insurer name columns are
            ' null as well.
            sbSQL.Append(" LEFT JOIN insurance_combi AS inc ")
            sbSQL.Append(" ON (inc.insurance_combi_id = drs.insurance_combi_id) ")
            sbSQL.Append(" LEFT JOIN patient_insurance AS pin ")
            sbSQL.Append(" ON (inc.primary_patient_insurance_id = pin.patient_insurance_id) ")
            sbSQL.Append(" LEFT JOIN patient AS pti ")
            sbSQL.Append(" ON (pti.patient_id = drs.patient_id) ")
            sbSQL.Append(" LEFT JOIN treatment_user AS tru")
            sbSQL.Append(" ON (tru.treatment_user_id = drs.treatment_user_id) ")

            'Where
            If whereSQL.Length > 0 Then
                ' whereSQL must not be Nothing, because its Length is read. An empty string adds
                ' no WHERE and returns every summary row. Otherwise the text is appended as is
                ' after the joins, so it must be a complete condition expression and may refer to
                ' the aliases drs, inc, pin, pti and tru.
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            ' No ORDER BY is added, so the list keeps whatever row order the database returns.
            Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())

            'vp[^NXɊi[
            Dim retList As New List(Of FENDAZA.Business.Receipt_file_output)
            ' One object is built per returned row. An empty result gives an empty list, not
            ' Nothing.
            For Each row As DataRow In dt.Rows

                Dim receipt_file_output As New FENDAZA.Business.Receipt_file_output

                ' Each value goes through a Utility helper picked by the kind of its property.
                ' Ids, scores, flags and amounts use NullToZero, dates use NullToDate, and names,
                ' remarks and text codes use NullToString. Changing a property's type means
                ' changing the helper on its line.
                receipt_file_output.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                receipt_file_output.Patient_id = Utility.NullToZero(row("Patient_id"))
                receipt_file_output.Examination_date = Utility.NullToDate(row("Examination_date"))
                receipt_file_output.Medical_seq = Utility.NullToZero(row("Medical_seq"))
                receipt_file_output.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                receipt_file_output.Medical_examination_score = Utility.NullToZero(row("Medical_examination_score"))
                receipt_file_output.Medical_management_score = Utility.NullToZero(row("Medical_management_score"))
                receipt_file_output.Home_medical_score = Utility.NullToZero(row("Home_medical_score"))
                receipt_file_output.Medicine_score = Utility.NullToZero(row("Medicine_score"))
                receipt_file_output.Injection_score = Utility.NullToZero(row("Injection_score"))
                receipt_file_output.Treatment_score = Utility.NullToZero(row("Treatment_score"))
                receipt_file_output.Operation_score = Utility.NullToZero(row("Operation_score"))
                receipt_file_output.Esthesia_score = Utility.NullToZero(row("Esthesia_score"))
                receipt_file_output.Inspection_score = Utility.NullToZero(row("Inspection_score"))
                receipt_file_output.Image_examination_score = Utility.NullToZero(row("Image_examination_score"))
                receipt_file_output.Rehabilitation_score = Utility.NullToZero(row("Rehabilitation_score"))
                receipt_file_output.Mental_score = Utility.NullToZero(row("Mental_score"))
                receipt_file_output.Radiation_score = Utility.NullToZero(row("Radiation_score"))
                receipt_file_output.Pathology_examination_score = Utility.NullToZero(row("Pathology_examination_score"))
                receipt_file_output.Total_score = Utility.NullToZero(row("Total_score"))
                receipt_file_output.Burden_amount = Utility.NullToZero(row("Burden_amount"))
                ' Insurance_combi is read as text, unlike the numeric id columns around it.
                receipt_file_output.Insurance_combi = Utility.NullToString(row("Insurance_combi"))
                receipt_file_output.Burden_rate = Utility.NullToZero(row("Burden_rate"))
                receipt_file_output.Fault_kbn = Utility.NullToZero(row("Fault_kbn"))
                receipt_file_output.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                receipt_file_output.Remarks = Utility.NullToString(row("Remarks"))
                receipt_file_output.Division_work_flag = Utility.NullToZero(row("Division_work_flag"))
                receipt_file_output.Division_receipt_flag = Utility.NullToZero(row("Division_receipt_flag"))
                receipt_file_output.Base_id = Utility.NullToZero(row("Base_id"))
                receipt_file_output.Create_date = Utility.NullToDate(row("Create_date"))
                receipt_file_output.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                receipt_file_output.Update_date = Utility.NullToDate(row("Update_date"))
                receipt_file_output.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                receipt_file_output.Data_state = Utility.NullToZero(row("Data_state"))
                ' From here on the joined columns are read by their lowercase aliases. These are
                ' the values that come back null when a LEFT JOIN finds no match.
                receipt_file_output.Insurer_First_Name = Utility.NullToString(row("insurer_first_name"))
                receipt_file_output.Insurer_Last_Name = Utility.NullToString(row("insurer_last_name"))
                receipt_file_output.Medical_No = Utility.NullToString(row("medical_no"))
                receipt_file_output.Treatment_User_Name = Utility.NullToString(row("treatment_user_name"))
                receipt_file_output.Primary_Patient_Insurance_ID = Utility.NullToZero(row("primary_patient_insurance_id"))
                receipt_file_output.Patient_Public_Money_ID1 = Utility.NullToZero(row("patient_public_money_id1"))
                receipt_file_output.Patient_Public_Money_ID2 = Utility.NullToZero(row("patient_public_money_id2"))
                receipt_file_output.Patient_Public_Money_ID3 = Utility.NullToZero(row("patient_public_money_id3"))
                receipt_file_output.Patient_Public_Money_ID4 = Utility.NullToZero(row("patient_public_money_id4"))

                retList.Add(receipt_file_output)

            Next

            ' A new list is built on each call, so the caller may keep or change it freely.
            Return retList

        End Function

    End Class

End Namespace
