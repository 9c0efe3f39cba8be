' Defines a typed DataTable for Interview_questionRow rows, with eleven columns that InitClass
' creates and stores in private fields. A new table gets its columns from InitClass. A clone gets
' its columns from the base copy and then has its fields rebound by name through InitVars. NewRow
' goes through NewRowFromBuilder, so every row is an Interview_questionRow, which the indexer,
' FindByPrimaryKey and the Add helpers rely on when they cast. ItemArray positions follow the
' order in which InitClass adds the columns.
Option Strict Off
Option Explicit On

Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics

Namespace Schema

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Interview_questionTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Instance fields, so each table has its own column references; its InitClass or InitVars
        ''' assigns them.
        ''' </summary>
        Private m_Interview_question_idColumn As DataColumn
        Private m_Interview_question_textColumn As DataColumn
        Private m_Interview_question_noColumn As DataColumn
        Private m_HiddenColumn As DataColumn
        Private m_Selection_typeColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

#Region "Constructor"

        ''' <summary>
        ''' Uses the fixed name Interview_questionTable and runs InitClass, so all eleven column
        ''' fields are set before the constructor returns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Interview_questionTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Takes only table-level settings from another table and builds no columns, so the column
        ''' fields are Nothing afterwards. The source table must have a DataSet, since every
        ''' comparison reads table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.new(table.TableName)
            ' Each of these three settings is copied only when the source differs from its
            ' DataSet; when they match, this table keeps its own default.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Comparing ToString results treats cultures with the same name as equal, even when
            ' they are different CultureInfo objects.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied with no test against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

#End Region

        ''' <summary>
        ''' Not shown in designers. The value is Rows.Count, which still counts rows marked Deleted
        ''' until changes are accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

#Region "Default Indexer"

        ''' <summary>
        ''' The cast holds for rows this table created through NewRowFromBuilder. An index of Count
        ''' or more, or below 0, makes Rows throw IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Interview_questionRow
            Get
                Return CType(Me.Rows(index), Interview_questionRow)
            End Get
        End Property

#End Region

#Region "Schema"

        ''' <summary>
        ''' Returns the cached column. It is Nothing on an instance built with the copying
        ''' constructor until InitClass or InitVars runs.
        ''' </summary>
        Friend ReadOnly Property Interview_question_idColumn() As DataColumn
            Get
                Return m_Interview_question_idColumn
            End Get
        End Property

        Friend ReadOnly Property Interview_question_textColumn() As DataColumn
            Get
                Return m_Interview_question_textColumn
            End Get
        End Property

        Friend ReadOnly Property Interview_question_noColumn() As DataColumn
            Get
                Return m_Interview_question_noColumn
            End Get
        End Property

        Friend ReadOnly Property HiddenColumn() As DataColumn
            Get
                Return m_HiddenColumn
            End Get
        End Property

        Friend ReadOnly Property Selection_typeColumn() As DataColumn
            Get
                Return m_Selection_typeColumn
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
        ''' Adds a detached row. Rows.Add throws if the row is already in this table or in another
        ''' one.
        ''' </summary>
        Public Sub AddInterview_questionRow(ByVal row As Interview_questionRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Looks the id up through the table's PrimaryKey and returns Nothing when no row matches.
        ''' InitClass assigns no PrimaryKey, so without one set elsewhere Rows.Find throws
        ''' MissingPrimaryKeyException.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal interview_question_id As Integer) As Interview_questionRow
            Return CType(Me.Rows.Find(New Object() {interview_question_id}), Interview_questionRow)
        End Function

        ''' <summary>
        ''' For Each over the table yields the DataRow objects in Rows, each an
        ''' Interview_questionRow.
        ''' </summary>
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance, so the cast holds; InitVars then
        ''' points the column fields at the clone's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Interview_questionTable = CType(MyBase.Clone, Interview_questionTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this during cloning, so the copy is an Interview_questionTable and
        ''' the cast in Clone does not fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Interview_questionTable
        End Function

        ''' <summary>
        ''' Looks each column up by the name InitClass gave it. A renamed or missing column leaves
        ''' its field Nothing and does not raise an error here.
        ''' </summary>
        Friend Sub InitVars()
            m_Interview_question_idColumn = Me.Columns("Interview_question_id")
            m_Interview_question_textColumn = Me.Columns("Interview_question_text")
            m_Interview_question_noColumn = Me.Columns("Interview_question_no")
            m_HiddenColumn = Me.Columns("Hidden")
            m_Selection_typeColumn = Me.Columns("Selection_type")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of these additions sets the ordinals: Interview_question_id is 0,
        ''' Interview_question_text is 1, Interview_question_no is 2, and Data_state is last at 10.
        ''' Every column sets AllowDBNull False and captions itself with its name.
        ''' </summary>
        Friend Sub InitClass()
            m_Interview_question_idColumn = New DataColumn("Interview_question_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Interview_question_idColumn)
            m_Interview_question_idColumn.AllowDBNull = False
            m_Interview_question_idColumn.Caption = "Interview_question_id"
            ' Interview_question_text is the only String column. An empty string passes, because
            ' AllowDBNull refuses only DBNull.
            m_Interview_question_textColumn = New DataColumn("Interview_question_text", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Interview_question_textColumn)
            m_Interview_question_textColumn.AllowDBNull = False
            m_Interview_question_textColumn.Caption = "Interview_question_text"
            m_Interview_question_noColumn = New DataColumn("Interview_question_no", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Interview_question_noColumn)
            m_Interview_question_noColumn.AllowDBNull = False
            m_Interview_question_noColumn.Caption = "Interview_question_no"
            m_HiddenColumn = New DataColumn("Hidden", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_HiddenColumn)
            m_HiddenColumn.AllowDBNull = False
            m_HiddenColumn.Caption = "Hidden"
            ' Selection_type takes its type from the Enums.SelectionType enum, not Int32, so the
            ' column reports that enum as its DataType.
            m_Selection_typeColumn = New DataColumn("Selection_type", GetType(Enums.SelectionType), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Selection_typeColumn)
            m_Selection_typeColumn.AllowDBNull = False
            m_Selection_typeColumn.Caption = "Selection_type"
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
            ' Data_state is the second enum-typed column here, using Enums.DataState as the choice
            ' table does.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached row shaped to this table. It joins Rows only when
        ''' AddInterview_questionRow or Rows.Add is called.
        ''' </summary>
        Public Function NewInterview_questionRow() As Interview_questionRow
            Return CType(Me.NewRow, Interview_questionRow)
        End Function

        ''' <summary>
        ''' NewRow relies on this override to build each row as an Interview_questionRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Interview_questionRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base class the row type, consistent with NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Interview_questionRow)
        End Function

        ''' <summary>
        ''' The event overrides only pass through to the base class, which raises RowChanged,
        ''' RowChanging, RowDeleted and RowDeleting; removing a MyBase call would stop the matching
        ''' event.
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
        ''' Removes the row outright rather than calling Delete, so its RowState never becomes
        ''' Deleted and nothing is recorded for a later update.
        ''' </summary>
        Public Sub RemoveInterview_questionRow(ByVal row As Interview_questionRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row, sets only ItemArray position 0, which is Interview_question_id, to 0,
        ''' adds the row and returns it. The other columns keep their NewRow values.
        ''' </summary>
        Public Function AddInterview_questionRow() As Interview_questionRow
            Dim ret As Interview_questionRow = CType(Me.NewRow, Interview_questionRow)
            ' With a primary key on Interview_question_id, a second call gives another row id 0
            ' and Rows.Add throws ConstraintException.
            ret.ItemArray = New Object() {0}
            Me.Rows.Add(ret)
            Return ret
        End Function

    End Class

End Namespace
