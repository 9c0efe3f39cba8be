' Account_list holds one row of an account listing in the shape of the inherited list model. It
' can be built empty, from explicit values, or from a schema row. Unlike the other business
' classes here, it has no base id, audit or data state fields. Its quantity and amount values are
' Integer, and insurance_flg and no_tax are String. The filling constructors copy values straight
' across, and only the parameterless one calls the empty InitializeClass.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_list
    Inherits FENDAZA.Models.Account_list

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
    Public Sub New(ByVal patient_no As Integer, _
                ByVal examination_date As Date, _
                ByVal seq As Integer, _
                 ByVal patient_name As String, _
                ByVal account_type As String, _
                ByVal account_dtl As Integer, _
                ByVal ope_name As String, _
                ByVal insurance_flg As String, _
                ByVal itemtype_name As String, _
                ByVal account_part As Integer, _
                ByVal part_name As String, _
                ByVal item_name As String, _
                ByVal account_treatment As Integer, _
                ByVal treatment_name As String, _
                 ByVal quantity As Integer, _
                 ByVal sales_staff As Integer, _
                 ByVal amount As Integer, _
                 ByVal amount_true As Integer, _
                ByVal no_tax As String, _
                ByVal insurance_kbn As String)


        'プロパティ値設定
        With Me
            ' Neighbouring Integer parameters (quantity, sales_staff, amount, amount_true) and the
            ' many String parameters are not told apart by type. Argument order is therefore not
            ' checked by the compiler, so match this list exactly.
            .Patient_no = patient_no
            .Examination_date = examination_date
            .Seq = seq
            .Patient_name = patient_name
            .Account_type = account_type
            .Account_dtl = account_dtl
            .Ope_name = ope_name
            .Insurance_flg = insurance_flg
            .Itemtype_name = itemtype_name
            .Account_part = account_part
            .Part_name = part_name
            .Item_name = item_name
            .Account_treatment = account_treatment
            .Treatment_name = treatment_name
            ' Quantity, Amount and Amount_true are Integer here, whereas Account_line keeps
            ' quantity and amounts as Decimal. Moving values between the two needs a conversion
            ' that can lose fractional parts.
            .Quantity = quantity
            .Sales_staff = sales_staff
            .Amount = amount
            .Amount_true = amount_true
            ' No_tax and Insurance_kbn are strings copied verbatim; nothing here parses them into
            ' flags or enums.
            .No_tax = no_tax
            .Insurance_kbn = insurance_kbn
        End With

    End Sub

    ''' <summary>
    ''' スキーマデータロウオブジェクトを受取るコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal row As Schema.Account_listRow)

        'プロパティ値設定
        With Me
            ' Makes the same assignments as the value constructor, read from the row. A Nothing
            ' row fails on this first read.
            .Patient_no = row.Patient_no
            .Examination_date = row.Examination_date
            .Seq = row.Seq
            .Patient_name = row.Patient_name
            .Account_type = row.Account_type
            .Account_dtl = row.Account_dtl
            .Ope_name = row.Ope_name
            .Insurance_flg = row.Insurance_flg
            .Itemtype_name = row.Itemtype_name
            .Account_part = row.Account_part
            .Part_name = row.Part_name
            .Item_name = row.Item_name
            .Account_treatment = row.Account_treatment
            .Treatment_name = row.Treatment_name
            .Quantity = row.Quantity
            .Sales_staff = row.Sales_staff
            .Amount = row.Amount
            .Amount_true = row.Amount_true
            .No_tax = row.No_tax
            .Insurance_kbn = row.Insurance_kbn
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
