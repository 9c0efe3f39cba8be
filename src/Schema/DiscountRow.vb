' Gives one row of a DiscountTable typed access to its cells: identity and name, a Decimal rate,
' three Boolean usage flags, a display order, an expiry date, a base reference, audit columns and
' a DataState. Each property resolves its column through the table reference cached at
' construction and reads or writes through the DataRow indexer. The getters cast with CType, so a
' DBNull cell raises InvalidCastException. Code that may meet unset cells pairs each read with the
' Is…ColumnNull check and clears cells with the Set…ColumnNull procedures.
Namespace Schema
    ''' <summary>
    ''' Keeps the debugger from stepping into these generated-style accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class DiscountRow
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor and used by every property and null helper to reach its
        ''' DataColumn.
        ''' </summary>
        Private m_DiscountTable As DiscountTable

        ''' <summary>
        ''' Friend, so outside code does not construct a row directly. The builder argument comes
        ''' from the owning table when it makes a new row, and MyBase.New must run first so that
        ''' Me.Table is available on the next line.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the row belongs to a table that is not a
            ' DiscountTable, so this class must only be produced by that table.
            m_DiscountTable = CType(Me.Table, DiscountTable)
        End Sub

#Region "列"
        ''' <summary>割引番号</summary>
        Public Property Discount_id() As Integer
            Get
                ' Returns the stored ID as Integer. An unassigned DBNull cell throws, so check
                ' IsDiscount_idColumnNull before reading a freshly added row.
                Return CType(Me(m_DiscountTable.Discount_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiscountTable.Discount_idColumn) = value
            End Set
        End Property

        ''' <summary>割引名称</summary>
        Public Property Discount_name() As String
            Get
                Return CType(Me(m_DiscountTable.Discount_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_DiscountTable.Discount_nameColumn) = value
            End Set
        End Property

        ''' <summary>割引率</summary>
        Public Property Discount_rate() As Decimal
            Get
                ' Kept as Decimal, so the rate is stored exactly rather than as a rounded binary
                ' fraction. A DBNull rate throws here; IsDiscount_rateColumnNull distinguishes a
                ' missing rate from a stored 0.
                Return CType(Me(m_DiscountTable.Discount_rateColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_DiscountTable.Discount_rateColumn) = value
            End Set
        End Property

        ''' <summary>診療使用フラグ</summary>
        Public Property Treatment_flag() As Boolean
            Get
                ' One of three independent Boolean flags (treatment, course, goods); nothing here
                ' forces any combination of them. A DBNull flag does not read as False: the CType
                ' throws.
                Return CType(Me(m_DiscountTable.Treatment_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_DiscountTable.Treatment_flagColumn) = value
            End Set
        End Property

        ''' <summary>コース使用フラグ</summary>
        Public Property Course_flag() As Boolean
            Get
                Return CType(Me(m_DiscountTable.Course_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_DiscountTable.Course_flagColumn) = value
            End Set
        End Property

        ''' <summary>物品使用フラグ</summary>
        Public Property Goods_flag() As Boolean
            Get
                Return CType(Me(m_DiscountTable.Goods_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_DiscountTable.Goods_flagColumn) = value
            End Set
        End Property

        ''' <summary>表示順序</summary>
        Public Property Seq() As Integer
            Get
                ' Display order value. Nothing in this row checks for gaps or for two rows sharing
                ' the same Seq, so any ordering rule must be kept by the code that assigns it.
                Return CType(Me(m_DiscountTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiscountTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>有効終了日</summary>
        Public Property Expire_date() As Date
            Get
                ' End of the validity period. A DBNull cell throws on read, so a discount without
                ' an expiry has to be found through IsExpire_dateColumnNull, not by comparing
                ' dates.
                Return CType(Me(m_DiscountTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiscountTable.Expire_dateColumn) = value
            End Set
        End Property

        ''' <summary>拠点マスタ参照</summary>
        Public Property Base_id() As Integer
            Get
                ' Base reference held as a plain Integer; this row does not check that the ID
                ' exists anywhere else.
                Return CType(Me(m_DiscountTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiscountTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>データ作成日</summary>
        Public Property Create_date() As Date
            Get
                ' Record creation date from the audit columns. It is set by assignment like the
                ' business columns; this class does not fill it.
                Return CType(Me(m_DiscountTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiscountTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ作成職員ID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_DiscountTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiscountTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>データ更新日</summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(m_DiscountTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiscountTable.Update_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ更新職員ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_DiscountTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiscountTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>状態フラグ</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Converts the stored value to the DataState enum; reading it throws if the cell
                ' is DBNull.
                Return CType(Me(m_DiscountTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' The enum is stored through the indexer, and the column's own data type governs
                ' how the value is kept.
                Me(m_DiscountTable.Data_stateColumn) = value
            End Set
        End Property
#End Region

#Region " Nullable列向け Is…Null() Set…Null() メソッド "
        ''' <summary>割引番号がNULLかどうか調べます</summary>
        Public Function IsDiscount_idColumnNull() As Boolean
            ' DataRow.IsNull is True only for DBNull. A stored 0 returns False, so this test
            ' cannot be replaced by comparing Discount_id with zero.
            Return IsNull(m_DiscountTable.Discount_idColumn)
        End Function

        ''' <summary>割引名称がNULLかどうか調べます</summary>
        Public Function IsDiscount_nameColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Discount_nameColumn)
        End Function

        ''' <summary>割引率がNULLかどうか調べます</summary>
        Public Function IsDiscount_rateColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Discount_rateColumn)
        End Function

        ''' <summary>診療使用フラグがNULLかどうか調べます</summary>
        Public Function IsTreatment_flagColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Treatment_flagColumn)
        End Function

        ''' <summary>コース使用フラグがNULLかどうか調べます</summary>
        Public Function IsCourse_flagColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Course_flagColumn)
        End Function

        ''' <summary>物品使用フラグがNULLかどうか調べます</summary>
        Public Function IsGoods_flagColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Goods_flagColumn)
        End Function

        ''' <summary>表示順序がNULLかどうか調べます</summary>
        Public Function IsSeqColumnNull() As Boolean
            Return IsNull(m_DiscountTable.SeqColumn)
        End Function

        ''' <summary>有効終了日がNULLかどうか調べます</summary>
        Public Function IsExpire_dateColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Expire_dateColumn)
        End Function

        ''' <summary>拠点マスタ参照がNULLかどうか調べます</summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Base_idColumn)
        End Function

        ''' <summary>データ作成日がNULLかどうか調べます</summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Create_dateColumn)
        End Function

        ''' <summary>データ作成職員IDがNULLかどうか調べます</summary>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Create_user_idColumn)
        End Function

        ''' <summary>データ更新日がNULLかどうか調べます</summary>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Update_dateColumn)
        End Function

        ''' <summary>データ更新職員IDがNULLかどうか調べます</summary>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Update_user_idColumn)
        End Function

        ''' <summary>状態フラグがNULLかどうか調べます</summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_DiscountTable.Data_stateColumn)
        End Function

        ''' <summary>割引番号をNULLで埋めます</summary>
        Public Sub SetDiscount_idColumnNull()
            ' Assigns DBNull, the only way these typed members can empty a cell; assigning Nothing
            ' through the Integer property would store 0 instead. The DataRow raises
            ' NoNullAllowedException here if the column forbids nulls.
            Me(m_DiscountTable.Discount_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>割引名称をNULLで埋めます</summary>
        Public Sub SetDiscount_nameColumnNull()
            Me(m_DiscountTable.Discount_nameColumn) = Convert.DBNull
        End Sub

        ''' <summary>割引率をNULLで埋めます</summary>
        Public Sub SetDiscount_rateColumnNull()
            Me(m_DiscountTable.Discount_rateColumn) = Convert.DBNull
        End Sub

        ''' <summary>診療使用フラグをNULLで埋めます</summary>
        Public Sub SetTreatment_flagColumnNull()
            ' Clearing a flag leaves it neither True nor False: the Treatment_flag getter then
            ' throws until the flag is set again.
            Me(m_DiscountTable.Treatment_flagColumn) = Convert.DBNull
        End Sub

        ''' <summary>コース使用フラグをNULLで埋めます</summary>
        Public Sub SetCourse_flagColumnNull()
            Me(m_DiscountTable.Course_flagColumn) = Convert.DBNull
        End Sub

        ''' <summary>物品使用フラグをNULLで埋めます</summary>
        Public Sub SetGoods_flagColumnNull()
            Me(m_DiscountTable.Goods_flagColumn) = Convert.DBNull
        End Sub

        ''' <summary>表示順序をNULLで埋めます</summary>
        Public Sub SetSeqColumnNull()
            Me(m_DiscountTable.SeqColumn) = Convert.DBNull
        End Sub

        ''' <summary>有効終了日をNULLで埋めます</summary>
        Public Sub SetExpire_dateColumnNull()
            Me(m_DiscountTable.Expire_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>拠点マスタ参照をNULLで埋めます</summary>
        Public Sub SetBase_idColumnNull()
            Me(m_DiscountTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成日をNULLで埋めます</summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_DiscountTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成職員IDをNULLで埋めます</summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_DiscountTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新日をNULLで埋めます</summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_DiscountTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新職員IDをNULLで埋めます</summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_DiscountTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>状態フラグをNULLで埋めます</summary>
        Public Sub SetData_stateColumnNull()
            ' After this, Data_state reads throw until a state is assigned, so callers reading it
            ' must check IsData_stateColumnNull.
            Me(m_DiscountTable.Data_stateColumn) = Convert.DBNull
        End Sub

#End Region
    End Class
End Namespace
