' Defines a typed DataTable for letter template records with thirteen columns. They are the letter
' columns with Letter_template_id as the first column, plus Seq and Title. The parameterless
' constructor runs InitClass, which builds the columns and keeps a reference to each in a field
' that a Friend property returns. Row creation is routed through NewRowFromBuilder, so the
' Letter_templateRow casts in Item, FindByPrimaryKey, NewLetter_templateRow and
' AddLetter_templateRow succeed for rows made here. Clone relies on CreateInstance for a typed
' copy and on InitVars to bind the fields to the copy's columns. The add, remove, find and
' enumeration members delegate to the base Rows collection.
Namespace Schema
''' <summary>
''' With this attribute on the class, debugger stepping passes over its code rather than into it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Letter_templateTable
Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Instance fields: each Letter_templateTable holds its own column references. They follow
    ''' its own InitClass or InitVars.
    ''' </summary>
    Private m_Letter_template_idColumn As DataColumn
    Private m_Letter_category_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_File_nameColumn As DataColumn
    Private m_TitleColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Runs InitClass immediately, so a new instance, including one made by CreateInstance, already
    ''' has all thirteen columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Letter_templateTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Takes its settings from another table but adds no columns and leaves every column field
    ''' Nothing; InitVars has to run once columns exist. The source table must sit in a DataSet,
    ''' since each check below dereferences table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' Copies a value only where the source table overrides its DataSet. A DataSet with
        ' CaseSensitive False holding a table with True yields True here; matching values are not
        ' copied.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Compares the two locales through their culture-name strings, for example en-US and
        ' de-DE, so two CultureInfo objects for the same culture count as equal.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are taken over as they are, with no
        ' DataSet comparison.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Kept out of designer property grids. Because it reads Rows.Count directly, deleted rows that
    ''' have not been accepted yet are still counted.
    ''' </summary>
    <System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Rows created by this table are Letter_templateRow instances through NewRowFromBuilder, so
    ''' the cast succeeds; Rows throws for an index below 0 or at Count or beyond.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Letter_templateRow
        Get
            Return CType(Me.Rows(index),Letter_templateRow)
        End Get
    End Property

    ''' <summary>
    ''' This and the other Friend column properties return the field as InitClass or InitVars last
    ''' set it, or Nothing on a copy-constructed instance before InitVars.
    ''' </summary>
    Friend ReadOnly Property Letter_template_idColumn() As DataColumn
        Get
            Return m_Letter_template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Letter_category_idColumn() As DataColumn
        Get
            Return m_Letter_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property File_idColumn() As DataColumn
        Get
            Return m_File_idColumn
        End Get
    End Property

    Friend ReadOnly Property File_nameColumn() As DataColumn
        Get
            Return m_File_nameColumn
        End Get
    End Property

    Friend ReadOnly Property TitleColumn() As DataColumn
        Get
            Return m_TitleColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return m_Extra_pathColumn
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
    ''' Adds a row made by NewLetter_templateRow to the table; a row that already belongs to a table
    ''' is refused by the Rows collection.
    ''' </summary>
    Public Sub AddLetter_templateRow(ByVal row As Letter_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches the single value against the PrimaryKey columns. InitClass sets no
    ''' PrimaryKey on this table, so one has to be assigned first, or Find throws
    ''' MissingPrimaryKeyException. No match returns Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal letter_template_id As Integer) As Letter_templateRow
        Return CType(Me.Rows.Find(New Object() {letter_template_id}),Letter_templateRow)
    End Function

    ''' <summary>
    ''' Delegates to Rows, so enumerating the table yields each row as Object, including rows in the
    ''' Deleted state.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' After the base clone copies the schema, InitVars repoints the column fields to the
    ''' clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Letter_templateTable = CType(MyBase.Clone,Letter_templateTable)
        cln.InitVars
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this to create the target of copy operations such as Clone. Returning
    ''' Letter_templateTable is why the cast in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Letter_templateTable()
    End Function

    ''' <summary>
    ''' Binds each field by looking its column up by name, so these names must stay in step with
    ''' InitClass. A missing name leaves that field Nothing rather than throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Letter_template_idColumn = MyBase.Columns("Letter_template_id")
        m_Letter_category_idColumn = MyBase.Columns("Letter_category_id")
        m_SeqColumn = MyBase.Columns("Seq")
        m_File_idColumn = MyBase.Columns("File_id")
        m_File_nameColumn = MyBase.Columns("File_name")
        m_TitleColumn = MyBase.Columns("Title")
        m_Extra_pathColumn = MyBase.Columns("Extra_path")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the thirteen columns in a fixed order and sets AllowDBNull and Caption on each.
    ''' File_name, Title and Extra_path are the only columns that accept DBNull. No DefaultValue is
    ''' given, so each column of a new row begins as DBNull.
    ''' </summary>
    Friend Sub InitClass()
        ' Letter_template_id comes first and is therefore column index 0, the slot the one-element
        ' ItemArray in AddLetter_templateRow fills. MappingType.Element serializes each column as
        ' an XML child element.
        m_Letter_template_idColumn = New DataColumn("Letter_template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Letter_template_idColumn)
        m_Letter_template_idColumn.AllowDBNull = false
        m_Letter_template_idColumn.Caption = "Letter_template_id"
        m_Letter_category_idColumn = New DataColumn("Letter_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Letter_category_idColumn)
        m_Letter_category_idColumn.AllowDBNull = false
        m_Letter_category_idColumn.Caption = "Letter_category_id"
        ' Seq is a required Integer column.
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = false
        m_SeqColumn.Caption = "Seq"
        m_File_idColumn = New DataColumn("File_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_File_idColumn)
        m_File_idColumn.AllowDBNull = false
        m_File_idColumn.Caption = "File_id"
        m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_File_nameColumn)
        m_File_nameColumn.AllowDBNull = true
        m_File_nameColumn.Caption = "File_name"
        ' Title is a String column and may be left DBNull.
        m_TitleColumn = New DataColumn("Title", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_TitleColumn)
        m_TitleColumn.AllowDBNull = true
        m_TitleColumn.Caption = "Title"
        m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Extra_pathColumn)
        m_Extra_pathColumn.AllowDBNull = true
        m_Extra_pathColumn.Caption = "Extra_path"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = false
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = false
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = false
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = false
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = false
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state is typed as the DataState enum rather than as Integer.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = false
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row is detached until it is passed to AddLetter_templateRow(row). NewRow goes
    ''' through NewRowFromBuilder, which makes the cast valid.
    ''' </summary>
    Public Function NewLetter_templateRow() As Letter_templateRow
        Return CType(Me.NewRow,Letter_templateRow)
    End Function

    ''' <summary>
    ''' Invoked by the base class whenever a row is created, including during data loads, so every
    ''' row here is a Letter_templateRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Letter_templateRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type for the arrays it builds, for example in Select results.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Letter_templateRow)
    End Function

    ''' <summary>
    ''' The four event overrides pass straight to the base, so RowChanging, RowChanged, RowDeleting
    ''' and RowDeleted behave as on an untyped DataTable.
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
    ''' Rows.Remove takes the row out at once rather than setting it to Deleted as row.Delete would,
    ''' so neither RejectChanges nor a data adapter update can see it afterward.
    ''' </summary>
    Public Sub RemoveLetter_templateRow(ByVal row As Letter_templateRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' This parameterless overload makes a row, writes its first value, adds it and hands it back
    ''' to the caller.
    ''' </summary>
    Public Function AddLetter_templateRow() As Letter_templateRow
        Dim rowLetter_templateRow As Letter_templateRow = CType(Me.NewRow,Letter_templateRow)
        ' A one-element ItemArray sets only Letter_template_id, the first column, to 0; every
        ' later column keeps the value NewRow gave it.
        rowLetter_templateRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowLetter_templateRow)
        Return rowLetter_templateRow
    End Function

End Class
End Namespace
