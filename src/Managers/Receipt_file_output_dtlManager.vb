Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Managers

    ''' <summary>
    ''' Reads division_receipt detail rows and turns each one into a
    ''' Business.Receipt_file_output_dtl object. Each row carries the insurance combination of its
    ''' summary, reached through account_insurance and insurance_combi_view. GetByWhere builds the
    ''' SELECT as text, appends the caller's predicate and then a fixed ORDER BY, runs it through
    ''' DataHandler.GetDataTable and copies every column into a new object. Each detail's
    ''' Division_receipt_sum_id matches the id of a summary row that
    ''' Receipt_file_outputManager.GetByWhere returns. No state is kept between calls.
    ''' </summary>
    Public Class Receipt_file_output_dtlManager

        ''' <summary>
        ''' Whereǂ݉ʃ[h𐶐
        ''' </summary>
        ''' <param name="whereSQL">Where</param>
        ''' <returns>͉ʃfCN[gR[hobN</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Receipt_file_output_dtl)

            'SQLByte[worL
            Dim sbSQL As New StringBuilder

            ' The sort clause is set only after the optional WHERE has been appended, because
            ' ORDER BY has to follow the conditions.
            Dim orderbySQL As String = String.Empty

            'SQL쐬
            sbSQL.Append("SELECT ")
            ' As in the summary query, each alias repeats its column name, so the mapping loop can
            ' read values by name.
            sbSQL.Append(" dr.division_receipt_id AS division_receipt_id, dr.division_receipt_sum_id AS division_receipt_sum_id, dr.zainum AS zainum ")
            sbSQL.Append(", dr.rennum AS rennum, dr.division_code AS division_code, dr.master_code AS master_code ")
            sbSQL.Append(", dr.master_kind AS master_kind, dr.suryo AS suryo ")
            sbSQL.Append(", dr.auto_kbn AS auto_kbn, dr.tensu_discrimination AS tensu_discrimination ")
            sbSQL.Append(", dr.tensu AS tensu, dr.no_insurance AS no_insurance ")
            sbSQL.Append(", dr.input_change AS input_change, dr.doctor_code AS doctor_code, dr.insurance_remark AS insurance_remark ")
            sbSQL.Append(", dr.insurance_seq AS insurance_seq, dr.fault_examination_date AS fault_examination_date, dr.base_id AS base_id ")
            sbSQL.Append(", dr.create_date AS create_date, dr.create_user_id AS create_user_id, dr.update_date AS update_date ")
            sbSQL.Append(", dr.update_user_id AS update_user_id, dr.data_state AS data_state, dr.examination_date AS examination_date ")
            sbSQL.Append(", dr.input_1 AS input_1, dr.input_2 AS input_2, dr.input_3 AS input_3 ")
            sbSQL.Append(", dr.input_4 AS input_4")
            sbSQL.Append(", ic.insurance_combi_id AS insurance_combi_id, ic.primary_patient_insurance_id AS primary_patient_insurance_id, ic.patient_public_money_id1 AS patient_public_money_id1 ")
            sbSQL.Append(", ic.patient_public_money_id2 AS patient_public_money_id2, ic.patient_public_money_id3 AS patient_public_money_id3, ic.patient_public_money_id4 AS patient_public_money_id4 ")
            sbSQL.Append(" FROM division_receipt AS dr ")
            ' The ds join selects no column, but it lets whereSQL filter on summary fields through
            ' alias ds. If several account_insurance rows share one division_receipt_sum_id, each
            ' detail row is returned once per such row. A detail with no such row keeps null
            ' combination columns.
            sbSQL.Append(" LEFT JOIN division_receipt_sum AS ds ")
            sbSQL.Append(" ON (ds.division_receipt_sum_id = dr.division_receipt_sum_id) ")
            sbSQL.Append(" LEFT JOIN account_insurance AS a ")
            sbSQL.Append(" ON (a.division_receipt_sum_id = dr.division_receipt_sum_id) ")
            sbSQL.Append(" LEFT JOIN insurance_combi_view AS ic")
            sbSQL.Append(" ON (ic.insurance_combi_id = a.insurance_combi_id) ")

            'Where
            If whereSQL.Length > 0 Then
                ' whereSQL must not be Nothing, since its Length is read. An empty string returns
                ' all detail rows. It may use the aliases dr, ds, a and ic, and it must not carry
                ' its own ORDER BY, because one is appended after it.
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            ' Rows are grouped by division_code and then put in date order, with zainum and rennum
            ' fixing the order within a date. For example, rows for code A with zainum 2 and
            ' zainum 1 on the same date, plus a row for code B, come back as A/1, A/2, B.
            orderbySQL = " ORDER BY division_code, examination_date, zainum, rennum "
            sbSQL.Append(orderbySQL)

            Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())

            'vp[^NXɊi[
            Dim retList As New List(Of FENDAZA.Business.Receipt_file_output_dtl)
            ' One object is built per returned row. No rows gives an empty list.
            For Each row As DataRow In dt.Rows

                Dim receipt_file_output_dtl As New FENDAZA.Business.Receipt_file_output_dtl

                ' Each helper is chosen by the property's kind: NullToZero for numbers and ids,
                ' NullToString for codes and text, and NullToDate for dates.
                receipt_file_output_dtl.Division_receipt_id = Utility.NullToZero(row("Division_receipt_id"))
                receipt_file_output_dtl.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                receipt_file_output_dtl.Zainum = Utility.NullToZero(row("Zainum"))
                receipt_file_output_dtl.Rennum = Utility.NullToZero(row("Rennum"))
                receipt_file_output_dtl.Division_code = Utility.NullToString(row("Division_code"))
                receipt_file_output_dtl.Master_code = Utility.NullToString(row("Master_code"))
                receipt_file_output_dtl.Master_kind = Utility.NullToString(row("Master_kind"))
                receipt_file_output_dtl.Suryo = Utility.NullToZero(row("Suryo"))
                ' The uppercase key still finds the lowercase alias, because column lookup falls
                ' back to a case-insensitive match when no exact one exists.
                receipt_file_output_dtl.AUTO_KBN = Utility.NullToString(row("AUTO_KBN"))
                receipt_file_output_dtl.Tensu_discrimination = Utility.NullToString(row("Tensu_discrimination"))
                receipt_file_output_dtl.Tensu = Utility.NullToZero(row("Tensu"))
                receipt_file_output_dtl.No_insurance = Utility.NullToZero(row("No_insurance"))
                receipt_file_output_dtl.Input_change = Utility.NullToZero(row("Input_change"))
                receipt_file_output_dtl.Doctor_code = Utility.NullToZero(row("Doctor_code"))
                receipt_file_output_dtl.Insurance_remark = Utility.NullToString(row("Insurance_remark"))
                receipt_file_output_dtl.Insurance_seq = Utility.NullToZero(row("Insurance_seq"))
                receipt_file_output_dtl.Fault_examination_date = Utility.NullToDate(row("Fault_examination_date"))
                receipt_file_output_dtl.Base_id = Utility.NullToZero(row("Base_id"))
                receipt_file_output_dtl.Create_date = Utility.NullToDate(row("Create_date"))
                receipt_file_output_dtl.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                receipt_file_output_dtl.Update_date = Utility.NullToDate(row("Update_date"))
                receipt_file_output_dtl.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                receipt_file_output_dtl.Data_state = Utility.NullToZero(row("Data_state"))
                receipt_file_output_dtl.Examination_date = Utility.NullToDate(row("examination_date"))
                receipt_file_output_dtl.Input_1 = Utility.NullToString(row("input_1"))
                receipt_file_output_dtl.Input_2 = Utility.NullToString(row("input_2"))
                receipt_file_output_dtl.Input_3 = Utility.NullToString(row("input_3"))
                receipt_file_output_dtl.Input_4 = Utility.NullToString(row("input_4"))
                ' These values come from the view through account_insurance, so they are null
                ' before the helper runs when no account_insurance row matches.
                receipt_file_output_dtl.Insurance_combi_id = Utility.NullToZero(row("insurance_combi_id"))
                receipt_file_output_dtl.Primary_Patient_Insurance_ID = Utility.NullToZero(row("primary_patient_insurance_id"))
                receipt_file_output_dtl.Patient_Public_Money_ID1 = Utility.NullToZero(row("patient_public_money_id1"))
                receipt_file_output_dtl.Patient_Public_Money_ID2 = Utility.NullToZero(row("patient_public_money_id2"))
                receipt_file_output_dtl.Patient_Public_Money_ID3 = Utility.NullToZero(row("patient_public_money_id3"))
                receipt_file_output_dtl.Patient_Public_Money_ID4 = Utility.NullToZero(row("patient_public_money_id4"))

                retList.Add(receipt_file_output_dtl)

            Next

            Return retList

        End Function

    End Class

End Namespace
