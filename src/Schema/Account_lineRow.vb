' Wraps one row of an account-line DataTable so callers read and write its cells as typed values
' instead of untyped objects. The constructor caches the owning Account_lineTable, and each
' property, null test and null setter indexes the row by that table's DataColumn objects, so all
' of them rely on the row having been built by that table. Getters convert the stored object
' straight to the property type and fail on a null cell, so the matching IsXColumnNull function is
' the check to make first. The setters take non-nullable value types, so the SetXColumnNull subs
' are the only way here to store a null.
Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
''' Makes the debugger step over these accessors instead of into them; it changes nothing when the
''' program runs.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Account_lineRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' Typed view of Me.Table, assigned once in the constructor and never changed. Every accessor
    ''' takes its DataColumn from here, so cells are looked up by column object rather than by name
    ''' string.
    ''' </summary>
    Private m_Account_lineTable As Account_lineTable

    ''' <summary>
    ''' Friend, so only code in this assembly can build a row. The DataRowBuilder comes from the
    ''' DataTable's own row creation, and MyBase.New must run first because Me.Table is not
    ''' available until the base row exists.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' CType throws InvalidCastException if the owning table is some other DataTable type, so a
        ' row can never exist without the column properties the accessors below depend on.
        Me.m_Account_lineTable = CType(Me.Table, Account_lineTable)
    End Sub


    ''' <summary>
    ''' Reading a cell that holds DBNull throws InvalidCastException, because Integer cannot hold
    ''' null. Call IsAccount_line_idColumnNull first whenever the value may be missing, for example
    ''' on a freshly created row that has not been filled yet.
    ''' </summary>
    Public Property Account_line_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Account_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' A write through the row indexer raises the table's ColumnChanging and ColumnChanged
            ' events. It also moves a row that is attached and Unchanged to Modified, even when
            ' the same value is written again.
            Me(Me.m_Account_lineTable.Account_line_idColumn) = value
        End Set
    End Property

    Public Property Account_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Account_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Account_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored DateTime with whatever Kind it already has; no time-zone or date-only
    ''' conversion happens here.
    ''' </summary>
    Public Property Pay_date() As Date
        Get
            Return CType(Me(Me.m_Account_lineTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_lineTable.Pay_dateColumn) = value
        End Set
    End Property

    Public Property Account_item_kbn() As Common.Enums.AccountItemKbn
        Get
            ' The stored number is converted to AccountItemKbn without checking that it is a
            ' defined member, so an unknown value in the data comes back as an unnamed enum value
            ' rather than raising an error.
            Return CType(Me(Me.m_Account_lineTable.Account_item_kbnColumn), Common.Enums.AccountItemKbn)
        End Get
        Set(ByVal value As Common.Enums.AccountItemKbn)
            Me(Me.m_Account_lineTable.Account_item_kbnColumn) = value
        End Set
    End Property

    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Treatment_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Treatment_idColumn) = value
        End Set
    End Property

    Public Property Course_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Course_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Course_idColumn) = value
        End Set
    End Property

    Public Property Goods_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Goods_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Goods_idColumn) = value
        End Set
    End Property

    Public Property Actions_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Actions_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Actions_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The cell is converted to Decimal, so a stored 1.5 reads back as 1.5. The Quantity of the
    ''' account-list row converts to Integer instead.
    ''' </summary>
    Public Property Quantity() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.QuantityColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.QuantityColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Staff_id and Staff2_id are separate columns with no link enforced between them, so either
    ''' can be null or set on its own.
    ''' </summary>
    Public Property Staff_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Staff_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Staff_idColumn) = value
        End Set
    End Property

    Public Property Staff2_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Staff2_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Staff2_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Amount, Amount_true, Amount_before, Discount_rate and Discount_amount are each stored
    ''' independently. This row derives none of them from the others, so code that changes one must
    ''' update any related column itself.
    ''' </summary>
    Public Property Amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.AmountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.AmountColumn) = value
        End Set
    End Property

    Public Property No_tax_flag() As Boolean
        Get
            ' With Option Strict Off, CType to Boolean also accepts a numeric cell: 0 reads as
            ' False and any other number reads as True.
            Return CType(Me(Me.m_Account_lineTable.No_tax_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Account_lineTable.No_tax_flagColumn) = value
        End Set
    End Property

    Public Property Amount_true() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.Amount_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.Amount_trueColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Course_balance is a plain stored value; nothing here recalculates it when Amount or Quantity
    ''' changes.
    ''' </summary>
    Public Property Course_balance() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.Course_balanceColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.Course_balanceColumn) = value
        End Set
    End Property

    Public Property Course_account_kbn() As Common.Enums.CourseAccountKbn
        Get
            ' This getter uses the same unchecked enum conversion as Account_item_kbn, so
            ' out-of-range numbers pass through unchanged.
            Return CType(Me(Me.m_Account_lineTable.Course_account_kbnColumn), Common.Enums.CourseAccountKbn)
        End Get
        Set(ByVal value As Common.Enums.CourseAccountKbn)
            Me(Me.m_Account_lineTable.Course_account_kbnColumn) = value
        End Set
    End Property

    Public Property Point_flag() As Boolean
        Get
            Return CType(Me(Me.m_Account_lineTable.Point_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Account_lineTable.Point_flagColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Holds only the id value. No relation to a reservation row is followed or checked by this
    ''' class.
    ''' </summary>
    Public Property Reservation_line_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Reservation_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Reservation_line_idColumn) = value
        End Set
    End Property

    Public Property Amount_before() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.Amount_beforeColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.Amount_beforeColumn) = value
        End Set
    End Property

    Public Property Discount_rate() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.Discount_rateColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.Discount_rateColumn) = value
        End Set
    End Property

    Public Property Discount_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_lineTable.Discount_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_lineTable.Discount_amountColumn) = value
        End Set
    End Property

    Public Property Analysis_item_id1() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Analysis_item_id1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Analysis_item_id1Column) = value
        End Set
    End Property

    Public Property Analysis_item_id2() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Analysis_item_id2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Analysis_item_id2Column) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Base_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The create and update audit columns are ordinary properties. Nothing in this row fills them
    ''' on a write, so callers must set them explicitly.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Account_lineTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_lineTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Account_lineTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_lineTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_lineTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_lineTable.Update_user_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' An ordinary column value, separate from DataRow.RowState. Assigning a DataState here changes
    ''' RowState only as any other column write would, not according to the value chosen.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Account_lineTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            Me(Me.m_Account_lineTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXColumnNull function calls DataRow.IsNull with the cached column and checks the
    ''' current version of the cell. On a deleted row it throws DeletedRowInaccessibleException
    ''' instead of returning a result.
    ''' </summary>
    Public Function IsAccount_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Account_line_idColumn)
    End Function

    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Account_idColumn)
    End Function

    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Pay_dateColumn)
    End Function

    Public Function IsAccount_item_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Account_item_kbnColumn)
    End Function

    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Treatment_idColumn)
    End Function

    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Course_idColumn)
    End Function

    Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Goods_idColumn)
    End Function

    Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Actions_idColumn)
    End Function

    Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.QuantityColumn)
    End Function

    Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Staff_idColumn)
    End Function

    Public Function IsStaff2_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Staff2_idColumn)
    End Function

    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.AmountColumn)
    End Function

    Public Function IsNo_tax_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.No_tax_flagColumn)
    End Function

    Public Function IsAmount_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Amount_trueColumn)
    End Function

    Public Function IsCourse_balanceColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Course_balanceColumn)
    End Function

    Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Course_account_kbnColumn)
    End Function

    Public Function IsPoint_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Point_flagColumn)
    End Function

    Public Function IsReservation_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Reservation_line_idColumn)
    End Function

    Public Function IsAmount_beforeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Amount_beforeColumn)
    End Function

    Public Function IsDiscount_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Discount_rateColumn)
    End Function

    Public Function IsDiscount_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Discount_amountColumn)
    End Function

    Public Function IsAnalysis_item_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Analysis_item_id1Column)
    End Function

    Public Function IsAnalysis_item_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Analysis_item_id2Column)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_lineTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXColumnNull sub stores Convert.DBNull, which is the same object as DBNull.Value. A
    ''' column whose AllowDBNull is False rejects it with NoNullAllowedException.
    ''' </summary>
    Public Sub SetAccount_line_idColumnNull()
        Me(Me.m_Account_lineTable.Account_line_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_idColumnNull()
        Me(Me.m_Account_lineTable.Account_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPay_dateColumnNull()
        Me(Me.m_Account_lineTable.Pay_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_item_kbnColumnNull()
        Me(Me.m_Account_lineTable.Account_item_kbnColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_idColumnNull()
        Me(Me.m_Account_lineTable.Treatment_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCourse_idColumnNull()
        Me(Me.m_Account_lineTable.Course_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetGoods_idColumnNull()
        Me(Me.m_Account_lineTable.Goods_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetActions_idColumnNull()
        Me(Me.m_Account_lineTable.Actions_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetQuantityColumnNull()
        Me(Me.m_Account_lineTable.QuantityColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStaff_idColumnNull()
        Me(Me.m_Account_lineTable.Staff_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStaff2_idColumnNull()
        Me(Me.m_Account_lineTable.Staff2_idColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Example: after SetAmountColumnNull, IsAmountColumnNull returns True and reading Amount
    ''' throws InvalidCastException until a Decimal is assigned again.
    ''' </summary>
    Public Sub SetAmountColumnNull()
        Me(Me.m_Account_lineTable.AmountColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing a Boolean flag leaves it neither True nor False: the getter throws until a value is
    ''' written, so callers that want a default must test IsNo_tax_flagColumnNull themselves.
    ''' </summary>
    Public Sub SetNo_tax_flagColumnNull()
        Me(Me.m_Account_lineTable.No_tax_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount_trueColumnNull()
        Me(Me.m_Account_lineTable.Amount_trueColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCourse_balanceColumnNull()
        Me(Me.m_Account_lineTable.Course_balanceColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCourse_account_kbnColumnNull()
        Me(Me.m_Account_lineTable.Course_account_kbnColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPoint_flagColumnNull()
        Me(Me.m_Account_lineTable.Point_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetReservation_line_idColumnNull()
        Me(Me.m_Account_lineTable.Reservation_line_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount_beforeColumnNull()
        Me(Me.m_Account_lineTable.Amount_beforeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_rateColumnNull()
        Me(Me.m_Account_lineTable.Discount_rateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_amountColumnNull()
        Me(Me.m_Account_lineTable.Discount_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAnalysis_item_id1ColumnNull()
        Me(Me.m_Account_lineTable.Analysis_item_id1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAnalysis_item_id2ColumnNull()
        Me(Me.m_Account_lineTable.Analysis_item_id2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Account_lineTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Nulling the audit columns leaves their Date and Integer getters unusable in the same way;
    ''' test the matching IsXColumnNull function before reading them.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Account_lineTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Account_lineTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Account_lineTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Account_lineTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' After this call the Data_state getter throws, because the enum conversion cannot accept
    ''' DBNull, until a DataState is assigned again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Account_lineTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
