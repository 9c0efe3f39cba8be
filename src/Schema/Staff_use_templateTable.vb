' Defines a typed ADO.NET DataTable whose rows are keyed on a staff id and template id pair, with
' eight columns built in code. Friend properties expose the columns, and
' Staff_use_templateRow-typed accessors expose the rows. InitClass builds the columns for each new
' instance and stores references in private fields. Clone copies the schema via CreateInstance and
' re-binds those fields by name through InitVars. Row creation goes through NewRow and
' NewRowFromBuilder, and add, remove, lookup and enumeration delegate to the base Rows collection.
Option Strict Off
Option Explicit On


Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over these members. IEnumerable hands back the Rows
''' enumerator, so For Each yields the rows in collection order.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Staff_use_templateTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance, so each table and clone reads its own
    ''' DataColumn objects, set by its own InitClass or InitVars.
    ''' </summary>
    Private m_Staff_idColumn As DataColumn

    Private m_Template_idColumn As DataColumn

    Private m_Base_idColumn As DataColumn

    Private m_Create_dateColumn As DataColumn

    Private m_Create_user_idColumn As DataColumn

    Private m_Update_dateColumn As DataColumn

    Private m_Update_user_idColumn As DataColumn

    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Staff_use_templateTable")
        ' InitClass runs for each new instance, so the column fields are pointed at this
        ' instance's columns.
        Call InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table without adding columns. CaseSensitive, Locale
    ''' and Namespace are copied only where the source overrides its DataSet's value, so the source
    ''' must be in a DataSet. Prefix, MinimumCapacity and DisplayExpression are copied every time.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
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
    ''' Counts every row in Rows, including rows marked Deleted but not yet accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Casts the row at position index. An index outside 0 to Count - 1 makes the Rows collection
    ''' throw.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Staff_use_templateRow
        Get
            Return CType(Me.Rows(index), Staff_use_templateRow)
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Template_idColumn() As DataColumn
        Get
            Return m_Template_idColumn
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
    ''' The base collection rejects a row already in a table and checks AllowDBNull on the key and
    ''' audit columns here.
    ''' </summary>
    Public Overloads Sub AddStaff_use_templateRow(ByVal row As Staff_use_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The key array holds staff_id, then template_id, matched in order against the table's
    ''' two-column PrimaryKey. For example, (3, 7) and (7, 3) look up different rows. Nothing is
    ''' returned when no row matches.
    ''' </summary>
    Public Overloads Function FindByPrimaryKey(ByVal staff_id As Integer, ByVal template_id As Integer) As Staff_use_templateRow
        Return CType(Me.Rows.Find(New Object() {staff_id, template_id}), Staff_use_templateRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone builds the copy through CreateInstance and gives it its own columns.
        ' InitVars then repoints the fields, by name, at the clone's columns.
        Dim cln As Staff_use_templateTable = CType(MyBase.Clone, Staff_use_templateTable)
        ' Runs only after MyBase.Clone has copied the columns, because InitVars finds each one by
        ' name in the clone.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base Clone produce a Staff_use_templateTable, so the cast in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Staff_use_templateTable
    End Function

    ''' <summary>
    ''' Re-binds each field by column name. An absent name leaves its field Nothing, so these names
    ''' must match InitClass.
    ''' </summary>
    Friend Sub InitVars()
        m_Staff_idColumn = Me.Columns("Staff_id")
        m_Template_idColumn = Me.Columns("Template_id")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates, adds and configures the eight columns in ordinal order. Base_id is the only column
    ''' that accepts DBNull. Staff_id, Template_id, the four audit columns and Data_state all reject
    ''' it.
    ''' </summary>
    Friend Sub InitClass()
        m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_idColumn)
        m_Staff_idColumn.AllowDBNull = False
        m_Staff_idColumn.Caption = "Staff_id"
        m_Template_idColumn = New DataColumn("Template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Template_idColumn)
        m_Template_idColumn.AllowDBNull = False
        m_Template_idColumn.Caption = "Template_id"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with schema defaults. It joins the table only through
    ''' AddStaff_use_templateRow.
    ''' </summary>
    Public Function NewStaff_use_templateRow() As Staff_use_templateRow
        Return CType(Me.NewRow, Staff_use_templateRow)
    End Function

    ''' <summary>
    ''' Called by the base NewRow, so rows this table creates have the typed row class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Staff_use_templateRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Staff_use_templateRow)
    End Function

    ''' <summary>
    ''' This and the handlers below only forward to the base, so the row events fire exactly as on a
    ''' plain DataTable.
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
    ''' The row leaves the collection immediately instead of being marked Deleted.
    ''' </summary>
    Public Sub RemoveStaff_use_templateRow(ByVal row As Staff_use_templateRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' The one-element ItemArray sets only ordinal 0, so Staff_id becomes 0. Template_id and the
    ''' other columns keep their defaults when Rows.Add checks them.
    ''' </summary>
    Public Overloads Function AddStaff_use_templateRow() As Staff_use_templateRow
        Dim rowStaff_use_templateRow As Staff_use_templateRow = CType(Me.NewRow, Staff_use_templateRow)
        rowStaff_use_templateRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowStaff_use_templateRow)
        Return rowStaff_use_templateRow
    End Function

End Class

End Namespace
