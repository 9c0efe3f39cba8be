' Business form of Models.Drugs, filled from forty-four values or from a Schema.DrugsRow. Both
' filling constructors chain through Me.New() to InitializeClass and then assign the same
' forty-four inherited properties in parameter order. A property added to the model must therefore
' go into the parameter list, the explicit assignment block and the row block together, or the two
' paths will set different properties. Besides Drug_code, the values include Drug_name and
' Drug_kananame with their _keta counts, the Kikaku and amount fields, String kbn columns, three
' Yobi columns and String date columns. Alongside these sit the DateTime Start_date and End_date
' and the create, update and Data_state fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Drugs
    Inherits Models.Drugs

    ''' <summary>
    ''' Implicitly runs the Models.Drugs parameterless constructor and then InitializeClass. Both
    ''' other constructors start here.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drugs from Models.Drugs
    Public Sub New(ByVal henkou_kbn As System.String _
                 , ByVal master_kind As System.String _
                 , ByVal drug_code As System.String _
                 , ByVal drug_name_keta As System.Int32 _
                 , ByVal drug_name As System.String _
                 , ByVal drug_kananame_keta As System.Int32 _
                 , ByVal drug_kananame As System.String _
                 , ByVal kikaku_code As System.Int32 _
                 , ByVal kikaku_name_keta As System.String _
                 , ByVal kikaku_name As System.String _
                 , ByVal amount_kind As System.String _
                 , ByVal amount As System.Decimal _
                 , ByVal yobi1 As System.Int32 _
                 , ByVal mayakudokuyaku As System.String _
                 , ByVal shinkeihakai As System.String _
                 , ByVal seibutugaku As System.String _
                 , ByVal kouhatu As System.String _
                 , ByVal yobi2 As System.String _
                 , ByVal dental_drugs As System.String _
                 , ByVal contrast_medium As System.String _
                 , ByVal injection_capacity As System.Int32 _
                 , ByVal syusai_discrimination As System.String _
                 , ByVal syohin_name As System.Int32 _
                 , ByVal old_amount_kind As System.String _
                 , ByVal old_amount As System.Decimal _
                 , ByVal kanjihenkou_kbn As System.String _
                 , ByVal kanahenkou_kbn As System.String _
                 , ByVal zaikei As System.String _
                 , ByVal yobi3 As System.String _
                 , ByVal henkou_date As System.String _
                 , ByVal haishi_date As System.String _
                 , ByVal yakkakizyun_code As System.String _
                 , ByVal order_no As System.Int32 _
                 , ByVal keika_date As System.String _
                 , ByVal base_name As System.String _
                 , ByVal user_flg As System.Int32 _
                 , ByVal start_date As System.DateTime _
                 , ByVal end_date As System.DateTime _
                 , ByVal hidden_flag As System.Boolean _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Me.New() comes first because VB requires a chained constructor call to be the first
        ' statement. After it, the forty-four assignments run in parameter order, and none of them
        ' checks its argument.
        Me.New()
        Me.Henkou_kbn = henkou_kbn
        Me.Master_kind = master_kind
        Me.Drug_code = drug_code
        ' Drug_name_keta and Drug_kananame_keta are assigned apart from their strings, and nothing
        ' derives or checks one against the other. For example, a five-character Drug_name with
        ' Drug_name_keta 8 is assigned as given.
        Me.Drug_name_keta = drug_name_keta
        Me.Drug_name = drug_name
        Me.Drug_kananame_keta = drug_kananame_keta
        Me.Drug_kananame = drug_kananame
        Me.Kikaku_code = kikaku_code
        ' Kikaku_name_keta is typed String here, unlike the Int32 Drug_name_keta and
        ' Drug_kananame_keta, while Kikaku_code is an Int32.
        Me.Kikaku_name_keta = kikaku_name_keta
        Me.Kikaku_name = kikaku_name
        Me.Amount_kind = amount_kind
        ' Amount, and Old_amount further down, are Decimal, so fractional values pass through
        ' without rounding. Amount_kind and Old_amount_kind are separate Strings, assigned
        ' independently of the amounts.
        Me.Amount = amount
        ' Yobi1 is an Int32, while Yobi2 and Yobi3 are Strings. Each takes its argument as given.
        Me.Yobi1 = yobi1
        Me.Mayakudokuyaku = mayakudokuyaku
        Me.Shinkeihakai = shinkeihakai
        Me.Seibutugaku = seibutugaku
        Me.Kouhatu = kouhatu
        Me.Yobi2 = yobi2
        Me.Dental_drugs = dental_drugs
        Me.Contrast_medium = contrast_medium
        Me.Injection_capacity = injection_capacity
        Me.Syusai_discrimination = syusai_discrimination
        Me.Syohin_name = syohin_name
        Me.Old_amount_kind = old_amount_kind
        Me.Old_amount = old_amount
        Me.Kanjihenkou_kbn = kanjihenkou_kbn
        Me.Kanahenkou_kbn = kanahenkou_kbn
        Me.Zaikei = zaikei
        Me.Yobi3 = yobi3
        ' Henkou_date, Haishi_date and Keika_date are Strings, so no date parsing or format check
        ' happens here. Only Start_date and End_date carry DateTime values, and no ordering
        ' between any of these dates is enforced.
        Me.Henkou_date = henkou_date
        Me.Haishi_date = haishi_date
        Me.Yakkakizyun_code = yakkakizyun_code
        Me.Order_no = order_no
        Me.Keika_date = keika_date
        Me.Base_name = base_name
        ' User_flg is an Int32, whereas Hidden_flag a few lines below is a Boolean, so the two
        ' flags take different kinds of values.
        Me.User_flg = user_flg
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Hidden_flag = hidden_flag
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.DrugsRow)
        ' The row path also calls Me.New() first, then reads each typed accessor of row once, in
        ' the same order as the explicit path. A Nothing row throws NullReferenceException at
        ' row.Henkou_kbn.
        Me.New()
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Master_kind = row.Master_kind
        Me.Drug_code = row.Drug_code
        Me.Drug_name_keta = row.Drug_name_keta
        Me.Drug_name = row.Drug_name
        Me.Drug_kananame_keta = row.Drug_kananame_keta
        Me.Drug_kananame = row.Drug_kananame
        Me.Kikaku_code = row.Kikaku_code
        Me.Kikaku_name_keta = row.Kikaku_name_keta
        Me.Kikaku_name = row.Kikaku_name
        Me.Amount_kind = row.Amount_kind
        Me.Amount = row.Amount
        Me.Yobi1 = row.Yobi1
        Me.Mayakudokuyaku = row.Mayakudokuyaku
        Me.Shinkeihakai = row.Shinkeihakai
        Me.Seibutugaku = row.Seibutugaku
        Me.Kouhatu = row.Kouhatu
        Me.Yobi2 = row.Yobi2
        Me.Dental_drugs = row.Dental_drugs
        Me.Contrast_medium = row.Contrast_medium
        Me.Injection_capacity = row.Injection_capacity
        Me.Syusai_discrimination = row.Syusai_discrimination
        Me.Syohin_name = row.Syohin_name
        Me.Old_amount_kind = row.Old_amount_kind
        Me.Old_amount = row.Old_amount
        Me.Kanjihenkou_kbn = row.Kanjihenkou_kbn
        Me.Kanahenkou_kbn = row.Kanahenkou_kbn
        Me.Zaikei = row.Zaikei
        Me.Yobi3 = row.Yobi3
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Yakkakizyun_code = row.Yakkakizyun_code
        Me.Order_no = row.Order_no
        Me.Keika_date = row.Keika_date
        Me.Base_name = row.Base_name
        Me.User_flg = row.User_flg
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Hidden_flag = row.Hidden_flag
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook reached by both filling constructors through Me.New(), before any of their
    ''' assignments.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
