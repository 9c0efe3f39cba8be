Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers

    ''' <summary>
    ''' Builds per-patient balance lists as of a given date from account or point tables. The kind
    ''' of balance is chosen by setting Balance before calling GetByWhere, so one instance runs one
    ''' kind of query at a time.
    ''' </summary>
    Public NotInheritable Class BalancelistManager

        ''' <summary>
        ''' One output row per patient with a positive balance. Balance holds the summed amount or
        ''' points converted to Integer.
        ''' </summary>
        Public Class Balancelist
            Public PatientNo As Integer
            Public MedicalNo As String
            Public FirstName As String
            Public LastName As String
            Public Balance As Integer
            Public ExpireDate As Date
        End Class

        Public Sub New()

        End Sub

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Function GetByWhere(ByVal examinationDate As Date, ByVal accounting_unit_id As Integer) As List(Of Balancelist)

            Dim sql As New StringBuilder

            ' _balance defaults to Deposit, so an instance whose Balance was never set returns
            ' deposit balances.
            Select Case _balance
                Case BalanceType.Uncollec
                    ' Balance = total uncollected minus total received against it, with NULL
                    ' amounts counted as 0. For example, rows with amount_uncollect 5000 and 3000
                    ' and one amount_receipt_uncollect 6000 give 2000.
                    sql.Append("SELECT a.patient_id, p.medical_no, p.first_name, p.last_name, SUM(COALESCE(a.amount_uncollect,0)) - SUM(COALESCE(a.amount_receipt_uncollect,0)) as balance ")
                    sql.Append(" FROM account a, patient p ")
                    sql.Append(String.Format(" WHERE a.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))
                    sql.Append(String.Format(" AND a.pay_date <= {0}", Utility.ToSqlValue(examinationDate)))
                    sql.Append(" AND a.patient_id = p.patient_id ")
                    sql.Append(String.Format(" AND p.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))

                    ' Any non-zero id restricts the sum to that accounting unit; 0 leaves all
                    ' units in.
                    If (accounting_unit_id = 0 OrElse accounting_unit_id = 0) = False Then
                        sql.Append(String.Format(" AND a.accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
                    End If

                    sql.Append(" GROUP BY a.patient_id, p.medical_no, p.first_name, p.last_name ")
                    ' PostgreSQL cannot use the select alias in HAVING, so the expression is
                    ' repeated. Only strictly positive balances are kept; zero or overpaid
                    ' patients are left out.
                    sql.Append(" HAVING SUM(COALESCE(a.amount_uncollect, 0)) - SUM(COALESCE(a.amount_receipt_uncollect,0)) > 0 ")
                    sql.Append(" ORDER BY a.patient_id")

                Case BalanceType.Deposit
                    ' Balance = deposits minus cash, bank and card appropriations. For example,
                    ' deposit 10000 with cash 4000 and card 6000 gives 0, which the HAVING clause
                    ' drops.
                    sql.Append(" SELECT a.patient_id, p.medical_no, p.first_name, p.last_name,  SUM(COALESCE(a.amount_deposit,0)) - SUM(COALESCE(a.amount_deposit_appropriation_cash,0)) - SUM(COALESCE(a.amount_deposit_appropriation_bank,0)) - SUM(COALESCE(a.amount_deposit_appropriation_card,0)) as balance ")
                    sql.Append(" FROM account a, patient p ")
                    sql.Append(String.Format(" WHERE a.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))
                    sql.Append(String.Format(" AND a.pay_date <= {0}", Utility.ToSqlValue(examinationDate)))
                    sql.Append(" AND a.patient_id = p.patient_id ")
                    sql.Append(String.Format(" AND p.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))
                    If (accounting_unit_id = 0 OrElse accounting_unit_id = 0) = False Then
                        sql.Append(String.Format(" AND a.accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
                    End If

                    sql.Append(" GROUP BY a.patient_id, p.medical_no, p.first_name, p.last_name ")
                    sql.Append(" HAVING SUM(COALESCE(a.amount_deposit, 0)) - SUM(COALESCE(a.amount_deposit_appropriation_cash,0)) - SUM(COALESCE(a.amount_deposit_appropriation_bank,0)) - SUM(COALESCE(a.amount_deposit_appropriation_card,0)) > 0 ")
                    sql.Append(" ORDER BY a.patient_id ")

                Case BalanceType.Point
                    ' Sums point_all, so point_history rows that spend points must hold negative
                    ' values for the sum to be a remaining balance.
                    sql.Append(" SELECT ph.patient_id, p.medical_no, p.first_name, p.last_name,   SUM(COALESCE(ph.point_all,0)) as balance ")
                    sql.Append(" FROM point_history ph,  patient p ")
                    sql.Append(String.Format(" WHERE ph.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))
                    sql.Append(String.Format(" AND ph.point_date <= {0}", Utility.ToSqlValue(examinationDate)))
                    sql.Append(" AND ph.patient_id = p.patient_id ")
                    sql.Append(String.Format(" AND p.data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))

                    sql.Append(" GROUP BY ph.patient_id, p.medical_no, p.first_name, p.last_name ")
                    sql.Append(" HAVING SUM(COALESCE(ph.point_all, 0)) > 0 ")
                    sql.Append(" ORDER BY ph.patient_id ")

                Case BalanceType.PointCommon
                    ' There is no join to patient, so medical_no and the names come back as empty
                    ' strings and patient data_state is not checked. No ORDER BY is added, so row
                    ' order is whatever the database returns.
                    sql.Append(" SELECT patient_id, '' AS medical_no, '' AS first_name, '' AS last_name,   SUM(COALESCE(point_all,0)) as balance ")
                    sql.Append(" FROM point_history_common ")
                    sql.Append(String.Format(" WHERE data_state != {0} ", Utility.ToSqlValue(Enums.DataState.Deleted)))
                    sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue(examinationDate)))
                    sql.Append(" GROUP BY patient_id ")
                    sql.Append(" HAVING SUM(COALESCE(point_all, 0)) > 0 ")
            End Select
            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim _result As New List(Of Balancelist)

            For Each _r As DataRow In dt.Rows
                Dim balanceItem As New Balancelist
                balanceItem.PatientNo = Utility.NullToZero(_r("Patient_id"))
                balanceItem.MedicalNo = Utility.NullToString(_r("medical_no"))
                balanceItem.FirstName = Utility.NullToString(_r("first_name"))
                balanceItem.LastName = Utility.NullToString(_r("last_name"))
                ' The balance column is read as a number, and the NULL conversion happens through
                ' Utility.NullToZero.
                balanceItem.Balance = Utility.NullToZero(_r("balance"))
                _result.Add(balanceItem)
            Next

            Return _result
        End Function

        ''' <summary>
        ''' Write-only. The value is read only inside GetByWhere, so it must be set on the same
        ''' instance before that call.
        ''' </summary>
        Public WriteOnly Property Balance As BalanceType
            Set(ByVal value As BalanceType)
                _balance = value
            End Set
        End Property

        Public Enum BalanceType As Integer
            Uncollec = 0
            Deposit = 1
            Point = 2
            PointCommon = 3
        End Enum

        Private _balance As BalanceType = BalanceType.Deposit
    End Class

End Namespace
