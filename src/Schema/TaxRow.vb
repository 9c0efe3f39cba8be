' Exposes one row of a TaxTable through typed properties: an id, a Start_date to End_date period,
' an enum kind, a Decimal rate, an enum decimals setting, plus base id, audit and Data_state
' columns. The constructor caches the owning table, and each accessor uses it to reach the right
' DataColumn. Reads cast the stored cell directly, so DBNull makes them throw; callers test with
' the Is...ColumnNull functions first. The Set...ColumnNull subs put DBNull back into a cell.
Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TaxRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Assigned once in the constructor as a typed view of Me.Table; every property and null
        ''' helper reads its column objects from here.
        ''' </summary>
        Private m_TaxTable As TaxTable
        
        ''' <summary>
        ''' Called with a DataRowBuilder when the table builds a row. Casting Me.Table must follow
        ''' MyBase.New, and it throws InvalidCastException if the table is not a TaxTable.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_TaxTable = CType(Me.Table,TaxTable)
        End Sub
        
        Public Property Tax_id() As Integer
            Get
                Return CType(Me(Me.m_TaxTable.Tax_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaxTable.Tax_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start_date and End_date are stored independently; the row keeps no rule that one comes
        ''' before the other, so any period check belongs to the caller.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_TaxTable.Start_dateColumn),Date)
            End Get
            Set
                ' The indexer converts the Date to the column's type, raises column-change events
                ' and flags the row as modified.
                Me(Me.m_TaxTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_TaxTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_TaxTable.End_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Casts the stored value to the enum without checking that it names a defined member; an
        ''' unnamed integral value comes through as is.
        ''' </summary>
        Public Property Tax_kbn() As Common.Enums.TaxKbn
            Get
                Return CType(Me(Me.m_TaxTable.Tax_kbnColumn),Common.Enums.TaxKbn)
            End Get
            Set
                Me(Me.m_TaxTable.Tax_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns a Decimal, which keeps base-10 values exact, so a rate such as 0.1 is not
        ''' rounded to a binary approximation. A DBNull cell throws here like every other getter.
        ''' </summary>
        Public Property Tax_rate() As Decimal
            Get
                Return CType(Me(Me.m_TaxTable.Tax_rateColumn),Decimal)
            End Get
            Set
                Me(Me.m_TaxTable.Tax_rateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read the same way as Tax_kbn: a direct enum cast, with no check for a defined member.
        ''' </summary>
        Public Property Decimals_kbn() As Common.Enums.DecimalsKbn
            Get
                Return CType(Me(Me.m_TaxTable.Decimals_kbnColumn),Common.Enums.DecimalsKbn)
            End Get
            Set
                Me(Me.m_TaxTable.Decimals_kbnColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_TaxTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaxTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_TaxTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_TaxTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_TaxTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaxTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_TaxTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_TaxTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_TaxTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaxTable.Update_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as Common.Enums.DataState, so callers compare against named members rather than
        ''' raw numbers.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_TaxTable.Data_stateColumn),Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_TaxTable.Data_stateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when the cell holds DBNull; test it before reading Tax_id, whose getter would throw
        ''' on such a cell.
        ''' </summary>
        Public Function IsTax_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Tax_idColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Start_dateColumn)
        End Function
        
        ''' <summary>
        ''' Call this before End_date whenever the cell may be empty, because the Date getter cannot
        ''' represent DBNull and throws instead.
        ''' </summary>
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.End_dateColumn)
        End Function
        
        Public Function IsTax_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Tax_kbnColumn)
        End Function
        
        ''' <summary>
        ''' Use this to guard Tax_rate, since an empty rate cell makes the Decimal conversion throw
        ''' rather than return 0.
        ''' </summary>
        Public Function IsTax_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Tax_rateColumn)
        End Function
        
        Public Function IsDecimals_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Decimals_kbnColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaxTable.Data_stateColumn)
        End Function
        
        ''' <summary>
        ''' Writes Convert.DBNull. After this, IsTax_idColumnNull returns True and the Tax_id getter
        ''' throws until a new value is set.
        ''' </summary>
        Public Sub SetTax_idColumnNull()
            Me(Me.m_TaxTable.Tax_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_TaxTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_TaxTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTax_kbnColumnNull()
            Me(Me.m_TaxTable.Tax_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the rate to DBNull, which is different from a rate of 0: IsTax_rateColumnNull
        ''' returns True and reading Tax_rate throws.
        ''' </summary>
        Public Sub SetTax_rateColumnNull()
            Me(Me.m_TaxTable.Tax_rateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDecimals_kbnColumnNull()
            Me(Me.m_TaxTable.Decimals_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_TaxTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_TaxTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_TaxTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_TaxTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_TaxTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears Data_state to DBNull; the enum getter then throws instead of returning any
        ''' member.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_TaxTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
