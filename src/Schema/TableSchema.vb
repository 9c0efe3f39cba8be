' Defines two typed DataTable classes, each of which creates its fixed column set in InitClass and
' keeps those DataColumn objects in private fields that Friend properties return. Rows come
' through the DataTable factory chain: NewRow calls the overridden NewRowFromBuilder, so each row
' in either table is that table's own row class, and the casts in Item, the New…Row methods and
' the Add methods succeed. The parameterless constructor builds the columns at once. The copy
' constructor only copies table-level settings and leaves column binding to a later InitVars call.
' Clone gets its new object from CreateInstance and then uses InitVars to bind the fields to the
' clone's columns by name.
Namespace Schema

''' <summary>
''' The debugger steps over this class's members instead of stopping inside them.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class DiscountTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Each column field is set in InitClass or rebound in InitVars, so the Friend accessors return
    ''' the column without a name lookup; after the copy constructor all of them stay Nothing until
    ''' InitVars runs.
    ''' </summary>
    Private m_Discount_idColumn As Global.System.Data.DataColumn

    Private m_Discount_nameColumn As Global.System.Data.DataColumn

    Private m_Discount_rateColumn As Global.System.Data.DataColumn

    Private m_Treatment_flagColumn As Global.System.Data.DataColumn

    Private m_Course_flagColumn As Global.System.Data.DataColumn

    Private m_Goods_flagColumn As Global.System.Data.DataColumn

    Private m_SeqColumn As Global.System.Data.DataColumn

    Private m_Expire_dateColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Names the table and builds the whole schema; CreateInstance uses this constructor, so a
    ''' cloned instance also starts from here.
    ''' </summary>
    Friend Sub New()
        MyBase.New("DiscountTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Reads table.DataSet without a check, so the source table must belong to a DataSet. No
    ''' columns are created here, so InitVars or InitClass must run before the column accessors
    ''' return anything.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source differs from its
        ' DataSet; otherwise this table keeps its own defaults for them.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by name through ToString, so two CultureInfo objects that both
        ' print en-US count as equal and nothing is copied.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied without any comparison.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids; the count is Rows.Count, which still includes rows in
    ''' the Deleted state until changes are accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) gives a typed row; the cast holds because NewRowFromBuilder
    ''' makes every row a DiscountRow, and an index outside 0 to Count-1 fails inside Rows(index).
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As DiscountRow
        Get
            Return CType(Me.Rows(index), DiscountRow)
        End Get
    End Property

    ''' <summary>
    ''' These Friend accessors return the cached column objects, so callers in the assembly can
    ''' index rows by column instead of repeating the column name.
    ''' </summary>
    Friend ReadOnly Property Discount_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Discount_idColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Discount_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_rateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Discount_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Treatment_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Course_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Course_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Goods_flagColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As Global.System.Data.DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Adds a row already built by NewDiscountRow. Rows.Add rejects a row that belongs to another
    ''' table, and required columns are checked at this point.
    ''' </summary>
    Public Overloads Sub AddDiscountRow(ByVal row As DiscountRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches the one-element key array against the table's PrimaryKey, so a
    ''' single-column key must be set before this is called; when no row matches it returns Nothing,
    ''' and DirectCast passes that through.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal discount_id As Integer) As DiscountRow
        Return DirectCast(Me.Rows.Find(New Object() {discount_id}), DiscountRow)
    End Function

    ''' <summary>
    ''' Enumerates the rows in Rows order as plain DataRow objects, so For Each callers cast to
    ''' DiscountRow themselves.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance; InitVars then binds each field to a
    ''' column in the clone's own Columns collection, so the accessors never return this table's
    ''' columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As DiscountTable = CType(MyBase.Clone(), DiscountTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a new instance of the same type, for example during
    ''' Clone, so the copy is a DiscountTable and not a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New DiscountTable()
    End Function

    ''' <summary>
    ''' Binds every column field by looking up its name in the current Columns collection; a name
    ''' that is absent leaves that field Nothing instead of raising an error, so these names must
    ''' match the ones in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        m_Discount_idColumn = Me.Columns("Discount_id")
        m_Discount_nameColumn = Me.Columns("Discount_name")
        m_Discount_rateColumn = Me.Columns("Discount_rate")
        m_Treatment_flagColumn = Me.Columns("Treatment_flag")
        m_Course_flagColumn = Me.Columns("Course_flag")
        m_Goods_flagColumn = Me.Columns("Goods_flag")
        m_SeqColumn = Me.Columns("Seq")
        m_Expire_dateColumn = Me.Columns("Expire_date")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds fourteen columns in a fixed order, which sets their ordinals: Discount_id is 0,
    ''' Discount_name 1, and so on to Data_state at 13. AllowDBNull False makes Discount_id, Seq,
    ''' the create and update columns and Data_state required when a row is added or changed.
    ''' </summary>
    Friend Sub InitClass()
        m_Discount_idColumn = New Global.System.Data.DataColumn("Discount_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Discount_idColumn)
        m_Discount_idColumn.AllowDBNull = False
        m_Discount_idColumn.Caption = "Discount_id"
        m_Discount_nameColumn = New Global.System.Data.DataColumn("Discount_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Discount_nameColumn)
        m_Discount_nameColumn.AllowDBNull = True
        m_Discount_nameColumn.Caption = "Discount_name"
        ' Decimal keeps the rate exact and stays nullable, so a row may carry no rate at all.
        m_Discount_rateColumn = New Global.System.Data.DataColumn("Discount_rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Discount_rateColumn)
        m_Discount_rateColumn.AllowDBNull = True
        m_Discount_rateColumn.Caption = "Discount_rate"
        ' The three Boolean flag columns are nullable, so each holds True, False or DBNull.
        m_Treatment_flagColumn = New Global.System.Data.DataColumn("Treatment_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Treatment_flagColumn)
        m_Treatment_flagColumn.AllowDBNull = True
        m_Treatment_flagColumn.Caption = "Treatment_flag"
        m_Course_flagColumn = New Global.System.Data.DataColumn("Course_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Course_flagColumn)
        m_Course_flagColumn.AllowDBNull = True
        m_Course_flagColumn.Caption = "Course_flag"
        m_Goods_flagColumn = New Global.System.Data.DataColumn("Goods_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Goods_flagColumn)
        m_Goods_flagColumn.AllowDBNull = True
        m_Goods_flagColumn.Caption = "Goods_flag"
        m_SeqColumn = New Global.System.Data.DataColumn("Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        ' Expire_date and Base_id are nullable here, unlike the audit date and user columns that
        ' follow.
        m_Expire_dateColumn = New Global.System.Data.DataColumn("Expire_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Expire_dateColumn)
        m_Expire_dateColumn.AllowDBNull = True
        m_Expire_dateColumn.Caption = "Expire_date"
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state is typed as the DataState enum, so values are stored and read back as that
        ' enum, not as raw integers.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with this schema. It joins Rows only when passed to AddDiscountRow,
    ''' and until then each column holds DBNull because no DefaultValue is set.
    ''' </summary>
    Public Function NewDiscountRow() As DiscountRow
        Return CType(Me.NewRow(), DiscountRow)
    End Function

    ''' <summary>
    ''' Called by NewRow for each new row, which is why every row in this table is a DiscountRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New DiscountRow(builder)
    End Function

    ''' <summary>
    ''' Tells DataTable which row type to use when it creates typed row arrays for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(DiscountRow)
    End Function

    ''' <summary>
    ''' Only forwards to the base, which raises the RowChanged event; this override is the place to
    ''' add per-table handling.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowChanging still fires before a change is committed.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowDeleted still fires after a row is marked deleted.
    ''' </summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowDeleting still fires before the delete takes effect.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection at once, unlike Delete, so no deleted state
    ''' is kept for a later update.
    ''' </summary>
    Public Sub RemoveDiscountRow(ByVal row As DiscountRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Builds a row and gives only ordinal 0, Discount_id, a value through a one-element ItemArray.
    ''' For example, the new row gets Discount_id 0 while the other thirteen columns are not given
    ''' values, and it is then added and returned.
    ''' </summary>
    Public Overloads Function AddDiscountRow() As DiscountRow
        Dim rowDiscountRow As DiscountRow = CType(Me.NewRow(), DiscountRow)
        rowDiscountRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowDiscountRow)
        Return rowDiscountRow
    End Function
End Class

''' <summary>
''' Uses the same typed-table pattern as DiscountTable for eleven columns, but here Base_id is
''' required and the only nullable column is Disease_code.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Disease_bookmarkTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' As in DiscountTable, these fields hold the columns that InitClass creates and InitVars
    ''' rebinds, and they stay Nothing after the copy constructor.
    ''' </summary>
    Private m_Disease_bookmark_idColumn As Global.System.Data.DataColumn

    Private m_Staff_idColumn As Global.System.Data.DataColumn

    Private m_Disease_code_kbnColumn As Global.System.Data.DataColumn

    Private m_SeqColumn As Global.System.Data.DataColumn

    Private m_Disease_codeColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Builds the schema at once; CreateInstance uses this constructor.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Disease_bookmarkTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Requires the source table to be in a DataSet. Case sensitivity, locale and namespace are
    ''' copied only when they differ from that DataSet's, and no columns are created.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Counts every row in Rows, deleted ones included, and is hidden from property grids.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Typed default indexer; out-of-range indexes fail in Rows(index).
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Disease_bookmarkRow
        Get
            Return CType(Me.Rows(index), Disease_bookmarkRow)
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached key column so callers can index rows without naming it.
    ''' </summary>
    Friend ReadOnly Property Disease_bookmark_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Disease_bookmark_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_code_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Disease_code_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As Global.System.Data.DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Disease_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must come from this table, and required columns are validated as it is added.
    ''' </summary>
    Public Overloads Sub AddDisease_bookmarkRow(ByVal row As Disease_bookmarkRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Depends on a single-column PrimaryKey being set; returns Nothing when no row has this id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal disease_bookmark_id As Integer) As Disease_bookmarkRow
        Return DirectCast(Me.Rows.Find(New Object() {disease_bookmark_id}), Disease_bookmarkRow)
    End Function

    ''' <summary>
    ''' Yields rows in collection order as untyped DataRow values.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars binds the fields to the clone's own columns after the base copy, so the accessors
    ''' do not return columns of this table.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Disease_bookmarkTable = CType(MyBase.Clone(), Disease_bookmarkTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Makes the base Clone produce a Disease_bookmarkTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Disease_bookmarkTable()
    End Function

    ''' <summary>
    ''' Binds fields by column name; a missing name leaves the field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Disease_bookmark_idColumn = Me.Columns("Disease_bookmark_id")
        m_Staff_idColumn = Me.Columns("Staff_id")
        m_Disease_code_kbnColumn = Me.Columns("Disease_code_kbn")
        m_SeqColumn = Me.Columns("Seq")
        m_Disease_codeColumn = Me.Columns("Disease_code")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order fixes the ordinals: Disease_bookmark_id is 0 and Data_state is 10. Every column
    ''' except Disease_code has AllowDBNull False.
    ''' </summary>
    Friend Sub InitClass()
        m_Disease_bookmark_idColumn = New Global.System.Data.DataColumn("Disease_bookmark_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Disease_bookmark_idColumn)
        m_Disease_bookmark_idColumn.AllowDBNull = False
        m_Disease_bookmark_idColumn.Caption = "Disease_bookmark_id"
        m_Staff_idColumn = New Global.System.Data.DataColumn("Staff_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_idColumn)
        m_Staff_idColumn.AllowDBNull = False
        m_Staff_idColumn.Caption = "Staff_id"
        ' Disease_code_kbn is typed as the DiseaseCodeKbn enum and is required, so each bookmark
        ' row must carry one of its values.
        m_Disease_code_kbnColumn = New Global.System.Data.DataColumn("Disease_code_kbn", GetType(Global.FENDAZA.Common.Enums.DiseaseCodeKbn), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Disease_code_kbnColumn)
        m_Disease_code_kbnColumn.AllowDBNull = False
        m_Disease_code_kbnColumn.Caption = "Disease_code_kbn"
        m_SeqColumn = New Global.System.Data.DataColumn("Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Disease_codeColumn = New Global.System.Data.DataColumn("Disease_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Disease_codeColumn)
        m_Disease_codeColumn.AllowDBNull = True
        m_Disease_codeColumn.Caption = "Disease_code"
        ' Unlike in DiscountTable, Base_id is required here, so a bookmark row without one cannot
        ' be added.
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached typed row whose columns start as DBNull until set.
    ''' </summary>
    Public Function NewDisease_bookmarkRow() As Disease_bookmarkRow
        Return CType(Me.NewRow(), Disease_bookmarkRow)
    End Function

    ''' <summary>
    ''' NewRow goes through here, so every row is a Disease_bookmarkRow and the typed casts hold.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Disease_bookmarkRow(builder)
    End Function

    ''' <summary>
    ''' Gives DataTable the row type for typed arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Disease_bookmarkRow)
    End Function

    ''' <summary>
    ''' Forwards to the base so RowChanged keeps firing.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowChanging keeps firing.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowDeleted keeps firing.
    ''' </summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so RowDeleting keeps firing.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Removes the row from Rows at once rather than marking it deleted.
    ''' </summary>
    Public Sub RemoveDisease_bookmarkRow(ByVal row As Disease_bookmarkRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Only ordinal 0, Disease_bookmark_id, is given a value, 0, through the one-element ItemArray
    ''' before the row is added and returned; the other ten columns are not given values.
    ''' </summary>
    Public Overloads Function AddDisease_bookmarkRow() As Disease_bookmarkRow
        Dim rowDisease_bookmarkRow As Disease_bookmarkRow = CType(Me.NewRow(), Disease_bookmarkRow)
        rowDisease_bookmarkRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowDisease_bookmarkRow)
        Return rowDisease_bookmarkRow
    End Function
End Class

End Namespace
