' Business form of Models.Estimation, filled from twenty-three values or from a
' Schema.EstimationRow. Both constructors chain through Me.New() to InitializeClass and then
' assign the same twenty-three properties in parameter order. The Decimal amount fields are
' assigned as given: nothing here computes Estimation_amount_total from Estimation_amount_total_at
' and Estimation_amount_total_tax, or compares Estimation_amount_deposit with it.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Estimation
    Inherits Models.Estimation

    ''' <summary>
    ''' Implicitly runs the Models.Estimation parameterless constructor and then InitializeClass.
    ''' Both filling constructors start here.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Estimation from Models.Estimation
    Public Sub New(ByVal estimation_id As System.Int32 _
                 , ByVal patient_id As System.Int32 _
                 , ByVal estimation_date As System.DateTime _
                 , ByVal estimation_name As System.String _
                 , ByVal estimation_amount_total_at As System.Decimal _
                 , ByVal estimation_amount_total_tax As System.Decimal _
                 , ByVal estimation_amount_total As System.Decimal _
                 , ByVal estimation_amount_deposit As System.Decimal _
                 , ByVal remarks As System.String _
                 , ByVal age As System.Int32 _
                 , ByVal discount_id As System.Int32 _
                 , ByVal print_estimation_flag As System.Boolean _
                 , ByVal staff1_id As System.Int32 _
                 , ByVal staff2_id As System.Int32 _
                 , ByVal estimation_expire As System.Int32 _
                 , ByVal fixed_flag As System.Boolean _
                 , ByVal accounting_unit_id As System.Int32 _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As System.Int32)

        ' data_state arrives here as an Int32, not as the DataState enum taken by Dosage, Drugs
        ' and similar constructors. Any Int32 therefore reaches Data_state without enum typing at
        ' this call.
        Me.New()
        Me.Estimation_id = estimation_id
        Me.Patient_id = patient_id
        Me.Estimation_date = estimation_date
        Me.Estimation_name = estimation_name
        ' The three totals are independent arguments. For example, Estimation_amount_total_at
        ' 1000, Estimation_amount_total_tax 100 and Estimation_amount_total 1200 are all assigned
        ' as given, with no sum check.
        Me.Estimation_amount_total_at = estimation_amount_total_at
        Me.Estimation_amount_total_tax = estimation_amount_total_tax
        Me.Estimation_amount_total = estimation_amount_total
        Me.Estimation_amount_deposit = estimation_amount_deposit
        Me.Remarks = remarks
        ' Age is an argument, not a value computed from Estimation_date, so it holds whatever the
        ' caller supplies.
        Me.Age = age
        ' Discount_id is assigned as a bare Int32. No discount is applied to any of the amounts
        ' here.
        Me.Discount_id = discount_id
        Me.Print_estimation_flag = print_estimation_flag
        ' Staff1_id and Staff2_id are assigned independently, so the same id in both is accepted.
        Me.Staff1_id = staff1_id
        Me.Staff2_id = staff2_id
        ' Estimation_expire is an Int32 and Estimation_date is a DateTime. Nothing here combines
        ' them into an expiry date.
        Me.Estimation_expire = estimation_expire
        ' Fixed_flag, like Print_estimation_flag, is a Boolean assigned unchanged. Setting it does
        ' not stop the later assignments or any other step in this constructor.
        Me.Fixed_flag = fixed_flag
        Me.Accounting_unit_id = accounting_unit_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.EstimationRow)
        ' A Nothing row throws NullReferenceException at row.Estimation_id. Otherwise each typed
        ' accessor is read once, in parameter order.
        Me.New()
        Me.Estimation_id = row.Estimation_id
        Me.Patient_id = row.Patient_id
        Me.Estimation_date = row.Estimation_date
        Me.Estimation_name = row.Estimation_name
        Me.Estimation_amount_total_at = row.Estimation_amount_total_at
        Me.Estimation_amount_total_tax = row.Estimation_amount_total_tax
        Me.Estimation_amount_total = row.Estimation_amount_total
        Me.Estimation_amount_deposit = row.Estimation_amount_deposit
        Me.Remarks = row.Remarks
        Me.Age = row.Age
        Me.Discount_id = row.Discount_id
        Me.Print_estimation_flag = row.Print_estimation_flag
        Me.Staff1_id = row.Staff1_id
        Me.Staff2_id = row.Staff2_id
        Me.Estimation_expire = row.Estimation_expire
        Me.Fixed_flag = row.Fixed_flag
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook reached from both filling constructors through Me.New().
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
