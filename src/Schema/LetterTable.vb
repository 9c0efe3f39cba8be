' Defines a typed DataTable for letter records with twelve columns, which InitClass creates when
' the parameterless constructor runs. Each column's reference is kept in a field and exposed
' through a Friend property. Every row this table makes goes through NewRowFromBuilder, so the
' casts to LetterRow in Item, FindByPrimaryKey, NewLetterRow and AddLetterRow hold for those rows.
' Clone and CreateInstance keep copies typed, and InitVars reads the column references again by
' name when the columns did not come from InitClass. The add, remove, find and enumerate members
' are thin wrappers over the base Rows collection.
Namespace Schema
''' <summary>
''' Marks the whole class so the debugger steps over its members instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class LetterTable
Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance, so each LetterTable has its own references.
    ''' Its own InitClass or InitVars decides which columns they point at.
    ''' </summary>
    Private m_Letter_idColumn As DataColumn
    Private m_Letter_category_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_File_nameColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds the complete schema at once; CreateInstance also goes through this constructor, so
    ''' every instance it makes starts with all twelve columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("LetterTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but creates no columns and sets no column
    ''' fields, so the Friend column properties return Nothing until InitVars runs against columns
    ''' added later. The table passed in must belong to a DataSet, because each comparison reads
    ''' table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' A setting is copied only when the source table differs from its DataSet. For example, a
        ' table with CaseSensitive True inside a DataSet set to False gets True here, while an
        ' equal value leaves this table at its default.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their culture names, such as en-US against fr-FR, rather than by
        ' reference.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' These three are copied with no comparison against the DataSet.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids. The count comes straight from Rows, so it includes rows
    ''' marked deleted but not yet accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The cast holds for rows this table created, because NewRowFromBuilder makes LetterRow
    ''' instances. An index outside 0 to Count minus 1 makes Rows throw.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As LetterRow
        Get
            Return CType(Me.Rows(index),LetterRow)
        End Get
    End Property

    ''' <summary>
    ''' Like the other Friend column accessors, this returns whatever InitClass or InitVars last
    ''' stored. It returns Nothing on an instance built with the copy constructor before InitVars
    ''' runs.
    ''' </summary>
    Friend ReadOnly Property Letter_idColumn() As DataColumn
        Get
            Return m_Letter_idColumn
        End Get
    End Property

    Friend ReadOnly Property Letter_category_idColumn() As DataColumn
        Get
            Return m_Letter_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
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
    ''' Attaches a row obtained from NewLetterRow; the Rows collection rejects a row that already
    ''' belongs to a table.
    ''' </summary>
    Public Sub AddLetterRow(ByVal row As LetterRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find searches the PrimaryKey columns with the one value given. InitClass assigns no
    ''' PrimaryKey, so one must be set on the table before this is called, or Find throws
    ''' MissingPrimaryKeyException. When no row matches, the result is Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal letter_id As Integer) As LetterRow
        Return CType(Me.Rows.Find(New Object() {letter_id}),LetterRow)
    End Function

    ''' <summary>
    ''' Returns the Rows enumerator, so a For Each over the table yields its rows as Object,
    ''' including rows whose state is Deleted.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base clone copies the schema into a new instance. InitVars then points the column
    ''' fields at the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As LetterTable = CType(MyBase.Clone,LetterTable)
        cln.InitVars
        Return cln
    End Function

    ''' <summary>
    ''' Base DataTable copy operations such as Clone call this to make the new instance. Returning
    ''' LetterTable is what lets Clone cast the base result back to this type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New LetterTable()
    End Function

    ''' <summary>
    ''' Looks the columns up by name in the current Columns collection, so these names must match
    ''' the ones created in InitClass. A name that is not found leaves its field Nothing instead of
    ''' raising an error.
    ''' </summary>
    Friend Sub InitVars()
        m_Letter_idColumn = MyBase.Columns("Letter_id")
        m_Letter_category_idColumn = MyBase.Columns("Letter_category_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_File_idColumn = MyBase.Columns("File_id")
        m_File_nameColumn = MyBase.Columns("File_name")
        m_Extra_pathColumn = MyBase.Columns("Extra_path")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates and adds the columns in a fixed order, then sets nullability and caption on each.
    ''' Only File_name and Extra_path accept DBNull; every other column has AllowDBNull set to
    ''' false. No DefaultValue is set, so a new row starts with DBNull in every column.
    ''' </summary>
    Friend Sub InitClass()
        ' Letter_id is added first, so it sits at column index 0, the position the one-element
        ' ItemArray in AddLetterRow writes to. MappingType.Element writes each column as a child
        ' element when the table is serialized to XML.
        m_Letter_idColumn = New DataColumn("Letter_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Letter_idColumn)
        m_Letter_idColumn.AllowDBNull = false
        m_Letter_idColumn.Caption = "Letter_id"
        m_Letter_category_idColumn = New DataColumn("Letter_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Letter_category_idColumn)
        m_Letter_category_idColumn.AllowDBNull = false
        m_Letter_category_idColumn.Caption = "Letter_category_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = false
        m_Patient_idColumn.Caption = "Patient_id"
        m_File_idColumn = New DataColumn("File_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_File_idColumn)
        m_File_idColumn.AllowDBNull = false
        m_File_idColumn.Caption = "File_id"
        m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_File_nameColumn)
        m_File_nameColumn.AllowDBNull = true
        m_File_nameColumn.Caption = "File_name"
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
        ' Data_state holds values of the DataState enum type rather than a plain integer.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = false
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row, which joins the table only after AddLetterRow(row) is called. The
    ''' cast holds because NewRow goes through NewRowFromBuilder.
    ''' </summary>
    Public Function NewLetterRow() As LetterRow
        Return CType(Me.NewRow,LetterRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every new row, including rows created while data is loaded, so
    ''' the table's rows are LetterRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New LetterRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds row arrays, such as the result of
    ''' Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(LetterRow)
    End Function

    ''' <summary>
    ''' This override and the three below only forward to the base, so RowChanging, RowChanged,
    ''' RowDeleting and RowDeleted are raised exactly as for a plain DataTable.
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
    ''' Rows.Remove drops the row from the table at once, instead of marking it Deleted as
    ''' row.Delete would. No deleted row is left behind for RejectChanges or a data adapter update.
    ''' </summary>
    Public Sub RemoveLetterRow(ByVal row As LetterRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' This overload takes no argument: it creates a row, fills it, adds it to the table and
    ''' returns it for the caller to finish.
    ''' </summary>
    Public Function AddLetterRow() As LetterRow
        Dim rowLetterRow As LetterRow = CType(Me.NewRow,LetterRow)
        ' An ItemArray shorter than the column count sets only the leading columns, so this writes
        ' 0 into Letter_id alone and leaves every later column as NewRow left it.
        rowLetterRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowLetterRow)
        Return rowLetterRow
    End Function

End Class

End Namespace
