' Holds rows of a fixed nine-column schema as a strongly typed DataTable, in which Toyokaisu_mei,
' Toyokaisu_keisu and Base_id are the only columns that accept DBNull. The parameterless
' constructor runs InitClass, which creates the columns and sets the private column fields. Clone
' gets an empty ToyokaisuTable from CreateInstance through the base and then relies on InitVars.
' Rows the table builds come from NewRowFromBuilder as ToyokaisuRow objects, which
' NewToyokaisuRow, the indexer and AddToyokaisuRow cast to. Lookup, enumeration, adding and
' removing all go straight to the Rows collection.
Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ToyokaisuTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These column fields belong to this instance. Its InitClass or InitVars call sets them.
        ''' </summary>
        Private m_Toyokaisu_codeColumn As DataColumn

        Private m_Toyokaisu_meiColumn As DataColumn

        Private m_Toyokaisu_keisuColumn As DataColumn

        Private m_Base_idColumn As DataColumn

        Private m_Create_dateColumn As DataColumn

        Private m_Create_user_idColumn As DataColumn

        Private m_Update_dateColumn As DataColumn

        Private m_Update_user_idColumn As DataColumn

        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Gives the table the name ToyokaisuTable and builds its columns at once, so the column
        ''' properties are usable right after construction.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ToyokaisuTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Takes only table-level settings from the given table and adds no columns, so the column
        ''' fields stay Nothing until InitVars runs. The table must have a DataSet, because its
        ''' settings are compared against that DataSet's values.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are set only when they differ from the DataSet's
            ' value, so a matching setting keeps following whatever DataSet this table is added
            ' to.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Returns Rows.Count, which includes rows marked Deleted until their changes are accepted.
        ''' Browsable(False) keeps it out of designer property grids.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the row at a zero-based position in Rows. An index outside 0 to Count - 1 throws
        ''' from Rows before the cast.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ToyokaisuRow
            Get
                Return CType(Me.Rows(index), ToyokaisuRow)
            End Get
        End Property

        ''' <summary>
        ''' Like the other Friend column properties, this returns the field set by InitClass or
        ''' InitVars, and gives Nothing before either has run.
        ''' </summary>
        Friend ReadOnly Property Toyokaisu_codeColumn() As DataColumn
            Get
                Return m_Toyokaisu_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Toyokaisu_meiColumn() As DataColumn
            Get
                Return m_Toyokaisu_meiColumn
            End Get
        End Property

        Friend ReadOnly Property Toyokaisu_keisuColumn() As DataColumn
            Get
                Return m_Toyokaisu_keisuColumn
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
        ''' The row must be one this table created and has not yet added. Rows.Add throws for a row
        ''' from another table, for a duplicate add, and for DBNull left in a column that rejects
        ''' it.
        ''' </summary>
        Public Sub AddToyokaisuRow(ByVal row As ToyokaisuRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Passes an empty key array to Rows.Find, which is why it takes no parameter. Rows.Find
        ''' compares the given values with the table's PrimaryKey columns in order and returns
        ''' Nothing when no row matches.
        ''' </summary>
        Public Function FindByPrimaryKey() As ToyokaisuRow
            Return CType(Me.Rows.Find(New Object() {}), ToyokaisuRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table, yielding the Rows entries as Object.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars re-points the column fields at the clone's columns, found by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The base copies the columns and table settings of this table but none of its rows.
            Dim cln As ToyokaisuTable = CType(MyBase.Clone, ToyokaisuTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this to create the empty instance, so the result can be cast to
        ''' ToyokaisuTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New ToyokaisuTable
        End Function

        ''' <summary>
        ''' Looks each column up by name, and a name not found yields Nothing. These names must
        ''' match those given in InitClass.
        ''' </summary>
        Friend Sub InitVars()
            m_Toyokaisu_codeColumn = Me.Columns("Toyokaisu_code")
            m_Toyokaisu_meiColumn = Me.Columns("Toyokaisu_mei")
            m_Toyokaisu_keisuColumn = Me.Columns("Toyokaisu_keisu")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Adds the nine columns in a fixed order that sets their ItemArray positions, with
        ''' Toyokaisu_code at index 0 and Data_state at index 8. Each column gets a Caption equal to
        ''' its name after it is added.
        ''' </summary>
        Friend Sub InitClass()
            m_Toyokaisu_codeColumn = New DataColumn("Toyokaisu_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Toyokaisu_codeColumn)
            m_Toyokaisu_codeColumn.AllowDBNull = False
            m_Toyokaisu_codeColumn.Caption = "Toyokaisu_code"
            m_Toyokaisu_meiColumn = New DataColumn("Toyokaisu_mei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Toyokaisu_meiColumn)
            m_Toyokaisu_meiColumn.AllowDBNull = True
            m_Toyokaisu_meiColumn.Caption = "Toyokaisu_mei"
            ' Toyokaisu_keisu is typed String, like Toyokaisu_code and Toyokaisu_mei, so its
            ' values sort and compare as text.
            m_Toyokaisu_keisuColumn = New DataColumn("Toyokaisu_keisu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Toyokaisu_keisuColumn)
            m_Toyokaisu_keisuColumn.AllowDBNull = True
            m_Toyokaisu_keisuColumn.Caption = "Toyokaisu_keisu"
            m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' From here on, the audit and state columns all reject DBNull, matching the same
            ' columns in Tooth_stateTable.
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
        ''' The cast holds because NewRow builds its row through NewRowFromBuilder. The row is
        ''' detached until passed to AddToyokaisuRow.
        ''' </summary>
        Public Function NewToyokaisuRow() As ToyokaisuRow
            Return CType(Me.NewRow, ToyokaisuRow)
        End Function

        ''' <summary>
        ''' The base calls this to make every row it creates, which turns them into ToyokaisuRow
        ''' objects.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ToyokaisuRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base that ToyokaisuRow is the row type to use when it creates arrays of rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ToyokaisuRow)
        End Function

        ''' <summary>
        ''' The four row-event overrides only call the base, so handlers for these events still run
        ''' as they normally would.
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
        ''' Rows.Remove drops the row from the table immediately rather than marking it Deleted, so
        ''' no pending delete is left behind.
        ''' </summary>
        Public Sub RemoveToyokaisuRow(ByVal row As ToyokaisuRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddToyokaisuRow() As ToyokaisuRow
            Dim rowToyokaisuRow As ToyokaisuRow = CType(Me.NewRow, ToyokaisuRow)
            ' Sets only position 0, the String column Toyokaisu_code, from the integer 0. The
            ' other eight columns keep their new-row values, which are DBNull here because
            ' InitClass sets no DefaultValue.
            rowToyokaisuRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowToyokaisuRow)
            Return rowToyokaisuRow
        End Function
    End Class
End Namespace
