' Defines two strongly typed ADO.NET tables, Kwdidx_l1_27Table and Kwdidx_l1Table, which build
' their column schema in code and hand out typed rows. Each table builds its columns in InitClass
' and caches each DataColumn in a private field. InitVars re-reads those fields by column name
' after a Clone. DataTable.NewRow goes through the NewRowFromBuilder override, so the rows it
' creates are the matching row class and the casts in NewXxxRow, Item and FindByPrimaryKey hold.
' Both tables end with the same four audit columns plus Data_state, typed as the DataState enum.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over this type's members. The table has three required string columns, an
    ''' optional integer Base_id, and the required audit columns. Rows are typed as Kwdidx_l1_27Row.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Class Kwdidx_l1_27Table
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references. InitClass sets them when the table is built, and InitVars sets
        ''' them after a clone. Any new column needs a field here, a line in each of those two
        ''' methods, and an accessor below.
        ''' </summary>
        Private m_Kwd_prm_code1Column As DataColumn
        Private m_Kwd_prm_code2Column As DataColumn
        Private m_Kwd_bunsho_noColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Names the table after the class and builds the full column set straight away, so a new
        ''' instance can take rows at once. CreateInstance relies on this constructor.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Kwdidx_l1_27Table")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table but adds no columns. The source must
        ''' belong to a DataSet, because its DataSet's CaseSensitive, Locale and Namespace are read.
        ''' A setting is copied only where the source overrides its DataSet's value; otherwise this
        ''' table keeps the inherited default.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their name strings, not by object identity.
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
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
        ''' Hidden from property grids and designers. It returns the number of rows in Rows.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because every row comes from NewRowFromBuilder. An index outside 0 to
        ''' Count-1 fails inside the DataRowCollection indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Kwdidx_l1_27Row
            Get
                Return CType(Me.Rows(index), Kwdidx_l1_27Row)
            End Get
        End Property

        ''' <summary>
        ''' Internal accessors return the cached column objects, so callers avoid looking columns up
        ''' by name each time.
        ''' </summary>
        Friend ReadOnly Property Kwd_prm_code1Column() As DataColumn
            Get
                Return m_Kwd_prm_code1Column
            End Get
        End Property

        Friend ReadOnly Property Kwd_prm_code2Column() As DataColumn
            Get
                Return m_Kwd_prm_code2Column
            End Get
        End Property

        Friend ReadOnly Property Kwd_bunsho_noColumn() As DataColumn
            Get
                Return m_Kwd_bunsho_noColumn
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
        ''' Rows.Add checks constraints at this point, so every column with AllowDBNull = False must
        ''' already hold a value, or the add fails.
        ''' </summary>
        Public Sub AddKwdidx_l1_27Row(ByVal row As Kwdidx_l1_27Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Looks up a row through Rows.Find using an empty key array. The result is cast to the
        ''' typed row, and Nothing comes back when Find matches no row.
        ''' </summary>
        Public Function FindByPrimaryKey() As Kwdidx_l1_27Row
            Return CType(Me.Rows.Find(New Object() {}), Kwdidx_l1_27Row)
        End Function

        ''' <summary>
        ''' Enumerates Rows, so For Each over the table yields DataRow objects. This includes rows
        ''' marked Deleted that have not yet been accepted.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone creates the new instance through CreateInstance and copies the schema.
        ''' InitVars then rebinds the cached fields to the clone's own columns. Without it, the
        ''' accessors could still point at this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Kwdidx_l1_27Table = CType(MyBase.Clone(), Kwdidx_l1_27Table)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Called by the base class whenever it needs a fresh table of this type. It goes through
        ''' the parameterless constructor, so the clone starts with InitClass columns.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Kwdidx_l1_27Table()
        End Function

        ''' <summary>
        ''' Re-resolves each field by column name. The string indexer returns Nothing for a missing
        ''' name, so after renaming a column here, also rename it in InitClass, or the field becomes
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_Kwd_prm_code1Column = Me.Columns("Kwd_prm_code1")
            m_Kwd_prm_code2Column = Me.Columns("Kwd_prm_code2")
            m_Kwd_bunsho_noColumn = Me.Columns("Kwd_bunsho_no")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Builds the schema in a fixed order. Each column is created as a typed element column,
        ''' added to the table, made required or optional, and given a caption equal to its name.
        ''' The order of the Add calls sets the column positions that ItemArray fills.
        ''' </summary>
        Friend Sub InitClass()
            m_Kwd_prm_code1Column = New DataColumn("Kwd_prm_code1", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_prm_code1Column)
            m_Kwd_prm_code1Column.AllowDBNull = False
            m_Kwd_prm_code1Column.Caption = "Kwd_prm_code1"
            m_Kwd_prm_code2Column = New DataColumn("Kwd_prm_code2", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_prm_code2Column)
            m_Kwd_prm_code2Column.AllowDBNull = False
            m_Kwd_prm_code2Column.Caption = "Kwd_prm_code2"
            m_Kwd_bunsho_noColumn = New DataColumn("Kwd_bunsho_no", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_bunsho_noColumn)
            m_Kwd_bunsho_noColumn.AllowDBNull = False
            m_Kwd_bunsho_noColumn.Caption = "Kwd_bunsho_no"
            ' Base_id is the only optional column in this table. Reading it as Integer from a row
            ' needs a DBNull check first.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Data_state stores the DataState enum directly, not an integer code, so assigned
            ' values must be of that enum type.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, which makes the cast valid. The row
        ''' starts detached: it belongs to this table's schema but is not in Rows until it is added.
        ''' </summary>
        Public Function NewKwdidx_l1_27Row() As Kwdidx_l1_27Row
            Return CType(Me.NewRow(), Kwdidx_l1_27Row)
        End Function

        ''' <summary>
        ''' The base DataTable calls this for every new row, which is how typed rows are produced.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Kwdidx_l1_27Row(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it creates row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(Kwdidx_l1_27Row)
        End Function

        ''' <summary>
        ''' These four overrides pass straight to the base, so the RowChanged, RowChanging,
        ''' RowDeleted and RowDeleting events are still raised as usual.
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
        ''' Rows.Remove detaches the row at once, with no Deleted state kept for a later update. Use
        ''' the row's Delete method when the change must be tracked.
        ''' </summary>
        Public Sub RemoveKwdidx_l1_27Row(ByVal row As Kwdidx_l1_27Row)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row and fills it from an array holding the single value 0. ItemArray assigns
        ''' by position, so this value goes to the first column created in InitClass. The row is
        ''' added to Rows and returned.
        ''' </summary>
        Public Function AddKwdidx_l1_27Row() As Kwdidx_l1_27Row
            Dim row As Kwdidx_l1_27Row = CType(Me.NewRow(), Kwdidx_l1_27Row)
            With row
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(row)
            Return row
        End Function
    End Class

    ''' <summary>
    ''' The debugger steps over this type's members. This table has four required string columns,
    ''' three optional strings (Kwd_prm_code, Kwd_wrd_code and Kwd_data), an optional Base_id, and
    ''' the same required audit and Data_state columns as Kwdidx_l1_27Table. Rows are typed as
    ''' Kwdidx_l1Row.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Class Kwdidx_l1Table
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references, set by InitClass and refreshed by InitVars. Keep the field,
        ''' the accessor, and the lines in both init methods in step.
        ''' </summary>
        Private m_Kwd_bunsho_noColumn As DataColumn
        Private m_Kwd_kubun_codeColumn As DataColumn
        Private m_Kwd_bunsetu_noColumn As DataColumn
        Private m_Kwd_occurs_noColumn As DataColumn
        Private m_Kwd_prm_codeColumn As DataColumn
        Private m_Kwd_wrd_codeColumn As DataColumn
        Private m_Kwd_dataColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        Friend Sub New()
            MyBase.New("Kwdidx_l1Table")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only the table-level settings that differ from the source's DataSet. The source
        ''' must therefore belong to a DataSet. No columns are built here.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast relies on NewRowFromBuilder producing Kwdidx_l1Row for every row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Kwdidx_l1Row
            Get
                Return CType(Me.Rows(index), Kwdidx_l1Row)
            End Get
        End Property

        Friend ReadOnly Property Kwd_bunsho_noColumn() As DataColumn
            Get
                Return m_Kwd_bunsho_noColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_kubun_codeColumn() As DataColumn
            Get
                Return m_Kwd_kubun_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_bunsetu_noColumn() As DataColumn
            Get
                Return m_Kwd_bunsetu_noColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_occurs_noColumn() As DataColumn
            Get
                Return m_Kwd_occurs_noColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_prm_codeColumn() As DataColumn
            Get
                Return m_Kwd_prm_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_wrd_codeColumn() As DataColumn
            Get
                Return m_Kwd_wrd_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Kwd_dataColumn() As DataColumn
            Get
                Return m_Kwd_dataColumn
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
        ''' All required columns must be set before this call, because Rows.Add enforces AllowDBNull
        ''' at that point.
        ''' </summary>
        Public Sub AddKwdidx_l1Row(ByVal row As Kwdidx_l1Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Passes an empty key array to Rows.Find and returns the matching typed row, or Nothing
        ''' when none matches.
        ''' </summary>
        Public Function FindByPrimaryKey() As Kwdidx_l1Row
            Return CType(Me.Rows.Find(New Object() {}), Kwdidx_l1Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' InitVars rebinds the cached fields to the clone's columns after the base Clone, so the
        ''' accessors address the copy and not this table.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Kwdidx_l1Table = CType(MyBase.Clone(), Kwdidx_l1Table)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Kwdidx_l1Table()
        End Function

        ''' <summary>
        ''' The string indexer yields Nothing for an unknown name, so each name here must match the
        ''' one created in InitClass.
        ''' </summary>
        Friend Sub InitVars()
            m_Kwd_bunsho_noColumn = Me.Columns("Kwd_bunsho_no")
            m_Kwd_kubun_codeColumn = Me.Columns("Kwd_kubun_code")
            m_Kwd_bunsetu_noColumn = Me.Columns("Kwd_bunsetu_no")
            m_Kwd_occurs_noColumn = Me.Columns("Kwd_occurs_no")
            m_Kwd_prm_codeColumn = Me.Columns("Kwd_prm_code")
            m_Kwd_wrd_codeColumn = Me.Columns("Kwd_wrd_code")
            m_Kwd_dataColumn = Me.Columns("Kwd_data")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of the Add calls fixes column positions. Kwd_bunsho_no is first here, so
        ''' ItemArray values start with it.
        ''' </summary>
        Friend Sub InitClass()
            m_Kwd_bunsho_noColumn = New DataColumn("Kwd_bunsho_no", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_bunsho_noColumn)
            m_Kwd_bunsho_noColumn.AllowDBNull = False
            m_Kwd_bunsho_noColumn.Caption = "Kwd_bunsho_no"
            m_Kwd_kubun_codeColumn = New DataColumn("Kwd_kubun_code", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_kubun_codeColumn)
            m_Kwd_kubun_codeColumn.AllowDBNull = False
            m_Kwd_kubun_codeColumn.Caption = "Kwd_kubun_code"
            m_Kwd_bunsetu_noColumn = New DataColumn("Kwd_bunsetu_no", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_bunsetu_noColumn)
            m_Kwd_bunsetu_noColumn.AllowDBNull = False
            m_Kwd_bunsetu_noColumn.Caption = "Kwd_bunsetu_no"
            m_Kwd_occurs_noColumn = New DataColumn("Kwd_occurs_no", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_occurs_noColumn)
            m_Kwd_occurs_noColumn.AllowDBNull = False
            m_Kwd_occurs_noColumn.Caption = "Kwd_occurs_no"
            ' From Kwd_prm_code through Base_id the columns allow DBNull, so a row can be added
            ' with only the four leading strings and the audit fields set.
            m_Kwd_prm_codeColumn = New DataColumn("Kwd_prm_code", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_prm_codeColumn)
            m_Kwd_prm_codeColumn.AllowDBNull = True
            m_Kwd_prm_codeColumn.Caption = "Kwd_prm_code"
            m_Kwd_wrd_codeColumn = New DataColumn("Kwd_wrd_code", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_wrd_codeColumn)
            m_Kwd_wrd_codeColumn.AllowDBNull = True
            m_Kwd_wrd_codeColumn.Caption = "Kwd_wrd_code"
            m_Kwd_dataColumn = New DataColumn("Kwd_data", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Kwd_dataColumn)
            m_Kwd_dataColumn.AllowDBNull = True
            m_Kwd_dataColumn.Caption = "Kwd_data"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Data_state holds the DataState enum type itself, matching the column of the same
            ' name in Kwdidx_l1_27Table.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with this table's schema. It joins Rows only through one of
        ''' the Add methods.
        ''' </summary>
        Public Function NewKwdidx_l1Row() As Kwdidx_l1Row
            Return CType(Me.NewRow(), Kwdidx_l1Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Kwdidx_l1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Kwdidx_l1Row)
        End Function

        ''' <summary>
        ''' The event overrides only delegate to the base, so subscribers to the table's row events
        ''' are notified unchanged.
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
        ''' Detaches the row immediately rather than marking it Deleted, so no pending delete
        ''' remains for a later update.
        ''' </summary>
        Public Sub RemoveKwdidx_l1Row(ByVal row As Kwdidx_l1Row)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Puts 0 into the first column by position through ItemArray, then adds the row to Rows
        ''' and returns it. The first column here is Kwd_bunsho_no.
        ''' </summary>
        Public Function AddKwdidx_l1Row() As Kwdidx_l1Row
            Dim row As Kwdidx_l1Row = CType(Me.NewRow(), Kwdidx_l1Row)
            With row
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(row)
            Return row
        End Function
    End Class

End Namespace
