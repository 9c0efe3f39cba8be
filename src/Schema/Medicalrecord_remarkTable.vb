' Defines a strongly typed DataTable for medical record remark rows with eighteen columns. Three
' are nullable strings: Rtf, Plain_text and Extra_path. The rest are non-nullable: twelve Int32
' columns, two DateTime columns and one DataState enum column. InitClass, run by the parameterless
' constructor, creates the columns and keeps each one in a private field; after a Clone, InitVars
' rebinds those fields to the copied columns by name. Typed rows come from NewRowFromBuilder
' through NewMedicalrecord_remarkRow, stay detached until an Add overload places them in Rows, and
' are read back through Item, FindByPrimaryKey or enumeration.
Imports FENDAZA.Common

Namespace Schema
  ''' <summary>
  ''' Debugger stepping passes over this class's members instead of entering them.
  ''' </summary>
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class Medicalrecord_remarkTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' InitClass or InitVars sets these fields, and the Friend column accessors return them. They
    ''' are Nothing on an instance made only by the copy constructor, because that constructor
    ''' neither creates nor looks up columns.
    ''' </summary>
    Private m_Medicalrecord_remark_idColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Soap_codeColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_RtfColumn As DataColumn
    Private m_Plain_textColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_Image_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Image_widthColumn As DataColumn
    Private m_Image_heightColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Creates the full eighteen-column schema through InitClass. A second call to InitClass on the
    ''' same instance would throw, because Columns.Add rejects duplicate column names.
    ''' </summary>
    Friend Sub New()
      MyBase.New("Medicalrecord_remarkTable")
      InitClass()
    End Sub
    ''' <summary>
    ''' Copies table-level settings from another table without adding columns; InitVars can bind the
    ''' fields only after columns exist. The constructor reads table.DataSet, so a source table
    ''' outside any DataSet raises a NullReferenceException.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      ' A setting is copied only when the source table overrides its DataSet's value. For example,
      ' if both are case-insensitive, CaseSensitive is not assigned here.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Both locales are turned into culture-name strings before they are compared, so two equal
      ' cultures count as the same.
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
      ' These three settings are copied whatever their values.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
      Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids. The count includes rows marked Deleted, since they stay
    ''' in Rows until their changes are accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property
    ''' <summary>
    ''' Indexes Rows from zero and casts the row to the typed row. With five rows, Item(4) is the
    ''' last row and Item(5) throws from the row collection.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Medicalrecord_remarkRow
      Get
        Return CType(Me.Rows(index), Medicalrecord_remarkRow)
      End Get
    End Property

#Region "Column Accessors"
    ''' <summary>
    ''' Each accessor returns its stored field, not a fresh lookup in Columns, so the result is only
    ''' as current as the last InitClass or InitVars call.
    ''' </summary>
    Friend ReadOnly Property Medicalrecord_remark_idColumn() As DataColumn
      Get
        Return m_Medicalrecord_remark_idColumn
      End Get
    End Property
    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
      Get
        Return m_Medicalrecord_idColumn
      End Get
    End Property
    Friend ReadOnly Property Soap_codeColumn() As DataColumn
      Get
        Return m_Soap_codeColumn
      End Get
    End Property
    Friend ReadOnly Property SeqColumn() As DataColumn
      Get
        Return m_SeqColumn
      End Get
    End Property
    Friend ReadOnly Property RtfColumn() As DataColumn
      Get
        Return m_RtfColumn
      End Get
    End Property
    Friend ReadOnly Property Plain_textColumn() As DataColumn
      Get
        Return m_Plain_textColumn
      End Get
    End Property
    Friend ReadOnly Property File_idColumn() As DataColumn
      Get
        Return m_File_idColumn
      End Get
    End Property
    Friend ReadOnly Property Image_idColumn() As DataColumn
      Get
        Return m_Image_idColumn
      End Get
    End Property
    Friend ReadOnly Property Patient_idColumn() As DataColumn
      Get
        Return m_Patient_idColumn
      End Get
    End Property
    Friend ReadOnly Property Image_widthColumn() As DataColumn
      Get
        Return m_Image_widthColumn
      End Get
    End Property
    Friend ReadOnly Property Image_heightColumn() As DataColumn
      Get
        Return m_Image_heightColumn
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
#End Region

    ''' <summary>
    ''' Rows.Add rejects a row that is already in this table or in another one, and it enforces the
    ''' non-null rule on the fifteen columns that disallow DBNull.
    ''' </summary>
    Public Sub AddMedicalrecord_remarkRow(ByVal row As Medicalrecord_remarkRow)
      Me.Rows.Add(row)
    End Sub
    ''' <summary>
    ''' Find uses the table's PrimaryKey, which InitClass does not set; Find throws
    ''' MissingPrimaryKeyException when the table has no key. If no row matches, the result is
    ''' Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal medicalrecord_remark_id As Integer) As Medicalrecord_remarkRow
      Return CType(Me.Rows.Find(New Object() {medicalrecord_remark_id}), Medicalrecord_remarkRow)
    End Function
    ''' <summary>
    ''' Returns the enumerator of Rows, so a For Each loop sees every row in the collection,
    ''' including rows marked Deleted, each typed as Object.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function
    ''' <summary>
    ''' The base Clone makes the new instance through CreateInstance and copies this table's schema
    ''' into it, without rows. InitVars then rebinds all eighteen fields to the clone's own columns
    ''' by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
      Dim cln As Medicalrecord_remarkTable = CType(MyBase.Clone(), Medicalrecord_remarkTable)
      cln.InitVars()
      Return cln
    End Function
    ''' <summary>
    ''' The base class uses this factory to get an empty instance of the same typed table. The
    ''' instance comes from the parameterless constructor, so InitClass runs.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
      Return New Medicalrecord_remarkTable
    End Function
    ''' <summary>
    ''' Columns are looked up by name, and a missing name yields Nothing in that field, so the
    ''' column names here must match the names used in InitClass.
    ''' </summary>
    Friend Sub InitVars()
      m_Medicalrecord_remark_idColumn = MyBase.Columns("Medicalrecord_remark_id")
      m_Medicalrecord_idColumn = MyBase.Columns("Medicalrecord_id")
      m_Soap_codeColumn = MyBase.Columns("Soap_code")
      m_SeqColumn = MyBase.Columns("Seq")
      m_RtfColumn = MyBase.Columns("Rtf")
      m_Plain_textColumn = MyBase.Columns("Plain_text")
      m_File_idColumn = MyBase.Columns("File_id")
      m_Image_idColumn = MyBase.Columns("Image_id")
      m_Patient_idColumn = MyBase.Columns("Patient_id")
      m_Image_widthColumn = MyBase.Columns("Image_width")
      m_Image_heightColumn = MyBase.Columns("Image_height")
      m_Extra_pathColumn = MyBase.Columns("Extra_path")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ''' <summary>
    ''' The add order sets each column's ItemArray position: Medicalrecord_remark_id is 0, Rtf is 4,
    ''' Plain_text is 5, Extra_path is 11 and Data_state is 17. Only Rtf, Plain_text and Extra_path
    ''' accept DBNull. No column has a DefaultValue, so a new row's columns start as DBNull.
    ''' </summary>
    Friend Sub InitClass()
      m_Medicalrecord_remark_idColumn = New DataColumn("Medicalrecord_remark_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Medicalrecord_remark_idColumn)
      m_Medicalrecord_remark_idColumn.AllowDBNull = False
      m_Medicalrecord_remark_idColumn.Caption = "Medicalrecord_remark_id"
      m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Medicalrecord_idColumn)
      m_Medicalrecord_idColumn.AllowDBNull = False
      m_Medicalrecord_idColumn.Caption = "Medicalrecord_id"
      m_Soap_codeColumn = New DataColumn("Soap_code", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Soap_codeColumn)
      m_Soap_codeColumn.AllowDBNull = False
      m_Soap_codeColumn.Caption = "Soap_code"
      m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_SeqColumn)
      m_SeqColumn.AllowDBNull = False
      m_SeqColumn.Caption = "Seq"
      ' The nullable columns, Rtf, Plain_text and Extra_path, are strings. A row may lack any of
      ' these three, but it must carry all of the Int32, DateTime and enum columns.
      m_RtfColumn = New DataColumn("Rtf", GetType(System.String), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_RtfColumn)
      m_RtfColumn.AllowDBNull = True
      m_RtfColumn.Caption = "Rtf"
      m_Plain_textColumn = New DataColumn("Plain_text", GetType(System.String), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Plain_textColumn)
      m_Plain_textColumn.AllowDBNull = True
      m_Plain_textColumn.Caption = "Plain_text"
      ' File_id and Image_id are non-nullable Int32 columns, so each row needs a value in both,
      ' even a row whose text columns are empty.
      m_File_idColumn = New DataColumn("File_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_File_idColumn)
      m_File_idColumn.AllowDBNull = False
      m_File_idColumn.Caption = "File_id"
      m_Image_idColumn = New DataColumn("Image_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Image_idColumn)
      m_Image_idColumn.AllowDBNull = False
      m_Image_idColumn.Caption = "Image_id"
      m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Patient_idColumn)
      m_Patient_idColumn.AllowDBNull = False
      m_Patient_idColumn.Caption = "Patient_id"
      m_Image_widthColumn = New DataColumn("Image_width", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Image_widthColumn)
      m_Image_widthColumn.AllowDBNull = False
      m_Image_widthColumn.Caption = "Image_width"
      m_Image_heightColumn = New DataColumn("Image_height", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Image_heightColumn)
      m_Image_heightColumn.AllowDBNull = False
      m_Image_heightColumn.Caption = "Image_height"
      m_Extra_pathColumn = New DataColumn("Extra_path", GetType(System.String), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Extra_pathColumn)
      m_Extra_pathColumn.AllowDBNull = True
      m_Extra_pathColumn.Caption = "Extra_path"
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
      ' Data_state is typed as the DataState enum, so values are stored as that enum type rather
      ' than as plain integers.
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub
    ''' <summary>
    ''' The row returned here is detached and has RowState Detached. It is not part of Count or Rows
    ''' until it is passed to AddMedicalrecord_remarkRow.
    ''' </summary>
    Public Function NewMedicalrecord_remarkRow() As Medicalrecord_remarkRow
      Return CType(Me.NewRow(), Medicalrecord_remarkRow)
    End Function
    ''' <summary>
    ''' DataTable.NewRow calls this override to construct rows, so every row that NewRow creates is
    ''' a Medicalrecord_remarkRow and the casts in this class succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New Medicalrecord_remarkRow(builder)
    End Function
    ''' <summary>
    ''' The base class uses this type when it builds arrays of rows, such as the results of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(Medicalrecord_remarkRow)
    End Function
    ''' <summary>
    ''' These overrides only forward to the base class, which raises the matching row events. Code
    ''' added after the base call runs once the event subscribers have been notified.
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
    ''' Rows.Remove takes the row out of the collection instead of marking it Deleted, so the
    ''' removal leaves no pending delete among the table's changes.
    ''' </summary>
    Public Sub RemoveMedicalrecord_remarkRow(ByVal row As Medicalrecord_remarkRow)
      Me.Rows.Remove(row)
    End Sub
    ''' <summary>
    ''' The one-element ItemArray sets only position 0, Medicalrecord_remark_id, to 0. Positions 1
    ''' to 17 keep their current values. The row is then added immediately, so it arrives with
    ''' RowState Added.
    ''' </summary>
    Public Function AddMedicalrecord_remarkRow() As Medicalrecord_remarkRow
      Dim rowMedicalrecord_remark As Medicalrecord_remarkRow = CType(Me.NewRow(), Medicalrecord_remarkRow)
      rowMedicalrecord_remark.ItemArray = New Object() {0}
      Me.Rows.Add(rowMedicalrecord_remark)
      Return rowMedicalrecord_remark
    End Function
  End Class
End Namespace
