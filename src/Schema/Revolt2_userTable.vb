' Defines a typed ADO.NET table of eleven columns whose rows are Revolt2_userRow objects, looked
' up by the single integer Revolt2_user_id. The parameterless constructor creates the columns in
' InitClass and keeps them in instance fields. Clone re-links those fields by name through
' InitVars. NewRow goes through NewRowFromBuilder, so the table's own rows are all
' Revolt2_userRow, and the indexer, FindByPrimaryKey and enumeration return them.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members. The class enumerates its
''' own Rows collection.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt2_userTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance. Its column properties return the columns its
    ''' own InitClass or InitVars assigned.
    ''' </summary>
    Private m_Revolt2_user_idColumn As Global.System.Data.DataColumn
    Private m_Revolt2_user_group_idColumn As Global.System.Data.DataColumn
    Private m_Revolt2_user_group_nameColumn As Global.System.Data.DataColumn
    Private m_Master_codeColumn As Global.System.Data.DataColumn
    Private m_Master_nameColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Santeikanousuu is an Int32 column that cannot be null, like the two id columns above it.
    ''' </summary>
    Private m_SanteikanousuuColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' CreateInstance also uses this constructor, so base cloning starts from an instance that
    ''' already holds all eleven columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Revolt2_userTable")
        InitClass()
    End Sub
    ''' <summary>
    ''' Adds no columns, so the column fields stay Nothing until InitVars is called on a table that
    ''' has them. The argument must belong to a DataSet, since every comparison reads table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' A setting is assigned only when it differs from the DataSet's value, so matching
        ' settings keep inheriting from the DataSet this table later joins.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' These three properties are copied without any comparison.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Returns Rows.Count and is hidden from designer property grids.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The index is zero-based. The cast is valid for rows created by this table.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Revolt2_userRow
        Get
            Return CType(Me.Rows(index), Revolt2_userRow)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing if neither InitClass nor InitVars has set the field, which is the case after
    ''' the copy constructor.
    ''' </summary>
    Friend ReadOnly Property Revolt2_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Revolt2_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt2_user_group_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Revolt2_user_group_idColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt2_user_group_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Revolt2_user_group_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Master_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SanteikanousuuColumn() As Global.System.Data.DataColumn
        Get
            Return m_SanteikanousuuColumn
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
    ''' The row must be detached and from this table. Every column except Revolt2_user_group_name
    ''' and Master_name rejects null at Add, so those nine must be filled first.
    ''' </summary>
    Public Sub AddRevolt2_userRow(ByVal row As Revolt2_userRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find needs PrimaryKey set to one column whose type can hold the Integer passed here.
    ''' For example, an id of 7 searches with the array {7}, and the result is Nothing when nothing
    ''' matches.
    ''' </summary>
    Public Function FindByPrimaryKey( _
                ByVal revolt2_user_id As Integer) As Revolt2_userRow
        Return CType(Me.Rows.Find(New Object() {revolt2_user_id}), Revolt2_userRow)
    End Function

    ''' <summary>
    ''' Yields the DataRow objects in Rows, and each one can be cast to Revolt2_userRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars points the column fields at the clone's columns by name, so afterwards the
    ''' clone's accessors refer to the clone.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        ' MyBase.Clone creates the instance through CreateInstance, which is why this cast holds.
        Dim cln As Revolt2_userTable = CType(MyBase.Clone(), Revolt2_userTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Revolt2_userTable()
    End Function

    ''' <summary>
    ''' Resolves each field by column name without creating columns. A missing name leaves its field
    ''' Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Revolt2_user_idColumn = MyBase.Columns("Revolt2_user_id")
        m_Revolt2_user_group_idColumn = MyBase.Columns("Revolt2_user_group_id")
        m_Revolt2_user_group_nameColumn = MyBase.Columns("Revolt2_user_group_name")
        m_Master_codeColumn = MyBase.Columns("Master_code")
        m_Master_nameColumn = MyBase.Columns("Master_name")
        m_SanteikanousuuColumn = MyBase.Columns("Santeikanousuu")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls sets the ItemArray positions: Revolt2_user_id is 0,
    ''' Santeikanousuu is 5, and Data_state is 10.
    ''' </summary>
    Friend Sub InitClass()
        ' Revolt2_user_id is Int32 and cannot be null, which matches the Integer that
        ' FindByPrimaryKey takes.
        m_Revolt2_user_idColumn = New Global.System.Data.DataColumn("Revolt2_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Revolt2_user_idColumn)
        m_Revolt2_user_idColumn.AllowDBNull = False
        m_Revolt2_user_idColumn.Caption = "Revolt2_user_id"
        m_Revolt2_user_group_idColumn = New Global.System.Data.DataColumn("Revolt2_user_group_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Revolt2_user_group_idColumn)
        m_Revolt2_user_group_idColumn.AllowDBNull = False
        m_Revolt2_user_group_idColumn.Caption = "Revolt2_user_group_id"
        m_Revolt2_user_group_nameColumn = New Global.System.Data.DataColumn("Revolt2_user_group_name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Revolt2_user_group_nameColumn)
        m_Revolt2_user_group_nameColumn.AllowDBNull = True
        m_Revolt2_user_group_nameColumn.Caption = "Revolt2_user_group_name"
        m_Master_codeColumn = New Global.System.Data.DataColumn("Master_code", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_codeColumn)
        m_Master_codeColumn.AllowDBNull = False
        m_Master_codeColumn.Caption = "Master_code"
        m_Master_nameColumn = New Global.System.Data.DataColumn("Master_name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_nameColumn)
        m_Master_nameColumn.AllowDBNull = True
        m_Master_nameColumn.Caption = "Master_name"
        m_SanteikanousuuColumn = New Global.System.Data.DataColumn("Santeikanousuu", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SanteikanousuuColumn)
        m_SanteikanousuuColumn.AllowDBNull = False
        m_SanteikanousuuColumn.Caption = "Santeikanousuu"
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
        ' Data_state holds DataState enum values and cannot be null.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row is detached, and every field is DBNull until it is assigned.
    ''' </summary>
    Public Function NewRevolt2_userRow() As Revolt2_userRow
        Return CType(Me.NewRow(), Revolt2_userRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this to build each row as a Revolt2_userRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Revolt2_userRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Revolt2_userRow)
    End Function

    ''' <summary>
    ''' These overrides only forward to the base class. Keeping the base call is what still raises
    ''' the row events.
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
    ''' Removes the row from the collection entirely instead of marking it Deleted.
    ''' </summary>
    Public Sub RemoveRevolt2_userRow(ByVal row As Revolt2_userRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Assigning a one-element ItemArray sets only index 0, Revolt2_user_id, to 0. The row is then
    ''' added with the other ten columns as NewRow left them.
    ''' </summary>
    Public Function AddRevolt2_userRow() As Revolt2_userRow
        Dim rowRevolt2_userRow As Revolt2_userRow = CType(Me.NewRow(), Revolt2_userRow)
        rowRevolt2_userRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowRevolt2_userRow)
        Return rowRevolt2_userRow
    End Function

End Class
End Namespace
