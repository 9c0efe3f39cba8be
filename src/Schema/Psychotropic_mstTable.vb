' Keeps a typed in-memory table of ten columns whose rows are Psychotropic_mstRow objects. The
' parameterless constructor runs InitClass, which creates the columns and caches a handle to each
' in the private fields. Clone lets the base class copy the schema and then runs InitVars to find
' those handles by name. Rows come from NewRow through the overridden NewRowFromBuilder, and are
' added, found, enumerated and removed through thin wrappers over Rows.
Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Psychotropic_mstTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' The column handles belong to this instance, and are bound when its InitClass or InitVars
    ''' runs.
    ''' </summary>
    Private m_Psychotropic_mst_idColumn As DataColumn
    Private m_Yakka_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Psychotropic_kbnColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Runs InitClass, so a table made here, including one from CreateInstance, has all ten columns
    ''' and bound handles.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Psychotropic_mstTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings but adds no columns, so the handles stay Nothing until InitVars
    ''' runs; table.DataSet is read, so the source table must belong to a DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' Each of these three settings is copied only where the source differs from its DataSet;
        ' locales are compared by culture name, so en-US against en-US is not copied.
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

    ''' <summary>
    ''' The value is Rows.Count, which still includes rows marked Deleted until changes are
    ''' accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' An index outside 0 to Count - 1 throws from Rows; the cast holds because the rows are built
    ''' by NewRowFromBuilder.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Psychotropic_mstRow
        Get
            Return CType(Me.Rows(index), Psychotropic_mstRow)
        End Get
    End Property

    ''' <summary>
    ''' Column handles are Nothing if neither InitClass nor InitVars has run on this instance.
    ''' </summary>
    Friend ReadOnly Property Psychotropic_mst_idColumn() As DataColumn
        Get
            Return m_Psychotropic_mst_idColumn
        End Get
    End Property

    Friend ReadOnly Property Yakka_codeColumn() As DataColumn
        Get
            Return m_Yakka_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_nameColumn() As DataColumn
        Get
            Return m_Drug_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Psychotropic_kbnColumn() As DataColumn
        Get
            Return m_Psychotropic_kbnColumn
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
    ''' Rows.Add throws for a row already in a table, and enforces each column's AllowDBNull setting
    ''' when the row is added.
    ''' </summary>
    Public Sub AddPsychotropic_mstRow(ByVal row As Psychotropic_mstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find needs the table's PrimaryKey, which InitClass does not set, so one must be
    ''' assigned before calling or Find throws; an id with no match gives Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal psychotropic_mst_id As Integer) As Psychotropic_mstRow
        Return CType(Me.Rows.Find(New Object() {psychotropic_mst_id}), Psychotropic_mstRow)
    End Function

    ''' <summary>
    ''' For Each over the table yields rows as Object, so a cast is needed to reach the typed
    ''' members.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema without rows;
    ''' InitVars then binds the clone's handles to its own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Psychotropic_mstTable = CType(MyBase.Clone, Psychotropic_mstTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Psychotropic_mstTable
    End Function

    ''' <summary>
    ''' The collection returns Nothing for a missing name, so an absent column leaves its handle
    ''' Nothing instead of failing here.
    ''' </summary>
    Friend Sub InitVars()
        m_Psychotropic_mst_idColumn = Me.Columns("Psychotropic_mst_id")
        m_Yakka_codeColumn = Me.Columns("Yakka_code")
        m_Drug_nameColumn = Me.Columns("Drug_name")
        m_Psychotropic_kbnColumn = Me.Columns("Psychotropic_kbn")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creation order sets the ordinals, Psychotropic_mst_id at 0 through Data_state at 9, and
    ''' ItemArray relies on this order; only Drug_name and Base_id accept DBNull.
    ''' </summary>
    Friend Sub InitClass()
        m_Psychotropic_mst_idColumn = New DataColumn("Psychotropic_mst_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Psychotropic_mst_idColumn)
        m_Psychotropic_mst_idColumn.AllowDBNull = False
        m_Psychotropic_mst_idColumn.Caption = "Psychotropic_mst_id"
        m_Yakka_codeColumn = New DataColumn("Yakka_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Yakka_codeColumn)
        m_Yakka_codeColumn.AllowDBNull = False
        m_Yakka_codeColumn.Caption = "Yakka_code"
        m_Drug_nameColumn = New DataColumn("Drug_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Drug_nameColumn)
        m_Drug_nameColumn.AllowDBNull = True
        m_Drug_nameColumn.Caption = "Drug_name"
        m_Psychotropic_kbnColumn = New DataColumn("Psychotropic_kbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Psychotropic_kbnColumn)
        m_Psychotropic_kbnColumn.AllowDBNull = False
        m_Psychotropic_kbnColumn.Caption = "Psychotropic_kbn"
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
        ' Holds FENDAZA.Common.Enums.DataState values and may not be DBNull.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The row is detached and holds defaults until it is added; the cast holds because NewRow
    ''' calls NewRowFromBuilder.
    ''' </summary>
    Public Function NewPsychotropic_mstRow() As Psychotropic_mstRow
        Return CType(Me.NewRow, Psychotropic_mstRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Psychotropic_mstRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Psychotropic_mstRow)
    End Function

    ''' <summary>
    ''' These four overrides only call the base, so the row events are raised as for a plain
    ''' DataTable.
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
    ''' Rows.Remove takes the row out at once, unlike the row's Delete, which only marks it Deleted
    ''' so a later save can still see it.
    ''' </summary>
    Public Sub RemovePsychotropic_mstRow(ByVal row As Psychotropic_mstRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' A one-element ItemArray writes 0 into ordinal 0, Psychotropic_mst_id, and leaves the other
    ''' nine columns at their defaults.
    ''' </summary>
    Public Function AddPsychotropic_mstRow() As Psychotropic_mstRow
        Dim rowPsychotropic_mstRow As Psychotropic_mstRow = CType(Me.NewRow, Psychotropic_mstRow)
        rowPsychotropic_mstRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPsychotropic_mstRow)
        Return rowPsychotropic_mstRow
    End Function
End Class
End Namespace
