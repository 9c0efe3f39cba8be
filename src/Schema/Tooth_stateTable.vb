' Holds rows of a fixed twelve-column schema as a strongly typed DataTable, with each column's
' type and null rule set once in InitClass. The parameterless constructor runs InitClass, which
' creates the columns and fills the private column fields at the same time. Clone lets the base
' copy the schema through CreateInstance and then calls InitVars to look the fields up again by
' column name. Rows are built by NewRowFromBuilder, so NewTooth_stateRow, the indexer and
' AddTooth_stateRow can cast them to Tooth_stateRow. The find, add, remove and enumerate members
' all pass straight through to the Rows collection.
Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tooth_stateTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These column fields belong to this instance, so its own InitClass or InitVars decides
        ''' which columns they point to.
        ''' </summary>
        Private m_Tooth_state_idColumn As DataColumn

        Private m_Tooth_state_kbnColumn As DataColumn

        Private m_Tooth_state_codeColumn As DataColumn

        Private m_Tooth_state_nameColumn As DataColumn

        Private m_SeqColumn As DataColumn

        Private m_Expire_dateColumn As DataColumn

        Private m_Base_idColumn As DataColumn

        Private m_Create_dateColumn As DataColumn

        Private m_Create_user_idColumn As DataColumn

        Private m_Update_dateColumn As DataColumn

        Private m_Update_user_idColumn As DataColumn

        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Names the table Tooth_stateTable and runs InitClass, so the columns and their fields
        ''' exist before any row is made.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Tooth_stateTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns and sets no
        ''' column field, so every column property returns Nothing until InitVars runs on a table
        ''' that has the columns. The table passed in must belong to a DataSet, because each setting
        ''' is compared with that DataSet's value.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when it differs from the owning DataSet; a matching one is
            ' left unset, so this table follows the DataSet it later joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name strings, so two separate CultureInfo
            ' objects both named en-US count as equal and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied whatever their values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides this from designer property grids. The value is Rows.Count, which
        ''' still counts rows marked Deleted until their changes are accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' As the default property, table(i) returns the i-th row in Rows order. An index outside 0
        ''' to Count - 1 makes Rows throw before the cast is reached.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tooth_stateRow
            Get
                Return CType(Me.Rows(index), Tooth_stateRow)
            End Get
        End Property

        ''' <summary>
        ''' Each Friend column property returns the field set by InitClass or InitVars, and is
        ''' Nothing on a table made by the DataTable constructor until InitVars has run.
        ''' </summary>
        Friend ReadOnly Property Tooth_state_idColumn() As DataColumn
            Get
                Return m_Tooth_state_idColumn
            End Get
        End Property

        Friend ReadOnly Property Tooth_state_kbnColumn() As DataColumn
            Get
                Return m_Tooth_state_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Tooth_state_codeColumn() As DataColumn
            Get
                Return m_Tooth_state_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Tooth_state_nameColumn() As DataColumn
            Get
                Return m_Tooth_state_nameColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Expire_dateColumn() As DataColumn
            Get
                Return m_Expire_dateColumn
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
        ''' The row must come from this table's NewRow. Rows.Add throws if the row belongs to
        ''' another table or has already been added, and also if a column that rejects DBNull still
        ''' holds it.
        ''' </summary>
        Public Sub AddTooth_stateRow(ByVal row As Tooth_stateRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find matches the one-element key array against the table's PrimaryKey columns and
        ''' returns Nothing when no row has that id. It needs PrimaryKey to consist of a single
        ''' column.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal tooth_state_id As Integer) As Tooth_stateRow
            Return CType(Me.Rows.Find(New Object() {tooth_state_id}), Tooth_stateRow)
        End Function

        ''' <summary>
        ''' For Each over the table walks Rows directly and yields Object items, which callers cast
        ''' to Tooth_stateRow.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As Tooth_stateTable = CType(MyBase.Clone, Tooth_stateTable)
            ' The base Clone copies columns and settings but no rows. InitVars then makes the
            ' copy's column properties return the copy's own columns.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this to get its new empty table, which is why the cast in Clone
        ''' succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Tooth_stateTable
        End Function

        ''' <summary>
        ''' Reads each field from Columns by name, and an unknown name yields Nothing. Every string
        ''' here must stay in step with the names used in InitClass.
        ''' </summary>
        Friend Sub InitVars()
            m_Tooth_state_idColumn = Me.Columns("Tooth_state_id")
            m_Tooth_state_kbnColumn = Me.Columns("Tooth_state_kbn")
            m_Tooth_state_codeColumn = Me.Columns("Tooth_state_code")
            m_Tooth_state_nameColumn = Me.Columns("Tooth_state_name")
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
        ''' Adds the columns in a fixed order, and ItemArray positions follow that order: index 0 is
        ''' Tooth_state_id, index 11 is Data_state. Each column is added first and then given its
        ''' AllowDBNull rule and a Caption equal to its name.
        ''' </summary>
        Friend Sub InitClass()
            m_Tooth_state_idColumn = New DataColumn("Tooth_state_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Tooth_state_idColumn)
            m_Tooth_state_idColumn.AllowDBNull = False
            m_Tooth_state_idColumn.Caption = "Tooth_state_id"
            ' Tooth_state_kbn takes an enum type for its DataType instead of Int32, as Data_state
            ' does further down.
            m_Tooth_state_kbnColumn = New DataColumn("Tooth_state_kbn", GetType(FENDAZA.Common.Enums.ToothStateKbn), _
                Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Tooth_state_kbnColumn)
            m_Tooth_state_kbnColumn.AllowDBNull = False
            m_Tooth_state_kbnColumn.Caption = "Tooth_state_kbn"
            m_Tooth_state_codeColumn = New DataColumn("Tooth_state_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Tooth_state_codeColumn)
            m_Tooth_state_codeColumn.AllowDBNull = False
            m_Tooth_state_codeColumn.Caption = "Tooth_state_code"
            m_Tooth_state_nameColumn = New DataColumn("Tooth_state_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Tooth_state_nameColumn)
            m_Tooth_state_nameColumn.AllowDBNull = False
            m_Tooth_state_nameColumn.Caption = "Tooth_state_name"
            m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            ' Expire_date and Base_id are the only two columns in this table that accept DBNull.
            ' Every other column rejects it.
            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"
            m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast holds. The returned row stays
        ''' detached until it is passed to AddTooth_stateRow.
        ''' </summary>
        Public Function NewTooth_stateRow() As Tooth_stateRow
            Return CType(Me.NewRow, Tooth_stateRow)
        End Function

        ''' <summary>
        ''' The base calls this whenever it builds a row, which is how this table's rows become
        ''' Tooth_stateRow objects.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Tooth_stateRow(builder)
        End Function

        ''' <summary>
        ''' Reports Tooth_stateRow to the base as the row type it uses when it creates arrays of
        ''' rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Tooth_stateRow)
        End Function

        ''' <summary>
        ''' These four overrides only call the base, so RowChanging, RowChanged, RowDeleting and
        ''' RowDeleted reach their handlers unchanged.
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
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted as
        ''' row.Delete does, so no pending delete is left behind for a later save.
        ''' </summary>
        Public Sub RemoveTooth_stateRow(ByVal row As Tooth_stateRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddTooth_stateRow() As Tooth_stateRow
            Dim rowTooth_stateRow As Tooth_stateRow = CType(Me.NewRow, Tooth_stateRow)
            ' Sets only position 0, Tooth_state_id, to 0. An ItemArray shorter than the column
            ' list leaves the other eleven columns at their new-row values, which are DBNull
            ' because InitClass gives no column a DefaultValue.
            rowTooth_stateRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowTooth_stateRow)
            Return rowTooth_stateRow
        End Function
    End Class
End Namespace
