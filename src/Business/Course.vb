' Wraps the Course model, which links a patient, an accounting unit and a treatment with contract
' counts, dates and discount figures, in a business class built empty, from 23 positional
' arguments, or from a CourseRow. No constructor computes anything: amount, amount_before,
' discount_rate and discount_amount are stored independently. Any relation among those four must
' therefore already hold in the values supplied.
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' コースビジネスクラス
''' </summary>
Public Class Course
    Inherits FENDAZA.Models.Course

#Region " Constructors "

    Public Sub New()
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' Four Integer ids lead the list, then runs of three Decimals, three Dates, and a second run
    ''' of three Decimals; arguments swapped within a run compile and store wrong values, for
    ''' example a start_date landing in expire_date.
    ''' </summary>
    Public Sub New( _
        course_id As Integer, _
        patient_id As Integer, _
        accounting_unit_id As Integer, _
        treatment_id As Integer, _
        amount As Decimal, _
        contract_count As Decimal, _
        all_count As Decimal, _
        contract_date As Date, _
        start_date As Date, _
        expire_date As Date, _
        tempreg_flag As Boolean, _
        cancel_flag As Boolean, _
        remarks As String, _
        amount_before As Decimal, _
        discount_rate As Decimal, _
        discount_amount As Decimal, _
        discount_id As Integer, _
        base_id As Integer, _
        create_date As Date, _
        create_user_id As Integer, _
        update_date As Date, _
        update_user_id As Integer, _
        data_state As DataState)

        ' Me. separates each inherited member from the same-named parameter; because VB ignores
        ' case, Me.course_id is the same member that the row constructor sets as Me.Course_id.
        Me.course_id = course_id
        Me.patient_id = patient_id
        Me.accounting_unit_id = accounting_unit_id
        Me.treatment_id = treatment_id
        Me.amount = amount
        Me.contract_count = contract_count
        Me.all_count = all_count
        Me.contract_date = contract_date
        Me.start_date = start_date
        Me.expire_date = expire_date
        Me.tempreg_flag = tempreg_flag
        Me.cancel_flag = cancel_flag
        Me.remarks = remarks
        Me.amount_before = amount_before
        Me.discount_rate = discount_rate
        Me.discount_amount = discount_amount
        Me.discount_id = discount_id
        Me.base_id = base_id
        Me.create_date = create_date
        Me.create_user_id = create_user_id
        Me.update_date = update_date
        Me.update_user_id = update_user_id
        Me.data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies all 23 columns from the row field by field, in the same order as the parameter list
    ''' above.
    ''' </summary>
    Public Sub New(ByVal row As CourseRow)
        Me.Course_id = row.Course_id
        Me.Patient_id = row.Patient_id
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Treatment_id = row.Treatment_id
        Me.Amount = row.Amount
        Me.Contract_count = row.Contract_count
        Me.All_count = row.All_count
        Me.Contract_date = row.Contract_date
        Me.Start_date = row.Start_date
        Me.Expire_date = row.Expire_date
        Me.Tempreg_flag = row.Tempreg_flag
        Me.Cancel_flag = row.Cancel_flag
        Me.Remarks = row.Remarks
        Me.Amount_before = row.Amount_before
        Me.Discount_rate = row.Discount_rate
        Me.Discount_amount = row.Discount_amount
        Me.Discount_id = row.Discount_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Empty, and called only by the parameterless constructor; the other two constructors never
    ''' reach it.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

#End Region

End Class
End Namespace
