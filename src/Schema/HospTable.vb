' Defines a typed DataTable for Hosp records. InitClass builds fifteen columns and keeps one field
' for each, and rows are made as HospRow through NewRowFromBuilder and GetRowType. The
' parameterless constructor builds the schema at once. The constructor that takes a DataTable
' copies only table-level settings, so the fields stay unset until InitVars binds them by column
' name. Clone relies on CreateInstance and InitVars so the copy gets its own bound fields. Rows
' can be looked up by a composite key of Group_no, Master_code and Start_date, or indexed and
' enumerated directly on the table.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over every member of this class instead of into it, so breakpoints placed
    ''' inside are skipped when stepping.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class HospTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' These column fields belong to this instance. Its InitClass or InitVars call binds them,
        ''' so the column properties return this table's columns.
        ''' </summary>
        Private m_Henkou_kbnColumn As DataColumn
        Private m_Group_noColumn As DataColumn
        Private m_Master_codeColumn As DataColumn
        Private m_Master_nameColumn As DataColumn
        Private m_AdditionColumn As DataColumn
        Private m_Other1Column As DataColumn
        Private m_Henkou_dateColumn As DataColumn
        Private m_Haishi_dateColumn As DataColumn
        Private m_Start_dateColumn As DataColumn
        Private m_End_dateColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Runs InitClass, so a table built this way has all columns and bound fields from the
        ''' start. CreateInstance depends on this when cloning.
        ''' </summary>
        Friend Sub New()
            MyBase.New("HospTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table settings but no columns or rows. CaseSensitive, Locale and Namespace are
        ''' copied only when they differ from the source's DataSet; otherwise this table keeps
        ''' whatever it inherits. Locale is compared by its culture name string. table.DataSet is
        ''' read without a check, so the source table must belong to a DataSet. InitClass is not
        ''' called, so every column field stays Nothing until InitVars runs after columns exist.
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
        ''' Browsable(False) keeps Count out of property grids and designers. The value is just
        ''' Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast assumes every row is a HospRow, which NewRowFromBuilder ensures. An index
        ''' outside 0 to Count - 1 throws from the underlying row collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As HospRow
            Get
                Return CType(Me.Rows(index), HospRow)
            End Get
        End Property

        ''' <summary>
        ''' Like the other column properties below, this returns Nothing until InitClass or InitVars
        ''' has set its field, for example on a table made by the DataTable-taking constructor.
        ''' </summary>
        Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
            Get
                Return m_Henkou_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Group_noColumn() As DataColumn
            Get
                Return m_Group_noColumn
            End Get
        End Property

        Friend ReadOnly Property Master_codeColumn() As DataColumn
            Get
                Return m_Master_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Master_nameColumn() As DataColumn
            Get
                Return m_Master_nameColumn
            End Get
        End Property

        Friend ReadOnly Property AdditionColumn() As DataColumn
            Get
                Return m_AdditionColumn
            End Get
        End Property

        Friend ReadOnly Property Other1Column() As DataColumn
            Get
                Return m_Other1Column
            End Get
        End Property

        Friend ReadOnly Property Henkou_dateColumn() As DataColumn
            Get
                Return m_Henkou_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Haishi_dateColumn() As DataColumn
            Get
                Return m_Haishi_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Start_dateColumn() As DataColumn
            Get
                Return m_Start_dateColumn
            End Get
        End Property

        Friend ReadOnly Property End_dateColumn() As DataColumn
            Get
                Return m_End_dateColumn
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
        ''' The row should come from NewHospRow on this table. Rows.Add rejects a row that already
        ''' belongs to a row collection.
        ''' </summary>
        Public Sub AddHospRow(ByVal row As HospRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find matches the three values in order against the table's PrimaryKey columns, so
        ''' PrimaryKey must be Group_no, Master_code, Start_date in that order; with no PrimaryKey
        ''' set it throws MissingPrimaryKeyException. No match returns Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal group_no As String, ByVal master_code As String, ByVal start_date As DateTime) As HospRow
            Return CType(Me.Rows.Find(New Object() {group_no, master_code, start_date}), HospRow)
        End Function

        ''' <summary>
        ''' Items come out typed as Object and must be cast to HospRow. The enumerator follows the
        ''' live row collection.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' CreateInstance gives the clone its HospTable type. InitVars then points the
        ''' column fields at the clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone copies the schema and table settings but no rows.
            Dim cln As HospTable = CType(MyBase.Clone(), HospTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Both base Clone and Copy call this, and it returns a table already built by InitClass.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New HospTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name. The string indexer returns Nothing for a missing name, so
        ''' a renamed or absent column leaves its field Nothing instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
            m_Group_noColumn = Me.Columns("Group_no")
            m_Master_codeColumn = Me.Columns("Master_code")
            m_Master_nameColumn = Me.Columns("Master_name")
            m_AdditionColumn = Me.Columns("Addition")
            m_Other1Column = Me.Columns("Other1")
            m_Henkou_dateColumn = Me.Columns("Henkou_date")
            m_Haishi_dateColumn = Me.Columns("Haishi_date")
            m_Start_dateColumn = Me.Columns("Start_date")
            m_End_dateColumn = Me.Columns("End_date")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of the Add calls fixes column positions for ItemArray: index 0 is Henkou_kbn
        ''' and index 8 is Start_date. A second call would add duplicate names and throw
        ''' DuplicateNameException.
        ''' </summary>
        Friend Sub InitClass()
            m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Henkou_kbnColumn)
            m_Henkou_kbnColumn.AllowDBNull = True
            m_Henkou_kbnColumn.Caption = "Henkou_kbn"
            m_Group_noColumn = New DataColumn("Group_no", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Group_noColumn)
            ' Group_no, Master_code and Start_date are the parts of the key FindByPrimaryKey
            ' expects, and each one rejects DBNull.
            m_Group_noColumn.AllowDBNull = False
            m_Group_noColumn.Caption = "Group_no"
            m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Master_codeColumn)
            m_Master_codeColumn.AllowDBNull = False
            m_Master_codeColumn.Caption = "Master_code"
            m_Master_nameColumn = New DataColumn("Master_name", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Master_nameColumn)
            m_Master_nameColumn.AllowDBNull = True
            m_Master_nameColumn.Caption = "Master_name"
            m_AdditionColumn = New DataColumn("Addition", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_AdditionColumn)
            m_AdditionColumn.AllowDBNull = True
            m_AdditionColumn.Caption = "Addition"
            m_Other1Column = New DataColumn("Other1", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Other1Column)
            m_Other1Column.AllowDBNull = True
            m_Other1Column.Caption = "Other1"
            ' Henkou_date and Haishi_date are held as String, unlike Start_date and End_date, so
            ' no DateTime conversion or comparison applies to them.
            m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Henkou_dateColumn)
            m_Henkou_dateColumn.AllowDBNull = True
            m_Henkou_dateColumn.Caption = "Henkou_date"
            m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(m_Haishi_dateColumn)
            m_Haishi_dateColumn.AllowDBNull = True
            m_Haishi_dateColumn.Caption = "Haishi_date"
            m_Start_dateColumn = New DataColumn("Start_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Start_dateColumn)
            m_Start_dateColumn.AllowDBNull = False
            m_Start_dateColumn.Caption = "Start_date"
            m_End_dateColumn = New DataColumn("End_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_End_dateColumn)
            m_End_dateColumn.AllowDBNull = True
            m_End_dateColumn.Caption = "End_date"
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
            ' Data_state holds FENDAZA.Common.Enums.DataState values.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The new row is detached until it is added with AddHospRow. The cast succeeds because
        ''' NewRow builds the row through NewRowFromBuilder.
        ''' </summary>
        Public Function NewHospRow() As HospRow
            Return CType(Me.NewRow(), HospRow)
        End Function

        ''' <summary>
        ''' NewRow and row loading call this hook, so every row in the table is a HospRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New HospRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base which element type to use when it creates typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(HospRow)
        End Function

        ''' <summary>
        ''' This and the next three overrides only forward to the base, so the RowChanged,
        ''' RowChanging, RowDeleted and RowDeleting events are still raised.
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
        ''' Rows.Remove takes the row out of the collection at once rather than marking it Deleted,
        ''' so a later update pass gets no deletion for it.
        ''' </summary>
        Public Sub RemoveHospRow(ByVal row As HospRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddHospRow() As HospRow
            Dim row As HospRow = CType(Me.NewRow(), HospRow)
            With row
                ' A one-element ItemArray sets only column 0, Henkou_kbn, to 0 converted to its
                ' String type. Every other column keeps its default, and Rows.Add then enforces
                ' the AllowDBNull settings made in InitClass.
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

End Namespace
