' Typed DataTable with nine columns: a required String Tani_code, optional String Tani_mei and
' Tani_kansan_keisu, an optional Int32 Base_id, required audit dates and user ids, and a required
' DataState value. The parameterless constructor builds the columns through InitClass and keeps
' each DataColumn in a field. Clone instead relies on InitVars to bind those fields by name to
' columns that already exist. NewRowFromBuilder and GetRowType make the rows the base creates
' TaniRow instances, which the indexer, NewTaniRow and AddTaniRow rely on when they cast.
Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members rather than into them
    ''' while stepping through calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TaniTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Each field caches one column so row accessors skip a lookup by name; InitClass sets them
        ''' for a new table and InitVars for a clone, and they stay Nothing until one of those runs.
        ''' </summary>
        Private m_Tani_codeColumn As DataColumn
        Private m_Tani_meiColumn As DataColumn
        Private m_Tani_kansan_keisuColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' The table name is fixed, and InitClass runs here, so a table made this way already has
        ''' all nine columns in their fixed order.
        ''' </summary>
        Friend Sub New()
            MyBase.New("TaniTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table, not its columns or rows, and
        ''' calls neither InitClass nor InitVars, so the column fields stay Nothing until InitVars
        ''' runs after columns exist. The source table must belong to a DataSet, since every
        ''' comparison reads table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are set only where the source differs from
            ' its DataSet; otherwise the new table keeps inheriting them from the DataSet it
            ' joins. Locales are compared by their names, so "ja-JP" against "en-US" copies the
            ' locale.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides this from design-time property grids; the value is Rows.Count,
        ''' which still includes rows marked Deleted until changes are accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based over Rows; an index outside 0 to Count - 1 throws from the row collection,
        ''' and the cast depends on rows having been built by NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TaniRow
            Get
                Return CType(Me.Rows(index), TaniRow)
            End Get
        End Property

        ''' <summary>
        ''' Friend accessors for the row class and other code in the assembly; each returns its
        ''' cached field, so it reflects whichever of InitClass or InitVars ran last.
        ''' </summary>
        Friend ReadOnly Property Tani_codeColumn() As DataColumn
            Get
                Return m_Tani_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Tani_meiColumn() As DataColumn
            Get
                Return m_Tani_meiColumn
            End Get
        End Property

        Friend ReadOnly Property Tani_kansan_keisuColumn() As DataColumn
            Get
                Return m_Tani_kansan_keisuColumn
            End Get
        End Property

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
        ''' Rows.Add validates the row against these columns, so a row with DBNull in Tani_code or
        ''' another non-null column is rejected, as is a row that belongs to a different table.
        ''' </summary>
        Public Sub AddTaniRow(ByVal row As TaniRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Passes an empty key array to Rows.Find, which compares the given values against the
        ''' table's PrimaryKey columns.
        ''' </summary>
        Public Function FindByPrimaryKey() As TaniRow
            Return CType(Me.Rows.Find(New Object() {}), TaniRow)
        End Function

        ''' <summary>
        ''' Yields the underlying rows in collection order, each typed as Object, so For Each
        ''' callers cast to TaniRow themselves.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone makes the new table through CreateInstance and then copies this table's
        ''' schema into it, so InitVars points the fields at the clone's own columns, found by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As TaniTable = CType(MyBase.Clone, TaniTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this whenever it needs a fresh instance, so clones come back as
        ''' TaniTable rather than a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New TaniTable
        End Function

        ''' <summary>
        ''' Each lookup is by column name; a name absent from Columns leaves its field Nothing, and
        ''' later use of that accessor then fails.
        ''' </summary>
        Friend Sub InitVars()
            m_Tani_codeColumn = MyBase.Columns("Tani_code")
            m_Tani_meiColumn = MyBase.Columns("Tani_mei")
            m_Tani_kansan_keisuColumn = MyBase.Columns("Tani_kansan_keisu")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of adds fixes each column's ItemArray position: Tani_code is index 0 and
        ''' Data_state index 8. Each column is added before AllowDBNull is set, and each Caption
        ''' repeats the column name.
        ''' </summary>
        Friend Sub InitClass()
            m_Tani_codeColumn = New DataColumn("Tani_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tani_codeColumn)
            ' Required, so a row without a Tani_code cannot be added.
            m_Tani_codeColumn.AllowDBNull = False
            m_Tani_codeColumn.Caption = "Tani_code"
            m_Tani_meiColumn = New DataColumn("Tani_mei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tani_meiColumn)
            m_Tani_meiColumn.AllowDBNull = True
            m_Tani_meiColumn.Caption = "Tani_mei"
            ' Stored as text rather than a number, so any arithmetic on it needs a conversion by
            ' the caller.
            m_Tani_kansan_keisuColumn = New DataColumn("Tani_kansan_keisu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tani_kansan_keisuColumn)
            m_Tani_kansan_keisuColumn.AllowDBNull = True
            m_Tani_kansan_keisuColumn.Caption = "Tani_kansan_keisu"
            m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' All four audit columns are required, so every row needs both dates and both user ids
            ' before it is added.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Values must be FENDAZA.Common.Enums.DataState or convertible to it.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast holds; the row stays detached until
        ''' passed to AddTaniRow.
        ''' </summary>
        Public Function NewTaniRow() As TaniRow
            Return CType(Me.NewRow, TaniRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TaniRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds typed row arrays, such as
        ''' those Select returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TaniRow)
        End Function

        ''' <summary>
        ''' This and the next three overrides only forward to the base, which raises the matching
        ''' public event; dropping the MyBase call would stop that event.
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
        ''' pending deletion remains for a later update.
        ''' </summary>
        Public Sub RemoveTaniRow(ByVal row As TaniRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call and returns it, now attached to this table.
        ''' </summary>
        Public Function AddTaniRow() As TaniRow
            Dim rowTaniRow As TaniRow = CType(Me.NewRow, TaniRow)
            ' An ItemArray shorter than the column count sets only the leading columns: 0 goes to
            ' Tani_code, stored as the string "0", and the other eight keep DBNull, since none has
            ' a DefaultValue.
            rowTaniRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowTaniRow)
            Return rowTaniRow
        End Function
    End Class

End Namespace
