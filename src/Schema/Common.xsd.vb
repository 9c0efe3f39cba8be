' Gives typed read and write access to the cells of one row in a PointsTable, so callers work with
' Integer, Date, Decimal, Boolean, String and enum values instead of boxed Object cells. The
' constructor accepts only the DataRowBuilder that a table supplies when it creates a row, casts
' the owning table to PointsTable, and keeps it in a field. Every member then reaches its cell
' through a DataColumn taken from that cached table. Each column gets three matching members: a
' property that converts on read and stores on write, an IsXxxColumnNull test, and a
' SetXxxColumnNull that writes DBNull. Getters do not check for DBNull, so a caller reading a
' column that may be empty must call its null test first.
Option Strict Off
Option Explicit On

Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PointsRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Assigned once in the constructor and never replaced, so every accessor uses the same table
    ''' instance. Indexing by its DataColumn objects rather than by column name avoids a name
    ''' lookup. A renamed or removed column member on PointsTable then stops this class from
    ''' compiling instead of failing at run time.
    ''' </summary>
    Private m_PointsTable As PointsTable
    
    ''' <summary>
    ''' Friend, so code outside this assembly cannot construct a row directly. The DataRowBuilder
    ''' comes from the table's own row factory when NewRow is called, which ties each new row to its
    ''' table before any property can be used.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Me.Table is only set once the base constructor has run with the builder, so this cast
        ' must follow MyBase.New. If the owning table is not a PointsTable, CType raises
        ' InvalidCastException here and no row is created.
        Me.m_PointsTable = CType(Me.Table,PointsTable)
    End Sub
    
    ''' <summary>
    ''' This property and every one after it reads through the DataRow indexer, which returns the
    ''' default version of the cell: the proposed value while the row is inside BeginEdit, otherwise
    ''' the current value.
    ''' </summary>
    Public Property Points_id() As Integer
        Get
            ' CType from Object is a runtime conversion, so a cell holding another numeric type is
            ' converted rather than rejected. For example, a Double 2.5 would read back as 2 and
            ' 3.5 as 4, because the conversion uses banker's rounding. A DBNull cell cannot be
            ' converted and throws InvalidCastException.
            Return CType(Me(Me.m_PointsTable.Points_idColumn),Integer)
        End Get
        Set
            ' Integer has no null value, so assigning Nothing stores 0 rather than clearing the
            ' cell. Use SetPoints_idColumnNull to make the cell null. A write goes through the
            ' table's column checks and change events, and it marks an Unchanged row as Modified.
            Me(Me.m_PointsTable.Points_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Start_date and End_date are independent cells. Nothing in this class requires End_date to
    ''' fall on or after Start_date, so any range rule must be enforced by the caller.
    ''' </summary>
    Public Property Start_date() As Date
        Get
            ' A Date cell is unboxed unchanged. A String cell would instead be parsed as a date by
            ' CType, so the result then depends on the text's format.
            Return CType(Me(Me.m_PointsTable.Start_dateColumn),Date)
        End Get
        Set
            ' Date is a value type, so assigning Nothing stores Date.MinValue (midnight, 1 January
            ' of year 1) rather than a null cell.
            Me(Me.m_PointsTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_PointsTable.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PointsTable.End_dateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Tax_kbn is the first of the enum-typed properties; the same rules apply to Decimals_kbn,
    ''' Expire_kbn, Display_date_kbn, Birthmonth_kbn and Data_state.
    ''' </summary>
    Public Property Tax_kbn() As FENDAZA.Common.Enums.TaxKbn
        Get
            ' The conversion to an enum goes through its underlying numeric type and does not
            ' check that the number matches a declared member. A stored number with no named
            ' constant reads back as that same number, typed as the enum.
            Return CType(Me(Me.m_PointsTable.Tax_kbnColumn),FENDAZA.Common.Enums.TaxKbn)
        End Get
        Set
            ' The enum value is boxed into the Object-typed indexer. How the cell then holds it
            ' depends on the column's DataType, which this row does not set.
            Me(Me.m_PointsTable.Tax_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Cash_rate, Bank_rate, Card_rate and Goods_rate share one pattern: the Decimal is stored and
    ''' returned exactly, with no scaling, rounding or range check in this class. For example, 1.5
    ''' written is 1.5 read, and a negative rate passes through unchanged.
    ''' </summary>
    Public Property Cash_rate() As Decimal
        Get
            ' A Decimal cell is unboxed without precision loss. A Double cell would be converted
            ' to Decimal by CType, which can change the last digits of a binary fraction.
            Return CType(Me(Me.m_PointsTable.Cash_rateColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Cash_rateColumn) = value
        End Set
    End Property
    
    Public Property Bank_rate() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Bank_rateColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Bank_rateColumn) = value
        End Set
    End Property
    
    Public Property Card_rate() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Card_rateColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Card_rateColumn) = value
        End Set
    End Property
    
    Public Property Goods_rate() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Goods_rateColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Goods_rateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only the enum value is stored here. Nothing in this class applies Decimals_kbn to the
    ''' Decimal properties, so rounding any amount is left to the code that reads both.
    ''' </summary>
    Public Property Decimals_kbn() As FENDAZA.Common.Enums.DecimalsKbn
        Get
            Return CType(Me(Me.m_PointsTable.Decimals_kbnColumn),FENDAZA.Common.Enums.DecimalsKbn)
        End Get
        Set
            Me(Me.m_PointsTable.Decimals_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Transfer is a plain Decimal cell with the same conversion rules as the rate properties
    ''' above.
    ''' </summary>
    Public Property Transfer() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.TransferColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.TransferColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Expire_kbn and Expire_month are stored as separate cells. Setting one never changes or
    ''' clears the other.
    ''' </summary>
    Public Property Expire_kbn() As FENDAZA.Common.Enums.ExpireKbn
        Get
            Return CType(Me(Me.m_PointsTable.Expire_kbnColumn),FENDAZA.Common.Enums.ExpireKbn)
        End Get
        Set
            Me(Me.m_PointsTable.Expire_kbnColumn) = value
        End Set
    End Property
    
    Public Property Expire_month() As Integer
        Get
            ' An Integer read, so the DBNull and rounding behaviour described for Points_id
            ' applies here too.
            Return CType(Me(Me.m_PointsTable.Expire_monthColumn),Integer)
        End Get
        Set
            Me(Me.m_PointsTable.Expire_monthColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Member_init_flag is the first Boolean property; Introduce_flag and Birthmonth_flag follow
    ''' the same rules.
    ''' </summary>
    Public Property Member_init_flag() As Boolean
        Get
            ' CType to Boolean on a numeric cell gives False for 0 and True for any other number.
            ' A String cell must read "True" or "False", ignoring case, or the conversion throws.
            Return CType(Me(Me.m_PointsTable.Member_init_flagColumn),Boolean)
        End Get
        Set
            ' Boolean defaults to False, so assigning Nothing stores False rather than a null
            ' cell.
            Me(Me.m_PointsTable.Member_init_flagColumn) = value
        End Set
    End Property
    
    Public Property Display_date_kbn() As FENDAZA.Common.Enums.PointDisplayDate
        Get
            Return CType(Me(Me.m_PointsTable.Display_date_kbnColumn),FENDAZA.Common.Enums.PointDisplayDate)
        End Get
        Set
            Me(Me.m_PointsTable.Display_date_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Point_introduce and Introduce_flag are separate cells. The flag does not gate reading or
    ''' writing the Decimal in this class.
    ''' </summary>
    Public Property Point_introduce() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Point_introduceColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Point_introduceColumn) = value
        End Set
    End Property
    
    Public Property Introduce_flag() As Boolean
        Get
            Return CType(Me(Me.m_PointsTable.Introduce_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_PointsTable.Introduce_flagColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Amount is a plain Decimal cell read and written without adjustment.
    ''' </summary>
    Public Property Amount() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.AmountColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.AmountColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Message1 to Message3 are free String cells with no length or content check here. Any limit
    ''' is enforced only by the column definition in the table.
    ''' </summary>
    Public Property Message1() As String
        Get
            ' When the cell already holds a String, CType returns that same string instance. A
            ' non-string cell, such as a number, would be converted to its text form.
            Return CType(Me(Me.m_PointsTable.Message1Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Message1Column) = value
        End Set
    End Property
    
    Public Property Message2() As String
        Get
            Return CType(Me(Me.m_PointsTable.Message2Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Message2Column) = value
        End Set
    End Property
    
    Public Property Message3() As String
        Get
            Return CType(Me(Me.m_PointsTable.Message3Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Message3Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The five Birthmonth-related properties are independent cells. Nothing in this class derives
    ''' one from another or checks Birthmonth_cnt against Birthmonth_flag.
    ''' </summary>
    Public Property Birthmonth_flag() As Boolean
        Get
            Return CType(Me(Me.m_PointsTable.Birthmonth_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_PointsTable.Birthmonth_flagColumn) = value
        End Set
    End Property
    
    Public Property Birthmonth_cnt() As Integer
        Get
            ' Birthmonth_cnt is read as an Integer with no range check, so zero or a negative
            ' count comes back as stored.
            Return CType(Me(Me.m_PointsTable.Birthmonth_cntColumn),Integer)
        End Get
        Set
            Me(Me.m_PointsTable.Birthmonth_cntColumn) = value
        End Set
    End Property
    
    Public Property Birthmonth_kbn() As FENDAZA.Common.Enums.PointBirthmonth
        Get
            Return CType(Me(Me.m_PointsTable.Birthmonth_kbnColumn),FENDAZA.Common.Enums.PointBirthmonth)
        End Get
        Set
            Me(Me.m_PointsTable.Birthmonth_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Point_birthmonth and Birthmonth_rate are both plain Decimals, returned as stored without
    ''' being combined here.
    ''' </summary>
    Public Property Point_birthmonth() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Point_birthmonthColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Point_birthmonthColumn) = value
        End Set
    End Property
    
    Public Property Birthmonth_rate() As Decimal
        Get
            Return CType(Me(Me.m_PointsTable.Birthmonth_rateColumn),Decimal)
        End Get
        Set
            Me(Me.m_PointsTable.Birthmonth_rateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The ten Visit_time from and to pairs are plain strings; this class neither parses them as
    ''' times nor requires a to value for each from value. A caller comparing them as text should
    ''' note that "10:00" sorts before "9:00", because the first characters '1' and '9' decide the
    ''' order.
    ''' </summary>
    Public Property Visit_time_from1() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from1Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from1Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to1() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to1Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to1Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each numbered pair uses its own two columns and shares no state with the other pairs.
    ''' Clearing pair 2 therefore needs both SetVisit_time_from2ColumnNull and
    ''' SetVisit_time_to2ColumnNull.
    ''' </summary>
    Public Property Visit_time_from2() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from2Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from2Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to2() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to2Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to2Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from3() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from3Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from3Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to3() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to3Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to3Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from4() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from4Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from4Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to4() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to4Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to4Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Slots can be filled out of order; for example, pair 5 can hold values while pairs 1 to 4 are
    ''' null, since no member here compacts or renumbers them.
    ''' </summary>
    Public Property Visit_time_from5() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from5Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from5Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to5() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to5Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to5Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from6() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from6Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from6Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to6() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to6Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to6Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from7() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from7Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from7Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to7() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to7Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to7Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from8() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from8Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from8Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to8() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to8Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to8Column) = value
        End Set
    End Property
    
    Public Property Visit_time_from9() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from9Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from9Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to9() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to9Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to9Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pair 10 is the last slot, so the row can hold at most ten visit time ranges.
    ''' </summary>
    Public Property Visit_time_from10() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_from10Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_from10Column) = value
        End Set
    End Property
    
    Public Property Visit_time_to10() As String
        Get
            Return CType(Me(Me.m_PointsTable.Visit_time_to10Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Visit_time_to10Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Freemessage1 to Freemessage3 follow the same String rules as Message1 to Message3 but use
    ''' separate columns.
    ''' </summary>
    Public Property Freemessage1() As String
        Get
            Return CType(Me(Me.m_PointsTable.Freemessage1Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Freemessage1Column) = value
        End Set
    End Property
    
    Public Property Freemessage2() As String
        Get
            Return CType(Me(Me.m_PointsTable.Freemessage2Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Freemessage2Column) = value
        End Set
    End Property
    
    Public Property Freemessage3() As String
        Get
            Return CType(Me(Me.m_PointsTable.Freemessage3Column),String)
        End Get
        Set
            Me(Me.m_PointsTable.Freemessage3Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Base_id is an Integer stored as given. This class does not look up or check any related
    ''' record.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_PointsTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PointsTable.Base_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Create_date, Create_user_id, Update_date and Update_user_id are filled only when a caller
    ''' assigns them. No member here stamps them automatically when another property changes.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_PointsTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PointsTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_PointsTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PointsTable.Create_user_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Writing Update_date is an ordinary cell write, so it also marks the row Modified, just as
    ''' any other setter does.
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_PointsTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PointsTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_PointsTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PointsTable.Update_user_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Data_state is an ordinary enum cell, separate from DataRow.RowState. Setting it changes
    ''' RowState only because any write marks an Unchanged row as Modified.
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_PointsTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_PointsTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataRow.IsNull checks whether the cell's default version holds DBNull. It reports the row's
    ''' current data, not whether the column allows nulls.
    ''' </summary>
    Public Function IsPoints_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Points_idColumn)
    End Function
    
    ''' <summary>
    ''' Call this before reading Start_date, because its getter cannot convert DBNull and would
    ''' throw.
    ''' </summary>
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.End_dateColumn)
    End Function
    
    ''' <summary>
    ''' An enum column must be tested here before its getter is read, because the conversion fails
    ''' on DBNull just as it does for the numeric columns.
    ''' </summary>
    Public Function IsTax_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Tax_kbnColumn)
    End Function
    
    Public Function IsCash_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Cash_rateColumn)
    End Function
    
    Public Function IsBank_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Bank_rateColumn)
    End Function
    
    Public Function IsCard_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Card_rateColumn)
    End Function
    
    Public Function IsGoods_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Goods_rateColumn)
    End Function
    
    Public Function IsDecimals_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Decimals_kbnColumn)
    End Function
    
    Public Function IsTransferColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.TransferColumn)
    End Function
    
    ''' <summary>
    ''' Each null test covers one column only, so checking Expire_kbn says nothing about
    ''' Expire_month.
    ''' </summary>
    Public Function IsExpire_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Expire_kbnColumn)
    End Function
    
    Public Function IsExpire_monthColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Expire_monthColumn)
    End Function
    
    Public Function IsMember_init_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Member_init_flagColumn)
    End Function
    
    Public Function IsDisplay_date_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Display_date_kbnColumn)
    End Function
    
    Public Function IsPoint_introduceColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Point_introduceColumn)
    End Function
    
    Public Function IsIntroduce_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Introduce_flagColumn)
    End Function
    
    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.AmountColumn)
    End Function
    
    ''' <summary>
    ''' For String columns this test tells DBNull apart from an empty string: a cell holding "" is
    ''' not null, and its getter returns "".
    ''' </summary>
    Public Function IsMessage1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Message1Column)
    End Function
    
    Public Function IsMessage2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Message2Column)
    End Function
    
    Public Function IsMessage3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Message3Column)
    End Function
    
    Public Function IsBirthmonth_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Birthmonth_flagColumn)
    End Function
    
    Public Function IsBirthmonth_cntColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Birthmonth_cntColumn)
    End Function
    
    Public Function IsBirthmonth_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Birthmonth_kbnColumn)
    End Function
    
    Public Function IsPoint_birthmonthColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Point_birthmonthColumn)
    End Function
    
    Public Function IsBirthmonth_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Birthmonth_rateColumn)
    End Function
    
    ''' <summary>
    ''' Each visit time column has its own test, so a pair can have a null from value and a non-null
    ''' to value, or the reverse.
    ''' </summary>
    Public Function IsVisit_time_from1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from1Column)
    End Function
    
    Public Function IsVisit_time_to1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to1Column)
    End Function
    
    Public Function IsVisit_time_from2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from2Column)
    End Function
    
    Public Function IsVisit_time_to2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to2Column)
    End Function
    
    Public Function IsVisit_time_from3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from3Column)
    End Function
    
    Public Function IsVisit_time_to3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to3Column)
    End Function
    
    Public Function IsVisit_time_from4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from4Column)
    End Function
    
    Public Function IsVisit_time_to4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to4Column)
    End Function
    
    Public Function IsVisit_time_from5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from5Column)
    End Function
    
    Public Function IsVisit_time_to5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to5Column)
    End Function
    
    Public Function IsVisit_time_from6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from6Column)
    End Function
    
    Public Function IsVisit_time_to6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to6Column)
    End Function
    
    Public Function IsVisit_time_from7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from7Column)
    End Function
    
    Public Function IsVisit_time_to7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to7Column)
    End Function
    
    Public Function IsVisit_time_from8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from8Column)
    End Function
    
    Public Function IsVisit_time_to8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to8Column)
    End Function
    
    Public Function IsVisit_time_from9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from9Column)
    End Function
    
    Public Function IsVisit_time_to9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to9Column)
    End Function
    
    Public Function IsVisit_time_from10ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_from10Column)
    End Function
    
    Public Function IsVisit_time_to10ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Visit_time_to10Column)
    End Function
    
    Public Function IsFreemessage1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Freemessage1Column)
    End Function
    
    Public Function IsFreemessage2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Freemessage2Column)
    End Function
    
    Public Function IsFreemessage3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Freemessage3Column)
    End Function
    
    ''' <summary>
    ''' Base_id is an Integer column, so test it here before reading when the cell may be empty.
    ''' </summary>
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Update_user_idColumn)
    End Function
    
    ''' <summary>
    ''' Data_state is the last column with a null test, which completes the set matching the
    ''' properties above.
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PointsTable.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' Writes DBNull.Value through the same indexer the setters use, so change events fire and an
    ''' Unchanged row becomes Modified. If the column does not allow nulls, the write throws
    ''' NoNullAllowedException. After this call the matching getter throws until a real value is
    ''' assigned again.
    ''' </summary>
    Public Sub SetPoints_idColumnNull()
        Me(Me.m_PointsTable.Points_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing Start_date leaves End_date untouched. Each SetXxxColumnNull affects exactly one
    ''' cell.
    ''' </summary>
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_PointsTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_PointsTable.End_dateColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' For an enum column, this is the only way to store a null cell, because assigning Nothing to
    ''' the enum property stores the zero value instead.
    ''' </summary>
    Public Sub SetTax_kbnColumnNull()
        Me(Me.m_PointsTable.Tax_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCash_rateColumnNull()
        Me(Me.m_PointsTable.Cash_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBank_rateColumnNull()
        Me(Me.m_PointsTable.Bank_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCard_rateColumnNull()
        Me(Me.m_PointsTable.Card_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetGoods_rateColumnNull()
        Me(Me.m_PointsTable.Goods_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDecimals_kbnColumnNull()
        Me(Me.m_PointsTable.Decimals_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTransferColumnNull()
        Me(Me.m_PointsTable.TransferColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExpire_kbnColumnNull()
        Me(Me.m_PointsTable.Expire_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExpire_monthColumnNull()
        Me(Me.m_PointsTable.Expire_monthColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' For Boolean columns, this is the only way to store a null cell, since assigning Nothing to
    ''' the property stores False.
    ''' </summary>
    Public Sub SetMember_init_flagColumnNull()
        Me(Me.m_PointsTable.Member_init_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDisplay_date_kbnColumnNull()
        Me(Me.m_PointsTable.Display_date_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_introduceColumnNull()
        Me(Me.m_PointsTable.Point_introduceColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIntroduce_flagColumnNull()
        Me(Me.m_PointsTable.Introduce_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAmountColumnNull()
        Me(Me.m_PointsTable.AmountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMessage1ColumnNull()
        Me(Me.m_PointsTable.Message1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMessage2ColumnNull()
        Me(Me.m_PointsTable.Message2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMessage3ColumnNull()
        Me(Me.m_PointsTable.Message3Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing Birthmonth_flag does not clear Birthmonth_cnt, Birthmonth_kbn, Point_birthmonth or
    ''' Birthmonth_rate.
    ''' </summary>
    Public Sub SetBirthmonth_flagColumnNull()
        Me(Me.m_PointsTable.Birthmonth_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBirthmonth_cntColumnNull()
        Me(Me.m_PointsTable.Birthmonth_cntColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBirthmonth_kbnColumnNull()
        Me(Me.m_PointsTable.Birthmonth_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_birthmonthColumnNull()
        Me(Me.m_PointsTable.Point_birthmonthColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBirthmonth_rateColumnNull()
        Me(Me.m_PointsTable.Birthmonth_rateColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing one Visit_time cell leaves its partner in the pair as it was.
    ''' </summary>
    Public Sub SetVisit_time_from1ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to1ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from2ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to2ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from3ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to3ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from4ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to4ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from5ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to5ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from6ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to6ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from7ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to7ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from8ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to8ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from9ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_to9ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetVisit_time_from10ColumnNull()
        Me(Me.m_PointsTable.Visit_time_from10Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clears the to value of the last visit slot only; its from value keeps its content.
    ''' </summary>
    Public Sub SetVisit_time_to10ColumnNull()
        Me(Me.m_PointsTable.Visit_time_to10Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFreemessage1ColumnNull()
        Me(Me.m_PointsTable.Freemessage1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFreemessage2ColumnNull()
        Me(Me.m_PointsTable.Freemessage2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFreemessage3ColumnNull()
        Me(Me.m_PointsTable.Freemessage3Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After this call IsBase_idColumnNull returns True, and reading Base_id throws until a new
    ''' value is assigned.
    ''' </summary>
    Public Sub SetBase_idColumnNull()
        Me(Me.m_PointsTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PointsTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PointsTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PointsTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PointsTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Storing DBNull in Data_state does not touch the DataRow's own RowState beyond the usual
    ''' change to Modified.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_PointsTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
