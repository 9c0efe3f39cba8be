' Three constructors are given for the inherited deposit model: empty, one argument per field, or
' a copy of a schema row. The last two set the same thirteen properties in the same order. Only
' the parameterless constructor runs InitializeClass.
Option Strict On
Option Explicit On

Imports FENDAZA.Schema
Imports FENDAZA.Base
Imports FENDAZA.Common.Enums

Namespace Business
    ''' <summary>
    ''' [入出金]
    ''' </summary>
    Public Class Deposit
        Inherits FENDAZA.Models.Deposit


#Region "Constructors"

        Public Sub New()
            MyBase.New()
            Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Deposit_pay_kbn takes a DepositPay enum value, and Amount_deposit is a Decimal, so
        ''' amounts keep exact decimal digits. The date arrives as a Date and the time as a String,
        ''' and they are stored apart without being combined or checked.
        ''' </summary>
        Public Sub New(ByVal deposit_id As Integer, ByVal deposit_pay_kbn As DepositPay, ByVal patient_id As Integer, ByVal account_id As Integer, ByVal deposit_date As Date, ByVal deposit_time As String, ByVal amount_deposit As Decimal, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
            MyBase.New()
            Me.Deposit_id = deposit_id
            Me.Deposit_pay_kbn = deposit_pay_kbn
            Me.Patient_id = patient_id
            Me.Account_id = account_id
            Me.Deposit_date = deposit_date
            Me.Deposit_time = deposit_time
            Me.Amount_deposit = amount_deposit
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies the thirteen columns from the row. A Nothing row throws on the first read, before
        ''' any property is assigned.
        ''' </summary>
        Public Sub New(ByVal row As DepositRow)
            MyBase.New()
            Me.Deposit_id = row.Deposit_id
            Me.Deposit_pay_kbn = row.Deposit_pay_kbn
            Me.Patient_id = row.Patient_id
            Me.Account_id = row.Account_id
            Me.Deposit_date = row.Deposit_date
            Me.Deposit_time = row.Deposit_time
            Me.Amount_deposit = row.Amount_deposit
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty hook, run only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub

#End Region


    End Class

End Namespace
