' Provides a strongly typed DataTable with a fixed schema of 51 columns, whose rows are created as
' Reservation_layout_itemRow objects. The parameterless constructor calls InitClass, which creates
' each DataColumn, adds it to the collection and keeps a reference in a private field. InitVars
' instead finds existing columns by name, and Clone relies on it after the base class copies the
' schema. The Friend column properties expose those fields to the rest of the assembly. The public
' members add, create, find, enumerate and remove rows through the underlying Rows collection.
' NewRowFromBuilder and GetRowType make the base class produce the typed row class, which is what
' lets the casts in Item, FindByPrimaryKey and the row factories succeed.
Option Explicit On

Imports System.Xml.Serialization

Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Schema

	''' <summary>
	''' DebuggerStepThrough makes the debugger step over this class's code rather than into it.
	''' Implementing IEnumerable alongside DataTable lets For Each run directly over the table
	''' object, with the enumerator coming from Rows through GetEnumerator.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Reservation_layout_itemTable
		Inherits DataTable
		Implements System.Collections.IEnumerable
		
		''' <summary>
		''' Every column field belongs to this instance. Its InitClass or InitVars call binds them
		''' to its columns, and the accessors below return them.
		''' </summary>
		Private m_Reservation_layout_item_idColumn As DataColumn
		
		Private m_Reservation_layout_idColumn As DataColumn
		
		Private m_Exam_room_idColumn As DataColumn
		
		''' <summary>
		''' The twenty Item_show_flag fields are bound to Boolean columns that allow DBNull, which
		''' InitClass creates in numeric order right after Exam_room_id.
		''' </summary>
		Private m_Item_show_flag1Column As DataColumn
		
		Private m_Item_show_flag2Column As DataColumn
		
		Private m_Item_show_flag3Column As DataColumn
		
		Private m_Item_show_flag4Column As DataColumn
		
		Private m_Item_show_flag5Column As DataColumn
		
		Private m_Item_show_flag6Column As DataColumn
		
		Private m_Item_show_flag7Column As DataColumn
		
		Private m_Item_show_flag8Column As DataColumn
		
		Private m_Item_show_flag9Column As DataColumn
		
		Private m_Item_show_flag10Column As DataColumn
		
		Private m_Item_show_flag11Column As DataColumn
		
		Private m_Item_show_flag12Column As DataColumn
		
		Private m_Item_show_flag13Column As DataColumn
		
		Private m_Item_show_flag14Column As DataColumn
		
		Private m_Item_show_flag15Column As DataColumn
		
		Private m_Item_show_flag16Column As DataColumn
		
		Private m_Item_show_flag17Column As DataColumn
		
		Private m_Item_show_flag18Column As DataColumn
		
		Private m_Item_show_flag19Column As DataColumn
		
		Private m_Item_show_flag20Column As DataColumn
		
		''' <summary>
		''' Bound to a nullable column whose DataType is Enums.CalendarViewMode rather than a plain
		''' integer.
		''' </summary>
		Private m_View_modeColumn As DataColumn
		
		Private m_Zero_suppression_flgColumn As DataColumn
		
		''' <summary>
		''' The twenty Item_seq fields are bound to nullable Integer columns, which InitClass adds
		''' directly after Zero_suppression_flg.
		''' </summary>
		Private m_Item_seq1Column As DataColumn
		
		Private m_Item_seq2Column As DataColumn
		
		Private m_Item_seq3Column As DataColumn
		
		Private m_Item_seq4Column As DataColumn
		
		Private m_Item_seq5Column As DataColumn
		
		Private m_Item_seq6Column As DataColumn
		
		Private m_Item_seq7Column As DataColumn
		
		Private m_Item_seq8Column As DataColumn
		
		Private m_Item_seq9Column As DataColumn
		
		Private m_Item_seq10Column As DataColumn
		
		Private m_Item_seq11Column As DataColumn
		
		Private m_Item_seq12Column As DataColumn
		
		Private m_Item_seq13Column As DataColumn
		
		Private m_Item_seq14Column As DataColumn
		
		Private m_Item_seq15Column As DataColumn
		
		Private m_Item_seq16Column As DataColumn
		
		Private m_Item_seq17Column As DataColumn
		
		Private m_Item_seq18Column As DataColumn
		
		Private m_Item_seq19Column As DataColumn
		
		Private m_Item_seq20Column As DataColumn
		
		Private m_Base_idColumn As DataColumn
		
		''' <summary>
		''' Create_date and the four fields after it are bound to columns that InitClass marks
		''' AllowDBNull = false, as is the id column, so a row must have values in all six before
		''' the table accepts it.
		''' </summary>
		Private m_Create_dateColumn As DataColumn
		
		Private m_Create_user_idColumn As DataColumn
		
		Private m_Update_dateColumn As DataColumn
		
		Private m_Update_user_idColumn As DataColumn
		
		Private m_Data_stateColumn As DataColumn
		
		
		''' <summary>
		''' Names the table after the class and builds the full column set. CreateInstance uses this
		''' constructor, so every clone also starts here.
		''' </summary>
		Friend Sub New()
			MyBase.New("Reservation_layout_itemTable")
			InitClass()
		End Sub
		
		''' <summary>
		''' Copies table-level settings from an existing table but adds no columns and calls neither
		''' InitClass nor InitVars, so every column field and column property stays Nothing until
		''' InitVars runs once matching columns exist. The argument must belong to a DataSet,
		''' because its DataSet properties are read without a check.
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			MyBase.New(table.TableName)
			' Case sensitivity, locale and namespace are copied only where the source table
			' overrides its DataSet's value; otherwise this table keeps inheriting the setting
			' from whichever DataSet it joins. For example, a source with CaseSensitive True
			' inside a DataSet set to False gets True assigned here, while a source that matches
			' its DataSet leaves the property unset.
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by their culture name strings, so two distinct CultureInfo
			' objects for the same culture count as equal and nothing is copied.
			If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			' Prefix, MinimumCapacity and DisplayExpression are copied without any comparison
			' against the DataSet.
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
			Me.DisplayExpression = table.DisplayExpression
		End Sub
		
		''' <summary>
		''' Rows.Count includes rows marked Deleted that have not yet been accepted, so this can
		''' exceed the number of live rows. Browsable(False) keeps the property out of designer
		''' property grids.
		''' </summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property
		
		''' <summary>
		''' As the default property, this lets table(i) return the typed row at position i. The cast
		''' succeeds because NewRowFromBuilder builds every row as Reservation_layout_itemRow. An
		''' index outside 0 to Count - 1 raises IndexOutOfRangeException from the Rows collection.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As Reservation_layout_itemRow
			Get
				Return CType(Me.Rows(index),Reservation_layout_itemRow)
			End Get
		End Property
		
		''' <summary>
		''' Each column property below returns the field set by InitClass or InitVars. On a table
		''' made by the copying constructor, it returns Nothing until InitVars has run.
		''' </summary>
		Friend ReadOnly Property Reservation_layout_item_idColumn() As DataColumn
			Get
				Return m_Reservation_layout_item_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Reservation_layout_idColumn() As DataColumn
			Get
				Return m_Reservation_layout_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Exam_room_idColumn() As DataColumn
			Get
				Return m_Exam_room_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag1Column() As DataColumn
			Get
				Return m_Item_show_flag1Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag2Column() As DataColumn
			Get
				Return m_Item_show_flag2Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag3Column() As DataColumn
			Get
				Return m_Item_show_flag3Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag4Column() As DataColumn
			Get
				Return m_Item_show_flag4Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag5Column() As DataColumn
			Get
				Return m_Item_show_flag5Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag6Column() As DataColumn
			Get
				Return m_Item_show_flag6Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag7Column() As DataColumn
			Get
				Return m_Item_show_flag7Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag8Column() As DataColumn
			Get
				Return m_Item_show_flag8Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag9Column() As DataColumn
			Get
				Return m_Item_show_flag9Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag10Column() As DataColumn
			Get
				Return m_Item_show_flag10Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag11Column() As DataColumn
			Get
				Return m_Item_show_flag11Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag12Column() As DataColumn
			Get
				Return m_Item_show_flag12Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag13Column() As DataColumn
			Get
				Return m_Item_show_flag13Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag14Column() As DataColumn
			Get
				Return m_Item_show_flag14Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag15Column() As DataColumn
			Get
				Return m_Item_show_flag15Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag16Column() As DataColumn
			Get
				Return m_Item_show_flag16Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag17Column() As DataColumn
			Get
				Return m_Item_show_flag17Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag18Column() As DataColumn
			Get
				Return m_Item_show_flag18Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag19Column() As DataColumn
			Get
				Return m_Item_show_flag19Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_show_flag20Column() As DataColumn
			Get
				Return m_Item_show_flag20Column
			End Get
		End Property
		
		Friend ReadOnly Property View_modeColumn() As DataColumn
			Get
				Return m_View_modeColumn
			End Get
		End Property
		
		Friend ReadOnly Property Zero_suppression_flgColumn() As DataColumn
			Get
				Return m_Zero_suppression_flgColumn
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq1Column() As DataColumn
			Get
				Return m_Item_seq1Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq2Column() As DataColumn
			Get
				Return m_Item_seq2Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq3Column() As DataColumn
			Get
				Return m_Item_seq3Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq4Column() As DataColumn
			Get
				Return m_Item_seq4Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq5Column() As DataColumn
			Get
				Return m_Item_seq5Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq6Column() As DataColumn
			Get
				Return m_Item_seq6Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq7Column() As DataColumn
			Get
				Return m_Item_seq7Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq8Column() As DataColumn
			Get
				Return m_Item_seq8Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq9Column() As DataColumn
			Get
				Return m_Item_seq9Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq10Column() As DataColumn
			Get
				Return m_Item_seq10Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq11Column() As DataColumn
			Get
				Return m_Item_seq11Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq12Column() As DataColumn
			Get
				Return m_Item_seq12Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq13Column() As DataColumn
			Get
				Return m_Item_seq13Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq14Column() As DataColumn
			Get
				Return m_Item_seq14Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq15Column() As DataColumn
			Get
				Return m_Item_seq15Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq16Column() As DataColumn
			Get
				Return m_Item_seq16Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq17Column() As DataColumn
			Get
				Return m_Item_seq17Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq18Column() As DataColumn
			Get
				Return m_Item_seq18Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq19Column() As DataColumn
			Get
				Return m_Item_seq19Column
			End Get
		End Property
		
		Friend ReadOnly Property Item_seq20Column() As DataColumn
			Get
				Return m_Item_seq20Column
			End Get
		End Property
		
		''' <summary>
		''' Base_idColumn and the five properties after it cover the last six columns in ordinal
		''' order. Of these, the five audit and state columns reject DBNull and Base_id allows it.
		''' </summary>
		Friend ReadOnly Property Base_idColumn() As DataColumn
			Get
				Return m_Base_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Create_dateColumn() As DataColumn
			Get
				Return m_Create_dateColumn
			End Get
		End Property
		
		Friend ReadOnly Property Create_user_idColumn() As DataColumn
			Get
				Return m_Create_user_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Update_dateColumn() As DataColumn
			Get
				Return m_Update_dateColumn
			End Get
		End Property
		
		Friend ReadOnly Property Update_user_idColumn() As DataColumn
			Get
				Return m_Update_user_idColumn
			End Get
		End Property
		
		Friend ReadOnly Property Data_stateColumn() As DataColumn
			Get
				Return m_Data_stateColumn
			End Get
		End Property
		
		''' <summary>
		''' The row should come from this table's NewRow or NewReservation_layout_itemRow. A row
		''' already in this table or in another table raises ArgumentException, and DBNull in any of
		''' the six required columns raises NoNullAllowedException.
		''' </summary>
		Public Sub AddReservation_layout_itemRow(ByVal row As Reservation_layout_itemRow)
			Me.Rows.Add(row)
		End Sub
		
		''' <summary>
		''' Wraps the single key value in a one-element array for Rows.Find. InitClass sets no
		''' PrimaryKey, so a key must be assigned to the table first, or Rows.Find throws
		''' MissingPrimaryKeyException. With a key set, the result is Nothing when no row matches.
		''' </summary>
		Public Function FindByPrimaryKey(ByVal reservation_layout_item_id As Integer) As Reservation_layout_itemRow
			Return CType(Me.Rows.Find(New Object() {reservation_layout_item_id}),Reservation_layout_itemRow)
		End Function
		
		''' <summary>
		''' Hands back the Rows enumerator, so For Each yields each row as an Object that can be
		''' cast to Reservation_layout_itemRow. Rows marked Deleted are included, and reading their
		''' current values raises DeletedRowInaccessibleException.
		''' </summary>
		Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function
		
		''' <summary>
		''' MyBase.Clone creates the copy through CreateInstance and copies the schema without rows.
		''' InitVars then rebinds the column fields to the clone's columns.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As Reservation_layout_itemTable = CType(MyBase.Clone(),Reservation_layout_itemTable)
			cln.InitVars
			Return cln
		End Function
		
		''' <summary>
		''' Builds the new instance with the parameterless constructor, so the base cloning logic
		''' receives this typed class with InitClass already run.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New Reservation_layout_itemTable()
		End Function
		
		''' <summary>
		''' Rebinds the fields by column name, not by position. Every name here must match
		''' the one given in InitClass, because DataColumnCollection returns Nothing for an unknown
		''' name and the field would then hold Nothing.
		''' </summary>
		Friend Sub InitVars()
			' DataColumnCollection falls back to a case-insensitive match when no exact name
			' exists, so a name differing only in case still binds here.
			m_Reservation_layout_item_idColumn = MyBase.Columns("Reservation_layout_item_id")
			m_Reservation_layout_idColumn = MyBase.Columns("Reservation_layout_id")
			m_Exam_room_idColumn = MyBase.Columns("Exam_room_id")
			m_Item_show_flag1Column = MyBase.Columns("Item_show_flag1")
			m_Item_show_flag2Column = MyBase.Columns("Item_show_flag2")
			m_Item_show_flag3Column = MyBase.Columns("Item_show_flag3")
			m_Item_show_flag4Column = MyBase.Columns("Item_show_flag4")
			m_Item_show_flag5Column = MyBase.Columns("Item_show_flag5")
			m_Item_show_flag6Column = MyBase.Columns("Item_show_flag6")
			m_Item_show_flag7Column = MyBase.Columns("Item_show_flag7")
			m_Item_show_flag8Column = MyBase.Columns("Item_show_flag8")
			m_Item_show_flag9Column = MyBase.Columns("Item_show_flag9")
			m_Item_show_flag10Column = MyBase.Columns("Item_show_flag10")
			m_Item_show_flag11Column = MyBase.Columns("Item_show_flag11")
			m_Item_show_flag12Column = MyBase.Columns("Item_show_flag12")
			m_Item_show_flag13Column = MyBase.Columns("Item_show_flag13")
			m_Item_show_flag14Column = MyBase.Columns("Item_show_flag14")
			m_Item_show_flag15Column = MyBase.Columns("Item_show_flag15")
			m_Item_show_flag16Column = MyBase.Columns("Item_show_flag16")
			m_Item_show_flag17Column = MyBase.Columns("Item_show_flag17")
			m_Item_show_flag18Column = MyBase.Columns("Item_show_flag18")
			m_Item_show_flag19Column = MyBase.Columns("Item_show_flag19")
			m_Item_show_flag20Column = MyBase.Columns("Item_show_flag20")
			m_View_modeColumn = MyBase.Columns("View_mode")
			m_Zero_suppression_flgColumn = MyBase.Columns("Zero_suppression_flg")
			m_Item_seq1Column = MyBase.Columns("Item_seq1")
			m_Item_seq2Column = MyBase.Columns("Item_seq2")
			m_Item_seq3Column = MyBase.Columns("Item_seq3")
			m_Item_seq4Column = MyBase.Columns("Item_seq4")
			m_Item_seq5Column = MyBase.Columns("Item_seq5")
			m_Item_seq6Column = MyBase.Columns("Item_seq6")
			m_Item_seq7Column = MyBase.Columns("Item_seq7")
			m_Item_seq8Column = MyBase.Columns("Item_seq8")
			m_Item_seq9Column = MyBase.Columns("Item_seq9")
			m_Item_seq10Column = MyBase.Columns("Item_seq10")
			m_Item_seq11Column = MyBase.Columns("Item_seq11")
			m_Item_seq12Column = MyBase.Columns("Item_seq12")
			m_Item_seq13Column = MyBase.Columns("Item_seq13")
			m_Item_seq14Column = MyBase.Columns("Item_seq14")
			m_Item_seq15Column = MyBase.Columns("Item_seq15")
			m_Item_seq16Column = MyBase.Columns("Item_seq16")
			m_Item_seq17Column = MyBase.Columns("Item_seq17")
			m_Item_seq18Column = MyBase.Columns("Item_seq18")
			m_Item_seq19Column = MyBase.Columns("Item_seq19")
			m_Item_seq20Column = MyBase.Columns("Item_seq20")
			m_Base_idColumn = MyBase.Columns("Base_id")
			m_Create_dateColumn = MyBase.Columns("Create_date")
			m_Create_user_idColumn = MyBase.Columns("Create_user_id")
			m_Update_dateColumn = MyBase.Columns("Update_date")
			m_Update_user_idColumn = MyBase.Columns("Update_user_id")
			m_Data_stateColumn = MyBase.Columns("Data_state")
		End Sub
		
		''' <summary>
		''' The order of additions fixes each column's ordinal. Reservation_layout_item_id is 0 and
		''' Exam_room_id is 2. The flags run from 3 to 22, and View_mode is 23. The sequence columns
		''' run from 25 to 44, Base_id is 45 and Data_state is 50. ItemArray assignments, such as
		''' the one in the parameterless AddReservation_layout_itemRow, depend on these positions,
		''' so inserting a column here shifts every later value.
		''' </summary>
		Friend Sub InitClass()
			' Each column is created without an expression (Nothing), so it stores values rather
			' than computing them, and MappingType.Element writes it as a child element when the
			' table is serialized to XML.
			m_Reservation_layout_item_idColumn = New DataColumn("Reservation_layout_item_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Reservation_layout_item_idColumn)
			' Six columns reject DBNull: this key column and the five audit and state columns at
			' the end. All others accept it.
			m_Reservation_layout_item_idColumn.AllowDBNull = false
			' Each Caption is set to the column name itself, so bound controls that show captions
			' display the raw names.
			m_Reservation_layout_item_idColumn.Caption = "Reservation_layout_item_id"
			
			m_Reservation_layout_idColumn = New DataColumn("Reservation_layout_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Reservation_layout_idColumn)
			m_Reservation_layout_idColumn.AllowDBNull = true
			m_Reservation_layout_idColumn.Caption = "Reservation_layout_id"
			
			m_Exam_room_idColumn = New DataColumn("Exam_room_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Exam_room_idColumn)
			m_Exam_room_idColumn.AllowDBNull = true
			m_Exam_room_idColumn.Caption = "Exam_room_id"
			
			' Item_show_flag1 to Item_show_flag20 repeat the same four steps with Boolean type. A
			' row that never sets a flag holds DBNull rather than False, so readers must test for
			' DBNull before converting.
			m_Item_show_flag1Column = New DataColumn("Item_show_flag1", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag1Column)
			m_Item_show_flag1Column.AllowDBNull = true
			m_Item_show_flag1Column.Caption = "Item_show_flag1"
			
			m_Item_show_flag2Column = New DataColumn("Item_show_flag2", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag2Column)
			m_Item_show_flag2Column.AllowDBNull = true
			m_Item_show_flag2Column.Caption = "Item_show_flag2"
			
			m_Item_show_flag3Column = New DataColumn("Item_show_flag3", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag3Column)
			m_Item_show_flag3Column.AllowDBNull = true
			m_Item_show_flag3Column.Caption = "Item_show_flag3"
			
			m_Item_show_flag4Column = New DataColumn("Item_show_flag4", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag4Column)
			m_Item_show_flag4Column.AllowDBNull = true
			m_Item_show_flag4Column.Caption = "Item_show_flag4"
			
			m_Item_show_flag5Column = New DataColumn("Item_show_flag5", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag5Column)
			m_Item_show_flag5Column.AllowDBNull = true
			m_Item_show_flag5Column.Caption = "Item_show_flag5"
			
			m_Item_show_flag6Column = New DataColumn("Item_show_flag6", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag6Column)
			m_Item_show_flag6Column.AllowDBNull = true
			m_Item_show_flag6Column.Caption = "Item_show_flag6"
			
			m_Item_show_flag7Column = New DataColumn("Item_show_flag7", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag7Column)
			m_Item_show_flag7Column.AllowDBNull = true
			m_Item_show_flag7Column.Caption = "Item_show_flag7"
			
			m_Item_show_flag8Column = New DataColumn("Item_show_flag8", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag8Column)
			m_Item_show_flag8Column.AllowDBNull = true
			m_Item_show_flag8Column.Caption = "Item_show_flag8"
			
			m_Item_show_flag9Column = New DataColumn("Item_show_flag9", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag9Column)
			m_Item_show_flag9Column.AllowDBNull = true
			m_Item_show_flag9Column.Caption = "Item_show_flag9"
			
			m_Item_show_flag10Column = New DataColumn("Item_show_flag10", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag10Column)
			m_Item_show_flag10Column.AllowDBNull = true
			m_Item_show_flag10Column.Caption = "Item_show_flag10"
			
			m_Item_show_flag11Column = New DataColumn("Item_show_flag11", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag11Column)
			m_Item_show_flag11Column.AllowDBNull = true
			m_Item_show_flag11Column.Caption = "Item_show_flag11"
			
			m_Item_show_flag12Column = New DataColumn("Item_show_flag12", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag12Column)
			m_Item_show_flag12Column.AllowDBNull = true
			m_Item_show_flag12Column.Caption = "Item_show_flag12"
			
			m_Item_show_flag13Column = New DataColumn("Item_show_flag13", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag13Column)
			m_Item_show_flag13Column.AllowDBNull = true
			m_Item_show_flag13Column.Caption = "Item_show_flag13"
			
			m_Item_show_flag14Column = New DataColumn("Item_show_flag14", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag14Column)
			m_Item_show_flag14Column.AllowDBNull = true
			m_Item_show_flag14Column.Caption = "Item_show_flag14"
			
			m_Item_show_flag15Column = New DataColumn("Item_show_flag15", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag15Column)
			m_Item_show_flag15Column.AllowDBNull = true
			m_Item_show_flag15Column.Caption = "Item_show_flag15"
			
			m_Item_show_flag16Column = New DataColumn("Item_show_flag16", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag16Column)
			m_Item_show_flag16Column.AllowDBNull = true
			m_Item_show_flag16Column.Caption = "Item_show_flag16"
			
			m_Item_show_flag17Column = New DataColumn("Item_show_flag17", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag17Column)
			m_Item_show_flag17Column.AllowDBNull = true
			m_Item_show_flag17Column.Caption = "Item_show_flag17"
			
			m_Item_show_flag18Column = New DataColumn("Item_show_flag18", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag18Column)
			m_Item_show_flag18Column.AllowDBNull = true
			m_Item_show_flag18Column.Caption = "Item_show_flag18"
			
			m_Item_show_flag19Column = New DataColumn("Item_show_flag19", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag19Column)
			m_Item_show_flag19Column.AllowDBNull = true
			m_Item_show_flag19Column.Caption = "Item_show_flag19"
			
			m_Item_show_flag20Column = New DataColumn("Item_show_flag20", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_show_flag20Column)
			m_Item_show_flag20Column.AllowDBNull = true
			m_Item_show_flag20Column.Caption = "Item_show_flag20"

			' The column's DataType is the enum, so values are stored as Enums.CalendarViewMode,
			' and DBNull remains allowed.
			m_View_modeColumn = New DataColumn("View_mode", GetType(Enums.CalendarViewMode), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_View_modeColumn)
			m_View_modeColumn.AllowDBNull = true
			m_View_modeColumn.Caption = "View_mode"

			' Another nullable Boolean, placed between View_mode and the sequence columns; its
			' ordinal is 24.
			m_Zero_suppression_flgColumn = New DataColumn("Zero_suppression_flg", GetType(Boolean), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Zero_suppression_flgColumn)
			m_Zero_suppression_flgColumn.AllowDBNull = true
			m_Zero_suppression_flgColumn.Caption = "Zero_suppression_flg"
			
			' Item_seq1 to Item_seq20 repeat the pattern with Integer type and DBNull allowed,
			' occupying ordinals 25 to 44.
			m_Item_seq1Column = New DataColumn("Item_seq1", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq1Column)
			m_Item_seq1Column.AllowDBNull = true
			m_Item_seq1Column.Caption = "Item_seq1"
			
			m_Item_seq2Column = New DataColumn("Item_seq2", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq2Column)
			m_Item_seq2Column.AllowDBNull = true
			m_Item_seq2Column.Caption = "Item_seq2"
			
			m_Item_seq3Column = New DataColumn("Item_seq3", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq3Column)
			m_Item_seq3Column.AllowDBNull = true
			m_Item_seq3Column.Caption = "Item_seq3"
			
			m_Item_seq4Column = New DataColumn("Item_seq4", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq4Column)
			m_Item_seq4Column.AllowDBNull = true
			m_Item_seq4Column.Caption = "Item_seq4"
			
			m_Item_seq5Column = New DataColumn("Item_seq5", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq5Column)
			m_Item_seq5Column.AllowDBNull = true
			m_Item_seq5Column.Caption = "Item_seq5"
			
			m_Item_seq6Column = New DataColumn("Item_seq6", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq6Column)
			m_Item_seq6Column.AllowDBNull = true
			m_Item_seq6Column.Caption = "Item_seq6"
			
			m_Item_seq7Column = New DataColumn("Item_seq7", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq7Column)
			m_Item_seq7Column.AllowDBNull = true
			m_Item_seq7Column.Caption = "Item_seq7"
			
			m_Item_seq8Column = New DataColumn("Item_seq8", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq8Column)
			m_Item_seq8Column.AllowDBNull = true
			m_Item_seq8Column.Caption = "Item_seq8"
			
			m_Item_seq9Column = New DataColumn("Item_seq9", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq9Column)
			m_Item_seq9Column.AllowDBNull = true
			m_Item_seq9Column.Caption = "Item_seq9"
			
			m_Item_seq10Column = New DataColumn("Item_seq10", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq10Column)
			m_Item_seq10Column.AllowDBNull = true
			m_Item_seq10Column.Caption = "Item_seq10"
			
			m_Item_seq11Column = New DataColumn("Item_seq11", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq11Column)
			m_Item_seq11Column.AllowDBNull = true
			m_Item_seq11Column.Caption = "Item_seq11"
			
			m_Item_seq12Column = New DataColumn("Item_seq12", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq12Column)
			m_Item_seq12Column.AllowDBNull = true
			m_Item_seq12Column.Caption = "Item_seq12"
			
			m_Item_seq13Column = New DataColumn("Item_seq13", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq13Column)
			m_Item_seq13Column.AllowDBNull = true
			m_Item_seq13Column.Caption = "Item_seq13"
			
			m_Item_seq14Column = New DataColumn("Item_seq14", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq14Column)
			m_Item_seq14Column.AllowDBNull = true
			m_Item_seq14Column.Caption = "Item_seq14"
			
			m_Item_seq15Column = New DataColumn("Item_seq15", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq15Column)
			m_Item_seq15Column.AllowDBNull = true
			m_Item_seq15Column.Caption = "Item_seq15"
			
			m_Item_seq16Column = New DataColumn("Item_seq16", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq16Column)
			m_Item_seq16Column.AllowDBNull = true
			m_Item_seq16Column.Caption = "Item_seq16"
			
			m_Item_seq17Column = New DataColumn("Item_seq17", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq17Column)
			m_Item_seq17Column.AllowDBNull = true
			m_Item_seq17Column.Caption = "Item_seq17"
			
			m_Item_seq18Column = New DataColumn("Item_seq18", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq18Column)
			m_Item_seq18Column.AllowDBNull = true
			m_Item_seq18Column.Caption = "Item_seq18"
			
			m_Item_seq19Column = New DataColumn("Item_seq19", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq19Column)
			m_Item_seq19Column.AllowDBNull = true
			m_Item_seq19Column.Caption = "Item_seq19"
			
			m_Item_seq20Column = New DataColumn("Item_seq20", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Item_seq20Column)
			m_Item_seq20Column.AllowDBNull = true
			m_Item_seq20Column.Caption = "Item_seq20"
			
			' Base_id is the last nullable column; every column after it is required.
			m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Base_idColumn)
			m_Base_idColumn.AllowDBNull = true
			m_Base_idColumn.Caption = "Base_id"
			
			' From here on, AllowDBNull is false. A new row's default for these columns is DBNull,
			' so Create_date, Create_user_id, Update_date, Update_user_id and Data_state must be
			' set before the row is added.
			m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Create_dateColumn)
			m_Create_dateColumn.AllowDBNull = false
			m_Create_dateColumn.Caption = "Create_date"
			
			m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Create_user_idColumn)
			m_Create_user_idColumn.AllowDBNull = false
			m_Create_user_idColumn.Caption = "Create_user_id"
			
			m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Update_dateColumn)
			m_Update_dateColumn.AllowDBNull = false
			m_Update_dateColumn.Caption = "Update_date"
			
			m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Update_user_idColumn)
			m_Update_user_idColumn.AllowDBNull = false
			m_Update_user_idColumn.Caption = "Update_user_id"
			
			' Typed as Enums.DataState and required, so every row added to the table carries one
			' of that enum's values.
			m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, MappingType.Element)
			MyBase.Columns.Add(m_Data_stateColumn)
			m_Data_stateColumn.AllowDBNull = false
			m_Data_stateColumn.Caption = "Data_state"
			
		End Sub
		
		''' <summary>
		''' NewRow goes through NewRowFromBuilder, so the cast succeeds. The row is detached, with
		''' every column at its DBNull default, until its values are set and it is added through
		''' AddReservation_layout_itemRow.
		''' </summary>
		Public Function NewReservation_layout_itemRow() As Reservation_layout_itemRow
			Return CType(Me.NewRow(), Reservation_layout_itemRow)
		End Function
		
		''' <summary>
		''' The base class calls this whenever it creates a row, and that is what makes every cast
		''' to Reservation_layout_itemRow in this class valid.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New Reservation_layout_itemRow(builder)
		End Function
		
		''' <summary>
		''' Reports the typed row class to the base class, which uses it when it needs arrays of
		''' this table's rows.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(Reservation_layout_itemRow)
		End Function
		
		''' <summary>
		''' Each of the four row-event overrides only forwards to its base method, which raises the
		''' matching RowChanged, RowChanging, RowDeleted or RowDeleting event. Logic added to any of
		''' them must keep the MyBase call, or subscribers stop receiving that event.
		''' </summary>
		Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
		End Sub
		
		Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
		End Sub
		
		Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
		End Sub
		
		Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
		End Sub
		
		''' <summary>
		''' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so no
		''' pending delete remains for a later update through a data adapter. A row that is not in
		''' this table raises ArgumentException.
		''' </summary>
		Public Sub RemoveReservation_layout_itemRow(ByVal row As Reservation_layout_itemRow)
			Me.Rows.Remove(row)
		End Sub
		
		''' <summary>
		''' Creates and adds a row with only the first column given. ItemArray assigns values by
		''' ordinal, so a row created this way holds 0 in Reservation_layout_item_id, and the other
		''' 50 columns keep their new-row defaults.
		''' </summary>
		Public Function AddReservation_layout_itemRow() As Reservation_layout_itemRow
			Dim rowReservation_layout_itemRow As Reservation_layout_itemRow = CType(Me.NewRow(), Reservation_layout_itemRow)
			' With a primary key on Reservation_layout_item_id, a second call before the first
			' row's id is changed would add another 0, and Rows.Add would raise
			' ConstraintException.
			rowReservation_layout_itemRow.ItemArray = New Object() {0}
			Me.Rows.Add(rowReservation_layout_itemRow)
			Return rowReservation_layout_itemRow
		End Function
		
	End Class
	
End Namespace
