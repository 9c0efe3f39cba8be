' Wraps one row of a Tmp_priceTable in typed members. The constructor caches the typed owning
' table, and each property reads or writes one cell through the DataRow indexer with a CType
' conversion. Each column also has a DBNull test and a DBNull writer. The row ties a
' Treatment_goods_kbn enum value and a Treatment_goods_id to a Decimal Price, plus the same
' bookkeeping columns as the other row classes.
Namespace Schema
    ''' <summary>
    ''' Debugger stepping passes over these accessors; watching the table's column events shows when
    ''' a value really changes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tmp_priceRow
        Inherits DataRow
        ''' <summary>
        ''' Typed owning table, cached once. Every accessor indexes by the DataColumn objects it
        ''' exposes.
        ''' </summary>
        Private m_Tmp_priceTable As Tmp_priceTable
        ''' <summary>
        ''' コンストラクタ.
        ''' </summary>
        ''' <param name="rb">DataRowBuilder</param>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' Only a DataTable can supply the DataRowBuilder, so rows are obtained from the table
            ' rather than created freely; Friend also limits direct calls to this assembly.
            MyBase.New(rb)
            ' The cast fails with InvalidCastException if the row belongs to a table that is not a
            ' Tmp_priceTable.
            m_Tmp_priceTable = CType(Me.Table, Tmp_priceTable)
        End Sub

        ''' <summary>
        ''' 仮単価IDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Tmp_price_id() As Integer
            Get
                ' An empty Tmp_price_id cell throws InvalidCastException here; check
                ' IsTmp_price_idColumnNull before reading it.
                Return CType(Me(m_Tmp_priceTable.Tmp_price_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Tmp_priceTable.Tmp_price_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 処置サービス区分を取得/設定.
        ''' </summary>
        ''' <value>Enums.TreatmentGoods</value>
        ''' <returns>Enums.TreatmentGoods</returns>
        Public Property Treatment_goods_kbn() As Common.Enums.TreatmentGoods
            Get
                ' The stored number is turned into TreatmentGoods with no check against its named
                ' members. For example, a cell holding 7 comes back as a TreatmentGoods whose
                ' value is 7, whether or not a member has that value.
                Return CType(Me(m_Tmp_priceTable.Treatment_goods_kbnColumn), Common.Enums.TreatmentGoods)
            End Get
            Set(ByVal Value As Common.Enums.TreatmentGoods)
                Me(m_Tmp_priceTable.Treatment_goods_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 処置サービスIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Treatment_goods_id() As Integer
            Get
                ' Treatment_goods_id and Treatment_goods_kbn are separate cells. Setting one never
                ' adjusts or validates the other.
                Return CType(Me(m_Tmp_priceTable.Treatment_goods_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Tmp_priceTable.Treatment_goods_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 単価を取得/設定.
        ''' </summary>
        ''' <value>Decimal</value>
        ''' <returns>Decimal</returns>
        Public Property Price() As Decimal
            Get
                ' The Decimal comes back exactly as stored, with no rounding or scaling in this
                ' accessor. For example, writing 1500.5D and reading it back gives 1500.5.
                Return CType(Me(m_Tmp_priceTable.PriceColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writing through the indexer fires the table's column change events and marks an
                ' Unchanged row Modified, even when the same price is written again.
                Me(m_Tmp_priceTable.PriceColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 拠点IDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Base_id() As Integer
            Get
                ' A DBNull Base_id cannot become 0 here; the cast throws instead.
                Return CType(Me(m_Tmp_priceTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Tmp_priceTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Create_date() As DateTime
            Get
                Return CType(Me(m_Tmp_priceTable.Create_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_Tmp_priceTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Tmp_priceTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Tmp_priceTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Update_date() As DateTime
            Get
                Return CType(Me(m_Tmp_priceTable.Update_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_Tmp_priceTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Tmp_priceTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Tmp_priceTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データの状態を取得/設定.
        ''' </summary>
        ''' <value>Enums.DataState</value>
        ''' <returns>Enums.DataState</returns>
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' Like the other enum accessor, this returns whatever number the cell holds,
                ' viewed as a DataState.
                Return CType(Me(m_Tmp_priceTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(m_Tmp_priceTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 仮単価IDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTmp_price_idColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Tmp_price_idColumn)
        End Function

        ''' <summary>
        ''' 処置サービス区分の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTreatment_goods_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Treatment_goods_kbnColumn)
        End Function

        ''' <summary>
        ''' 処置サービスIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTreatment_goods_idColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Treatment_goods_idColumn)
        End Function

        ''' <summary>
        ''' 単価の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsPriceColumnNull() As Boolean
            ' A Price of 0 and a missing Price are different cell states. Only DBNull makes this
            ' return True, so a zero price reads normally.
            Return Me.IsNull(m_Tmp_priceTable.PriceColumn)
        End Function

        ''' <summary>
        ''' 拠点IDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' データ作成日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Create_dateColumn)
        End Function

        ''' <summary>
        ''' データ作成者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' データ更新日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Update_dateColumn)
        End Function

        ''' <summary>
        ''' データ更新者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' データの状態の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Tmp_priceTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' 仮単価IDの値をDBNullにします.
        ''' </summary>
        Public Sub SetTmp_price_idColumnNull()
            ' System.Convert.DBNull is DBNull.Value. If the column disallows nulls, ADO.NET
            ' rejects it with NoNullAllowedException.
            Me(m_Tmp_priceTable.Tmp_price_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 処置サービス区分の値をDBNullにします.
        ''' </summary>
        Public Sub SetTreatment_goods_kbnColumnNull()
            Me(m_Tmp_priceTable.Treatment_goods_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 処置サービスIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetTreatment_goods_idColumnNull()
            Me(m_Tmp_priceTable.Treatment_goods_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 単価の値をDBNullにします.
        ''' </summary>
        Public Sub SetPriceColumnNull()
            ' After this, IsPriceColumnNull returns True and the Price getter throws until a
            ' Decimal is written again.
            Me(m_Tmp_priceTable.PriceColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 拠点IDの値をDBNullにします.
        ''' </summary>
        Public Sub SetBase_idColumnNull()
            Me(m_Tmp_priceTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_Tmp_priceTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_Tmp_priceTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_Tmp_priceTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Tmp_priceTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データの状態の値をDBNullにします.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            ' Every column in this class has a matching null writer and null test. After this
            ' call, IsData_stateColumnNull returns True.
            Me(m_Tmp_priceTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
