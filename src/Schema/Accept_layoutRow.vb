' Wraps one row of the Accept_layout table so callers read and write its columns through typed
' properties instead of the untyped DataRow indexer. The constructor caches the owning table cast
' to Accept_layoutTable. Every property, null test and null setter then reaches its column through
' that cached table's column objects. Getters convert the stored object with CType, so a column
' holding DBNull must be tested with its IsXColumnNull function before it is read. SetXColumnNull
' is how a null is stored, since the Integer, Boolean and Date setters take non-nullable values.
' All writes go through the base DataRow indexer, so the table's type checks, constraints, change
' events and row-state tracking apply exactly as for any DataRow.
Option Strict Off
Option Explicit On

Imports System.Data


Namespace Schema
	'''<summary>
	'''Represents a strongly typed row of the Accept_layout table.
	'''</summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Accept_layoutRow
		Inherits DataRow

		''' <summary>
		''' Typed reference to the owning table, set once in the constructor and never reassigned
		''' here. It supplies the DataColumn objects every accessor indexes by, so each access goes
		''' straight to the column rather than through a lookup by column name.
		''' </summary>
		Private m_Accept_layoutTable As Accept_layoutTable

		''' <summary>
		''' Friend, so only code in this assembly can create these rows. The DataRowBuilder is
		''' supplied by the table's row-creation path, such as DataTable.NewRow, and it tells the
		''' base DataRow which table and column layout it belongs to.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			' The base constructor must run first because it attaches the row to its table, and
			' the cast on the next statement reads Me.Table.
			MyBase.New(rb)

			' If the table that built this row is not an Accept_layoutTable, CType throws
			' InvalidCastException here, so these rows can only come from that table type. Casting
			' once lets every accessor below skip a per-call conversion of Me.Table.
			Me.m_Accept_layoutTable = CType(Me.Table, Accept_layoutTable)
		End Sub

		''' <summary>
		''' Each property below pairs a getter, which converts the stored object, with a setter,
		''' which writes through the DataRow indexer. This one maps Accept_layout_idColumn to
		''' Integer.
		''' </summary>
		Public Property Accept_layout_id() As Integer
			Get
				' CType unboxes the stored Int32. If the field holds DBNull, as it does after
				' SetAccept_layout_idColumnNull or on a new row whose column has no default value,
				' the conversion throws InvalidCastException. Check IsAccept_layout_idColumnNull
				' first whenever the column can be null.
				Return CType(Me(m_Accept_layoutTable.Accept_layout_idColumn), Integer)
			End Get
			Set
				' The indexer converts Value to the column's DataType and throws ArgumentException
				' if it cannot. It raises the table's ColumnChanging and ColumnChanged events, and
				' it moves an Unchanged row that is already in the table to Modified.
				Me(m_Accept_layoutTable.Accept_layout_idColumn) = Value
			End Set
		End Property

		Public Property Accept_layout_name() As String
			Get
				' A DBNull field does not convert to String either; CType throws
				' InvalidCastException instead of returning Nothing or an empty string, so test
				' IsAccept_layout_nameColumnNull before reading.
				Return CType(Me(m_Accept_layoutTable.Accept_layout_nameColumn), String)
			End Get
			Set
				' An empty string is stored as a real value, distinct from DBNull, so
				' IsAccept_layout_nameColumnNull returns False after it is written.
				Me(m_Accept_layoutTable.Accept_layout_nameColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Item_show_flag1 through Item_show_flag20 are twenty Boolean columns handled identically;
		''' only the column object each one indexes differs.
		''' </summary>
		Public Property Item_show_flag1() As Boolean
			Get
				' A null flag is not read as False. The DBNull conversion throws, so when the
				' column allows nulls, test IsItem_show_flag1ColumnNull first.
				Return CType(Me(m_Accept_layoutTable.Item_show_flag1Column), Boolean)
			End Get
			Set
				' Writing False stores an actual False value, not DBNull. Clearing the flag to
				' null takes SetItem_show_flag1ColumnNull.
				Me(m_Accept_layoutTable.Item_show_flag1Column) = Value
			End Set
		End Property

		Public Property Item_show_flag2() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag2Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag2Column) = Value
			End Set
		End Property

		Public Property Item_show_flag3() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag3Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag3Column) = Value
			End Set
		End Property

		Public Property Item_show_flag4() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag4Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag4Column) = Value
			End Set
		End Property

		Public Property Item_show_flag5() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag5Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag5Column) = Value
			End Set
		End Property

		Public Property Item_show_flag6() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag6Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag6Column) = Value
			End Set
		End Property

		Public Property Item_show_flag7() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag7Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag7Column) = Value
			End Set
		End Property

		Public Property Item_show_flag8() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag8Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag8Column) = Value
			End Set
		End Property

		Public Property Item_show_flag9() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag9Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag9Column) = Value
			End Set
		End Property

		Public Property Item_show_flag10() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag10Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag10Column) = Value
			End Set
		End Property

		Public Property Item_show_flag11() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag11Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag11Column) = Value
			End Set
		End Property

		Public Property Item_show_flag12() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag12Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag12Column) = Value
			End Set
		End Property

		Public Property Item_show_flag13() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag13Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag13Column) = Value
			End Set
		End Property

		Public Property Item_show_flag14() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag14Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag14Column) = Value
			End Set
		End Property

		Public Property Item_show_flag15() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag15Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag15Column) = Value
			End Set
		End Property

		Public Property Item_show_flag16() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag16Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag16Column) = Value
			End Set
		End Property

		Public Property Item_show_flag17() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag17Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag17Column) = Value
			End Set
		End Property

		Public Property Item_show_flag18() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag18Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag18Column) = Value
			End Set
		End Property

		Public Property Item_show_flag19() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag19Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag19Column) = Value
			End Set
		End Property

		''' <summary>
		''' Last of the flag columns. Each flag has its own property, null test and null setter,
		''' with nothing looked up by index, so another flag would need a matching column on
		''' Accept_layoutTable plus all three members here.
		''' </summary>
		Public Property Item_show_flag20() As Boolean
			Get
				Return CType(Me(m_Accept_layoutTable.Item_show_flag20Column), Boolean)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_show_flag20Column) = Value
			End Set
		End Property

		''' <summary>
		''' Item_seq1 through Item_seq20 are twenty Integer columns. Each number matches a flag of
		''' the same number, but nothing in this class links the two or checks one against the
		''' other, or against Seq.
		''' </summary>
		Public Property Item_seq1() As Integer
			Get
				' A stored Int32 unboxes directly, while DBNull throws InvalidCastException, as in
				' every getter here.
				Return CType(Me(m_Accept_layoutTable.Item_seq1Column), Integer)
			End Get
			Set
				' No range or uniqueness check is made in this setter; any Integer passed is
				' stored, so duplicates or negative values among the twenty sequence columns are
				' only rejected if the column or table constrains them.
				Me(m_Accept_layoutTable.Item_seq1Column) = Value
			End Set
		End Property

		Public Property Item_seq2() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq2Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq2Column) = Value
			End Set
		End Property

		Public Property Item_seq3() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq3Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq3Column) = Value
			End Set
		End Property

		Public Property Item_seq4() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq4Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq4Column) = Value
			End Set
		End Property

		Public Property Item_seq5() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq5Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq5Column) = Value
			End Set
		End Property

		Public Property Item_seq6() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq6Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq6Column) = Value
			End Set
		End Property

		Public Property Item_seq7() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq7Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq7Column) = Value
			End Set
		End Property

		Public Property Item_seq8() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq8Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq8Column) = Value
			End Set
		End Property

		Public Property Item_seq9() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq9Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq9Column) = Value
			End Set
		End Property

		Public Property Item_seq10() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq10Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq10Column) = Value
			End Set
		End Property

		Public Property Item_seq11() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq11Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq11Column) = Value
			End Set
		End Property

		Public Property Item_seq12() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq12Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq12Column) = Value
			End Set
		End Property

		Public Property Item_seq13() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq13Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq13Column) = Value
			End Set
		End Property

		Public Property Item_seq14() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq14Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq14Column) = Value
			End Set
		End Property

		Public Property Item_seq15() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq15Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq15Column) = Value
			End Set
		End Property

		Public Property Item_seq16() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq16Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq16Column) = Value
			End Set
		End Property

		Public Property Item_seq17() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq17Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq17Column) = Value
			End Set
		End Property

		Public Property Item_seq18() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq18Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq18Column) = Value
			End Set
		End Property

		Public Property Item_seq19() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq19Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq19Column) = Value
			End Set
		End Property

		''' <summary>
		''' Last of the sequence columns; like the flags, each has its own trio of members with no
		''' shared indexed access.
		''' </summary>
		Public Property Item_seq20() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Item_seq20Column), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Item_seq20Column) = Value
			End Set
		End Property

		''' <summary>
		''' Integer column separate from the twenty Item_seq values, read and written the same way.
		''' </summary>
		Public Property Seq() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.SeqColumn), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.SeqColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Date is System.DateTime, a value type. Assigning Nothing to this property yields
		''' DateTime.MinValue rather than DBNull, so only SetExpire_dateColumnNull stores a true
		''' null.
		''' </summary>
		Public Property Expire_date() As Date
			Get
				' Throws on DBNull, so check IsExpire_dateColumnNull before comparing or
				' formatting the expiry value.
				Return CType(Me(m_Accept_layoutTable.Expire_dateColumn), Date)
			End Get
			Set
				Me(m_Accept_layoutTable.Expire_dateColumn) = Value
			End Set
		End Property

		Public Property Base_id() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Base_idColumn), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Base_idColumn) = Value
			End Set
		End Property

		''' <summary>
		''' The Create_ and Update_ columns are plain read/write properties; nothing in this class
		''' fills them, so any stamping of dates or user ids happens outside it.
		''' </summary>
		Public Property Create_date() As Date
			Get
				Return CType(Me(m_Accept_layoutTable.Create_dateColumn), Date)
			End Get
			Set
				Me(m_Accept_layoutTable.Create_dateColumn) = Value
			End Set
		End Property

		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Create_user_idColumn), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Create_user_idColumn) = Value
			End Set
		End Property

		''' <summary>
		''' As with Create_date, a Date setter cannot store null; SetUpdate_dateColumnNull is the
		''' way to clear it.
		''' </summary>
		Public Property Update_date() As Date
			Get
				Return CType(Me(m_Accept_layoutTable.Update_dateColumn), Date)
			End Get
			Set
				Me(m_Accept_layoutTable.Update_dateColumn) = Value
			End Set
		End Property

		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(m_Accept_layoutTable.Update_user_idColumn), Integer)
			End Get
			Set
				Me(m_Accept_layoutTable.Update_user_idColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Exposes the column's value as the Common.Enums.DataState enum rather than a raw number.
		''' </summary>
		Public Property Data_state() As Common.Enums.DataState
			Get
				' Converts the boxed stored value to the enum with CType and, like the other
				' getters, throws on DBNull.
				Return CType(Me(m_Accept_layoutTable.Data_stateColumn), Common.Enums.DataState)
			End Get
			Set
				' The enum is boxed and passed to the indexer, which converts it to the column's
				' DataType; if that conversion fails the indexer throws ArgumentException and the
				' row keeps its old value.
				Me(m_Accept_layoutTable.Data_stateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Each IsXColumnNull function asks DataRow.IsNull about the column's current value. It
		''' returns True only for DBNull, never for zero, False, an empty string or
		''' DateTime.MinValue, and checking it is what keeps the matching typed getter from
		''' throwing.
		''' </summary>
		Public Function IsAccept_layout_idColumnNull() As Boolean
			' Like the getters, this reads the row's current version, so on a row whose RowState
			' is Deleted it throws DeletedRowInaccessibleException instead of returning False.
			Return Me.IsNull(m_Accept_layoutTable.Accept_layout_idColumn)
		End Function

		Public Function IsAccept_layout_nameColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Accept_layout_nameColumn)
		End Function

		''' <summary>
		''' A True result means the flag has no value at all, which a caller has to handle apart
		''' from False.
		''' </summary>
		Public Function IsItem_show_flag1ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag1Column)
		End Function

		Public Function IsItem_show_flag2ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag2Column)
		End Function

		Public Function IsItem_show_flag3ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag3Column)
		End Function

		Public Function IsItem_show_flag4ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag4Column)
		End Function

		Public Function IsItem_show_flag5ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag5Column)
		End Function

		Public Function IsItem_show_flag6ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag6Column)
		End Function

		Public Function IsItem_show_flag7ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag7Column)
		End Function

		Public Function IsItem_show_flag8ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag8Column)
		End Function

		Public Function IsItem_show_flag9ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag9Column)
		End Function

		Public Function IsItem_show_flag10ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag10Column)
		End Function

		Public Function IsItem_show_flag11ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag11Column)
		End Function

		Public Function IsItem_show_flag12ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag12Column)
		End Function

		Public Function IsItem_show_flag13ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag13Column)
		End Function

		Public Function IsItem_show_flag14ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag14Column)
		End Function

		Public Function IsItem_show_flag15ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag15Column)
		End Function

		Public Function IsItem_show_flag16ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag16Column)
		End Function

		Public Function IsItem_show_flag17ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag17Column)
		End Function

		Public Function IsItem_show_flag18ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag18Column)
		End Function

		Public Function IsItem_show_flag19ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag19Column)
		End Function

		Public Function IsItem_show_flag20ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_show_flag20Column)
		End Function

		''' <summary>
		''' True means the sequence slot holds DBNull; reading Item_seq1 in that state would throw
		''' rather than return zero.
		''' </summary>
		Public Function IsItem_seq1ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq1Column)
		End Function

		Public Function IsItem_seq2ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq2Column)
		End Function

		Public Function IsItem_seq3ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq3Column)
		End Function

		Public Function IsItem_seq4ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq4Column)
		End Function

		Public Function IsItem_seq5ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq5Column)
		End Function

		Public Function IsItem_seq6ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq6Column)
		End Function

		Public Function IsItem_seq7ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq7Column)
		End Function

		Public Function IsItem_seq8ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq8Column)
		End Function

		Public Function IsItem_seq9ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq9Column)
		End Function

		Public Function IsItem_seq10ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq10Column)
		End Function

		Public Function IsItem_seq11ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq11Column)
		End Function

		Public Function IsItem_seq12ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq12Column)
		End Function

		Public Function IsItem_seq13ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq13Column)
		End Function

		Public Function IsItem_seq14ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq14Column)
		End Function

		Public Function IsItem_seq15ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq15Column)
		End Function

		Public Function IsItem_seq16ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq16Column)
		End Function

		Public Function IsItem_seq17ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq17Column)
		End Function

		Public Function IsItem_seq18ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq18Column)
		End Function

		Public Function IsItem_seq19ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq19Column)
		End Function

		Public Function IsItem_seq20ColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Item_seq20Column)
		End Function

		''' <summary>
		''' Same DBNull test for the standalone Seq column.
		''' </summary>
		Public Function IsSeqColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.SeqColumn)
		End Function

		''' <summary>
		''' Use before Expire_date whenever the column allows nulls, since DateTime has no null
		''' form.
		''' </summary>
		Public Function IsExpire_dateColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Expire_dateColumn)
		End Function

		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Base_idColumn)
		End Function

		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Create_dateColumn)
		End Function

		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Create_user_idColumn)
		End Function

		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Update_dateColumn)
		End Function

		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Update_user_idColumn)
		End Function

		''' <summary>
		''' True when Data_state holds DBNull, which the enum getter cannot convert.
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(m_Accept_layoutTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Each SetXColumnNull stores System.Convert.DBNull, the same object as DBNull.Value,
		''' through the indexer. The same events and RowState change as an ordinary write therefore
		''' apply.
		''' </summary>
		Public Sub SetAccept_layout_idColumnNull()
			' If the column's AllowDBNull is False, the null is rejected with
			' NoNullAllowedException, either at once or when a pending edit ends. Otherwise the
			' typed getter for this column throws until a real value is written again.
			Me(m_Accept_layoutTable.Accept_layout_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' After this call, IsAccept_layout_nameColumnNull returns True and the Accept_layout_name
		''' getter throws rather than returning an empty string.
		''' </summary>
		Public Sub SetAccept_layout_nameColumnNull()
			Me(m_Accept_layoutTable.Accept_layout_nameColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Leaves the flag with no value; Item_show_flag1 then throws until True or False is
		''' written again.
		''' </summary>
		Public Sub SetItem_show_flag1ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag1Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag2ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag2Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag3ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag3Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag4ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag4Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag5ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag5Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag6ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag6Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag7ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag7Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag8ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag8Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag9ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag9Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag10ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag10Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag11ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag11Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag12ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag12Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag13ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag13Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag14ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag14Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag15ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag15Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag16ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag16Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag17ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag17Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag18ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag18Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag19ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag19Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_show_flag20ColumnNull()
			Me(m_Accept_layoutTable.Item_show_flag20Column) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears the sequence slot to DBNull. Writing zero instead would leave
		''' IsItem_seq1ColumnNull False.
		''' </summary>
		Public Sub SetItem_seq1ColumnNull()
			Me(m_Accept_layoutTable.Item_seq1Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq2ColumnNull()
			Me(m_Accept_layoutTable.Item_seq2Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq3ColumnNull()
			Me(m_Accept_layoutTable.Item_seq3Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq4ColumnNull()
			Me(m_Accept_layoutTable.Item_seq4Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq5ColumnNull()
			Me(m_Accept_layoutTable.Item_seq5Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq6ColumnNull()
			Me(m_Accept_layoutTable.Item_seq6Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq7ColumnNull()
			Me(m_Accept_layoutTable.Item_seq7Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq8ColumnNull()
			Me(m_Accept_layoutTable.Item_seq8Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq9ColumnNull()
			Me(m_Accept_layoutTable.Item_seq9Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq10ColumnNull()
			Me(m_Accept_layoutTable.Item_seq10Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq11ColumnNull()
			Me(m_Accept_layoutTable.Item_seq11Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq12ColumnNull()
			Me(m_Accept_layoutTable.Item_seq12Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq13ColumnNull()
			Me(m_Accept_layoutTable.Item_seq13Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq14ColumnNull()
			Me(m_Accept_layoutTable.Item_seq14Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq15ColumnNull()
			Me(m_Accept_layoutTable.Item_seq15Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq16ColumnNull()
			Me(m_Accept_layoutTable.Item_seq16Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq17ColumnNull()
			Me(m_Accept_layoutTable.Item_seq17Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq18ColumnNull()
			Me(m_Accept_layoutTable.Item_seq18Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq19ColumnNull()
			Me(m_Accept_layoutTable.Item_seq19Column) = System.Convert.DBNull
		End Sub

		Public Sub SetItem_seq20ColumnNull()
			Me(m_Accept_layoutTable.Item_seq20Column) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears Seq to DBNull, independently of the twenty Item_seq columns.
		''' </summary>
		Public Sub SetSeqColumnNull()
			Me(m_Accept_layoutTable.SeqColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' The only member here that gives the expiry a null value; assigning a Date through the
		''' property always stores a real DateTime.
		''' </summary>
		Public Sub SetExpire_dateColumnNull()
			Me(m_Accept_layoutTable.Expire_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetBase_idColumnNull()
			Me(m_Accept_layoutTable.Base_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears the creation date; nothing in this class sets it again, so a later Create_date
		''' read throws until a value is assigned.
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(m_Accept_layoutTable.Create_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetCreate_user_idColumnNull()
			Me(m_Accept_layoutTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears the update date, with the same getter behaviour as the other Date columns.
		''' </summary>
		Public Sub SetUpdate_dateColumnNull()
			Me(m_Accept_layoutTable.Update_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetUpdate_user_idColumnNull()
			Me(m_Accept_layoutTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Sets Data_state to DBNull; the enum getter throws until an enum value is assigned again.
		''' </summary>
		Public Sub SetData_stateColumnNull()
			Me(m_Accept_layoutTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

End Namespace
