' Defines a strongly typed DataTable for medical record page rows with eleven non-nullable
' columns: eight Int32 columns, two DateTime columns and one column of the DataState enum. The
' parameterless constructor builds the schema through InitClass, which creates each column and
' keeps it in a private field. Clone lets the base class copy the schema and then rebinds those
' fields by column name through InitVars. Rows are created detached by NewMedicalrecord_pageRow,
' whose typed instance comes from NewRowFromBuilder, and join the table only through an Add
' overload. Item, FindByPrimaryKey and the enumerator all read the base Rows collection.
Imports FENDAZA.Common

Namespace Schema
  ''' <summary>
  ''' Stepping in the debugger passes over the members of this class instead of entering them.
  ''' </summary>
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class Medicalrecord_pageTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Each column field refers to a column in this table's Columns collection once InitClass or
    ''' InitVars has run; the Friend accessors below return these fields.
    ''' </summary>
    Private m_Medicalrecord_page_idColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_PageColumn As DataColumn
    Private m_Object_idColumn As DataColumn
    Private m_Thumbnail_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Because this is Friend, only code in the same assembly can create the table this way.
    ''' Calling InitClass a second time would fail, since Columns.Add rejects a second column with
    ''' an existing name.
    ''' </summary>
    Friend Sub New()
      MyBase.New("Medicalrecord_pageTable")
      InitClass()
    End Sub
    ''' <summary>
    ''' Copies table-level settings but creates no columns, so the column fields stay Nothing until
    ''' InitVars runs after columns exist. table.DataSet is dereferenced, so the source table must
    ''' belong to a DataSet or a NullReferenceException follows.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      ' CaseSensitive, Locale and Namespace are copied only when the source table differs from its
      ' DataSet; a value equal to the DataSet's is not set here.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by the text of their culture names, not by reference.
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
    ''' Browsable(False) hides this property from designer property grids. The count comes from
    ''' Rows, which still holds rows marked Deleted until their changes are accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property
    ''' <summary>
    ''' Returns the row at a zero-based position, cast to the typed row: with three rows, Item(2)
    ''' returns the third row and Item(3) throws from the row collection.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Medicalrecord_pageRow
      Get
        Return CType(Me.Rows(index), Medicalrecord_pageRow)
      End Get
    End Property

#Region "Column Accessors"
    ''' <summary>
    ''' These accessors return whatever the fields hold, so they give Nothing on a table built only
    ''' through the copy constructor.
    ''' </summary>
    Friend ReadOnly Property Medicalrecord_page_idColumn() As DataColumn
      Get
        Return m_Medicalrecord_page_idColumn
      End Get
    End Property
    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
      Get
        Return m_Medicalrecord_idColumn
      End Get
    End Property
    Friend ReadOnly Property PageColumn() As DataColumn
      Get
        Return m_PageColumn
      End Get
    End Property
    Friend ReadOnly Property Object_idColumn() As DataColumn
      Get
        Return m_Object_idColumn
      End Get
    End Property
    Friend ReadOnly Property Thumbnail_idColumn() As DataColumn
      Get
        Return m_Thumbnail_idColumn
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

    ''' <summary>
    ''' Rows.Add throws an ArgumentException if the row already belongs to this table or to another
    ''' one, and it checks column constraints such as AllowDBNull.
    ''' </summary>
    Public Sub AddMedicalrecord_pageRow(ByVal row As Medicalrecord_pageRow)
      Me.Rows.Add(row)
    End Sub
    ''' <summary>
    ''' Rows.Find needs a single-column PrimaryKey on the table, and InitClass sets none; Find
    ''' throws MissingPrimaryKeyException when no key is defined. The method returns Nothing when no
    ''' row has the given id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal medicalrecord_page_id As Integer) As Medicalrecord_pageRow
      Return CType(Me.Rows.Find(New Object() {medicalrecord_page_id}), Medicalrecord_pageRow)
    End Function
    ''' <summary>
    ''' Enumerates the base Rows collection, so each item is a Medicalrecord_pageRow typed as
    ''' Object, and rows marked Deleted are included.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function
    ''' <summary>
    ''' The base Clone obtains the new table through CreateInstance and copies this table's schema
    ''' into it, but no rows. InitVars then points the fields at the clone's own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
      Dim cln As Medicalrecord_pageTable = CType(MyBase.Clone(), Medicalrecord_pageTable)
      cln.InitVars()
      Return cln
    End Function
    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of this type, for example during
    ''' Clone; the parameterless constructor runs InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
      Return New Medicalrecord_pageTable
    End Function
    ''' <summary>
    ''' Each column is looked up by name; a name missing from Columns leaves its field Nothing
    ''' instead of throwing.
    ''' </summary>
    Friend Sub InitVars()
      m_Medicalrecord_page_idColumn = MyBase.Columns("Medicalrecord_page_id")
      m_Medicalrecord_idColumn = MyBase.Columns("Medicalrecord_id")
      m_PageColumn = MyBase.Columns("Page")
      m_Object_idColumn = MyBase.Columns("Object_id")
      m_Thumbnail_idColumn = MyBase.Columns("Thumbnail_id")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ''' <summary>
    ''' The add order fixes ItemArray positions: Medicalrecord_page_id is index 0 and Data_state is
    ''' index 10. No column gets a DefaultValue, and each Caption equals its column name.
    ''' </summary>
    Friend Sub InitClass()
      m_Medicalrecord_page_idColumn = New DataColumn("Medicalrecord_page_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Medicalrecord_page_idColumn)
      m_Medicalrecord_page_idColumn.AllowDBNull = False
      m_Medicalrecord_page_idColumn.Caption = "Medicalrecord_page_id"
      m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Medicalrecord_idColumn)
      m_Medicalrecord_idColumn.AllowDBNull = False
      m_Medicalrecord_idColumn.Caption = "Medicalrecord_id"
      m_PageColumn = New DataColumn("Page", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_PageColumn)
      m_PageColumn.AllowDBNull = False
      m_PageColumn.Caption = "Page"
      m_Object_idColumn = New DataColumn("Object_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Object_idColumn)
      m_Object_idColumn.AllowDBNull = False
      m_Object_idColumn.Caption = "Object_id"
      m_Thumbnail_idColumn = New DataColumn("Thumbnail_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Thumbnail_idColumn)
      m_Thumbnail_idColumn.AllowDBNull = False
      m_Thumbnail_idColumn.Caption = "Thumbnail_id"
      m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = False
      m_Base_idColumn.Caption = "Base_id"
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
    ''' NewRow gives a detached row that has this table's columns; the row enters Rows only through
    ''' AddMedicalrecord_pageRow.
    ''' </summary>
    Public Function NewMedicalrecord_pageRow() As Medicalrecord_pageRow
      Return CType(Me.NewRow(), Medicalrecord_pageRow)
    End Function
    ''' <summary>
    ''' DataTable.NewRow calls this to create row objects, which is why the casts to
    ''' Medicalrecord_pageRow elsewhere succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New Medicalrecord_pageRow(builder)
    End Function
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(Medicalrecord_pageRow)
    End Function
    ''' <summary>
    ''' Calling the base first raises the RowChanged event before anything that is later added after
    ''' this call.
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
    ''' Rows.Remove takes the row out of the collection instead of marking it Deleted, so no pending
    ''' deletion is left for a later update.
    ''' </summary>
    Public Sub RemoveMedicalrecord_pageRow(ByVal row As Medicalrecord_pageRow)
      Me.Rows.Remove(row)
    End Sub
    ''' <summary>
    ''' A one-element ItemArray sets only column index 0, Medicalrecord_page_id, to 0 and leaves the
    ''' other ten columns unchanged. The row is then added at once, with RowState Added.
    ''' </summary>
    Public Function AddMedicalrecord_pageRow() As Medicalrecord_pageRow
      Dim rowMedicalrecord_page As Medicalrecord_pageRow = CType(Me.NewRow(), Medicalrecord_pageRow)
      rowMedicalrecord_page.ItemArray = New Object() {0}
      Me.Rows.Add(rowMedicalrecord_page)
      Return rowMedicalrecord_page
    End Function
  End Class
End Namespace
