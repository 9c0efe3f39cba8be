' Account_line adds constructors on top of the inherited sale line model: an empty one, one taking
' every value as an argument, and one copying from a schema row. Both filling constructors assign
' straight to inherited properties inside a With block and do no checking of their own. The
' argument constructor also accepts an optional staff name, which the row constructor never sets,
' so Staff_name on a row-built object keeps the base class's value. Only the parameterless
' constructor calls the empty InitializeClass.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_line
    Inherits FENDAZA.Models.Account_line

#Region "コンストラクタ"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        'クラス内部初期化処理を最後にコールしてください。
        InitializeClass()
    End Sub

    ''' <summary>
    ''' プロパティ指定コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal account_line_id As Integer, _
                ByVal account_id As Integer, _
                ByVal pay_date As DateTime, _
                ByVal account_item_kbn As AccountItemKbn, _
                ByVal treatment_id As Integer, _
                ByVal course_id As Integer, _
                ByVal goods_id As Integer, _
                ByVal actions_id As Integer, _
                ByVal quantity As Decimal, _
                ByVal staff_id As Integer, _
                ByVal staff2_id As Integer, _
                ByVal amount As Decimal, _
                ByVal no_tax_flag As Boolean, _
                ByVal amount_true As Decimal, _
                ByVal course_balance As Decimal, _
                ByVal course_account_kbn As CourseAccountKbn, _
                ByVal point_flag As Boolean, _
                  ByVal reservation_line_id As Integer, _
                 ByVal amount_before As Decimal, _
                 ByVal discount_rate As Decimal, _
                 ByVal discount_amount As Decimal, _
                 ByVal analysis_item_id1 As Integer, _
                 ByVal analysis_item_id2 As Integer, _
                 ByVal base_id As Integer, _
                 ByVal create_date As DateTime, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As DateTime, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState, _
                 Optional ByVal staff_name As String = "")


        'プロパティ値設定
        With Me
            ' Several parameters share a type. For example, treatment_id, course_id, goods_id and
            ' actions_id are all Integer, and amount, amount_true and course_balance are all
            ' Decimal. A call that passes them in the wrong order still compiles, so keep the
            ' argument order in step with this list.
            .Account_line_id = account_line_id
            .Account_id = account_id
            ' Pay_date is a DateTime, a value type, so it can never be Nothing. An absent date can
            ' reach this object only as whatever Date value the caller passes.
            .Pay_date = pay_date
            .Account_item_kbn = account_item_kbn
            .Treatment_id = treatment_id
            .Course_id = course_id
            .Goods_id = goods_id
            .Actions_id = actions_id
            .Quantity = quantity
            .Staff_id = staff_id
            .Staff2_id = staff2_id
            .Amount = amount
            .No_tax_flag = no_tax_flag
            .Amount_true = amount_true
            .Course_balance = course_balance
            .Course_account_kbn = course_account_kbn
            .Point_flag = point_flag
            .Reservation_line_id = reservation_line_id
            ' Amount_before, Discount_rate and Discount_amount are stored as given next to Amount.
            ' No figure here is computed from the others, so keeping them consistent is left to
            ' the caller.
            .Amount_before = amount_before
            .Discount_rate = discount_rate
            .Discount_amount = discount_amount
            .Analysis_item_id1 = analysis_item_id1
            .Analysis_item_id2 = analysis_item_id2
            .Base_id = base_id
            .Create_date = create_date
            .Create_user_id = create_user_id
            .Update_date = update_date
            .Update_user_id = update_user_id
            .Data_state = data_state
            ' When the optional argument is left out, Staff_name becomes an empty string rather
            ' than Nothing.
            .Staff_name = staff_name
        End With

    End Sub

    ''' <summary>
    ''' スキーマデータロウオブジェクトを受取るコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal row As Schema.Account_lineRow)

        'プロパティ値設定
        With Me
            ' Copies the same values as the argument constructor except the staff name. A Nothing
            ' row fails on this first read.
            .Account_line_id = row.Account_line_id
            .Account_id = row.Account_id
            .Pay_date = row.Pay_date
            .Account_item_kbn = row.Account_item_kbn
            .Treatment_id = row.Treatment_id
            .Course_id = row.Course_id
            .Goods_id = row.Goods_id
            .Actions_id = row.Actions_id
            .Quantity = row.Quantity
            .Staff_id = row.Staff_id
            .Staff2_id = row.Staff2_id
            .Amount = row.Amount
            .No_tax_flag = row.No_tax_flag
            .Amount_true = row.Amount_true
            .Course_balance = row.Course_balance
            .Course_account_kbn = row.Course_account_kbn
            .Point_flag = row.Point_flag
            .Reservation_line_id = row.Reservation_line_id
            .Amount_before = row.Amount_before
            .Discount_rate = row.Discount_rate
            .Discount_amount = row.Discount_amount
            .Analysis_item_id1 = row.Analysis_item_id1
            .Analysis_item_id2 = row.Analysis_item_id2
            .Base_id = row.Base_id
            .Create_date = row.Create_date
            .Create_user_id = row.Create_user_id
            .Update_date = row.Update_date
            .Update_user_id = row.Update_user_id
            ' Data_state comes from the row, so the object carries the row's state.
            .Data_state = row.Data_state
        End With

    End Sub

#End Region

#Region "主要メソッド"

    ''' <summary>
    ''' 内部初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeClass()
        'コンストラクタの最後で呼ぶことでオブジェクトの初期状態を定義します。

    End Sub
#End Region

#Region "メソッド"
#End Region


End Class
End Namespace
