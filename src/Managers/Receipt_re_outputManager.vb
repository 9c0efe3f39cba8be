Option Explicit On
Option Strict On

Imports System
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Lists receipt sums for re-output. Each row of division_receipt_sum is combined with its
    ''' patient's number and name and its treatment user's name, and the result becomes a
    ''' Receipt_re_output object. Filtering is left entirely to the caller's whereSQL.
    ''' </summary>
    Public Class Receipt_re_outputManager

        'Receipt_Search用　-------------------
        ''' <summary>
        ''' Returns a collection of all Receipt_re_output objects matching the search criteria.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_re_output)
            Dim sql As New StringBuilder()

            ' Every column is aliased to a plain name so the mapping below can find it, even where
            ' several joined tables have a column with the same name.
            sql.Append("SELECT dr.division_receipt_sum_id AS division_receipt_sum_id, dr.examination_date AS examination_date, dr.medical_seq AS medical_seq")
            sql.Append(", dr.patient_id AS patient_id, dr.treatment_user_id AS treatment_user_id, dr.fault_kbn AS fault_kbn, dr.fault_examination_month AS fault_examination_month")
            sql.Append(", dr.insurance_combi")
            sql.Append(", pt.medical_no AS medical_no, pt.first_name AS first_name, pt.last_name AS last_name")
            sql.Append(", tu.treatment_user_name AS treatment_user_name")
            sql.Append(" FROM division_receipt_sum dr ")
            ' LEFT JOINs keep a receipt sum even when its patient or treatment user row is
            ' missing. Those name columns then come back NULL and are read as empty strings.
            sql.Append(" LEFT JOIN patient pt")
            sql.Append(" ON pt.patient_id = dr.patient_id ")
            sql.Append(" LEFT JOIN treatment_user tu ")
            sql.Append(" ON tu.treatment_user_id = dr.treatment_user_id ")

            ' whereSQL should qualify columns with dr, pt or tu, because names such as patient_id
            ' and treatment_user_id exist in more than one joined table. An empty string returns
            ' every receipt sum, with no data_state filtering.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' Execute the query
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim results As New List(Of Receipt_re_output)
            For Each row As DataRow In table.Rows
                Dim result As New Receipt_re_output
                ' The aliases are lower case and the reads are mixed case. This works because
                ' DataTable column lookup falls back to case-insensitive matching.
                result.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                result.Patient_id = Utility.NullToZero(row("Patient_id"))
                result.Examination_date = Utility.NullToDate(row("Examination_date"))
                result.Medical_seq = Utility.NullToZero(row("Medical_seq"))
                result.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                result.Insurance_combi = Utility.NullToString(row("Insurance_combi"))
                ' Fault_kbn is read as a plain number here. Unlike in Receipt_output_viewManager,
                ' it is not cast to an enum.
                result.Fault_kbn = Utility.NullToZero(row("Fault_kbn"))
                result.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                result.First_name = Utility.NullToString(row("first_name"))
                result.Last_name = Utility.NullToString(row("last_name"))
                result.Medical_no = Utility.NullToString(row("medical_no"))
                result.Treatment_user_name = Utility.NullToString(row("treatment_user_name"))
                results.Add(result)
            Next
            Return results
        End Function
    End Class
End Namespace
