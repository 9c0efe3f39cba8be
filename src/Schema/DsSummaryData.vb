' Defines two typed DataTable classes, ExpressionTable and Eyeclinic_recordTable, each with a
' fixed column schema and rows typed as ExpressionRow or Eyeclinic_recordRow. A table built with
' its parameterless constructor creates its columns in InitClass and keeps one field per column,
' which the Friend column properties return. After Clone, InitVars rebinds those fields by column
' name. Rows come from NewRowFromBuilder, so NewRow, the New...Row helpers and the parameterless
' Add...Row overloads all yield the typed row class, and Item and FindByPrimaryKey cast back to
' it. Both tables share audit columns for creation and update date and user, plus a Data_state
' column of the DataState enum, and in both Base_id is the only column that accepts DBNull.
Imports System.ComponentModel

Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members. The IEnumerable
    ''' implementation hands out the Rows enumerator, so a For Each over the table visits its rows
    ''' directly.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class ExpressionTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Each field holds the DataColumn object for one schema column. InitClass sets it on
        ''' construction and InitVars after Clone, and the matching Friend property returns it. A
        ''' field is Nothing until one of those two runs.
        ''' </summary>
        Private m_Expression_idColumn As DataColumn
        Private m_ExpressionColumn As DataColumn
        Private m_Group_idColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

#Region "	Constructors 	 "

        ''' <summary>
        ''' CreateInstance also uses this constructor, so every instance built by the base class for
        ''' Clone starts with the full column set from InitClass.
        ''' </summary>
        Friend Sub New()

            MyBase.New("ExpressionTable")

            Me.InitClass()

        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table but creates no columns and sets no column
        ''' fields, so the column properties return Nothing until InitVars runs against columns with
        ''' the expected names.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)

            MyBase.New(table.TableName)

            ' Each of these three settings is copied only where the source table differs from its
            ' DataSet. table.DataSet must not be Nothing, or these reads throw
            ' NullReferenceException.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If

            ' Locales are compared through ToString, that is by culture name, so two distinct
            ' CultureInfo objects for the same culture count as equal and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If

            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace

            End If

            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, whatever
            ' the DataSet holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression

        End Sub

#End Region

#Region "	Properties 	"


        ''' <summary>
        ''' Browsable(False) hides this from property grids. The value is the live Rows.Count, so it
        ''' includes rows marked Deleted but not yet accepted.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at a zero-based index. An index outside 0 to Count - 1 throws from Rows.
        ''' The cast holds for rows made by this table, because NewRowFromBuilder always builds an
        ''' ExpressionRow.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExpressionRow
            Get
                Return CType(Me.Rows(index), ExpressionRow)
            End Get
        End Property

        ''' <summary>
        ''' The Friend column properties give typed rows and other assembly code direct column
        ''' objects, which avoids a name lookup on each access.
        ''' </summary>
        Friend ReadOnly Property Expression_idColumn() As DataColumn
            Get
                Return m_Expression_idColumn
            End Get
        End Property

        Friend ReadOnly Property ExpressionColumn() As DataColumn
            Get
                Return m_ExpressionColumn
            End Get
        End Property

        Friend ReadOnly Property Group_idColumn() As DataColumn
            Get
                Return m_Group_idColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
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

#End Region

#Region "	Add, Find, Remove, GetEnumerator 	 "

        ''' <summary>
        ''' Attaches a row built by NewExpressionRow. Rows.Add checks the column constraints and
        ''' raises the RowChanging and RowChanged events routed through the overrides below.
        ''' </summary>
        Public Overloads Sub AddExpressionRow(ByVal row As ExpressionRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find looks up by the table's PrimaryKey and returns Nothing when no row matches.
        ''' InitClass sets no PrimaryKey, so one must be assigned before this is called, or Find
        ''' throws MissingPrimaryKeyException.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal expression_id As Integer) As ExpressionRow
            Return CType(Me.Rows.Find(New Object() {expression_id}), ExpressionRow)
        End Function

        ''' <summary>
        ''' Yields the DataRowCollection's enumerator, so items come out as Object and must be cast
        ''' to ExpressionRow by the caller.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

#End Region

#Region "	Clone, CreateInstance, GetRowType	 "

        ''' <summary>
        ''' The base Clone copies the schema into an instance from CreateInstance. InitVars then
        ''' points this class's column fields at the clone's own columns by name, so the clone's
        ''' properties never return this table's columns.
        ''' </summary>
        Public Overloads Overrides Function Clone() As DataTable
            Dim cln As ExpressionTable = CType(MyBase.Clone, ExpressionTable)
            cln.InitVars()

            Return cln
        End Function

        ''' <summary>
        ''' Overridden so the base class's Clone and similar operations produce an ExpressionTable
        ''' rather than a plain DataTable, which makes the cast in Clone valid.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New ExpressionTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name. A name that is absent leaves its field Nothing rather than
        ''' throwing, so renaming a column in InitClass needs the same change here.
        ''' </summary>
        Friend Sub InitVars()

            m_Expression_idColumn = Me.Columns("Expression_id")
            m_ExpressionColumn = Me.Columns("Expression")
            m_Group_idColumn = Me.Columns("Group_id")
            m_SeqColumn = Me.Columns("Seq")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")

        End Sub

        ''' <summary>
        ''' The order of Columns.Add fixes each column's ordinal, from Expression_id at 0 to
        ''' Data_state at 9. ItemArray assignments depend on that order.
        ''' </summary>
        Friend Sub InitClass()

            ' Expression_id is added first, so it is ordinal 0, the slot AddExpressionRow fills.
            m_Expression_idColumn = New DataColumn("Expression_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Expression_idColumn)
            m_Expression_idColumn.AllowDBNull = False
            m_Expression_idColumn.Caption = "Expression_id"

            m_ExpressionColumn = New DataColumn("Expression", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ExpressionColumn)
            m_ExpressionColumn.AllowDBNull = False
            m_ExpressionColumn.Caption = "Expression"

            m_Group_idColumn = New DataColumn("Group_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Group_idColumn)
            m_Group_idColumn.AllowDBNull = False
            m_Group_idColumn.Caption = "Group_id"

            m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"

            ' Base_id is the only column here with AllowDBNull True, so a row may leave it DBNull.
            ' Every other column needs a value once the row is added.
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

            ' Data_state is typed as the DataState enum rather than Int32, so stored values are
            ' enum instances.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached row with this table's schema. It is not in Rows until
        ''' AddExpressionRow(row) is called, and until then Count does not include it.
        ''' </summary>
        Public Function NewExpressionRow() As ExpressionRow
            Return CType(Me.NewRow, ExpressionRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this to create each row. Returning ExpressionRow here is what
        ''' makes every cast to ExpressionRow in this class succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ExpressionRow(builder)
        End Function

        ''' <summary>
        ''' Reports the typed row class to the base table, which uses it when it needs arrays of
        ''' rows, for example from Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ExpressionRow)
        End Function

#End Region

#Region "	OnRowChanging, OnRowChanged, OnRowDeleting, OnRowDeleted	 "

        ''' <summary>
        ''' Each of the four overrides forwards to the base method, which raises the matching public
        ''' event. Removing a MyBase call would silence that event for all subscribers.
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

#End Region

#Region "	Remove, Get, Update, Fill"

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted,
        ''' so no delete is left for a later adapter update to send.
        ''' </summary>
        Public Sub RemoveExpressionRow(ByVal row As ExpressionRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and attaches a row in one call, returning the attached row for further
        ''' edits.
        ''' </summary>
        Public Overloads Function AddExpressionRow() As ExpressionRow
            Dim rowExpressionRow As ExpressionRow = CType(Me.NewRow, ExpressionRow)

            ' ItemArray assigns values by ordinal. The one-element array sets Expression_id,
            ' ordinal 0, to 0 and leaves every later column as NewRow created it.
            rowExpressionRow.ItemArray = New Object() {0}

            Me.Rows.Add(rowExpressionRow)

            Return rowExpressionRow
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Same typed-table pattern as ExpressionTable, with twelve columns and Eyeclinic_recordRow as
    ''' the row class. It also enumerates its rows through Rows.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Eyeclinic_recordTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are set by InitClass when constructed and re-pointed by InitVars after
        ''' Clone. They are Nothing before either runs.
        ''' </summary>
        Private m_Eyeclinic_record_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_Medicalrecord_category_idColumn As DataColumn
        Private m_Examination_dateColumn As DataColumn
        Private m_Medicalrecord_dataColumn As DataColumn
        Private m_Medicalrecord_idColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

#Region "	Constructors 	 "

        ''' <summary>
        ''' Also reached through CreateInstance, so a base-class copy of this table starts with all
        ''' twelve columns.
        ''' </summary>
        Friend Sub New()

            MyBase.New("Eyeclinic_recordTable")

            Me.InitClass()

        End Sub

        ''' <summary>
        ''' Like the ExpressionTable copy constructor, this builds no columns, and the source table
        ''' must belong to a DataSet for the comparisons below.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)

            MyBase.New(table.TableName)

            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If

            ' The culture-name comparison means equal names skip the copy even when the objects
            ' differ.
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

#End Region

#Region "	Properties 	"


        ''' <summary>
        ''' Counts every row in Rows, including rows in the Deleted state.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based index into Rows. Out-of-range values throw, and rows built through
        ''' NewRowFromBuilder always pass the cast.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Eyeclinic_recordRow
            Get
                Return CType(Me.Rows(index), Eyeclinic_recordRow)
            End Get
        End Property

        Friend ReadOnly Property Eyeclinic_record_idColumn() As DataColumn
            Get
                Return m_Eyeclinic_record_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medicalrecord_category_idColumn() As DataColumn
            Get
                Return m_Medicalrecord_category_idColumn
            End Get
        End Property

        Friend ReadOnly Property Examination_dateColumn() As DataColumn
            Get
                Return m_Examination_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Medicalrecord_dataColumn() As DataColumn
            Get
                Return m_Medicalrecord_dataColumn
            End Get
        End Property

        Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
            Get
                Return m_Medicalrecord_idColumn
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

#End Region

#Region "	Add, Find, Remove, GetEnumerator 	 "

        ''' <summary>
        ''' Adds a detached row from NewEyeclinic_recordRow. Constraint checks and row events happen
        ''' inside Rows.Add.
        ''' </summary>
        Public Overloads Sub AddEyeclinic_recordRow(ByVal row As Eyeclinic_recordRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Needs a PrimaryKey on the table, which InitClass does not set. It returns Nothing when
        ''' no row has that key.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal eyeclinic_record_id As Integer) As Eyeclinic_recordRow
            Return CType(Me.Rows.Find(New Object() {eyeclinic_record_id}), Eyeclinic_recordRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

#End Region

#Region "	Clone, CreateInstance, GetRowType	 "

        ''' <summary>
        ''' InitVars runs on the clone so its column fields refer to its own columns, not to those
        ''' of this table.
        ''' </summary>
        Public Overloads Overrides Function Clone() As DataTable
            Dim cln As Eyeclinic_recordTable = CType(MyBase.Clone, Eyeclinic_recordTable)
            cln.InitVars()

            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Eyeclinic_recordTable()
        End Function

        ''' <summary>
        ''' Name-based lookup. A misspelled or missing column leaves the field Nothing without an
        ''' error.
        ''' </summary>
        Friend Sub InitVars()

            m_Eyeclinic_record_idColumn = Me.Columns("Eyeclinic_record_id")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Medicalrecord_category_idColumn = Me.Columns("Medicalrecord_category_id")
            m_Examination_dateColumn = Me.Columns("Examination_date")
            m_Medicalrecord_dataColumn = Me.Columns("Medicalrecord_data")
            m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")

        End Sub

        ''' <summary>
        ''' Column ordinals follow the Add order: Eyeclinic_record_id is 0, Medicalrecord_data is 4,
        ''' and Data_state is 11.
        ''' </summary>
        Friend Sub InitClass()

            m_Eyeclinic_record_idColumn = New DataColumn("Eyeclinic_record_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Eyeclinic_record_idColumn)
            m_Eyeclinic_record_idColumn.AllowDBNull = False
            m_Eyeclinic_record_idColumn.Caption = "Eyeclinic_record_id"

            m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"

            m_Medicalrecord_category_idColumn = New DataColumn("Medicalrecord_category_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Medicalrecord_category_idColumn)
            m_Medicalrecord_category_idColumn.AllowDBNull = False
            m_Medicalrecord_category_idColumn.Caption = "Medicalrecord_category_id"

            ' Examination_date is DateTime and, unlike Base_id, must hold a value.
            m_Examination_dateColumn = New DataColumn("Examination_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Examination_dateColumn)
            m_Examination_dateColumn.AllowDBNull = False
            m_Examination_dateColumn.Caption = "Examination_date"

            m_Medicalrecord_dataColumn = New DataColumn("Medicalrecord_data", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Medicalrecord_dataColumn)
            m_Medicalrecord_dataColumn.AllowDBNull = False
            m_Medicalrecord_dataColumn.Caption = "Medicalrecord_data"

            m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Medicalrecord_idColumn)
            m_Medicalrecord_idColumn.AllowDBNull = False
            m_Medicalrecord_idColumn.Caption = "Medicalrecord_id"

            ' Base_id is again the one nullable column, so it can stay DBNull on a stored row.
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

            ' Stored as the DataState enum type, matching ExpressionTable's Data_state column.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The returned row is detached until passed to AddEyeclinic_recordRow(row).
        ''' </summary>
        Public Function NewEyeclinic_recordRow() As Eyeclinic_recordRow
            Return CType(Me.NewRow, Eyeclinic_recordRow)
        End Function

        ''' <summary>
        ''' Guarantees NewRow returns an Eyeclinic_recordRow, which the casts in this class rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Eyeclinic_recordRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Eyeclinic_recordRow)
        End Function

#End Region

#Region "	OnRowChanging, OnRowChanged, OnRowDeleting, OnRowDeleted	 "

        ''' <summary>
        ''' The four overrides only forward to the base class, which is what raises RowChanged,
        ''' RowChanging, RowDeleted and RowDeleting to subscribers.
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

#End Region

#Region "	Remove, Get, Update, Fill"

        ''' <summary>
        ''' Removes the row from Rows outright rather than leaving it in the Deleted state.
        ''' </summary>
        Public Sub RemoveEyeclinic_recordRow(ByVal row As Eyeclinic_recordRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overloads Function AddEyeclinic_recordRow() As Eyeclinic_recordRow
            Dim rowEyeclinic_recordRow As Eyeclinic_recordRow = CType(Me.NewRow, Eyeclinic_recordRow)

            ' The single value lands in ordinal 0, Eyeclinic_record_id, giving it 0. The other
            ' eleven columns keep the values NewRow gave them.
            rowEyeclinic_recordRow.ItemArray = New Object() {0}

            Me.Rows.Add(rowEyeclinic_recordRow)

            Return rowEyeclinic_recordRow
        End Function

#End Region

    End Class

End Namespace
