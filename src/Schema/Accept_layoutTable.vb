Namespace Schema
''' <summary>
''' Stepping in the debugger passes over the members of this class instead of entering them. None of
''' these members does more than build, look up or return columns and rows.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Accept_layoutTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_...Column field caches a DataColumn that sits in this table's own Columns collection,
    ''' so callers reach a column without a name lookup. A field is only correct while it points at
    ''' an object inside this table's Columns, which is why Clone re-binds all of them through
    ''' InitVars.
    ''' </summary>
    Private m_Accept_layout_idColumn As DataColumn
    Private m_Accept_layout_nameColumn As DataColumn
    ''' <summary>
    ''' Twenty Boolean columns, Item_show_flag1 to Item_show_flag20, take ordinals 2 to 21, so flag
    ''' N has ordinal N + 1 (flag 7 is ordinal 8). Like every column here they allow DBNull, so a
    ''' row can hold True, False or no value at all.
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
    ''' Twenty Integer columns, Item_seq1 to Item_seq20, follow the flags at ordinals 22 to 41, so
    ''' Item_seqN has ordinal N + 21 (Item_seq20 is ordinal 41). Nothing in this table links a flag
    ''' to the seq column that has the same number.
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
    ''' <summary>
    ''' Seq is a separate Integer column at ordinal 42, distinct from the twenty numbered Item_seq
    ''' columns.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    ''' <summary>
    ''' Expire_date, ordinal 43, starts a block of eight trailing columns (Seq through Data_state)
    ''' whose names and types match the last eight columns of Accept_statusTable.
    ''' </summary>
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is the last column, ordinal 49, and the only one here whose type is the DataState
    ''' enum rather than a primitive type.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table. The table is fully built,
    ''' with all 50 columns and every field set, as soon as New returns, so no InitVars call is
    ''' needed on this path.
    ''' </summary>
    Friend Sub New()
        ' The base class stores this name as TableName, and uses it as the table's element name
        ' when the table is written to or read from XML.
        MyBase.New("Accept_layoutTable")
        ' InitClass must run here, before any row is made, so that each row the table creates gets
        ' one value slot per column.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors only return cached fields and are Friend, so code outside this assembly
    ''' has to look columns up by name in Columns. An accessor returns Nothing only when InitVars
    ''' could not find the matching name.
    ''' </summary>
    Friend ReadOnly Property Accept_layout_idColumn() As DataColumn
        Get
            Return Me.m_Accept_layout_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_layout_nameColumn() As DataColumn
        Get
            Return Me.m_Accept_layout_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' There is one accessor per numbered flag and no indexed access to flag N. Code that loops
    ''' over the twenty flags must call each property or look the column up in Columns with the name
    ''' built from the number, such as "Item_show_flag" followed by N.
    ''' </summary>
    Friend ReadOnly Property Item_show_flag1Column() As DataColumn
        Get
            Return Me.m_Item_show_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag2Column() As DataColumn
        Get
            Return Me.m_Item_show_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag3Column() As DataColumn
        Get
            Return Me.m_Item_show_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag4Column() As DataColumn
        Get
            Return Me.m_Item_show_flag4Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag5Column() As DataColumn
        Get
            Return Me.m_Item_show_flag5Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag6Column() As DataColumn
        Get
            Return Me.m_Item_show_flag6Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag7Column() As DataColumn
        Get
            Return Me.m_Item_show_flag7Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag8Column() As DataColumn
        Get
            Return Me.m_Item_show_flag8Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag9Column() As DataColumn
        Get
            Return Me.m_Item_show_flag9Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag10Column() As DataColumn
        Get
            Return Me.m_Item_show_flag10Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag11Column() As DataColumn
        Get
            Return Me.m_Item_show_flag11Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag12Column() As DataColumn
        Get
            Return Me.m_Item_show_flag12Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag13Column() As DataColumn
        Get
            Return Me.m_Item_show_flag13Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag14Column() As DataColumn
        Get
            Return Me.m_Item_show_flag14Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag15Column() As DataColumn
        Get
            Return Me.m_Item_show_flag15Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag16Column() As DataColumn
        Get
            Return Me.m_Item_show_flag16Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag17Column() As DataColumn
        Get
            Return Me.m_Item_show_flag17Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag18Column() As DataColumn
        Get
            Return Me.m_Item_show_flag18Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag19Column() As DataColumn
        Get
            Return Me.m_Item_show_flag19Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag20Column() As DataColumn
        Get
            Return Me.m_Item_show_flag20Column
        End Get
    End Property

    ''' <summary>
    ''' The Item_seq accessors match the flag accessors one for one. Item_seq1Column returns the
    ''' column at ordinal 22.
    ''' </summary>
    Friend ReadOnly Property Item_seq1Column() As DataColumn
        Get
            Return Me.m_Item_seq1Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq2Column() As DataColumn
        Get
            Return Me.m_Item_seq2Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq3Column() As DataColumn
        Get
            Return Me.m_Item_seq3Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq4Column() As DataColumn
        Get
            Return Me.m_Item_seq4Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq5Column() As DataColumn
        Get
            Return Me.m_Item_seq5Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq6Column() As DataColumn
        Get
            Return Me.m_Item_seq6Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq7Column() As DataColumn
        Get
            Return Me.m_Item_seq7Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq8Column() As DataColumn
        Get
            Return Me.m_Item_seq8Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq9Column() As DataColumn
        Get
            Return Me.m_Item_seq9Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq10Column() As DataColumn
        Get
            Return Me.m_Item_seq10Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq11Column() As DataColumn
        Get
            Return Me.m_Item_seq11Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq12Column() As DataColumn
        Get
            Return Me.m_Item_seq12Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq13Column() As DataColumn
        Get
            Return Me.m_Item_seq13Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq14Column() As DataColumn
        Get
            Return Me.m_Item_seq14Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq15Column() As DataColumn
        Get
            Return Me.m_Item_seq15Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq16Column() As DataColumn
        Get
            Return Me.m_Item_seq16Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq17Column() As DataColumn
        Get
            Return Me.m_Item_seq17Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq18Column() As DataColumn
        Get
            Return Me.m_Item_seq18Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq19Column() As DataColumn
        Get
            Return Me.m_Item_seq19Column
        End Get
    End Property

    Friend ReadOnly Property Item_seq20Column() As DataColumn
        Get
            Return Me.m_Item_seq20Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the standalone Seq column, not any of the numbered Item_seq columns.
    ''' </summary>
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the column at ordinal 49, whose DataType is the DataState enum.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Takes a row made by NewAccept_layoutRow. Rows.Add raises an error when the row already
    ''' belongs to a table, this one included. This class sets no primary key or unique constraint,
    ''' so two rows with the same Accept_layout_id are both accepted.
    ''' </summary>
    Public Sub AddAccept_layoutRow(ByVal row As Accept_layoutRow)
        ' Adding moves the row from Detached to Added state, so a later data adapter update treats
        ' it as an insert.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Returns a copy with the same schema and no rows. The cast cannot fail, because the base
    ''' Clone gets its new instance from CreateInstance below.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The base Clone replaces the columns that the new instance's constructor built with
        ' copies of this table's columns. Until it is re-bound, each cached field in the copy
        ' still points at a column that is no longer in the copy's Columns.
        Dim cln As Accept_layoutTable = CType(MyBase.Clone, Accept_layoutTable)
        ' InitVars must run before the clone is returned. Without it, any accessor on cln would
        ' hand back a column that is not part of cln, and reading or writing rows through it would
        ' fail or address the wrong table.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this to make the new table during Clone, and so also during Copy, so
    ''' copies keep this subclass and its typed members. The instance it returns already holds the
    ''' 50 columns from InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Accept_layoutTable()
    End Function

    ''' <summary>
    ''' Re-binds each cached field by finding its column by name. It is needed for a table whose
    ''' Columns were filled by something other than InitClass, such as the base Clone.
    ''' </summary>
    Friend Sub InitVars()
        ' Columns(name) yields Nothing when no column has that name, so each string here must name
        ' a column that InitClass adds. A mismatch raises no error here: the field is simply left
        ' as Nothing until someone uses its accessor.
        Me.m_Accept_layout_idColumn = Me.Columns("Accept_layout_id")
        Me.m_Accept_layout_nameColumn = Me.Columns("Accept_layout_name")
        Me.m_Item_show_flag1Column = Me.Columns("Item_show_flag1")
        Me.m_Item_show_flag2Column = Me.Columns("Item_show_flag2")
        Me.m_Item_show_flag3Column = Me.Columns("Item_show_flag3")
        Me.m_Item_show_flag4Column = Me.Columns("Item_show_flag4")
        Me.m_Item_show_flag5Column = Me.Columns("Item_show_flag5")
        Me.m_Item_show_flag6Column = Me.Columns("Item_show_flag6")
        Me.m_Item_show_flag7Column = Me.Columns("Item_show_flag7")
        Me.m_Item_show_flag8Column = Me.Columns("Item_show_flag8")
        Me.m_Item_show_flag9Column = Me.Columns("Item_show_flag9")
        Me.m_Item_show_flag10Column = Me.Columns("Item_show_flag10")
        Me.m_Item_show_flag11Column = Me.Columns("Item_show_flag11")
        Me.m_Item_show_flag12Column = Me.Columns("Item_show_flag12")
        Me.m_Item_show_flag13Column = Me.Columns("Item_show_flag13")
        Me.m_Item_show_flag14Column = Me.Columns("Item_show_flag14")
        Me.m_Item_show_flag15Column = Me.Columns("Item_show_flag15")
        Me.m_Item_show_flag16Column = Me.Columns("Item_show_flag16")
        Me.m_Item_show_flag17Column = Me.Columns("Item_show_flag17")
        Me.m_Item_show_flag18Column = Me.Columns("Item_show_flag18")
        Me.m_Item_show_flag19Column = Me.Columns("Item_show_flag19")
        Me.m_Item_show_flag20Column = Me.Columns("Item_show_flag20")
        Me.m_Item_seq1Column = Me.Columns("Item_seq1")
        Me.m_Item_seq2Column = Me.Columns("Item_seq2")
        Me.m_Item_seq3Column = Me.Columns("Item_seq3")
        Me.m_Item_seq4Column = Me.Columns("Item_seq4")
        Me.m_Item_seq5Column = Me.Columns("Item_seq5")
        Me.m_Item_seq6Column = Me.Columns("Item_seq6")
        Me.m_Item_seq7Column = Me.Columns("Item_seq7")
        Me.m_Item_seq8Column = Me.Columns("Item_seq8")
        Me.m_Item_seq9Column = Me.Columns("Item_seq9")
        Me.m_Item_seq10Column = Me.Columns("Item_seq10")
        Me.m_Item_seq11Column = Me.Columns("Item_seq11")
        Me.m_Item_seq12Column = Me.Columns("Item_seq12")
        Me.m_Item_seq13Column = Me.Columns("Item_seq13")
        Me.m_Item_seq14Column = Me.Columns("Item_seq14")
        Me.m_Item_seq15Column = Me.Columns("Item_seq15")
        Me.m_Item_seq16Column = Me.Columns("Item_seq16")
        Me.m_Item_seq17Column = Me.Columns("Item_seq17")
        Me.m_Item_seq18Column = Me.Columns("Item_seq18")
        Me.m_Item_seq19Column = Me.Columns("Item_seq19")
        Me.m_Item_seq20Column = Me.Columns("Item_seq20")
        ' Seq is looked up after the twenty Item_seq names, but the order of lookups does not
        ' matter; only the order of Add calls in InitClass sets ordinals.
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates and adds the columns in a fixed order that sets each ordinal, from Accept_layout_id
    ''' at 0 to Data_state at 49. Inserting a column in the middle shifts every later ordinal and
    ''' the order of values in ItemArray. Each column gets no expression (Nothing) and
    ''' MappingType.Element, so its values are stored rather than computed, and each is written as a
    ''' child element in XML.
    ''' </summary>
    Friend Sub InitClass()
        ' Accept_layout_id is a plain Integer column, with no AutoIncrement, no key and DBNull
        ' allowed, so a new row has no id until one is assigned.
        Me.m_Accept_layout_idColumn = New DataColumn("Accept_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_layout_idColumn)
        Me.m_Accept_layout_nameColumn = New DataColumn("Accept_layout_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_layout_nameColumn)
        ' Each flag column is created and added in a pair of lines. Putting a new flag between two
        ' existing ones would move every later flag, and all the Item_seq columns, up by one
        ' ordinal.
        Me.m_Item_show_flag1Column = New DataColumn("Item_show_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag1Column)
        Me.m_Item_show_flag2Column = New DataColumn("Item_show_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag2Column)
        Me.m_Item_show_flag3Column = New DataColumn("Item_show_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag3Column)
        Me.m_Item_show_flag4Column = New DataColumn("Item_show_flag4", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag4Column)
        Me.m_Item_show_flag5Column = New DataColumn("Item_show_flag5", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag5Column)
        Me.m_Item_show_flag6Column = New DataColumn("Item_show_flag6", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag6Column)
        Me.m_Item_show_flag7Column = New DataColumn("Item_show_flag7", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag7Column)
        Me.m_Item_show_flag8Column = New DataColumn("Item_show_flag8", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag8Column)
        Me.m_Item_show_flag9Column = New DataColumn("Item_show_flag9", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag9Column)
        Me.m_Item_show_flag10Column = New DataColumn("Item_show_flag10", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag10Column)
        Me.m_Item_show_flag11Column = New DataColumn("Item_show_flag11", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag11Column)
        Me.m_Item_show_flag12Column = New DataColumn("Item_show_flag12", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag12Column)
        Me.m_Item_show_flag13Column = New DataColumn("Item_show_flag13", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag13Column)
        Me.m_Item_show_flag14Column = New DataColumn("Item_show_flag14", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag14Column)
        Me.m_Item_show_flag15Column = New DataColumn("Item_show_flag15", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag15Column)
        Me.m_Item_show_flag16Column = New DataColumn("Item_show_flag16", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag16Column)
        Me.m_Item_show_flag17Column = New DataColumn("Item_show_flag17", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag17Column)
        Me.m_Item_show_flag18Column = New DataColumn("Item_show_flag18", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag18Column)
        Me.m_Item_show_flag19Column = New DataColumn("Item_show_flag19", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag19Column)
        Me.m_Item_show_flag20Column = New DataColumn("Item_show_flag20", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag20Column)
        ' The Integer seq columns start right after Item_show_flag20, which fixes Item_seq1 at
        ' ordinal 22.
        Me.m_Item_seq1Column = New DataColumn("Item_seq1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq1Column)
        Me.m_Item_seq2Column = New DataColumn("Item_seq2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq2Column)
        Me.m_Item_seq3Column = New DataColumn("Item_seq3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq3Column)
        Me.m_Item_seq4Column = New DataColumn("Item_seq4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq4Column)
        Me.m_Item_seq5Column = New DataColumn("Item_seq5", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq5Column)
        Me.m_Item_seq6Column = New DataColumn("Item_seq6", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq6Column)
        Me.m_Item_seq7Column = New DataColumn("Item_seq7", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq7Column)
        Me.m_Item_seq8Column = New DataColumn("Item_seq8", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq8Column)
        Me.m_Item_seq9Column = New DataColumn("Item_seq9", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq9Column)
        Me.m_Item_seq10Column = New DataColumn("Item_seq10", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq10Column)
        Me.m_Item_seq11Column = New DataColumn("Item_seq11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq11Column)
        Me.m_Item_seq12Column = New DataColumn("Item_seq12", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq12Column)
        Me.m_Item_seq13Column = New DataColumn("Item_seq13", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq13Column)
        Me.m_Item_seq14Column = New DataColumn("Item_seq14", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq14Column)
        Me.m_Item_seq15Column = New DataColumn("Item_seq15", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq15Column)
        Me.m_Item_seq16Column = New DataColumn("Item_seq16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq16Column)
        Me.m_Item_seq17Column = New DataColumn("Item_seq17", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq17Column)
        Me.m_Item_seq18Column = New DataColumn("Item_seq18", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq18Column)
        Me.m_Item_seq19Column = New DataColumn("Item_seq19", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq19Column)
        Me.m_Item_seq20Column = New DataColumn("Item_seq20", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_seq20Column)
        ' Seq gets ordinal 42 because it is added after all twenty Item_seq columns.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date and the other Date columns hold full DateTime values, time of day included;
        ' nothing here cuts off the time part.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' The DataType here is the DataState enum, the only non-primitive column type in this
        ' table.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates its row through NewRowFromBuilder below, so this cast always succeeds. The
    ''' row starts detached, with DBNull in every column, and is not in Rows until
    ''' AddAccept_layoutRow is called.
    ''' </summary>
    Public Function NewAccept_layoutRow() As Accept_layoutRow
        Return CType(Me.NewRow, Accept_layoutRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, whether from NewRow or while loading
    ''' data. That is what makes those rows Accept_layoutRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Accept_layoutRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base table, which uses it when it builds arrays of rows, such
    ''' as the result of Select. Those arrays can then be cast to Accept_layoutRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Accept_layoutRow)
    End Function
End Class
End Namespace
