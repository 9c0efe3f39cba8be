' Typed DataTable with twelve columns: a required Int32 Tax_id, required Start_date and End_date,
' nullable Tax_kbn and Decimals_kbn enum columns, a nullable Decimal Tax_rate, a nullable Int32
' Base_id, required audit dates and user ids, and a required DataState value. A table from the
' parameterless constructor gets its columns and cached fields from InitClass, while Clone rebinds
' the fields by name through InitVars. NewRowFromBuilder builds the rows as TaxRow, which the
' indexer and the New and Add methods cast to, and FindByPrimaryKey looks a row up by one Tax_id
' value.
Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough lets stepping in the debugger pass over this class's members without
    ''' entering them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TaxTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references used by the row class; InitClass fills them for a newly built
        ''' table and InitVars for a clone, and until then each is Nothing.
        ''' </summary>
        Private m_Tax_idColumn As DataColumn
        Private m_Start_dateColumn As DataColumn
        Private m_End_dateColumn As DataColumn
        Private m_Tax_kbnColumn As DataColumn
        Private m_Tax_rateColumn As DataColumn
        Private m_Decimals_kbnColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Runs InitClass, so the table starts with all twelve columns under the fixed name
        ''' "TaxTable".
        ''' </summary>
        Friend Sub New()
            MyBase.New("TaxTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings only, no columns or rows, and runs neither InitClass nor
        ''' InitVars, so the cached fields remain Nothing until InitVars is called after columns
        ''' exist. The source must be inside a DataSet, because each comparison dereferences
        ''' table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when the source table overrides its DataSet; a table that
            ' matches its DataSet leaves the new table inheriting from whatever DataSet it is
            ' later added to.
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
        ''' Hidden from property grids by Browsable(False); counts every row in Rows, including rows
        ''' marked Deleted whose changes have not been accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based; an index of Count or more, or below zero, throws from the row collection,
        ''' and the cast relies on NewRowFromBuilder having built the row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TaxRow
            Get
                Return CType(Me.Rows(index), TaxRow)
            End Get
        End Property

        ''' <summary>
        ''' Friend so only this assembly, including the row class, reaches the column objects
        ''' directly; each returns its cached field.
        ''' </summary>
        Friend ReadOnly Property Tax_idColumn() As DataColumn
            Get
                Return m_Tax_idColumn
            End Get
        End Property

        Friend ReadOnly Property Start_dateColumn() As DataColumn
            Get
                Return m_Start_dateColumn
            End Get
        End Property

        Friend ReadOnly Property End_dateColumn() As DataColumn
            Get
                Return m_End_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Tax_kbnColumn() As DataColumn
            Get
                Return m_Tax_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Tax_rateColumn() As DataColumn
            Get
                Return m_Tax_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Decimals_kbnColumn() As DataColumn
            Get
                Return m_Decimals_kbnColumn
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
        ''' Rows.Add checks the non-null columns, so a row missing Tax_id, either date, an audit
        ''' value or Data_state is refused, and a row from another table is refused too.
        ''' </summary>
        Public Sub AddTaxRow(ByVal row As TaxRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find matches the single value against the table's PrimaryKey, so the PrimaryKey
        ''' must consist of one Int32-compatible column when this runs; with no matching row the
        ''' result is Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal tax_id As Integer) As TaxRow
            Return CType(Me.Rows.Find(New Object() {tax_id}), TaxRow)
        End Function

        ''' <summary>
        ''' Returns the row collection's own enumerator, giving rows in collection order as Object,
        ''' which callers cast to TaxRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' MyBase.Clone obtains the new table from CreateInstance and copies the schema into it, so
        ''' InitVars is needed to rebind the fields to the clone's own columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As TaxTable = CType(MyBase.Clone, TaxTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Used by the base class to create new instances, so a clone is a TaxTable rather than a
        ''' plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New TaxTable
        End Function

        ''' <summary>
        ''' Binds each field by column name; a name not found in Columns leaves that field Nothing,
        ''' and later use of its accessor then fails.
        ''' </summary>
        Friend Sub InitVars()
            m_Tax_idColumn = MyBase.Columns("Tax_id")
            m_Start_dateColumn = MyBase.Columns("Start_date")
            m_End_dateColumn = MyBase.Columns("End_date")
            m_Tax_kbnColumn = MyBase.Columns("Tax_kbn")
            m_Tax_rateColumn = MyBase.Columns("Tax_rate")
            m_Decimals_kbnColumn = MyBase.Columns("Decimals_kbn")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Adds the columns in a fixed order that sets ItemArray positions: Tax_id at 0, Tax_rate
        ''' at 4, Data_state at 11. AllowDBNull is set right after each add, and each Caption
        ''' repeats the column name.
        ''' </summary>
        Friend Sub InitClass()
            m_Tax_idColumn = New DataColumn("Tax_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tax_idColumn)
            ' Required, so every added row needs a Tax_id; Find by Tax_id can then always compare
            ' a real value.
            m_Tax_idColumn.AllowDBNull = False
            m_Tax_idColumn.Caption = "Tax_id"
            ' Both dates are required, so a row needs both Start_date and End_date before Rows.Add
            ' accepts it.
            m_Start_dateColumn = New DataColumn("Start_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Start_dateColumn)
            m_Start_dateColumn.AllowDBNull = False
            m_Start_dateColumn.Caption = "Start_date"
            m_End_dateColumn = New DataColumn("End_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_End_dateColumn)
            m_End_dateColumn.AllowDBNull = False
            m_End_dateColumn.Caption = "End_date"
            ' Typed as an enum, so stored values must be that enum or convertible to it; DBNull is
            ' allowed.
            m_Tax_kbnColumn = New DataColumn("Tax_kbn", GetType(FENDAZA.Common.Enums.TaxKbn), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tax_kbnColumn)
            m_Tax_kbnColumn.AllowDBNull = True
            m_Tax_kbnColumn.Caption = "Tax_kbn"
            ' Decimal holds the rate exactly, without binary floating-point rounding; the column
            ' is optional.
            m_Tax_rateColumn = New DataColumn("Tax_rate", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Tax_rateColumn)
            m_Tax_rateColumn.AllowDBNull = True
            m_Tax_rateColumn.Caption = "Tax_rate"
            m_Decimals_kbnColumn = New DataColumn("Decimals_kbn", GetType(FENDAZA.Common.Enums.DecimalsKbn), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Decimals_kbnColumn)
            m_Decimals_kbnColumn.AllowDBNull = True
            m_Decimals_kbnColumn.Caption = "Decimals_kbn"
            m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' All four audit columns reject DBNull, so each must be set on a new row before it is
            ' added.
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
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The cast holds because NewRow builds the row through NewRowFromBuilder; the row is
        ''' detached until AddTaxRow is called.
        ''' </summary>
        Public Function NewTaxRow() As TaxRow
            Return CType(Me.NewRow, TaxRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TaxRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it creates typed row arrays, such as
        ''' Select results.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TaxRow)
        End Function

        ''' <summary>
        ''' Each of these four overrides just calls the base, which raises the matching public
        ''' event; without that call the event would not fire.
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
        ''' Removes the row from the table outright instead of marking it Deleted, so no deletion
        ''' remains pending for an update.
        ''' </summary>
        Public Sub RemoveTaxRow(ByVal row As TaxRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call and returns it, attached to this table.
        ''' </summary>
        Public Function AddTaxRow() As TaxRow
            Dim rowTaxRow As TaxRow = CType(Me.NewRow, TaxRow)
            ' A one-element ItemArray sets only the first column, so Tax_id becomes 0 and the
            ' other eleven columns keep DBNull, since none has a DefaultValue.
            rowTaxRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowTaxRow)
            Return rowTaxRow
        End Function
    End Class

End Namespace
