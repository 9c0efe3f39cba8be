' Business form of Models.Equipment, filled from forty-five values or from a Schema.EquipmentRow.
' Both filling constructors chain through Me.New() to InitializeClass and then assign the same
' forty-five inherited properties in parameter order. Keeping the parameter list, the explicit
' block and the row block aligned is what keeps the two paths equivalent. From Henkou_kbn through
' Amount the layout matches Drugs with Equipment names and the same types. It also shares
' Old_amount_kind, Old_amount, Base_name, Start_date, End_date, Hidden_flag and the audit fields,
' and adds age, price, point, kokuji and Dpc fields of its own.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Equipment
    Inherits Models.Equipment

    ''' <summary>
    ''' Implicitly runs the Models.Equipment parameterless constructor and then InitializeClass.
    ''' Both other constructors begin here.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Equipment from Models.Equipment
    Public Sub New(ByVal henkou_kbn As System.String _
                 , ByVal master_kind As System.String _
                 , ByVal equipment_code As System.String _
                 , ByVal equipment_name_keta As System.Int32 _
                 , ByVal equipment_name As System.String _
                 , ByVal equipment_kananame_keta As System.Int32 _
                 , ByVal equipment_kananame As System.String _
                 , ByVal kikaku_code As System.Int32 _
                 , ByVal kikaku_name_keta As System.String _
                 , ByVal kikaku_name As System.String _
                 , ByVal amount_kind As System.String _
                 , ByVal amount As System.Decimal _
                 , ByVal nameshiyou_kbn As System.String _
                 , ByVal age_kasan_kbn As System.String _
                 , ByVal lower_age As System.String _
                 , ByVal upper_age As System.String _
                 , ByVal old_amount_kind As System.String _
                 , ByVal old_amount As System.Decimal _
                 , ByVal kanjihenkou_kbn As System.String _
                 , ByVal kanahenkou_kbn As System.String _
                 , ByVal sanso_kbn As System.String _
                 , ByVal material_kbn1 As System.String _
                 , ByVal upper_price As System.String _
                 , ByVal upper_point As System.Int32 _
                 , ByVal yobi1 As System.String _
                 , ByVal order_no As System.Int32 _
                 , ByVal haishikanren As System.Int32 _
                 , ByVal henkou_date As System.String _
                 , ByVal keika_date As System.String _
                 , ByVal haishi_date As System.String _
                 , ByVal kokuji_beppyou_no As System.Int32 _
                 , ByVal kokuji_kubun_no As System.Int32 _
                 , ByVal dpc As System.String _
                 , ByVal yobi2 As System.String _
                 , ByVal yobi3 As System.String _
                 , ByVal yobi4 As System.String _
                 , ByVal base_name As System.String _
                 , ByVal start_date As System.DateTime _
                 , ByVal end_date As System.DateTime _
                 , ByVal hidden_flag As System.Boolean _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Me.New() must be the first statement of the chained constructor, so InitializeClass runs
        ' before the forty-five assignments. None of the assignments checks its argument.
        Me.New()
        Me.Henkou_kbn = henkou_kbn
        Me.Master_kind = master_kind
        Me.Equipment_code = equipment_code
        ' Equipment_name_keta and Equipment_kananame_keta are assigned apart from their strings,
        ' and nothing derives or checks one from the other. For example, a five-character
        ' Equipment_name with a count of 8 is assigned as given.
        Me.Equipment_name_keta = equipment_name_keta
        Me.Equipment_name = equipment_name
        Me.Equipment_kananame_keta = equipment_kananame_keta
        Me.Equipment_kananame = equipment_kananame
        Me.Kikaku_code = kikaku_code
        ' Kikaku_name_keta is typed String, as in Drugs, while Kikaku_code is an Int32.
        Me.Kikaku_name_keta = kikaku_name_keta
        Me.Kikaku_name = kikaku_name
        Me.Amount_kind = amount_kind
        ' Amount, and Old_amount below, are Decimal, so fractional values pass through without
        ' rounding.
        Me.Amount = amount
        Me.Nameshiyou_kbn = nameshiyou_kbn
        Me.Age_kasan_kbn = age_kasan_kbn
        ' Lower_age and Upper_age are Strings, so no numeric range or ordering check happens here.
        ' For example, a Lower_age larger than Upper_age is assigned unchanged.
        Me.Lower_age = lower_age
        Me.Upper_age = upper_age
        Me.Old_amount_kind = old_amount_kind
        Me.Old_amount = old_amount
        Me.Kanjihenkou_kbn = kanjihenkou_kbn
        Me.Kanahenkou_kbn = kanahenkou_kbn
        Me.Sanso_kbn = sanso_kbn
        Me.Material_kbn1 = material_kbn1
        ' Upper_price is a String while Upper_point is an Int32. The two are assigned
        ' independently, with no conversion between them.
        Me.Upper_price = upper_price
        Me.Upper_point = upper_point
        ' Yobi1 is a String here, unlike the Int32 Yobi1 in Drugs. Yobi2, Yobi3 and Yobi4 below
        ' are Strings too.
        Me.Yobi1 = yobi1
        Me.Order_no = order_no
        Me.Haishikanren = haishikanren
        ' Henkou_date, Keika_date and Haishi_date are Strings, so no date parsing happens.
        ' Haishikanren, an Int32, is assigned just before them and is not checked against them.
        Me.Henkou_date = henkou_date
        Me.Keika_date = keika_date
        Me.Haishi_date = haishi_date
        ' Kokuji_beppyou_no and Kokuji_kubun_no are separate Int32 values. No combined key is
        ' built from them here.
        Me.Kokuji_beppyou_no = kokuji_beppyou_no
        Me.Kokuji_kubun_no = kokuji_kubun_no
        Me.Dpc = dpc
        Me.Yobi2 = yobi2
        Me.Yobi3 = yobi3
        Me.Yobi4 = yobi4
        Me.Base_name = base_name
        ' Only Start_date and End_date are DateTime, and they are assigned independently, with no
        ' check that Start_date comes first.
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Hidden_flag = hidden_flag
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.EquipmentRow)
        ' The row path chains through Me.New() the same way and reads each typed accessor once, in
        ' the explicit path's order. A Nothing row throws NullReferenceException at
        ' row.Henkou_kbn.
        Me.New()
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Master_kind = row.Master_kind
        Me.Equipment_code = row.Equipment_code
        Me.Equipment_name_keta = row.Equipment_name_keta
        Me.Equipment_name = row.Equipment_name
        Me.Equipment_kananame_keta = row.Equipment_kananame_keta
        Me.Equipment_kananame = row.Equipment_kananame
        Me.Kikaku_code = row.Kikaku_code
        Me.Kikaku_name_keta = row.Kikaku_name_keta
        Me.Kikaku_name = row.Kikaku_name
        Me.Amount_kind = row.Amount_kind
        Me.Amount = row.Amount
        Me.Nameshiyou_kbn = row.Nameshiyou_kbn
        Me.Age_kasan_kbn = row.Age_kasan_kbn
        Me.Lower_age = row.Lower_age
        Me.Upper_age = row.Upper_age
        Me.Old_amount_kind = row.Old_amount_kind
        Me.Old_amount = row.Old_amount
        Me.Kanjihenkou_kbn = row.Kanjihenkou_kbn
        Me.Kanahenkou_kbn = row.Kanahenkou_kbn
        Me.Sanso_kbn = row.Sanso_kbn
        Me.Material_kbn1 = row.Material_kbn1
        Me.Upper_price = row.Upper_price
        Me.Upper_point = row.Upper_point
        Me.Yobi1 = row.Yobi1
        Me.Order_no = row.Order_no
        Me.Haishikanren = row.Haishikanren
        Me.Henkou_date = row.Henkou_date
        Me.Keika_date = row.Keika_date
        Me.Haishi_date = row.Haishi_date
        Me.Kokuji_beppyou_no = row.Kokuji_beppyou_no
        Me.Kokuji_kubun_no = row.Kokuji_kubun_no
        Me.Dpc = row.Dpc
        Me.Yobi2 = row.Yobi2
        Me.Yobi3 = row.Yobi3
        Me.Yobi4 = row.Yobi4
        Me.Base_name = row.Base_name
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
    ''' Has no statements and runs before any property is assigned.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
