' Wraps one row of an Account_pointhistory_viewTable so that callers read and write its cells as
' typed properties instead of untyped indexers. Only the table can create a row, by passing in a
' DataRowBuilder, and the constructor caches that typed table so every accessor can reach its
' column objects directly. Each getter converts the stored object with CType, and each setter
' hands the value back to the DataRow indexer, where ADO.NET validation, column events and
' row-state tracking apply. The getters cannot turn DBNull into a value, so callers test a cell
' with its IsXColumnNull function before reading it and empty it with the matching SetXColumnNull
' sub; assigning Nothing to a value-type property stores its default, such as 0, not a null.
Imports FENDAZA.Common

Namespace Schema
	
	
	''' <summary>
	''' Makes the debugger step over these one-line accessors, so stepping through caller code does
	''' not stop inside each property read.
	''' </summary>
	<DebuggerStepThrough()> _
	Public Class Account_pointhistory_viewRow
		Inherits Global.System.Data.DataRow
		
		''' <summary>
		''' Holds the typed owning table and is set once in the constructor. Every accessor gets its
		''' DataColumn objects from here, so cells are indexed by column object rather than by name
		''' or ordinal.
		''' </summary>
		Private tableAccount_pointhistory_view As Account_pointhistory_viewTable
		
		''' <summary>
		''' Friend, so only code in this assembly can call it. DataRowBuilder has no public
		''' constructor, so in practice a row comes from its table's row-creation path and is tied
		''' to that table.
		''' </summary>
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder) 
			MyBase.New(rb)
			' The cast requires the row's Table to be an Account_pointhistory_viewTable; with any
			' other table type CType throws InvalidCastException and no row is made. Caching the
			' result saves each accessor from casting again.
			Me.tableAccount_pointhistory_view = CType(Me.Table,Account_pointhistory_viewTable)
		End Sub
		
		''' <summary>
		''' Exposes the cell as Enums.AccountPointhistoryKbn, while the getter below treats the
		''' stored object as something convertible to Integer.
		''' </summary>
		Public Property Data_kbn() As Enums.AccountPointhistoryKbn
			Get
				' Converts in two steps: the boxed cell to Integer, then that Integer to the enum.
				' A cell holding 2 gives the enum value whose underlying number is 2. No check is
				' made that the number is a defined member, and a DBNull cell makes the first
				' CType throw InvalidCastException.
				Return CType(CType(Me(Me.tableAccount_pointhistory_view.Data_kbnColumn),Integer),Enums.AccountPointhistoryKbn)
			End Get
			Set
				' The enum value goes to the indexer unchanged, so any conversion to the column's
				' storage type is left to the DataColumn. The assignment raises the table's
				' ColumnChanging and ColumnChanged events and marks an attached unchanged row as
				' Modified.
				Me(Me.tableAccount_pointhistory_view.Data_kbnColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Like the other Integer properties, the getter unboxes with CType, so a DBNull cell
		''' throws instead of returning 0; check IsData_idColumnNull first when the cell may be
		''' empty.
		''' </summary>
		Public Property Data_id() As Integer
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Data_idColumn),Integer)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Data_idColumn) = value
			End Set
		End Property
		
		Public Property Patient_id() As Integer
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Patient_idColumn),Integer)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Patient_idColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Returns the whole Date held in the cell. Nothing here trims the time part or combines it
		''' with the separate Pay_time column.
		''' </summary>
		Public Property Pay_date() As Date
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Pay_dateColumn),Date)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Pay_dateColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Kept as a String, so neither side checks any time format and whatever text is stored
		''' comes back as is. A DBNull cell makes CType throw rather than return Nothing.
		''' </summary>
		Public Property Pay_time() As String
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Pay_timeColumn),String)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Pay_timeColumn) = value
			End Set
		End Property
		
		Public Property Advertise_id() As Integer
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Advertise_idColumn),Integer)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Advertise_idColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The Decimal properties pass the column's value through without rounding. Setting 0D
		''' stores a real zero, which IsAmount_total_atColumnNull reports as not null, so zero and
		''' null stay distinct.
		''' </summary>
		Public Property Amount_total_at() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_total_atColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_total_atColumn) = value
			End Set
		End Property
		
		Public Property Amount_total_tax() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_total_taxColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_total_taxColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Read and written independently of Amount_total_at and Amount_total_tax. Nothing in this
		''' row recomputes or cross-checks one from the others, so a caller changing one must keep
		''' related cells consistent itself.
		''' </summary>
		Public Property Amount_total() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_totalColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_totalColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The _true columns are cells separate from their unsuffixed counterparts; this class
		''' neither copies nor compares them.
		''' </summary>
		Public Property Amount_total_at_true() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_total_at_trueColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_total_at_trueColumn) = value
			End Set
		End Property
		
		Public Property Amount_total_tax_true() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_total_tax_trueColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_total_tax_trueColumn) = value
			End Set
		End Property
		
		Public Property Amount_total_true() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_total_trueColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_total_trueColumn) = value
			End Set
		End Property
		
		Public Property Course_balance_total() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Course_balance_totalColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Course_balance_totalColumn) = value
			End Set
		End Property
		
		Public Property Amount_deposit() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_depositColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_depositColumn) = value
			End Set
		End Property
		
		Public Property Amount_receipt_uncollect() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_receipt_uncollectColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_receipt_uncollectColumn) = value
			End Set
		End Property
		
		Public Property Amount_receipt_all() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_receipt_allColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_receipt_allColumn) = value
			End Set
		End Property
		
		Public Property Amount_cash() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_cashColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_cashColumn) = value
			End Set
		End Property
		
		Public Property Amount_point_appropriation() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_point_appropriationColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_point_appropriationColumn) = value
			End Set
		End Property
		
		Public Property Amount_bank() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_bankColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_bankColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The three Amount_deposit_appropriation_ columns are separate cells. The row never sums
		''' them into Amount_deposit or any other column.
		''' </summary>
		Public Property Amount_deposit_appropriation_cash() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cashColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cashColumn) = value
			End Set
		End Property
		
		Public Property Amount_deposit_appropriation_bank() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_bankColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_bankColumn) = value
			End Set
		End Property
		
		Public Property Amount_deposit_appropriation_card() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cardColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cardColumn) = value
			End Set
		End Property
		
		Public Property Amount_card_total() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_card_totalColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_card_totalColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' As a plain Date rather than a Nullable(Of Date), this property cannot express "no date"
		''' by itself. A DBNull cell throws on read, so the empty case is found with
		''' IsUncollect_payment_dateColumnNull.
		''' </summary>
		Public Property Uncollect_payment_date() As Date
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Uncollect_payment_dateColumn),Date)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Uncollect_payment_dateColumn) = value
			End Set
		End Property
		
		Public Property Amount_uncollect() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_uncollectColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_uncollectColumn) = value
			End Set
		End Property
		
		Public Property Amount_pay_all() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_pay_allColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_pay_allColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' CType to Boolean works on the boxed flag in the cell. A DBNull cell throws, so an empty
		''' flag is neither True nor False until the null check says otherwise.
		''' </summary>
		Public Property Tempreg_flag() As Boolean
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Tempreg_flagColumn),Boolean)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Tempreg_flagColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The setter boxes the Integer and the table validates it, so a conversion or constraint
		''' failure raised by the table surfaces as an exception from this setter.
		''' </summary>
		Public Property Accounting_unit_id() As Integer
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Accounting_unit_idColumn),Integer)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Accounting_unit_idColumn) = value
			End Set
		End Property
		
		Public Property Amount_add_tax() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Amount_add_taxColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Amount_add_taxColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Uses the same two-step conversion as Data_kbn, here into Enums.PointKbn. Undefined
		''' numbers are not rejected, and the setter again passes the enum value to the indexer
		''' unchanged.
		''' </summary>
		Public Property Point_kbn() As Enums.PointKbn
			Get
				Return CType(CType(Me(Me.tableAccount_pointhistory_view.Point_kbnColumn),Integer),Enums.PointKbn)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_kbnColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The Point_ amounts are Decimal, so fractional values survive a read and write through
		''' these properties unchanged.
		''' </summary>
		Public Property Point_cash() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_cashColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_cashColumn) = value
			End Set
		End Property
		
		Public Property Point_bank() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_bankColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_bankColumn) = value
			End Set
		End Property
		
		Public Property Point_card() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_cardColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_cardColumn) = value
			End Set
		End Property
		
		Public Property Point_introduce() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_introduceColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_introduceColumn) = value
			End Set
		End Property
		
		Public Property Point_birthmonth() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_birthmonthColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_birthmonthColumn) = value
			End Set
		End Property
		
		Public Property Point_appropriation() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_appropriationColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_appropriationColumn) = value
			End Set
		End Property
		
		Public Property Point_regulation() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_regulationColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_regulationColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Stored in its own cell and not derived from the other Point_ columns here. Any total the
		''' caller relies on must be kept in step by whoever fills the row.
		''' </summary>
		Public Property Point_all() As Decimal
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_allColumn),Decimal)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_allColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Assigning Nothing hands a null reference to the indexer, and the DataColumn decides what
		''' is stored. Use SetAccount_remarksColumnNull when an explicit DBNull is wanted.
		''' </summary>
		Public Property Account_remarks() As String
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Account_remarksColumn),String)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Account_remarksColumn) = value
			End Set
		End Property
		
		Public Property Point_remarks() As String
			Get
				Return CType(Me(Me.tableAccount_pointhistory_view.Point_remarksColumn),String)
			End Get
			Set
				Me(Me.tableAccount_pointhistory_view.Point_remarksColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' The IsXColumnNull functions return True only when the cell holds DBNull; a zero, a False
		''' or a default date counts as not null. Call the matching one before reading any property
		''' whose cell may be empty, because the getters throw on DBNull.
		''' </summary>
		Public Function IsData_kbnColumnNull() As Boolean
			' Like the getters, this reads the row's default version. A Deleted row no longer has
			' one, so the call throws for such a row; check RowState first when going through
			' deleted rows.
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Data_kbnColumn)
		End Function
		
		Public Function IsData_idColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Data_idColumn)
		End Function
		
		Public Function IsPatient_idColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Patient_idColumn)
		End Function
		
		''' <summary>
		''' Pay_date and Pay_time are checked separately, so a row can have one of them null and the
		''' other set.
		''' </summary>
		Public Function IsPay_dateColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Pay_dateColumn)
		End Function
		
		Public Function IsPay_timeColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Pay_timeColumn)
		End Function
		
		Public Function IsAdvertise_idColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Advertise_idColumn)
		End Function
		
		Public Function IsAmount_total_atColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_total_atColumn)
		End Function
		
		Public Function IsAmount_total_taxColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_total_taxColumn)
		End Function
		
		''' <summary>
		''' Example: after Amount_total = 0D this returns False and the getter gives 0; after
		''' SetAmount_totalColumnNull it returns True and the getter throws InvalidCastException.
		''' </summary>
		Public Function IsAmount_totalColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_totalColumn)
		End Function
		
		Public Function IsAmount_total_at_trueColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_total_at_trueColumn)
		End Function
		
		Public Function IsAmount_total_tax_trueColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_total_tax_trueColumn)
		End Function
		
		Public Function IsAmount_total_trueColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_total_trueColumn)
		End Function
		
		Public Function IsCourse_balance_totalColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Course_balance_totalColumn)
		End Function
		
		Public Function IsAmount_depositColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_depositColumn)
		End Function
		
		Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_receipt_uncollectColumn)
		End Function
		
		Public Function IsAmount_receipt_allColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_receipt_allColumn)
		End Function
		
		Public Function IsAmount_cashColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_cashColumn)
		End Function
		
		Public Function IsAmount_point_appropriationColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_point_appropriationColumn)
		End Function
		
		Public Function IsAmount_bankColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_bankColumn)
		End Function
		
		Public Function IsAmount_deposit_appropriation_cashColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cashColumn)
		End Function
		
		Public Function IsAmount_deposit_appropriation_bankColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_bankColumn)
		End Function
		
		Public Function IsAmount_deposit_appropriation_cardColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cardColumn)
		End Function
		
		Public Function IsAmount_card_totalColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_card_totalColumn)
		End Function
		
		''' <summary>
		''' The only guard for Uncollect_payment_date, whose getter has no way to return a missing
		''' date.
		''' </summary>
		Public Function IsUncollect_payment_dateColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Uncollect_payment_dateColumn)
		End Function
		
		Public Function IsAmount_uncollectColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_uncollectColumn)
		End Function
		
		Public Function IsAmount_pay_allColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_pay_allColumn)
		End Function
		
		Public Function IsTempreg_flagColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Tempreg_flagColumn)
		End Function
		
		Public Function IsAccounting_unit_idColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Accounting_unit_idColumn)
		End Function
		
		Public Function IsAmount_add_taxColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Amount_add_taxColumn)
		End Function
		
		''' <summary>
		''' Checks the raw cell before any enum conversion. No Enums.PointKbn value stands for the
		''' empty case, so this is the only way to tell it apart.
		''' </summary>
		Public Function IsPoint_kbnColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_kbnColumn)
		End Function
		
		Public Function IsPoint_cashColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_cashColumn)
		End Function
		
		Public Function IsPoint_bankColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_bankColumn)
		End Function
		
		Public Function IsPoint_cardColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_cardColumn)
		End Function
		
		Public Function IsPoint_introduceColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_introduceColumn)
		End Function
		
		Public Function IsPoint_birthmonthColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_birthmonthColumn)
		End Function
		
		Public Function IsPoint_appropriationColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_appropriationColumn)
		End Function
		
		Public Function IsPoint_regulationColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_regulationColumn)
		End Function
		
		Public Function IsPoint_allColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_allColumn)
		End Function
		
		Public Function IsAccount_remarksColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Account_remarksColumn)
		End Function
		
		''' <summary>
		''' Last of the null checks. Each property above has one such function and one matching
		''' SetXColumnNull sub below, so adding a column means adding a property, a check and a
		''' clearing sub together.
		''' </summary>
		Public Function IsPoint_remarksColumnNull() As Boolean
			Return Me.IsNull(Me.tableAccount_pointhistory_view.Point_remarksColumn)
		End Function
		
		''' <summary>
		''' The value-type setters cannot store DBNull, so these subs are how such cells are
		''' emptied. The assignment uses the same indexer as the setters, so it raises the same
		''' column events and throws NoNullAllowedException if the column's AllowDBNull is False.
		''' </summary>
		Public Sub SetData_kbnColumnNull() 
			' Convert.DBNull is the same object as DBNull.Value. Right after this,
			' IsData_kbnColumnNull returns True and the Data_kbn getter throws until a value is
			' set again.
			Me(Me.tableAccount_pointhistory_view.Data_kbnColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetData_idColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Data_idColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPatient_idColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Patient_idColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPay_dateColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Pay_dateColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPay_timeColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Pay_timeColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAdvertise_idColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Advertise_idColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_total_atColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_total_atColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_total_taxColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_total_taxColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Only Amount_total is emptied; the other amount cells keep their values, because nothing
		''' here cascades a null to related columns.
		''' </summary>
		Public Sub SetAmount_totalColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_totalColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_total_at_trueColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_total_at_trueColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_total_tax_trueColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_total_tax_trueColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_total_trueColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_total_trueColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetCourse_balance_totalColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Course_balance_totalColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_depositColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_depositColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_receipt_uncollectColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_receipt_uncollectColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_receipt_allColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_receipt_allColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_cashColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_cashColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_point_appropriationColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_point_appropriationColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_bankColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_bankColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_deposit_appropriation_cashColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cashColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_deposit_appropriation_bankColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_bankColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_deposit_appropriation_cardColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_deposit_appropriation_cardColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_card_totalColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_card_totalColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Through this class, this is the only way to leave Uncollect_payment_date without a date,
		''' since its setter always stores an actual Date value.
		''' </summary>
		Public Sub SetUncollect_payment_dateColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Uncollect_payment_dateColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_uncollectColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_uncollectColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_pay_allColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_pay_allColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Afterwards the flag reads as neither value; IsTempreg_flagColumnNull must be checked
		''' before the Boolean getter is used again.
		''' </summary>
		Public Sub SetTempreg_flagColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Tempreg_flagColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAccounting_unit_idColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Accounting_unit_idColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAmount_add_taxColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Amount_add_taxColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_kbnColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_kbnColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_cashColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_cashColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_bankColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_bankColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_cardColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_cardColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_introduceColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_introduceColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_birthmonthColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_birthmonthColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_appropriationColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_appropriationColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_regulationColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_regulationColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetPoint_allColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_allColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Sub SetAccount_remarksColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Account_remarksColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Stores DBNull in the remarks cell, so IsPoint_remarksColumnNull then returns True and
		''' the Point_remarks getter throws instead of returning text.
		''' </summary>
		Public Sub SetPoint_remarksColumnNull() 
			Me(Me.tableAccount_pointhistory_view.Point_remarksColumn) = Global.System.Convert.DBNull
		End Sub
	End Class
	
End Namespace
