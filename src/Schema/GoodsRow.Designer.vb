Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class GoodsRow
        Inherits Global.System.Data.DataRow

        Private m_GoodsTable As GoodsTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_GoodsTable = CType(Me.Table, GoodsTable)
        End Sub

        Public Property Level() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.LevelColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.LevelColumn) = value
            End Set
        End Property

        Public Property Goods_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Goods_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Goods_idColumn) = value
            End Set
        End Property

        Public Property Parent_goods_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Parent_goods_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Parent_goods_idColumn) = value
            End Set
        End Property

        Public Property Goods_name() As String
            Get
                Return CStr(Me(Me.m_GoodsTable.Goods_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GoodsTable.Goods_nameColumn) = value
            End Set
        End Property

        Public Property Short_name() As String
            Get
                Return CStr(Me(Me.m_GoodsTable.Short_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GoodsTable.Short_nameColumn) = value
            End Set
        End Property

        Public Property Standard() As String
            Get
                Return CStr(Me(Me.m_GoodsTable.StandardColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GoodsTable.StandardColumn) = value
            End Set
        End Property

        Public Property Jan_code() As String
            Get
                Return CStr(Me(Me.m_GoodsTable.Jan_codeColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GoodsTable.Jan_codeColumn) = value
            End Set
        End Property

        Public Property Maker_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Maker_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Maker_idColumn) = value
            End Set
        End Property

        Public Property Saler_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Saler_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Saler_idColumn) = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CDec(Me(Me.m_GoodsTable.PriceColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_GoodsTable.PriceColumn) = value
            End Set
        End Property

        Public Property Stock_point() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Stock_pointColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Stock_pointColumn) = value
            End Set
        End Property

        Public Property Sale_flag() As Boolean
            Get
                Return CBool(Me(Me.m_GoodsTable.Sale_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_GoodsTable.Sale_flagColumn) = value
            End Set
        End Property

        Public Property Point_flag() As Boolean
            Get
                Return CBool(Me(Me.m_GoodsTable.Point_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_GoodsTable.Point_flagColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.SeqColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CDate(Me(Me.m_GoodsTable.Expire_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GoodsTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Purchase_price() As Decimal
            Get
                Return CDec(Me(Me.m_GoodsTable.Purchase_priceColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_GoodsTable.Purchase_priceColumn) = value
            End Set
        End Property

        Public Property Accounting_unit_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Accounting_unit_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Accounting_unit_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_GoodsTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GoodsTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_GoodsTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GoodsTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_GoodsTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GoodsTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_GoodsTable.Data_stateColumn)), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.m_GoodsTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsLevelColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.LevelColumn)
        End Function

        Public Function IsGoods_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Goods_idColumn)
        End Function

        Public Function IsParent_goods_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Parent_goods_idColumn)
        End Function

        Public Function IsGoods_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Goods_nameColumn)
        End Function

        Public Function IsShort_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Short_nameColumn)
        End Function

        Public Function IsStandardColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.StandardColumn)
        End Function

        Public Function IsJan_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Jan_codeColumn)
        End Function

        Public Function IsMaker_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Maker_idColumn)
        End Function

        Public Function IsSaler_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Saler_idColumn)
        End Function

        Public Function IsPriceColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.PriceColumn)
        End Function

        Public Function IsStock_pointColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Stock_pointColumn)
        End Function

        Public Function IsSale_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Sale_flagColumn)
        End Function

        Public Function IsPoint_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Point_flagColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Expire_dateColumn)
        End Function

        Public Function IsPurchase_priceColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Purchase_priceColumn)
        End Function

        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Accounting_unit_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GoodsTable.Data_stateColumn)
        End Function

        Public Sub SetLevelColumnNull()
            Me(Me.m_GoodsTable.LevelColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetGoods_idColumnNull()
            Me(Me.m_GoodsTable.Goods_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetParent_goods_idColumnNull()
            Me(Me.m_GoodsTable.Parent_goods_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetGoods_nameColumnNull()
            Me(Me.m_GoodsTable.Goods_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetShort_nameColumnNull()
            Me(Me.m_GoodsTable.Short_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStandardColumnNull()
            Me(Me.m_GoodsTable.StandardColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetJan_codeColumnNull()
            Me(Me.m_GoodsTable.Jan_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMaker_idColumnNull()
            Me(Me.m_GoodsTable.Maker_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSaler_idColumnNull()
            Me(Me.m_GoodsTable.Saler_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPriceColumnNull()
            Me(Me.m_GoodsTable.PriceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStock_pointColumnNull()
            Me(Me.m_GoodsTable.Stock_pointColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSale_flagColumnNull()
            Me(Me.m_GoodsTable.Sale_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPoint_flagColumnNull()
            Me(Me.m_GoodsTable.Point_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_GoodsTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_GoodsTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPurchase_priceColumnNull()
            Me(Me.m_GoodsTable.Purchase_priceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_GoodsTable.Accounting_unit_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_GoodsTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_GoodsTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_GoodsTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_GoodsTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_GoodsTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_GoodsTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
