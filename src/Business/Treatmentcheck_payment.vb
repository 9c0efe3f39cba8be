' Builds a payment record for a treatment check on top of the inherited Treatmentcheck_payment
' model. It can be built empty, from thirteen arguments, or from a
' Schema.Treatmentcheck_paymentRow. Only the empty path runs InitializeClass, which has no
' statements. The other two paths write the same members in the same order, so both lists must
' change together when the model gains a member.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' All storage comes from the inherited model, and this class contributes only the
    ''' constructors.
    ''' </summary>
    Public Class Treatmentcheck_payment
        Inherits FENDAZA.Models.Treatmentcheck_payment

        '------------------------------------------------------------------------------------
        '
        '                       Treatmentcheck_payment Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' The implicit base constructor call happens first, and this call adds nothing after
            ' it.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal treatmentcheck_payment_id As Integer, _
            ByVal treatmentcheck_id As Integer, _
            ByVal payment_method_kbn As Integer, _
            ByVal payment_amount As Decimal, _
            ByVal payment_date As Date, _
            ByVal completion_date As Date, _
            ByVal check_staff_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. is needed throughout, because each parameter matches a member name when case is
            ' ignored and hides that member.
            Me.Treatmentcheck_payment_id = treatmentcheck_payment_id
            Me.Treatmentcheck_id = treatmentcheck_id
            Me.Payment_method_kbn = payment_method_kbn
            ' payment_amount is stored as given. No sign, zero or rounding check is applied, so 0
            ' or -500 passes through unchanged.
            Me.Payment_amount = payment_amount
            ' payment_date and completion_date are stored independently. A completion earlier than
            ' the payment is not rejected, and Nothing for either becomes Date.MinValue.
            Me.Payment_date = payment_date
            Me.Completion_date = completion_date
            Me.Check_staff_id = check_staff_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Treatmentcheck_paymentRow)
            ' Each column is read through the row's accessor. An exception from any of them
            ' propagates out, and the payment object is never returned.
            Me.Treatmentcheck_payment_id = row.Treatmentcheck_payment_id
            Me.Treatmentcheck_id = row.Treatmentcheck_id
            Me.Payment_method_kbn = row.Payment_method_kbn
            Me.Payment_amount = row.Payment_amount
            Me.Payment_date = row.Payment_date
            Me.Completion_date = row.Completion_date
            Me.Check_staff_id = row.Check_staff_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Treatmentcheck_payment Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Treatmentcheck_payment Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
