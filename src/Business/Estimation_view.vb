' Builds a flat Models.Estimation_view object. Estimation-level values such as totals, deposit,
' expiry and remarks sit beside the values of one line and the display names of the treatment,
' goods, action and two staff entries. Callers can build one empty, from thirty-nine positional
' arguments, or by copying an Estimation_viewRow property by property. Both filled constructors
' assign the same properties in the same order and do no arithmetic, so totals and discount
' figures are kept exactly as supplied. Any agreement between those figures has to come from the
' caller or from the row's source.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' The class adds nothing but constructors, so all its state lives in the inherited properties.
''' </summary>
Public Class Estimation_view
	Inherits Models.Estimation_view

#Region "Constructor"
	''' <summary>
	''' This is the only constructor that runs InitializeClass, which is empty. Logic placed there
	''' would not reach objects built by the other two constructors.
	''' </summary>
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

    ''' <summary>
    ''' すべてのフィールド値を設定することが可能な コンストラクタ
    ''' </summary>
    Public Sub New( _
        ByVal estimation_id As Integer _
        , ByVal patient_id As Integer _
        , ByVal estimation_date As Date _
        , ByVal estimation_amount_total_at As Decimal _
        , ByVal estimation_amount_total_tax As Decimal _
        , ByVal estimation_amount_total As Decimal _
        , ByVal remarks As String _
        , ByVal estimation_line_id As Integer _
        , ByVal account_item_kbn As AccountItemKbn _
        , ByVal treatment_id As Integer _
        , ByVal treatment_name As String _
        , ByVal course_id As Integer _
        , ByVal goods_id As Integer _
        , ByVal goods_name As String _
        , ByVal actions_id As Integer _
        , ByVal actions_name As String _
        , ByVal amount As Decimal _
        , ByVal no_tax_flag As Boolean _
        , ByVal amount_before As Decimal _
        , ByVal discount_rate As Decimal _
        , ByVal discount_amount As Decimal _
        , ByVal discount_id As Integer _
        , ByVal estimation_name As String _
        , ByVal estimation_amount_deposit As Decimal _
        , ByVal staff1_id As Integer _
        , ByVal staff2_id As Integer _
        , ByVal staff_name1 As String _
        , ByVal staff_name2 As String _
        , ByVal staff_job_name1 As String _
        , ByVal staff_job_name2 As String _
        , ByVal estimation_expire As Integer _
        , ByVal estimation_comment As String _
        , ByVal quantity As Decimal _
        , ByVal base_id As Integer _
        , ByVal create_date As Date _
        , ByVal create_user_id As Integer _
        , ByVal update_date As Date _
        , ByVal update_user_id As Integer _
        , ByVal data_state As DataState _
        )
        ' The argument order differs from Estimation_line: quantity comes after
        ' estimation_comment. The staff ids, names and job names each arrive as a pair of the same
        ' type, so a swapped pair compiles and silently lands in the wrong property. Me. is
        ' required because each parameter hides the property of the same name.
        Me.Estimation_id = estimation_id
        Me.Patient_id = patient_id
        Me.Estimation_date = estimation_date
        Me.Estimation_amount_total_at = estimation_amount_total_at
        Me.Estimation_amount_total_tax = estimation_amount_total_tax
        Me.Estimation_amount_total = estimation_amount_total
        Me.Remarks = remarks
        Me.Estimation_line_id = estimation_line_id
        Me.Account_item_kbn = account_item_kbn
        Me.Treatment_id = treatment_id
        Me.Treatment_name = treatment_name
        Me.Course_id = course_id
        Me.Goods_id = goods_id
        Me.Goods_name = goods_name
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        ' Amount, amount_before, discount_rate and discount_amount are stored side by side with no
        ' relation enforced. For example, passing amount_before 1000 with discount_rate 10 leaves
        ' amount at whatever value was passed.
        Me.Amount = amount
        Me.No_tax_flag = no_tax_flag
        Me.Amount_before = amount_before
        Me.Discount_rate = discount_rate
        Me.Discount_amount = discount_amount
        Me.Discount_id = discount_id
        Me.Estimation_name = estimation_name
        Me.Estimation_amount_deposit = estimation_amount_deposit
        Me.Staff1_id = staff1_id
        Me.Staff2_id = staff2_id
        Me.Staff_name1 = staff_name1
        Me.Staff_name2 = staff_name2
        Me.Staff_job_name1 = staff_job_name1
        Me.Staff_job_name2 = staff_job_name2
        Me.Estimation_expire = estimation_expire
        Me.Estimation_comment = estimation_comment
        Me.Quantity = quantity
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies every property from the row. A Nothing row raises NullReferenceException at the first
    ''' access. Under Option Strict On, each assignment compiles only when the row property's type
    ''' widens to the model property's type.
    ''' </summary>
    Public Sub New(ByVal row As Estimation_viewRow)
        Me.Estimation_id = row.Estimation_id
        Me.Patient_id = row.Patient_id
        Me.Estimation_date = row.Estimation_date
        Me.Estimation_amount_total_at = row.Estimation_amount_total_at
        Me.Estimation_amount_total_tax = row.Estimation_amount_total_tax
        Me.Estimation_amount_total = row.Estimation_amount_total
        Me.Remarks = row.Remarks
        Me.Estimation_line_id = row.Estimation_line_id
        Me.Account_item_kbn = row.Account_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Treatment_name = row.Treatment_name
        Me.Course_id = row.Course_id
        Me.Goods_id = row.Goods_id
        Me.Goods_name = row.Goods_name
        Me.Actions_id = row.Actions_id
        Me.Actions_name = row.Actions_name
        Me.Amount = row.Amount
        Me.No_tax_flag = row.No_tax_flag
        Me.Amount_before = row.Amount_before
        Me.Discount_rate = row.Discount_rate
        Me.Discount_amount = row.Discount_amount
        Me.Discount_id = row.Discount_id
        Me.Estimation_name = row.Estimation_name
        Me.Estimation_amount_deposit = row.Estimation_amount_deposit
        Me.Staff1_id = row.Staff1_id
        Me.Staff2_id = row.Staff2_id
        Me.Staff_name1 = row.Staff_name1
        Me.Staff_name2 = row.Staff_name2
        Me.Staff_job_name1 = row.Staff_job_name1
        Me.Staff_job_name2 = row.Staff_job_name2
        Me.Estimation_expire = row.Estimation_expire
        Me.Estimation_comment = row.Estimation_comment
        Me.Quantity = row.Quantity
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This empty hook is reached only through the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
