' Defines three typed DataTable classes, each with a fixed set of columns, typed row access and
' typed add, remove and create helpers over the standard DataTable. Each class builds its columns
' in InitClass when created with no arguments and keeps the DataColumn objects in private fields
' so the row classes can reach them without a name lookup. Clone and CreateInstance keep copies as
' the same typed class, and InitVars then binds the column fields to the clone's columns by name.
' NewRowFromBuilder and GetRowType make every row the table creates an instance of the matching
' row class, which the casts in Item and NewXRow rely on. The row-event overrides only forward to
' the base class, so the standard RowChanging, RowChanged, RowDeleting and RowDeleted events still
' fire.
Imports System
Imports System.Data

Namespace Schema

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tekio_rece_shu_viewTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects that the row accessors read through; InitClass fills them when it
        ''' creates the columns, InitVars fills them by name after cloning, and the copy constructor
        ''' below leaves them Nothing.
        ''' </summary>
        Private m_Drug_codeColumn As DataColumn
        Private m_Wrd_rece_code_shuColumn As DataColumn
        Private m_Wrd_rece_matching_shuColumn As DataColumn

        ''' <summary>
        ''' Names the table and adds its three nullable string columns, so a new instance has its
        ''' full schema at once.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Tekio_rece_shu_viewTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from another table, not columns or rows; it reads
        ''' table.DataSet, so the source table must belong to a DataSet or a NullReferenceException
        ''' is raised.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Each setting is copied only when the source differs from its DataSet, so a table
            ' that was inheriting the DataSet's value keeps inheriting it here instead of pinning
            ' a fixed value.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names, so two CultureInfo objects for "en-US"
            ' count as equal and the locale is not copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression have no DataSet-level value to
            ' inherit, so they are copied as they are.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from designer property grids; it is simply the number of rows in the Rows
        ''' collection, including rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder makes every row this table creates a
        ''' Tekio_rece_shu_viewRow; an index outside 0 to Count - 1 raises IndexOutOfRangeException
        ''' from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Tekio_rece_shu_viewRow
            Get
                Return CType(Me.Rows(index), Tekio_rece_shu_viewRow)
            End Get
        End Property

        Friend ReadOnly Property Drug_codeColumn() As DataColumn
            Get
                Return m_Drug_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_code_shuColumn() As DataColumn
            Get
                Return m_Wrd_rece_code_shuColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_matching_shuColumn() As DataColumn
            Get
                Return m_Wrd_rece_matching_shuColumn
            End Get
        End Property

        ''' <summary>
        ''' The row must have been made by this table's NewTekio_rece_shu_viewRow; Rows.Add raises
        ''' an ArgumentException for a row that belongs to another table or has already been added.
        ''' </summary>
        Public Sub AddTekio_rece_shu_viewRow(ByVal row As Tekio_rece_shu_viewRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey() As Tekio_rece_shu_viewRow
            Return CType(Me.Rows.Find(New Object() {}), Tekio_rece_shu_viewRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table directly; items come back as Object and must be cast to
        ''' Tekio_rece_shu_viewRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into the instance returned by CreateInstance; InitVars
        ''' then points the cached column fields at the clone's own columns so the clone's rows do
        ''' not read the source table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Tekio_rece_shu_viewTable = CType(MyBase.Clone, Tekio_rece_shu_viewTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it needs a fresh table of the same kind, as in Clone and
        ''' Copy, so the copies stay Tekio_rece_shu_viewTable rather than plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Tekio_rece_shu_viewTable
        End Function

        ''' <summary>
        ''' Columns(name) returns Nothing for an unknown name, so a field stays Nothing if the table
        ''' lacks that column.
        ''' </summary>
        Friend Sub InitVars()
            m_Drug_codeColumn = Me.Columns("Drug_code")
            m_Wrd_rece_code_shuColumn = Me.Columns("Wrd_rece_code_shu")
            m_Wrd_rece_matching_shuColumn = Me.Columns("Wrd_rece_matching_shu")
        End Sub

        ''' <summary>
        ''' The order of Columns.Add fixes the column ordinals: Drug_code is 0, Wrd_rece_code_shu is
        ''' 1 and Wrd_rece_matching_shu is 2, which is the order ItemArray uses.
        ''' </summary>
        Friend Sub InitClass()
            m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Drug_codeColumn)
            ' All three columns accept DBNull, so Rows.Add raises no null error for a row with
            ' none of them set.
            m_Drug_codeColumn.AllowDBNull = True
            m_Drug_codeColumn.Caption = "Drug_code"
            m_Wrd_rece_code_shuColumn = New DataColumn("Wrd_rece_code_shu", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_rece_code_shuColumn)
            m_Wrd_rece_code_shuColumn.AllowDBNull = True
            m_Wrd_rece_code_shuColumn.Caption = "Wrd_rece_code_shu"
            m_Wrd_rece_matching_shuColumn = New DataColumn("Wrd_rece_matching_shu", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_rece_matching_shuColumn)
            m_Wrd_rece_matching_shuColumn.AllowDBNull = True
            m_Wrd_rece_matching_shuColumn.Caption = "Wrd_rece_matching_shu"
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so the cast always succeeds; the row is
        ''' detached until it is passed to AddTekio_rece_shu_viewRow.
        ''' </summary>
        Public Function NewTekio_rece_shu_viewRow() As Tekio_rece_shu_viewRow
            Return CType(Me.NewRow, Tekio_rece_shu_viewRow)
        End Function

        ''' <summary>
        ''' The single place where rows of this table are created, which is what makes every row in
        ''' Rows a Tekio_rece_shu_viewRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Tekio_rece_shu_viewRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it builds arrays of rows, such as the result of Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Tekio_rece_shu_viewRow)
        End Function

        ''' <summary>
        ''' Forwarding to the base method is what raises the public RowChanged event; dropping the
        ''' call would silence every subscriber.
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
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted,
        ''' so a later data adapter update has no deleted row to send for it.
        ''' </summary>
        Public Sub RemoveTekio_rece_shu_viewRow(ByVal row As Tekio_rece_shu_viewRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row, sets its values from a one-item array and adds it to the table in one
        ''' call, returning the attached row.
        ''' </summary>
        Public Function AddTekio_rece_shu_viewRow() As Tekio_rece_shu_viewRow
            Dim rowTekio_rece_shu_viewRow As Tekio_rece_shu_viewRow = CType(Me.NewRow, Tekio_rece_shu_viewRow)
            With rowTekio_rece_shu_viewRow
                ' ItemArray assigns by ordinal, so the single 0 goes to the first column,
                ' Drug_code, and the other columns keep their default values.
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(rowTekio_rece_shu_viewRow)
            Return rowTekio_rece_shu_viewRow
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class TekioReceLinkLevelTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects for the eleven columns, set by InitClass or, after cloning, by
        ''' InitVars; the copy constructor leaves them Nothing.
        ''' </summary>
        Private m_Wrd_wrd_codeColumn As DataColumn
        Private m_Wrd_nameColumn As DataColumn
        Private m_Wrd_rece_codeColumn As DataColumn
        Private m_Wrd_rece_matchingColumn As DataColumn
        Private m_Link_levelColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Names the table and builds its eleven columns through InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("TekioReceLinkLevelTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings in the same way as Tekio_rece_shu_viewTable; the source must
        ''' belong to a DataSet, and no columns are created here.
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

        <Global.System.ComponentModel.Browsable(False)> _
      Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast holds for every row because NewRowFromBuilder creates only
        ''' TekioReceLinkLevelRow instances.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TekioReceLinkLevelRow
            Get
                Return CType(Me.Rows(index), TekioReceLinkLevelRow)
            End Get
        End Property

        Friend ReadOnly Property Wrd_wrd_codeColumn() As DataColumn
            Get
                Return m_Wrd_wrd_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_nameColumn() As DataColumn
            Get
                Return m_Wrd_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_codeColumn() As DataColumn
            Get
                Return m_Wrd_rece_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_matchingColumn() As DataColumn
            Get
                Return m_Wrd_rece_matchingColumn
            End Get
        End Property

        Friend ReadOnly Property Link_levelColumn() As DataColumn
            Get
                Return m_Link_levelColumn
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
        ''' Rows.Add checks every AllowDBNull = False column, so the row must carry values in
        ''' Wrd_wrd_code, Wrd_rece_code, the four create and update columns and Data_state, or a
        ''' NoNullAllowedException is raised.
        ''' </summary>
        Public Sub AddTekioReceLinkLevelRow(ByVal row As TekioReceLinkLevelRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey() As TekioReceLinkLevelRow
            Return CType(Me.Rows.Find(New Object() {}), TekioReceLinkLevelRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars runs after the base clone so the cached fields refer to the clone's columns and
        ''' not to the source table's.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As TekioReceLinkLevelTable = CType(MyBase.Clone, TekioReceLinkLevelTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New TekioReceLinkLevelTable
        End Function

        ''' <summary>
        ''' Looks each of the eleven columns up by the names InitClass gives them; renaming a column
        ''' in InitClass without changing it here leaves that field Nothing in clones.
        ''' </summary>
        Friend Sub InitVars()
            m_Wrd_wrd_codeColumn = Me.Columns("Wrd_wrd_code")
            m_Wrd_nameColumn = Me.Columns("Wrd_name")
            m_Wrd_rece_codeColumn = Me.Columns("Wrd_rece_code")
            m_Wrd_rece_matchingColumn = Me.Columns("Wrd_rece_matching")
            m_Link_levelColumn = Me.Columns("Link_level")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Columns are added in this order, so Wrd_wrd_code has ordinal 0 and Data_state has
        ''' ordinal 10.
        ''' </summary>
        Friend Sub InitClass()
            m_Wrd_wrd_codeColumn = New DataColumn("Wrd_wrd_code", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_wrd_codeColumn)
            ' Wrd_wrd_code and Wrd_rece_code are required, while the name, matching and link level
            ' columns accept DBNull.
            m_Wrd_wrd_codeColumn.AllowDBNull = False
            m_Wrd_wrd_codeColumn.Caption = "Wrd_wrd_code"
            m_Wrd_nameColumn = New DataColumn("Wrd_name", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_nameColumn)
            m_Wrd_nameColumn.AllowDBNull = True
            m_Wrd_nameColumn.Caption = "Wrd_name"
            m_Wrd_rece_codeColumn = New DataColumn("Wrd_rece_code", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_rece_codeColumn)
            m_Wrd_rece_codeColumn.AllowDBNull = False
            m_Wrd_rece_codeColumn.Caption = "Wrd_rece_code"
            m_Wrd_rece_matchingColumn = New DataColumn("Wrd_rece_matching", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Wrd_rece_matchingColumn)
            m_Wrd_rece_matchingColumn.AllowDBNull = True
            m_Wrd_rece_matchingColumn.Caption = "Wrd_rece_matching"
            m_Link_levelColumn = New DataColumn("Link_level", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Link_levelColumn)
            m_Link_levelColumn.AllowDBNull = True
            m_Link_levelColumn.Caption = "Link_level"
            ' Base_id is the only nullable integer column; the create and update user ids below
            ' are integers that must be set.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' Both date columns are required, so a row must have Create_date and Update_date set
            ' before it is added.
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
            ' Data_state stores the DataState enum type itself, so values assigned to it are
            ' converted to that enum.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with every column at its default; required columns must be
        ''' filled before AddTekioReceLinkLevelRow is called.
        ''' </summary>
        Public Function NewTekioReceLinkLevelRow() As TekioReceLinkLevelRow
            Return CType(Me.NewRow, TekioReceLinkLevelRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TekioReceLinkLevelRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TekioReceLinkLevelRow)
        End Function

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
        ''' Removes the row outright instead of marking it Deleted, so a data adapter has no deleted
        ''' state to apply for it.
        ''' </summary>
        Public Sub RemoveTekioReceLinkLevelRow(ByVal row As TekioReceLinkLevelRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row, sets it from a one-item array, attaches it and returns it.
        ''' </summary>
        Public Function AddTekioReceLinkLevelRow() As TekioReceLinkLevelRow
            Dim rowTekioReceLinkLevelRow As TekioReceLinkLevelRow = CType(Me.NewRow, TekioReceLinkLevelRow)
            With rowTekioReceLinkLevelRow
                ' Only ordinal 0, Wrd_wrd_code, is set, to 0; Rows.Add then applies the
                ' AllowDBNull checks to every other column.
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(rowTekioReceLinkLevelRow)
            Return rowTekioReceLinkLevelRow
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Templatemst_v6Table
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects for the twelve template columns, set by InitClass or by InitVars
        ''' after cloning, and left Nothing by the copy constructor.
        ''' </summary>
        Private m_Template_codeColumn As DataColumn
        Private m_Template_seqColumn As DataColumn
        Private m_Template_nameColumn As DataColumn
        Private m_Jpg_image_noColumn As DataColumn
        Private m_Pnp_image_noColumn As DataColumn
        Private m_Clinic_kbColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Names the table and builds its twelve columns through InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Templatemst_v6Table")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings, using the same rule of copying a setting only when it
        ''' differs from the DataSet; the source table's DataSet must not be Nothing.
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

        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Safe to cast because NewRowFromBuilder creates only Templatemst_v6Row instances for this
        ''' table.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Templatemst_v6Row
            Get
                Return CType(Me.Rows(index), Templatemst_v6Row)
            End Get
        End Property

        Friend ReadOnly Property Template_codeColumn() As DataColumn
            Get
                Return m_Template_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Template_seqColumn() As DataColumn
            Get
                Return m_Template_seqColumn
            End Get
        End Property

        Friend ReadOnly Property Template_nameColumn() As DataColumn
            Get
                Return m_Template_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Jpg_image_noColumn() As DataColumn
            Get
                Return m_Jpg_image_noColumn
            End Get
        End Property

        Friend ReadOnly Property Pnp_image_noColumn() As DataColumn
            Get
                Return m_Pnp_image_noColumn
            End Get
        End Property

        Friend ReadOnly Property Clinic_kbColumn() As DataColumn
            Get
                Return m_Clinic_kbColumn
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
        ''' The row must come from this table's NewTemplatemst_v6Row; Rows.Add enforces the required
        ''' Template_code, create, update and Data_state columns.
        ''' </summary>
        Public Sub AddTemplatemst_v6Row(ByVal row As Templatemst_v6Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The code is boxed into a one-item key array, and Rows.Find compares it with the table's
        ''' PrimaryKey columns, returning Nothing when no row matches; Rows.Find raises
        ''' MissingPrimaryKeyException if PrimaryKey is empty.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal template_code As Int32) As Templatemst_v6Row
            Return CType(Me.Rows.Find(New Object() {template_code}), Templatemst_v6Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base clone, InitVars binds the cached fields to the clone's columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Templatemst_v6Table = CType(MyBase.Clone, Templatemst_v6Table)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Templatemst_v6Table
        End Function

        ''' <summary>
        ''' Each lookup uses the exact name given in InitClass; a missing name leaves that field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_Template_codeColumn = Me.Columns("Template_code")
            m_Template_seqColumn = Me.Columns("Template_seq")
            m_Template_nameColumn = Me.Columns("Template_name")
            m_Jpg_image_noColumn = Me.Columns("Jpg_image_no")
            m_Pnp_image_noColumn = Me.Columns("Pnp_image_no")
            m_Clinic_kbColumn = Me.Columns("Clinic_kb")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Template_code is added first and so has ordinal 0, which is the column that
        ''' AddTemplatemst_v6Row fills.
        ''' </summary>
        Friend Sub InitClass()
            ' Template_code is Int32 and required, matching the Int32 parameter FindByPrimaryKey
            ' takes.
            m_Template_codeColumn = New DataColumn("Template_code", GetType(Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Template_codeColumn)
            m_Template_codeColumn.AllowDBNull = False
            m_Template_codeColumn.Caption = "Template_code"
            m_Template_seqColumn = New DataColumn("Template_seq", GetType(Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Template_seqColumn)
            m_Template_seqColumn.AllowDBNull = True
            m_Template_seqColumn.Caption = "Template_seq"
            m_Template_nameColumn = New DataColumn("Template_name", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Template_nameColumn)
            m_Template_nameColumn.AllowDBNull = True
            m_Template_nameColumn.Caption = "Template_name"
            ' Both image number columns are nullable Int32, so rows may leave them unset.
            m_Jpg_image_noColumn = New DataColumn("Jpg_image_no", GetType(Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Jpg_image_noColumn)
            m_Jpg_image_noColumn.AllowDBNull = True
            m_Jpg_image_noColumn.Caption = "Jpg_image_no"
            m_Pnp_image_noColumn = New DataColumn("Pnp_image_no", GetType(Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Pnp_image_noColumn)
            m_Pnp_image_noColumn.AllowDBNull = True
            m_Pnp_image_noColumn.Caption = "Pnp_image_no"
            m_Clinic_kbColumn = New DataColumn("Clinic_kb", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Clinic_kbColumn)
            m_Clinic_kbColumn.AllowDBNull = True
            m_Clinic_kbColumn.Caption = "Clinic_kb"
            ' Base_id is nullable, unlike the create and update user id columns that follow.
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
            ' Data_state holds the DataState enum type, and like the four create and update
            ' columns it must be set before the row is added.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with default values; it is not in Rows until it is passed
        ''' to AddTemplatemst_v6Row.
        ''' </summary>
        Public Function NewTemplatemst_v6Row() As Templatemst_v6Row
            Return CType(Me.NewRow, Templatemst_v6Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Templatemst_v6Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Templatemst_v6Row)
        End Function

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
        ''' Removes the row from the collection at once instead of marking it Deleted.
        ''' </summary>
        Public Sub RemoveTemplatemst_v6Row(ByVal row As Templatemst_v6Row)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row, sets Template_code from a one-item array, attaches it and returns it.
        ''' </summary>
        Public Function AddTemplatemst_v6Row() As Templatemst_v6Row
            Dim rowTemplatemst_v6Row As Templatemst_v6Row = CType(Me.NewRow, Templatemst_v6Row)
            With rowTemplatemst_v6Row
                ' ItemArray assigns by ordinal, so 0 goes to Template_code, and Rows.Add then
                ' checks the remaining required columns.
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(rowTemplatemst_v6Row)
            Return rowTemplatemst_v6Row
        End Function
    End Class

End Namespace
