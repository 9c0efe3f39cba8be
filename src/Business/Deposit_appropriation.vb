' Three constructors are given for the inherited appropriation model: empty, one argument per
' field, or a copy of a schema row. The last two set the same thirteen properties in the same
' order. Each record carries its own id plus a Deposit_id and an Account_id. Only the
' parameterless constructor runs InitializeClass.
Option Strict On
Option Explicit On

Imports FENDAZA.Schema
Imports FENDAZA.Base
Imports FENDAZA.Common.Enums

Namespace Business
    ''' <summary>
    ''' [入出金充当]
    ''' </summary>
    Public Class Deposit_appropriation
        Inherits FENDAZA.Models.Deposit_appropriation


#Region "Constructors"

        Public Sub New()
            MyBase.New()
            Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Deposit_id and Account_id are stored as given, with no lookup, so nothing here ensures
        ''' that the deposit or account they name exists. Amount_deposit_appropriation is a Decimal
        ''' and is not checked against any other amount. Appropriation_kbn is typed as the
        ''' AppropriationKbn enum.
        ''' </summary>
        Public Sub New(ByVal deposit_appropriation_id As Integer, ByVal deposit_id As Integer, ByVal account_id As Integer, ByVal appropriation_date As Date, ByVal appropriation_time As String, ByVal amount_deposit_appropriation As Decimal, ByVal appropriation_kbn As AppropriationKbn, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
            MyBase.New()
            Me.Deposit_appropriation_id = deposit_appropriation_id
            Me.Deposit_id = deposit_id
            Me.Account_id = account_id
            Me.Appropriation_date = appropriation_date
            Me.Appropriation_time = appropriation_time
            Me.Amount_deposit_appropriation = amount_deposit_appropriation
            Me.Appropriation_kbn = appropriation_kbn
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies the same thirteen columns from the row in the same order. A Nothing row throws on
        ''' the first read, before any property is assigned.
        ''' </summary>
        Public Sub New(ByVal row As Deposit_appropriationRow)
            MyBase.New()
            Me.Deposit_appropriation_id = row.Deposit_appropriation_id
            Me.Deposit_id = row.Deposit_id
            Me.Account_id = row.Account_id
            Me.Appropriation_date = row.Appropriation_date
            Me.Appropriation_time = row.Appropriation_time
            Me.Amount_deposit_appropriation = row.Amount_deposit_appropriation
            Me.Appropriation_kbn = row.Appropriation_kbn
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
