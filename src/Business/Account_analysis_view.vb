' Builds Business-layer instances of the Account_analysis_view model in one of three ways: empty,
' from 26 separate values, or by copying a typed schema row column by column. The two filled
' constructors set the same 26 inherited properties in the same order. A property added to the
' model therefore needs a parameter and an assignment in the value constructor and a copy line in
' the row constructor. Only the parameterless constructor runs InitializeClass.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_analysis_view
    Inherits FENDAZA.Models.Account_analysis_view

    Public Sub New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Arguments are matched by position and many share a type (Integer ids, Decimal amounts).
    ''' Swapping two of them, such as staff_id and staff2_id or amount and amount_true, still
    ''' compiles and silently stores the wrong value.
    ''' </summary>
    Public Sub New( _
  ByVal patient_id As Integer _
, ByVal zip_code_home As String _
, ByVal pay_date As Date _
, ByVal advertise_id As Integer _
, ByVal age As Integer _
, ByVal accounting_unit_id As Integer _
, ByVal account_line_id As Integer _
, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn _
, ByVal treatment_id As Integer _
, ByVal course_id As Integer _
, ByVal goods_id As Integer _
, ByVal position_id As Integer _
, ByVal position2_id As Integer _
, ByVal staff_id As Integer _
, ByVal staff2_id As Integer _
, ByVal amount As Decimal _
, ByVal amount_true As Decimal _
, ByVal course_balance As Decimal _
, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn _
, ByVal quantity As Decimal _
, ByVal analysis_item_id1 As Integer _
, ByVal analysis_item_id2 As Integer _
, ByVal parent_account_item_id As Integer _
, ByVal code As String _
, ByVal pref As String _
, ByVal city As String _
)
        ' VB names ignore case, so each parameter hides the property of the same name. The Me.
        ' prefix is what makes the left side the property; without it the line would assign the
        ' parameter to itself.
        Me.Patient_id = patient_id
        Me.Zip_code_home = zip_code_home
        Me.Pay_date = pay_date
        Me.Advertise_id = advertise_id
        Me.Age = age
        Me.Accounting_unit_id = accounting_unit_id
        Me.Account_line_id = account_line_id
        Me.Account_item_kbn = account_item_kbn
        Me.Treatment_id = treatment_id
        Me.Course_id = course_id
        Me.Goods_id = goods_id
        Me.Position_id = position_id
        Me.Position2_id = position2_id
        Me.Staff_id = staff_id
        Me.Staff2_id = staff2_id
        Me.Amount = amount
        Me.Amount_true = amount_true
        Me.Course_balance = course_balance
        Me.Course_account_kbn = course_account_kbn
        Me.Quantity = quantity
        Me.Analysis_item_id1 = analysis_item_id1
        Me.Analysis_item_id2 = analysis_item_id2
        Me.Parent_account_item_id = parent_account_item_id
        Me.Code = code
        Me.Pref = pref
        Me.City = city
    End Sub

    ''' <summary>
    ''' Copies each value straight from the schema row with no checks or conversion. It does not
    ''' call InitializeClass, so any setup placed there would not run for objects built this way.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Account_analysis_viewRow)
        Me.Patient_id = row.Patient_id
        Me.Zip_code_home = row.Zip_code_home
        Me.Pay_date = row.Pay_date
        Me.Advertise_id = row.Advertise_id
        Me.Age = row.Age
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Account_line_id = row.Account_line_id
        Me.Account_item_kbn = row.Account_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Course_id = row.Course_id
        Me.Goods_id = row.Goods_id
        Me.Position_id = row.Position_id
        Me.Position2_id = row.Position2_id
        Me.Staff_id = row.Staff_id
        Me.Staff2_id = row.Staff2_id
        Me.Amount = row.Amount
        Me.Amount_true = row.Amount_true
        Me.Course_balance = row.Course_balance
        Me.Course_account_kbn = row.Course_account_kbn
        Me.Quantity = row.Quantity
        Me.Analysis_item_id1 = row.Analysis_item_id1
        Me.Analysis_item_id2 = row.Analysis_item_id2
        Me.Parent_account_item_id = row.Parent_account_item_id
        Me.Code = row.Code
        Me.Pref = row.Pref
        Me.City = row.City
    End Sub

    ''' <summary>
    ''' Called only from the parameterless constructor and empty, so a default-constructed object
    ''' keeps the base class's initial property values.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub


End Class
End Namespace
