' Business-layer deposit balance record built on the inherited model: one constructor leaves every
' property at the base class's defaults, and the other fills all eight properties from its
' arguments.
Namespace Business
    Public Class Deposit_balance
        Inherits FENDAZA.Models.Deposit_balance

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(deposit_id As Integer, deposit_pay_kbn As Common.Enums.DepositPay, patient_id As Integer,
            account_id As Integer, deposit_date As Date, amount_deposit As Decimal, amount_deposit_appropriation As Decimal,
            amount_deposit_balance As Decimal)
            ' Me. is required on each line because Visual Basic ignores case, so the bare name
            ' would mean the parameter.
            Me.Deposit_id = deposit_id
            Me.Deposit_pay_kbn = deposit_pay_kbn
            Me.Patient_id = patient_id
            Me.Account_id = account_id
            Me.Deposit_date = deposit_date
            Me.Amount_deposit = amount_deposit
            Me.Amount_deposit_appropriation = amount_deposit_appropriation
            ' The balance is stored as passed; it is not computed from the deposit and
            ' appropriation amounts above.
            Me.Amount_deposit_balance = amount_deposit_balance
        End Sub

        Private Sub InitializeClass()

        End Sub

    End Class
End Namespace
