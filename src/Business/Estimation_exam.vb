' Business form of Models.Estimation_exam, filled from eleven values or from a
' Schema.Estimation_examRow. Both constructors chain through Me.New() to InitializeClass. They
' then assign the Estimation_id also held by Estimation, Seq, Institution_id, the ExamPayee Payee,
' Amount_total, Base_id and the create, update and Data_state fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Estimation_exam
    Inherits Models.Estimation_exam

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Estimation_exam from Models.Estimation_exam
    Public Sub New(ByVal estimation_id As System.Int32 _
                 , ByVal seq As System.Int32 _
                 , ByVal institution_id As System.Int32 _
                 , ByVal payee As FENDAZA.Common.Enums.ExamPayee _
                 , ByVal amount_total As System.Decimal _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As System.Int32)

        ' Payee is typed as the ExamPayee enum, while data_state is a plain Int32, as in
        ' Estimation. Amount_total is not checked against any Estimation total.
        Me.New()
        Me.Estimation_id = estimation_id
        Me.Seq = seq
        Me.Institution_id = institution_id
        Me.Payee = payee
        Me.Amount_total = amount_total
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Estimation_examRow)
        ' A Nothing row throws NullReferenceException at row.Estimation_id. Seq is taken as
        ' stored, with no renumbering.
        Me.New()
        Me.Estimation_id = row.Estimation_id
        Me.Seq = row.Seq
        Me.Institution_id = row.Institution_id
        Me.Payee = row.Payee
        Me.Amount_total = row.Amount_total
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Has no statements and runs before either filling constructor assigns anything.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
