' Defines a typed ADO.NET table of seventeen columns whose rows are Revolt2Row objects, looked up
' by Master_code1, Master_code2 and Start_date. The parameterless constructor builds the schema
' through InitClass, which creates each column and keeps it in an instance field. Clone instead
' copies a base table and re-links those fields by name through InitVars. NewRow goes through
' NewRowFromBuilder, so every row this table creates is a Revolt2Row, and the indexer,
' FindByPrimaryKey and enumeration return those rows. The column accessors are Friend, so only
' code in the same assembly reaches the DataColumn objects directly.
Namespace Schema

''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members. The class is a DataTable
''' and also an IEnumerable over its own Rows collection.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt2Table
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance. Its column properties return the columns its
    ''' own InitClass or InitVars assigned.
    ''' </summary>
    Private m_Henkou_kbnColumn As Global.System.Data.DataColumn
    Private m_Master_code1Column As Global.System.Data.DataColumn
    Private m_Master_name1Column As Global.System.Data.DataColumn
    Private m_Master_code2Column As Global.System.Data.DataColumn
    Private m_Master_name2Column As Global.System.Data.DataColumn
    Private m_Revolt_kbnColumn As Global.System.Data.DataColumn
    Private m_Special_caseColumn As Global.System.Data.DataColumn
    Private m_Other1Column As Global.System.Data.DataColumn
    ''' <summary>
    ''' Henkou_date and Haishi_date are created as String columns in InitClass, while Start_date,
    ''' End_date, Create_date and Update_date are DateTime, so comparisons on the first two are text
    ''' comparisons.
    ''' </summary>
    Private m_Henkou_dateColumn As Global.System.Data.DataColumn
    Private m_Haishi_dateColumn As Global.System.Data.DataColumn
    Private m_Start_dateColumn As Global.System.Data.DataColumn
    Private m_End_dateColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Data_state is the only column typed with an enum, FENDAZA.Common.Enums.DataState, rather
    ''' than a framework type.
    ''' </summary>
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' CreateInstance also calls this constructor, which is how the base cloning logic gets an
    ''' object of this type, already holding all seventeen columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Revolt2Table")
        InitClass()
    End Sub
    ''' <summary>
    ''' Copies table-level settings from an existing table but adds no columns, so every column
    ''' field stays Nothing until InitVars runs on a table that has them. The argument must belong
    ''' to a DataSet, because each comparison below reads table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are assigned only when they differ from the
        ' DataSet's values. Leaving them unassigned lets this table keep inheriting the DataSet's
        ' setting once it is added to a DataSet.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their ToString names, so two CultureInfo objects with the same
        ' name count as equal and nothing is copied.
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
    ''' Returns the same number as Rows.Count, for example 0 for a new table. Browsable(False) keeps
    ''' the property out of designer property grids.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The index is zero-based into Rows, and an out-of-range index throws from the Rows indexer.
    ''' The cast holds for rows made by this table, because NewRowFromBuilder builds each of them as
    ''' a Revolt2Row.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Revolt2Row
        Get
            Return CType(Me.Rows(index), Revolt2Row)
        End Get
    End Property

    ''' <summary>
    ''' Each column accessor returns the field that InitClass or InitVars last set. A table built
    ''' with the copy constructor returns Nothing here until InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_code1Column() As Global.System.Data.DataColumn
        Get
            Return m_Master_code1Column
        End Get
    End Property

    Friend ReadOnly Property Master_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Master_name1Column
        End Get
    End Property

    Friend ReadOnly Property Master_code2Column() As Global.System.Data.DataColumn
        Get
            Return m_Master_code2Column
        End Get
    End Property

    Friend ReadOnly Property Master_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Master_name2Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Revolt_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Special_caseColumn() As Global.System.Data.DataColumn
        Get
            Return m_Special_caseColumn
        End Get
    End Property

    Friend ReadOnly Property Other1Column() As Global.System.Data.DataColumn
        Get
            Return m_Other1Column
        End Get
    End Property

    Friend ReadOnly Property Henkou_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_End_dateColumn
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
    ''' The row should come from NewRevolt2Row on this table and still be detached. Rows.Add checks
    ''' AllowDBNull, so Master_code1, Master_code2, Start_date, Create_date, Create_user_id,
    ''' Update_date, Update_user_id and Data_state must be set before the call.
    ''' </summary>
    Public Sub AddRevolt2Row(ByVal row As Revolt2Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches the array against the table's PrimaryKey columns in order. PrimaryKey must
    ''' therefore be set to Master_code1, Master_code2 and Start_date, in that order, before this is
    ''' called.
    ''' </summary>
    Public Function FindByPrimaryKey( _
                ByVal master_code1 As Global.System.String, _
                ByVal master_code2 As Global.System.String, _
                ByVal start_date As Global.System.DateTime) As Revolt2Row
        ' With keys "A" and "B" and a DateTime d, the array {"A", "B", d} is searched. The result
        ' is Nothing when no row matches.
        Return CType(Me.Rows.Find(New Object() {master_code1, master_code2, start_date}), Revolt2Row)
    End Function

    ''' <summary>
    ''' For Each over the table yields the DataRow objects in Rows, and each one can be cast to
    ''' Revolt2Row.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars points the column fields at the clone's columns by name, so afterwards the
    ''' clone's accessors refer to the clone.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        ' The cast is valid because the override of CreateInstance makes MyBase.Clone produce a
        ' Revolt2Table.
        Dim cln As Revolt2Table = CType(MyBase.Clone(), Revolt2Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this to create the new instance, so returning the typed class keeps
    ''' clones typed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Revolt2Table()
    End Function

    ''' <summary>
    ''' Looks up each column by name and creates nothing. A name missing from Columns leaves its
    ''' field Nothing, because the string indexer returns Nothing rather than throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Henkou_kbnColumn = MyBase.Columns("Henkou_kbn")
        m_Master_code1Column = MyBase.Columns("Master_code1")
        m_Master_name1Column = MyBase.Columns("Master_name1")
        m_Master_code2Column = MyBase.Columns("Master_code2")
        m_Master_name2Column = MyBase.Columns("Master_name2")
        m_Revolt_kbnColumn = MyBase.Columns("Revolt_kbn")
        m_Special_caseColumn = MyBase.Columns("Special_case")
        m_Other1Column = MyBase.Columns("Other1")
        m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
        m_Haishi_dateColumn = MyBase.Columns("Haishi_date")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the ItemArray positions: Henkou_kbn is 0, Master_code1 is
    ''' 1, Start_date is 10, and Data_state is 16. Reordering these calls shifts every position.
    ''' </summary>
    Friend Sub InitClass()
        ' A Nothing expression makes this a stored column rather than a computed one, and
        ' MappingType.Element writes it as an XML element when the table is serialized.
        m_Henkou_kbnColumn = New Global.System.Data.DataColumn("Henkou_kbn", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Henkou_kbnColumn)
        m_Henkou_kbnColumn.AllowDBNull = True
        m_Henkou_kbnColumn.Caption = "Henkou_kbn"
        m_Master_code1Column = New Global.System.Data.DataColumn("Master_code1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_code1Column)
        ' Master_code1 is one of the three FindByPrimaryKey values, and Add rejects it when null.
        m_Master_code1Column.AllowDBNull = False
        m_Master_code1Column.Caption = "Master_code1"
        m_Master_name1Column = New Global.System.Data.DataColumn("Master_name1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_name1Column)
        m_Master_name1Column.AllowDBNull = True
        m_Master_name1Column.Caption = "Master_name1"
        m_Master_code2Column = New Global.System.Data.DataColumn("Master_code2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_code2Column)
        m_Master_code2Column.AllowDBNull = False
        m_Master_code2Column.Caption = "Master_code2"
        m_Master_name2Column = New Global.System.Data.DataColumn("Master_name2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_name2Column)
        m_Master_name2Column.AllowDBNull = True
        m_Master_name2Column.Caption = "Master_name2"
        m_Revolt_kbnColumn = New Global.System.Data.DataColumn("Revolt_kbn", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Revolt_kbnColumn)
        m_Revolt_kbnColumn.AllowDBNull = True
        m_Revolt_kbnColumn.Caption = "Revolt_kbn"
        m_Special_caseColumn = New Global.System.Data.DataColumn("Special_case", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_caseColumn)
        m_Special_caseColumn.AllowDBNull = True
        m_Special_caseColumn.Caption = "Special_case"
        m_Other1Column = New Global.System.Data.DataColumn("Other1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other1Column)
        m_Other1Column.AllowDBNull = True
        m_Other1Column.Caption = "Other1"
        m_Henkou_dateColumn = New Global.System.Data.DataColumn("Henkou_date", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Henkou_dateColumn)
        m_Henkou_dateColumn.AllowDBNull = True
        m_Henkou_dateColumn.Caption = "Henkou_date"
        m_Haishi_dateColumn = New Global.System.Data.DataColumn("Haishi_date", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Haishi_dateColumn)
        m_Haishi_dateColumn.AllowDBNull = True
        m_Haishi_dateColumn.Caption = "Haishi_date"
        ' Start_date is the third FindByPrimaryKey value. It is DateTime and cannot be null.
        m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = False
        m_Start_dateColumn.Caption = "Start_date"
        m_End_dateColumn = New Global.System.Data.DataColumn("End_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state takes values of the DataState enum and cannot be null.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row of this table's type. No column sets DefaultValue, so each field
    ''' starts as DBNull until it is assigned.
    ''' </summary>
    Public Function NewRevolt2Row() As Revolt2Row
        Return CType(Me.NewRow(), Revolt2Row)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, so the row objects the base class creates are Revolt2Row
    ''' instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Revolt2Row(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it creates typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Revolt2Row)
    End Function

    ''' <summary>
    ''' Each of these four overrides only forwards to the base method. The base call is what raises
    ''' the table's row events, so removing it would silence their handlers.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection entirely instead of leaving it in the
    ''' Deleted state, so a later adapter update sees no deletion.
    ''' </summary>
    Public Sub RemoveRevolt2Row(ByVal row As Revolt2Row)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates the row through NewRow so it is a Revolt2Row. The one-element ItemArray assigns only
    ''' index 0, Henkou_kbn, and the other sixteen columns keep the values NewRow gave them.
    ''' </summary>
    Public Function AddRevolt2Row() As Revolt2Row
        Dim rowRevolt2Row As Revolt2Row = CType(Me.NewRow(), Revolt2Row)
        rowRevolt2Row.ItemArray = New Object() {0}
        Me.Rows.Add(rowRevolt2Row)
        Return rowRevolt2Row
    End Function

End Class

End Namespace
