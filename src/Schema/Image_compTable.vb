' Defines a typed DataTable for Image_comp records. InitClass builds eleven columns and keeps one
' field for each, and rows are made as Image_compRow through NewRowFromBuilder. Construction,
' cloning and binding work as in HospTable: the parameterless constructor builds the schema, the
' DataTable-taking constructor copies table settings only, and Clone rebinds the fields with
' InitVars. Rows are found by one integer key, Image_comp_id, which is also the first column.
Namespace Schema

    ''' <summary>
    ''' Because of this attribute, the debugger steps over all of this class's members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Image_compTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' These column fields belong to this instance, so its own InitClass or InitVars call
        ''' decides which columns its properties return.
        ''' </summary>
        Private m_Image_comp_idColumn As DataColumn
        Private m_TitleColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_ColsColumn As DataColumn
        Private m_RowsColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds the full schema through InitClass. CreateInstance uses this constructor when
        ''' cloning.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Image_compTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings. CaseSensitive, Locale and Namespace are taken only
        ''' where they differ from the source DataSet's values. The source must belong to a DataSet,
        ''' since table.DataSet is read directly. With no InitClass call, the column fields stay
        ''' Nothing until InitVars runs.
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

        ''' <summary>
        ''' Hidden from designers. It reports the same number as Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at that index. An index outside the collection throws from the underlying
        ''' row collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Image_compRow
            Get
                Return CType(Me.Rows(index), Image_compRow)
            End Get
        End Property

        ''' <summary>
        ''' Like the properties after it, this returns Nothing until its field has been set by
        ''' InitClass or InitVars.
        ''' </summary>
        Friend ReadOnly Property Image_comp_idColumn() As DataColumn
            Get
                Return m_Image_comp_idColumn
            End Get
        End Property

        Friend ReadOnly Property TitleColumn() As DataColumn
            Get
                Return m_TitleColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property ColsColumn() As DataColumn
            Get
                Return m_ColsColumn
            End Get
        End Property

        ''' <summary>
        ''' This property's name and its column name are separate from the table's own Rows
        ''' collection. Me.Columns("Rows") is a lookup by name, so the two do not collide.
        ''' </summary>
        Friend ReadOnly Property RowsColumn() As DataColumn
            Get
                Return m_RowsColumn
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
        ''' Rows.Add rejects a row already held by a row collection, so the row should come fresh
        ''' from NewImage_compRow.
        ''' </summary>
        Public Sub AddImage_compRow(ByVal row As Image_compRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find needs PrimaryKey set to the Image_comp_id column, or it throws
        ''' MissingPrimaryKeyException. It returns Nothing when no row has that id.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal image_comp_id As Integer) As Image_compRow
            Return CType(Me.Rows.Find(New Object() {image_comp_id}), Image_compRow)
        End Function

        ''' <summary>
        ''' Each item is a DataRow typed as Object, and callers cast it to Image_compRow.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' InitVars points the column fields at the clone's columns. Until it runs, they still
        ''' refer to the columns the clone's InitClass built.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Image_compTable = CType(MyBase.Clone(), Image_compTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base Clone and Copy call this to get a new instance that InitClass has already
        ''' populated.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Image_compTable()
        End Function

        ''' <summary>
        ''' A column name that is absent yields Nothing from the string indexer, and the matching
        ''' field is left Nothing without an error.
        ''' </summary>
        Friend Sub InitVars()
            m_Image_comp_idColumn = Me.Columns("Image_comp_id")
            m_TitleColumn = Me.Columns("Title")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_ColsColumn = Me.Columns("Cols")
            m_RowsColumn = Me.Columns("Rows")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Position follows the Add order, so ItemArray index 0 is Image_comp_id and index 4 is
        ''' Rows. Calling this on a table that already has these columns throws
        ''' DuplicateNameException.
        ''' </summary>
        Friend Sub InitClass()
            m_Image_comp_idColumn = New DataColumn("Image_comp_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Image_comp_idColumn)
            m_Image_comp_idColumn.AllowDBNull = False
            m_Image_comp_idColumn.Caption = "Image_comp_id"
            m_TitleColumn = New DataColumn("Title", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_TitleColumn)
            m_TitleColumn.AllowDBNull = False
            m_TitleColumn.Caption = "Title"
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"
            ' Cols and Rows are both non-nullable integers, so every row must supply them before
            ' it is added.
            m_ColsColumn = New DataColumn("Cols", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_ColsColumn)
            m_ColsColumn.AllowDBNull = False
            m_ColsColumn.Caption = "Cols"
            m_RowsColumn = New DataColumn("Rows", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_RowsColumn)
            m_RowsColumn.AllowDBNull = False
            m_RowsColumn.Caption = "Rows"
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
            ' Data_state is typed by the DataState enum, so stored values are converted to that
            ' enum type.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The row is detached until it is added. NewRow routes through NewRowFromBuilder, so the
        ''' cast holds.
        ''' </summary>
        Public Function NewImage_compRow() As Image_compRow
            Return CType(Me.NewRow(), Image_compRow)
        End Function

        ''' <summary>
        ''' Every row built for this table, by NewRow or when loading, comes from this hook as an
        ''' Image_compRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Image_compRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Image_compRow)
        End Function

        ''' <summary>
        ''' These four overrides add nothing and forward to the base, which keeps the row change and
        ''' delete events firing.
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
        ''' The row leaves the collection at once instead of being marked Deleted, so no deletion is
        ''' left for a later update.
        ''' </summary>
        Public Sub RemoveImage_compRow(ByVal row As Image_compRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddImage_compRow() As Image_compRow
            Dim row As Image_compRow = CType(Me.NewRow(), Image_compRow)
            With row
                ' Only column 0 is set: Image_comp_id becomes 0, and the other columns keep their
                ' defaults until Rows.Add checks AllowDBNull.
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

End Namespace
