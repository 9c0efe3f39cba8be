Namespace Schema

'''<summary>
'''Represents strongly typed DataRow class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class EquipmentRow
    Inherits Global.System.Data.DataRow
    
    Private m_EquipmentTable As EquipmentTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_EquipmentTable = CType(Me.Table,EquipmentTable)
    End Sub
    
    Public Property Henkou_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Henkou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Henkou_kbnColumn) = value
        End Set
    End Property
    
    Public Property Master_kind() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Master_kindColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Master_kindColumn) = value
        End Set
    End Property
    
    Public Property Equipment_code() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Equipment_codeColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Equipment_codeColumn) = value
        End Set
    End Property
    
    Public Property Equipment_name_keta() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Equipment_name_ketaColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Equipment_name_ketaColumn) = value
        End Set
    End Property
    
    Public Property Equipment_name() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Equipment_nameColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Equipment_nameColumn) = value
        End Set
    End Property
    
    Public Property Equipment_kananame_keta() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Equipment_kananame_ketaColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Equipment_kananame_ketaColumn) = value
        End Set
    End Property
    
    Public Property Equipment_kananame() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Equipment_kananameColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Equipment_kananameColumn) = value
        End Set
    End Property
    
    Public Property Kikaku_code() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Kikaku_codeColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kikaku_codeColumn) = value
        End Set
    End Property
    
    Public Property Kikaku_name_keta() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Kikaku_name_ketaColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kikaku_name_ketaColumn) = value
        End Set
    End Property
    
    Public Property Kikaku_name() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Kikaku_nameColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kikaku_nameColumn) = value
        End Set
    End Property
    
    Public Property Amount_kind() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Amount_kindColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Amount_kindColumn) = value
        End Set
    End Property
    
    Public Property Amount() As Decimal
        Get
            Return CType(Me(Me.m_EquipmentTable.AmountColumn),Decimal)
        End Get
        Set
            Me(Me.m_EquipmentTable.AmountColumn) = value
        End Set
    End Property
    
    Public Property Nameshiyou_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Nameshiyou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Nameshiyou_kbnColumn) = value
        End Set
    End Property
    
    Public Property Age_kasan_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Age_kasan_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Age_kasan_kbnColumn) = value
        End Set
    End Property
    
    Public Property Lower_age() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Lower_ageColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Lower_ageColumn) = value
        End Set
    End Property
    
    Public Property Upper_age() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Upper_ageColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Upper_ageColumn) = value
        End Set
    End Property
    
    Public Property Old_amount_kind() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Old_amount_kindColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Old_amount_kindColumn) = value
        End Set
    End Property
    
    Public Property Old_amount() As Decimal
        Get
            Return CType(Me(Me.m_EquipmentTable.Old_amountColumn),Decimal)
        End Get
        Set
            Me(Me.m_EquipmentTable.Old_amountColumn) = value
        End Set
    End Property
    
    Public Property Kanjihenkou_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Kanjihenkou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kanjihenkou_kbnColumn) = value
        End Set
    End Property
    
    Public Property Kanahenkou_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Kanahenkou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kanahenkou_kbnColumn) = value
        End Set
    End Property
    
    Public Property Sanso_kbn() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Sanso_kbnColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Sanso_kbnColumn) = value
        End Set
    End Property
    
    Public Property Material_kbn1() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Material_kbn1Column),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Material_kbn1Column) = value
        End Set
    End Property
    
    Public Property Upper_price() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Upper_priceColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Upper_priceColumn) = value
        End Set
    End Property
    
    Public Property Upper_point() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Upper_pointColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Upper_pointColumn) = value
        End Set
    End Property
    
    Public Property Yobi1() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Yobi1Column),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Yobi1Column) = value
        End Set
    End Property
    
    Public Property Order_no() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Order_noColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Order_noColumn) = value
        End Set
    End Property
    
    Public Property Haishikanren() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.HaishikanrenColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.HaishikanrenColumn) = value
        End Set
    End Property
    
    Public Property Henkou_date() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Henkou_dateColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Henkou_dateColumn) = value
        End Set
    End Property
    
    Public Property Keika_date() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Keika_dateColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Keika_dateColumn) = value
        End Set
    End Property
    
    Public Property Haishi_date() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Haishi_dateColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Haishi_dateColumn) = value
        End Set
    End Property
    
    Public Property Kokuji_beppyou_no() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Kokuji_beppyou_noColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kokuji_beppyou_noColumn) = value
        End Set
    End Property
    
    Public Property Kokuji_kubun_no() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Kokuji_kubun_noColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Kokuji_kubun_noColumn) = value
        End Set
    End Property
    
    Public Property Dpc() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.DpcColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.DpcColumn) = value
        End Set
    End Property
    
    Public Property Yobi2() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Yobi2Column),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Yobi2Column) = value
        End Set
    End Property
    
    Public Property Yobi3() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Yobi3Column),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Yobi3Column) = value
        End Set
    End Property
    
    Public Property Yobi4() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Yobi4Column),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Yobi4Column) = value
        End Set
    End Property
    
    Public Property Base_name() As String
        Get
            Return CType(Me(Me.m_EquipmentTable.Base_nameColumn),String)
        End Get
        Set
            Me(Me.m_EquipmentTable.Base_nameColumn) = value
        End Set
    End Property
    
    Public Property Start_date() As Date
        Get
            Return CType(Me(Me.m_EquipmentTable.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_EquipmentTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_EquipmentTable.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_EquipmentTable.End_dateColumn) = value
        End Set
    End Property
    
    Public Property Hidden_flag() As Boolean
        Get
            Return CType(Me(Me.m_EquipmentTable.Hidden_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_EquipmentTable.Hidden_flagColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_EquipmentTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_EquipmentTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_EquipmentTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_EquipmentTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_EquipmentTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_EquipmentTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_EquipmentTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_EquipmentTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsHenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Henkou_kbnColumn)
    End Function
    
    Public Function IsMaster_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Master_kindColumn)
    End Function
    
    Public Function IsEquipment_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Equipment_codeColumn)
    End Function
    
    Public Function IsEquipment_name_ketaColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Equipment_name_ketaColumn)
    End Function
    
    Public Function IsEquipment_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Equipment_nameColumn)
    End Function
    
    Public Function IsEquipment_kananame_ketaColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Equipment_kananame_ketaColumn)
    End Function
    
    Public Function IsEquipment_kananameColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Equipment_kananameColumn)
    End Function
    
    Public Function IsKikaku_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kikaku_codeColumn)
    End Function
    
    Public Function IsKikaku_name_ketaColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kikaku_name_ketaColumn)
    End Function
    
    Public Function IsKikaku_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kikaku_nameColumn)
    End Function
    
    Public Function IsAmount_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Amount_kindColumn)
    End Function
    
    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.AmountColumn)
    End Function
    
    Public Function IsNameshiyou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Nameshiyou_kbnColumn)
    End Function
    
    Public Function IsAge_kasan_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Age_kasan_kbnColumn)
    End Function
    
    Public Function IsLower_ageColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Lower_ageColumn)
    End Function
    
    Public Function IsUpper_ageColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Upper_ageColumn)
    End Function
    
    Public Function IsOld_amount_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Old_amount_kindColumn)
    End Function
    
    Public Function IsOld_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Old_amountColumn)
    End Function
    
    Public Function IsKanjihenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kanjihenkou_kbnColumn)
    End Function
    
    Public Function IsKanahenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kanahenkou_kbnColumn)
    End Function
    
    Public Function IsSanso_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Sanso_kbnColumn)
    End Function
    
    Public Function IsMaterial_kbn1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Material_kbn1Column)
    End Function
    
    Public Function IsUpper_priceColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Upper_priceColumn)
    End Function
    
    Public Function IsUpper_pointColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Upper_pointColumn)
    End Function
    
    Public Function IsYobi1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Yobi1Column)
    End Function
    
    Public Function IsOrder_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Order_noColumn)
    End Function
    
    Public Function IsHaishikanrenColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.HaishikanrenColumn)
    End Function
    
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Henkou_dateColumn)
    End Function
    
    Public Function IsKeika_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Keika_dateColumn)
    End Function
    
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Haishi_dateColumn)
    End Function
    
    Public Function IsKokuji_beppyou_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kokuji_beppyou_noColumn)
    End Function
    
    Public Function IsKokuji_kubun_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Kokuji_kubun_noColumn)
    End Function
    
    Public Function IsDpcColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.DpcColumn)
    End Function
    
    Public Function IsYobi2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Yobi2Column)
    End Function
    
    Public Function IsYobi3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Yobi3Column)
    End Function
    
    Public Function IsYobi4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Yobi4Column)
    End Function
    
    Public Function IsBase_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Base_nameColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.End_dateColumn)
    End Function
    
    Public Function IsHidden_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Hidden_flagColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_EquipmentTable.Data_stateColumn)
    End Function
    
    Public Sub SetHenkou_kbnColumnNull()
        Me(Me.m_EquipmentTable.Henkou_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_kindColumnNull()
        Me(Me.m_EquipmentTable.Master_kindColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEquipment_codeColumnNull()
        Me(Me.m_EquipmentTable.Equipment_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEquipment_name_ketaColumnNull()
        Me(Me.m_EquipmentTable.Equipment_name_ketaColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEquipment_nameColumnNull()
        Me(Me.m_EquipmentTable.Equipment_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEquipment_kananame_ketaColumnNull()
        Me(Me.m_EquipmentTable.Equipment_kananame_ketaColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEquipment_kananameColumnNull()
        Me(Me.m_EquipmentTable.Equipment_kananameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKikaku_codeColumnNull()
        Me(Me.m_EquipmentTable.Kikaku_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKikaku_name_ketaColumnNull()
        Me(Me.m_EquipmentTable.Kikaku_name_ketaColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKikaku_nameColumnNull()
        Me(Me.m_EquipmentTable.Kikaku_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_kindColumnNull()
        Me(Me.m_EquipmentTable.Amount_kindColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmountColumnNull()
        Me(Me.m_EquipmentTable.AmountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetNameshiyou_kbnColumnNull()
        Me(Me.m_EquipmentTable.Nameshiyou_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAge_kasan_kbnColumnNull()
        Me(Me.m_EquipmentTable.Age_kasan_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLower_ageColumnNull()
        Me(Me.m_EquipmentTable.Lower_ageColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_ageColumnNull()
        Me(Me.m_EquipmentTable.Upper_ageColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOld_amount_kindColumnNull()
        Me(Me.m_EquipmentTable.Old_amount_kindColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOld_amountColumnNull()
        Me(Me.m_EquipmentTable.Old_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKanjihenkou_kbnColumnNull()
        Me(Me.m_EquipmentTable.Kanjihenkou_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKanahenkou_kbnColumnNull()
        Me(Me.m_EquipmentTable.Kanahenkou_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSanso_kbnColumnNull()
        Me(Me.m_EquipmentTable.Sanso_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMaterial_kbn1ColumnNull()
        Me(Me.m_EquipmentTable.Material_kbn1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_priceColumnNull()
        Me(Me.m_EquipmentTable.Upper_priceColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_pointColumnNull()
        Me(Me.m_EquipmentTable.Upper_pointColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetYobi1ColumnNull()
        Me(Me.m_EquipmentTable.Yobi1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOrder_noColumnNull()
        Me(Me.m_EquipmentTable.Order_noColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHaishikanrenColumnNull()
        Me(Me.m_EquipmentTable.HaishikanrenColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_EquipmentTable.Henkou_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKeika_dateColumnNull()
        Me(Me.m_EquipmentTable.Keika_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_EquipmentTable.Haishi_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKokuji_beppyou_noColumnNull()
        Me(Me.m_EquipmentTable.Kokuji_beppyou_noColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKokuji_kubun_noColumnNull()
        Me(Me.m_EquipmentTable.Kokuji_kubun_noColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDpcColumnNull()
        Me(Me.m_EquipmentTable.DpcColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetYobi2ColumnNull()
        Me(Me.m_EquipmentTable.Yobi2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetYobi3ColumnNull()
        Me(Me.m_EquipmentTable.Yobi3Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetYobi4ColumnNull()
        Me(Me.m_EquipmentTable.Yobi4Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_nameColumnNull()
        Me(Me.m_EquipmentTable.Base_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_EquipmentTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_EquipmentTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHidden_flagColumnNull()
        Me(Me.m_EquipmentTable.Hidden_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_EquipmentTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_EquipmentTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_EquipmentTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_EquipmentTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_EquipmentTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
