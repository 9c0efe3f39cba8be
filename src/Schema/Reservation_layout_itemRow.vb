' Wraps one row of a Reservation_layout_itemTable so callers read and write its cells through
' typed properties instead of by column name or index. Every member goes through the one field set
' in the constructor, which holds that table and supplies the DataColumn objects used as indexers,
' so no column is ever looked up by string. Getters convert the stored Object with CType and throw
' when the cell holds DBNull, so callers pair each getter with its Is...ColumnNull check. The
' Set...ColumnNull subs are the only members here that write DBNull. Storage, change tracking,
' events and validation all stay in the base DataRow.
Imports FENDAZA.Common.Enums

Namespace Schema
#Region "Reservation_layout_itemRow"
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reservation_layout_itemRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Typed reference to the owning table, cached once so each accessor can reach its DataColumn
    ''' objects directly. Every member of this class depends on it being set, and nothing reassigns
    ''' it after construction.
    ''' </summary>
    Private m_Reservation_layout_itemTable As Reservation_layout_itemTable
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can call it. DataRowBuilder has no public
    ''' constructor and is supplied by the DataTable machinery, so instances come from the table's
    ''' row creation rather than from New in client code.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor must run first because it attaches the row to its table; only after
        ' it returns does Me.Table refer to the table whose columns the accessors below use.
        MyBase.New(rb)
        ' CType on a reference type is a checked cast here: if the row's table is not a
        ' Reservation_layout_itemTable, construction fails with InvalidCastException instead of
        ' leaving the field Nothing. Doing the cast once means no accessor has to repeat it.
        Me.m_Reservation_layout_itemTable = CType(Me.Table,Reservation_layout_itemTable)
    End Sub
    
    ''' <summary>
    ''' Every property follows one pattern: the getter indexes the row by the table's DataColumn and
    ''' converts the boxed cell, and the setter stores the value back into that same cell. Indexing
    ''' by the DataColumn object rather than by name skips a name lookup and still works if the
    ''' column is renamed.
    ''' </summary>
    Public Property Reservation_layout_item_id() As Integer
        Get
            ' Me(column) returns Object, and CType unboxes it to Integer through Visual Basic's
            ' runtime conversion. When the cell holds DBNull no conversion exists, so the call
            ' throws InvalidCastException; on rows that may lack a value, check
            ' IsReservation_layout_item_idColumnNull first.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Reservation_layout_item_idColumn),Integer)
        End Get
        Set
            ' Assigning through the DataRow indexer runs the base class's work: the value is
            ' converted to the column's DataType, ColumnChanging and ColumnChanged are raised, and
            ' table constraints such as uniqueness are checked. An Unchanged row is reported as
            ' Modified once the edit completes.
            Me(Me.m_Reservation_layout_itemTable.Reservation_layout_item_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reservation_layout_id, Exam_room_id and Base_id are plain integer cells. Nothing in this
    ''' class checks that these numbers match rows in any other table, so any such relation must be
    ''' kept by the table, its DataSet or the caller.
    ''' </summary>
    Public Property Reservation_layout_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Reservation_layout_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Reservation_layout_idColumn) = value
        End Set
    End Property
    
    Public Property Exam_room_id() As Integer
        Get
            ' Same DBNull rule as the other integer getters: a null Exam_room_id cell makes this
            ' throw rather than return zero, so zero here always means a stored zero.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Exam_room_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Exam_room_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The twenty Boolean show flags and the twenty integer Item_seq values are separate columns.
    ''' This class links no flag to any sequence value, so setting Item_show_flag3 leaves Item_seq3
    ''' untouched and the reverse also holds.
    ''' </summary>
    Public Property Item_show_flag1() As Boolean
        Get
            ' Example: after Item_show_flag1 = True this getter returns True; after
            ' SetItem_show_flag1ColumnNull it throws InvalidCastException until a value is written
            ' again, because DBNull has no conversion to Boolean.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag1Column),Boolean)
        End Get
        Set
            ' Assigning False stores a real value, which differs from DBNull:
            ' IsItem_show_flag1ColumnNull then returns False, so code that tests for null will
            ' treat the flag as having a value.
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag1Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag2() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag2Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag2Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag3() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag3Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag3Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag4() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag4Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag4Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag5() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag5Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag5Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag6() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag6Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag6Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag7() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag7Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag7Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag8() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag8Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag8Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag9() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag9Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag9Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag10() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag10Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag10Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag11() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag11Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag11Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag12() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag12Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag12Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag13() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag13Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag13Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag14() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag14Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag14Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag15() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag15Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag15Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag16() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag16Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag16Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag17() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag17Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag17Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag18() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag18Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag18Column) = value
        End Set
    End Property
    
    Public Property Item_show_flag19() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag19Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag19Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last of the show flags. Each column in this class has exactly three members, a property, an
    ''' Is...ColumnNull function and a Set...ColumnNull sub, so a new flag column on the table needs
    ''' all three here to match.
    ''' </summary>
    Public Property Item_show_flag20() As Boolean
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_show_flag20Column),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_show_flag20Column) = value
        End Set
    End Property
    
    Public Property View_mode() As CalendarViewMode
        Get
            ' The cell is converted to the enum's underlying type and then reinterpreted as
            ' CalendarViewMode. No check is made that the number names a defined member, so an
            ' unexpected stored value comes back as an undefined enum value rather than as an
            ' error.
            Return CType(Me(Me.m_Reservation_layout_itemTable.View_modeColumn),CalendarViewMode)
        End Get
        Set
            ' The boxed enum value goes to the DataRow indexer, which converts it to the column's
            ' DataType or throws ArgumentException when it cannot; this class adds no range check
            ' of its own.
            Me(Me.m_Reservation_layout_itemTable.View_modeColumn) = value
        End Set
    End Property
    
    Public Property Zero_suppression_flg() As Boolean
        Get
            ' Zero_suppression_flg is an ordinary Boolean cell with the same DBNull rule as the
            ' show flags. It is read and written independently of View_mode and of every show
            ' flag.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Zero_suppression_flgColumn),Boolean)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Zero_suppression_flgColumn) = value
        End Set
    End Property
    
    Public Property Item_seq1() As Integer
        Get
            ' Example: after Item_seq1 = 7 this returns 7 and IsItem_seq1ColumnNull returns False.
            ' A cell that was never assigned holds the column's DefaultValue, which is DBNull
            ' unless the table sets one, and in that case the getter throws.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq1Column),Integer)
        End Get
        Set
            ' Any Integer is accepted, including zero and negatives. No ordering or uniqueness
            ' among the twenty sequence values is enforced here, so Item_seq1 = 2 and Item_seq2 =
            ' 2 are both stored as given unless the table adds a constraint.
            Me(Me.m_Reservation_layout_itemTable.Item_seq1Column) = value
        End Set
    End Property
    
    Public Property Item_seq2() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq2Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq2Column) = value
        End Set
    End Property
    
    Public Property Item_seq3() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq3Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq3Column) = value
        End Set
    End Property
    
    Public Property Item_seq4() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq4Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq4Column) = value
        End Set
    End Property
    
    Public Property Item_seq5() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq5Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq5Column) = value
        End Set
    End Property
    
    Public Property Item_seq6() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq6Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq6Column) = value
        End Set
    End Property
    
    Public Property Item_seq7() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq7Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq7Column) = value
        End Set
    End Property
    
    Public Property Item_seq8() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq8Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq8Column) = value
        End Set
    End Property
    
    Public Property Item_seq9() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq9Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq9Column) = value
        End Set
    End Property
    
    Public Property Item_seq10() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq10Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq10Column) = value
        End Set
    End Property
    
    Public Property Item_seq11() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq11Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq11Column) = value
        End Set
    End Property
    
    Public Property Item_seq12() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq12Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq12Column) = value
        End Set
    End Property
    
    Public Property Item_seq13() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq13Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq13Column) = value
        End Set
    End Property
    
    Public Property Item_seq14() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq14Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq14Column) = value
        End Set
    End Property
    
    Public Property Item_seq15() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq15Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq15Column) = value
        End Set
    End Property
    
    Public Property Item_seq16() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq16Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq16Column) = value
        End Set
    End Property
    
    Public Property Item_seq17() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq17Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq17Column) = value
        End Set
    End Property
    
    Public Property Item_seq18() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq18Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq18Column) = value
        End Set
    End Property
    
    Public Property Item_seq19() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq19Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq19Column) = value
        End Set
    End Property
    
    Public Property Item_seq20() As Integer
        Get
            ' Last of the sequence getters. As with the flags, a new sequence column needs its own
            ' property, null check and null setter here, each bound to its own DataColumn on the
            ' table.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Item_seq20Column),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Item_seq20Column) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            ' Same pattern as the other integer ids: the stored value is returned unchanged, with
            ' no lookup or validation of what it refers to.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            ' CType unboxes the stored DateTime and returns it as stored. This class does not
            ' adjust its Kind or time zone, and a null cell throws InvalidCastException like every
            ' other getter.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Create_dateColumn),Date)
        End Get
        Set
            ' Nothing here fills Create_date, Create_user_id, Update_date or Update_user_id when
            ' other cells change. These columns hold whatever callers last assigned, and writing
            ' them marks the row changed like any other cell.
            Me(Me.m_Reservation_layout_itemTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Update_dateColumn),Date)
        End Get
        Set
            ' Setting Update_date does not touch Create_date or either user id. Each audit column
            ' is written only through its own property.
            Me(Me.m_Reservation_layout_itemTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Reservation_layout_itemTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Update_user_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Data_state is an ordinary column value and is distinct from the base DataRow.RowState, which
    ''' is not derived from it. Assigning this property is a normal cell write and marks the row
    ''' changed like any other.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            ' Converted the same way as View_mode: through the underlying integer type to
            ' DataState, with no check that the stored number is a defined member of the enum.
            Return CType(Me(Me.m_Reservation_layout_itemTable.Data_stateColumn),DataState)
        End Get
        Set
            Me(Me.m_Reservation_layout_itemTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The Is...ColumnNull functions call DataRow.IsNull with the column object. It returns True
    ''' only when the cell holds DBNull and does not throw for a null cell, which makes it the guard
    ''' to call before the typed getter.
    ''' </summary>
    Public Function IsReservation_layout_item_idColumnNull() As Boolean
        ' Example: on a new row whose Reservation_layout_item_id was never set and whose column
        ' has no default, this returns True, while reading Reservation_layout_item_id on the same
        ' row throws InvalidCastException.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Reservation_layout_item_idColumn)
    End Function
    
    Public Function IsReservation_layout_idColumnNull() As Boolean
        ' On a row whose RowState is Deleted, both these checks and the getters throw
        ' DeletedRowInaccessibleException, because the row's current version no longer exists.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Reservation_layout_idColumn)
    End Function
    
    Public Function IsExam_room_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Exam_room_idColumn)
    End Function
    
    Public Function IsItem_show_flag1ColumnNull() As Boolean
        ' The flag checks are the only way to tell an unset show flag from one set to False, since
        ' the Boolean getter has no third value to return.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag1Column)
    End Function
    
    Public Function IsItem_show_flag2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag2Column)
    End Function
    
    Public Function IsItem_show_flag3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag3Column)
    End Function
    
    Public Function IsItem_show_flag4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag4Column)
    End Function
    
    Public Function IsItem_show_flag5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag5Column)
    End Function
    
    Public Function IsItem_show_flag6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag6Column)
    End Function
    
    Public Function IsItem_show_flag7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag7Column)
    End Function
    
    Public Function IsItem_show_flag8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag8Column)
    End Function
    
    Public Function IsItem_show_flag9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag9Column)
    End Function
    
    Public Function IsItem_show_flag10ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag10Column)
    End Function
    
    Public Function IsItem_show_flag11ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag11Column)
    End Function
    
    Public Function IsItem_show_flag12ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag12Column)
    End Function
    
    Public Function IsItem_show_flag13ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag13Column)
    End Function
    
    Public Function IsItem_show_flag14ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag14Column)
    End Function
    
    Public Function IsItem_show_flag15ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag15Column)
    End Function
    
    Public Function IsItem_show_flag16ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag16Column)
    End Function
    
    Public Function IsItem_show_flag17ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag17Column)
    End Function
    
    Public Function IsItem_show_flag18ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag18Column)
    End Function
    
    Public Function IsItem_show_flag19ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag19Column)
    End Function
    
    Public Function IsItem_show_flag20ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_show_flag20Column)
    End Function
    
    Public Function IsView_modeColumnNull() As Boolean
        ' A null View_mode is distinct from every CalendarViewMode member, including one whose
        ' value is zero. This check is the only way to tell them apart before calling the getter.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.View_modeColumn)
    End Function
    
    Public Function IsZero_suppression_flgColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Zero_suppression_flgColumn)
    End Function
    
    Public Function IsItem_seq1ColumnNull() As Boolean
        ' Sequence checks work like the others; a True result means the cell holds DBNull, not
        ' that it holds zero.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq1Column)
    End Function
    
    Public Function IsItem_seq2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq2Column)
    End Function
    
    Public Function IsItem_seq3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq3Column)
    End Function
    
    Public Function IsItem_seq4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq4Column)
    End Function
    
    Public Function IsItem_seq5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq5Column)
    End Function
    
    Public Function IsItem_seq6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq6Column)
    End Function
    
    Public Function IsItem_seq7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq7Column)
    End Function
    
    Public Function IsItem_seq8ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq8Column)
    End Function
    
    Public Function IsItem_seq9ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq9Column)
    End Function
    
    Public Function IsItem_seq10ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq10Column)
    End Function
    
    Public Function IsItem_seq11ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq11Column)
    End Function
    
    Public Function IsItem_seq12ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq12Column)
    End Function
    
    Public Function IsItem_seq13ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq13Column)
    End Function
    
    Public Function IsItem_seq14ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq14Column)
    End Function
    
    Public Function IsItem_seq15ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq15Column)
    End Function
    
    Public Function IsItem_seq16ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq16Column)
    End Function
    
    Public Function IsItem_seq17ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq17Column)
    End Function
    
    Public Function IsItem_seq18ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq18Column)
    End Function
    
    Public Function IsItem_seq19ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq19Column)
    End Function
    
    Public Function IsItem_seq20ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Item_seq20Column)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        ' Reports whether Base_id holds DBNull, so a missing id can be told apart from a stored
        ' zero.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        ' Guards the Date getter: when this returns True, reading Create_date would throw
        ' InvalidCastException rather than return DateTime.MinValue.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        ' Guards the DataState getter the same way the View_mode check guards the CalendarViewMode
        ' getter.
        Return Me.IsNull(Me.m_Reservation_layout_itemTable.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' The Set...ColumnNull subs write DBNull.Value, which DataRow treats as its null marker. If
    ''' the column's AllowDBNull is False, the write throws NoNullAllowedException and the cell
    ''' keeps its old value.
    ''' </summary>
    Public Sub SetReservation_layout_item_idColumnNull()
        ' After this runs, IsReservation_layout_item_idColumnNull returns True and reading
        ' Reservation_layout_item_id throws. Primary key columns have AllowDBNull forced to False,
        ' so this write throws if the column is part of the table's key.
        Me(Me.m_Reservation_layout_itemTable.Reservation_layout_item_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReservation_layout_idColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Reservation_layout_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExam_room_idColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Exam_room_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag1ColumnNull()
        ' Clearing a show flag to null differs from setting it False: afterwards the Boolean
        ' getter throws instead of returning False, and IsItem_show_flag1ColumnNull returns True.
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag2ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag3ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag4ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag5ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag6ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag7ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag8ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag9ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag10ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag10Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag11ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag11Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag12ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag12Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag13ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag13Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag14ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag14Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag15ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag15Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag16ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag16Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag17ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag17Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag18ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag18Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag19ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag19Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_show_flag20ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_show_flag20Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetView_modeColumnNull()
        ' After this runs, there is no enum value to read. Callers must test IsView_modeColumnNull
        ' or assign a CalendarViewMode before reading View_mode again.
        Me(Me.m_Reservation_layout_itemTable.View_modeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZero_suppression_flgColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Zero_suppression_flgColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq1ColumnNull()
        ' Clearing a sequence value raises the same column change events as a normal write and
        ' marks the row changed; the other nineteen sequence cells and all flags are left
        ' untouched.
        Me(Me.m_Reservation_layout_itemTable.Item_seq1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq2ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq3ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq4ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq5ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq5Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq6ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq6Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq7ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq7Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq8ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq8Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq9ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq9Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq10ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq10Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq11ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq11Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq12ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq12Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq13ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq13Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq14ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq14Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq15ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq15Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq16ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq16Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq17ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq17Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq18ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq18Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq19ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq19Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetItem_seq20ColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Item_seq20Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        ' Clears only Base_id; the other id columns keep their values, and each one has its own
        ' clearing sub.
        Me(Me.m_Reservation_layout_itemTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        ' Clearing an audit column is an ordinary cell write, so it too raises change events and
        ' marks the row changed; no other audit column is cleared with it.
        Me(Me.m_Reservation_layout_itemTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Reservation_layout_itemTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Last of the clearing subs. Afterwards IsData_stateColumnNull returns True, and the
        ' Data_state getter throws until a DataState value is assigned again.
        Me(Me.m_Reservation_layout_itemTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

#End Region

End Namespace
