' Defines a strongly typed ADO.NET DataTable with fourteen columns whose rows are InclusiveRow
' objects. InitClass builds the columns in a fixed order and caches each DataColumn in a field,
' and the Friend column properties hand those cached objects to other code. InitVars rebinds the
' same fields by column name when the columns were not made by InitClass, as after Clone. Every
' row is created through NewRowFromBuilder, so rows from NewRow, NewInclusiveRow and the
' AddInclusiveRow overloads are all InclusiveRow instances, which lets the indexer and
' FindByPrimaryKey cast without failing.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema
#Region "包括試薬マスター"
    ''' <summary>
    ''' The debugger steps over every member of this class, so breakpoints set inside it are not
    ''' stopped at while stepping through callers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class InclusiveTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "InclusiveTable"
        ''' <summary>
        ''' These fields cache the table's columns so typed access skips a lookup by name; they are
        ''' only valid after InitClass or InitVars has run on this instance.
        ''' </summary>
        Private m_Henkou_kbnColumn As DataColumn
        Private m_Group_noColumn As DataColumn
        Private m_Master_codeColumn As DataColumn
        Private m_Master_nameColumn As DataColumn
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
        ''' Parameterless construction is the only path that builds the schema; CreateInstance
        ''' relies on it so that cloned tables start from the same fourteen columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("InclusiveTable")
            Call InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns and leaves every
        ''' column field Nothing, so columns must be added and InitVars called before the column
        ''' properties return anything; table must belong to a DataSet or reading table.DataSet
        ''' fails.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Each of these three settings is copied only when the source overrides its DataSet's
            ' value; otherwise this table keeps its own default and can take the value from
            ' whatever DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then _
                Me.CaseSensitive = table.CaseSensitive
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then _
                Me.Locale = table.Locale
            If (table.Namespace <> table.DataSet.Namespace) Then _
                Me.Namespace = table.Namespace
            ' Prefix, MinimumCapacity and DisplayExpression have no DataSet-level counterpart and
            ' are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from property grids and designers; it reports the same number as Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return MyBase.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at index to the typed row; an index outside 0 to Count minus 1 raises the
        ''' collection's own index error.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As InclusiveRow
            Get
                Return CType(MyBase.Rows(index), InclusiveRow)
            End Get
        End Property

        ''' <summary>
        ''' The column properties are Friend so that typed row code in the same assembly can read
        ''' and write fields by DataColumn instead of by name.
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
        ''' Adds a row made by NewInclusiveRow; the row has to be detached from any table first and
        ''' must satisfy every AllowDBNull False column when it is added.
        ''' </summary>
        Public Overloads Sub AddInclusiveRow(ByVal row As InclusiveRow)
            MyBase.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches on the table's PrimaryKey, which InitClass does not set, so a key of
        ''' Group_no, Master_code and Start_date in that order has to be in place before calling;
        ''' the values are matched by position, and Nothing comes back when no row matches.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey(ByVal group_no As String, ByVal master_code As String, ByVal start_date As Date) As InclusiveRow
            Return CType(MyBase.Rows.Find(New Object() {group_no, master_code, start_date}), InclusiveRow)
        End Function

        ''' <summary>
        ''' Makes For Each over the table itself walk its rows; items come out typed as Object and
        ''' need a cast to InclusiveRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return MyBase.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new instance, and InitVars then points the
        ''' cached column fields at the clone's own columns so its typed accessors do not refer to
        ''' this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As InclusiveTable = CType(MyBase.Clone, InclusiveTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Called by the base class during Clone so the copy is an InclusiveTable rather than a
        ''' plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New InclusiveTable()
        End Function

        ''' <summary>
        ''' Looks columns up by exact name; a column missing under any of these names leaves its
        ''' field Nothing instead of raising an error.
        ''' </summary>
        Friend Sub InitVars()
            m_Henkou_kbnColumn = MyBase.Columns("Henkou_kbn")
            m_Group_noColumn = MyBase.Columns("Group_no")
            m_Master_codeColumn = MyBase.Columns("Master_code")
            m_Master_nameColumn = MyBase.Columns("Master_name")
            m_Other1Column = MyBase.Columns("Other1")
            m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
            m_Haishi_dateColumn = MyBase.Columns("Haishi_date")
            m_Start_dateColumn = MyBase.Columns("Start_date")
            m_End_dateColumn = MyBase.Columns("End_date")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Column order here sets ItemArray positions, so inserting or moving a column shifts every
        ''' positional assignment such as the one in AddInclusiveRow.
        ''' </summary>
        Friend Sub InitClass()
            m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Henkou_kbnColumn)
            m_Henkou_kbnColumn.AllowDBNull = True
            m_Henkou_kbnColumn.Caption = "Henkou_kbn"
            m_Group_noColumn = New DataColumn("Group_no", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Group_noColumn)
            ' Group_no, Master_code and Start_date refuse DBNull, matching the three values
            ' FindByPrimaryKey passes as the key.
            m_Group_noColumn.AllowDBNull = False
            m_Group_noColumn.Caption = "Group_no"
            m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Master_codeColumn)
            m_Master_codeColumn.AllowDBNull = False
            m_Master_codeColumn.Caption = "Master_code"
            m_Master_nameColumn = New DataColumn("Master_name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Master_nameColumn)
            m_Master_nameColumn.AllowDBNull = True
            m_Master_nameColumn.Caption = "Master_name"
            m_Other1Column = New DataColumn("Other1", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Other1Column)
            m_Other1Column.AllowDBNull = True
            m_Other1Column.Caption = "Other1"
            ' Henkou_date and Haishi_date hold strings, unlike Start_date and End_date, which hold
            ' Date values.
            m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Henkou_dateColumn)
            m_Henkou_dateColumn.AllowDBNull = True
            m_Henkou_dateColumn.Caption = "Henkou_date"
            m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Haishi_dateColumn)
            m_Haishi_dateColumn.AllowDBNull = True
            m_Haishi_dateColumn.Caption = "Haishi_date"
            m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Start_dateColumn)
            m_Start_dateColumn.AllowDBNull = False
            m_Start_dateColumn.Caption = "Start_date"
            m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_End_dateColumn)
            m_End_dateColumn.AllowDBNull = True
            m_End_dateColumn.Caption = "End_date"
            ' Creation and update stamps are all required, so rows must have them filled before
            ' they are added.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Holds values of the DataState enum and cannot be DBNull, so every added row needs a
            ' state assigned.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Creates a detached row with this table's schema; it is not in Rows until
        ''' AddInclusiveRow(row) is called.
        ''' </summary>
        Public Function NewInclusiveRow() As InclusiveRow
            Return CType(MyBase.NewRow, InclusiveRow)
        End Function

        ''' <summary>
        ''' The base class calls this for every new row, which is what makes each row in this table
        ''' an InclusiveRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InclusiveRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base class the row type to use when it builds arrays of this table's rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(InclusiveRow)
        End Function

        ''' <summary>
        ''' These four overrides only pass the event to the base class, so the RowChanged,
        ''' RowChanging, RowDeleted and RowDeleting events still fire unchanged.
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
        ''' so no pending deletion is left for a data adapter to send.
        ''' </summary>
        Public Sub RemoveInclusiveRow(ByVal row As InclusiveRow)
            MyBase.Rows.Remove(row)
        End Sub

        Public Overloads Function AddInclusiveRow() As InclusiveRow
            Dim rowInclusiveRow As InclusiveRow = CType(MyBase.NewRow, InclusiveRow)
            ' A one-element ItemArray sets only the first column, Henkou_kbn, to 0 converted to
            ' its String type, and leaves the other thirteen columns at their defaults.
            rowInclusiveRow.ItemArray = New Object() {0}
            MyBase.Rows.Add(rowInclusiveRow)
            Return rowInclusiveRow
        End Function

#End Region

    End Class

#End Region

End Namespace
