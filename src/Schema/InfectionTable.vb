' Defines a strongly typed ADO.NET DataTable with twelve columns whose rows are InfectionRow
' objects. InitClass creates the columns and stores each in a field that the Friend column
' properties expose; InitVars finds the same columns again by name after Clone so the fields refer
' to the copy's columns. Rows are produced only through NewRowFromBuilder, so NewRow,
' NewInfectionRow and AddInfectionRow all give InfectionRow objects that the indexer and
' FindByPrimaryKey cast to. Lookup by key goes through Rows.Find on Infection_id alone.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema
#Region "感染マスター"
    ''' <summary>
    ''' The debugger does not stop inside this class when stepping; its members run as one step.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class InfectionTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "InfectionTable"
        ''' <summary>
        ''' Cached column references, filled by InitClass when the table builds its own schema or by
        ''' InitVars when the columns already exist.
        ''' </summary>
        Private m_Infection_idColumn As DataColumn
        Private m_Infection_nameColumn As DataColumn
        Private m_Infection_categoryColumn As DataColumn
        Private m_Back_colorColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Expire_dateColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds the full schema; CreateInstance uses this constructor, so clones begin with the
        ''' same twelve columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("InfectionTable")
            Call InitClass()
        End Sub

        ''' <summary>
        ''' Takes over table-level settings only, with no columns, so the column fields stay Nothing
        ''' until columns are added and InitVars runs; the source table has to be inside a DataSet
        ''' because its DataSet settings are read.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only where the source differs from
            ' its DataSet, so inherited values are not pinned on this table.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then _
                Me.CaseSensitive = table.CaseSensitive
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then _
                Me.Locale = table.Locale
            If (table.Namespace <> table.DataSet.Namespace) Then _
                Me.Namespace = table.Namespace
            ' These three settings are copied whatever their value.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Not shown in designers or property grids; it equals Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return MyBase.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the row at index as an InfectionRow; the cast holds because every row here comes
        ''' from NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As InfectionRow
            Get
                Return CType(MyBase.Rows(index), InfectionRow)
            End Get
        End Property

        ''' <summary>
        ''' Friend column accessors let typed row code in this assembly address fields by
        ''' DataColumn.
        ''' </summary>
        Friend ReadOnly Property Infection_idColumn() As DataColumn
            Get
                Return m_Infection_idColumn
            End Get
        End Property

        Friend ReadOnly Property Infection_nameColumn() As DataColumn
            Get
                Return m_Infection_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Infection_categoryColumn() As DataColumn
            Get
                Return m_Infection_categoryColumn
            End Get
        End Property

        Friend ReadOnly Property Back_colorColumn() As DataColumn
            Get
                Return m_Back_colorColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Expire_dateColumn() As DataColumn
            Get
                Return m_Expire_dateColumn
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
        ''' The row has to be detached and carry values for every column that refuses DBNull when it
        ''' is added.
        ''' </summary>
        Public Overloads Sub AddInfectionRow(ByVal row As InfectionRow)
            MyBase.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find requires a PrimaryKey on the table, and InitClass sets none, so Infection_id
        ''' must be made the key before calling; a missing id returns Nothing.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey(ByVal infection_id As Integer) As InfectionRow
            Return CType(MyBase.Rows.Find(New Object() {infection_id}), InfectionRow)
        End Function

        ''' <summary>
        ''' Lets For Each run directly over the table, yielding its rows as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return MyBase.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base copies the schema, InitVars rebinds every cached field to the clone's
        ''' columns so they do not point at this table's.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As InfectionTable = CType(MyBase.Clone, InfectionTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Used by the base class when cloning so the copy keeps this typed class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New InfectionTable()
        End Function

        ''' <summary>
        ''' Each lookup uses the exact column name; an absent name leaves that field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_Infection_idColumn = MyBase.Columns("Infection_id")
            m_Infection_nameColumn = MyBase.Columns("Infection_name")
            m_Infection_categoryColumn = MyBase.Columns("Infection_category")
            m_Back_colorColumn = MyBase.Columns("Back_color")
            m_SeqColumn = MyBase.Columns("Seq")
            m_Expire_dateColumn = MyBase.Columns("Expire_date")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Columns are added in ItemArray order, so Infection_id is position 0, the position
        ''' AddInfectionRow fills.
        ''' </summary>
        Friend Sub InitClass()
            ' Infection_id is an Integer that refuses DBNull, the sole value FindByPrimaryKey
            ' matches on.
            m_Infection_idColumn = New DataColumn("Infection_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Infection_idColumn)
            m_Infection_idColumn.AllowDBNull = False
            m_Infection_idColumn.Caption = "Infection_id"
            m_Infection_nameColumn = New DataColumn("Infection_name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Infection_nameColumn)
            m_Infection_nameColumn.AllowDBNull = True
            m_Infection_nameColumn.Caption = "Infection_name"
            ' Holds InfectionCategory enum values and may be DBNull.
            m_Infection_categoryColumn = New DataColumn("Infection_category", GetType(FENDAZA.Common.Enums.InfectionCategory), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Infection_categoryColumn)
            m_Infection_categoryColumn.AllowDBNull = True
            m_Infection_categoryColumn.Caption = "Infection_category"
            ' Back_color is a nullable Integer, while Seq below is required.
            m_Back_colorColumn = New DataColumn("Back_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Back_colorColumn)
            m_Back_colorColumn.AllowDBNull = True
            m_Back_colorColumn.Caption = "Back_color"
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' The creation and update stamps and Data_state all refuse DBNull and must be set
            ' before a row is added.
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
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached row with this schema; it joins Rows only through
        ''' AddInfectionRow(row).
        ''' </summary>
        Public Function NewInfectionRow() As InfectionRow
            Return CType(MyBase.NewRow, InfectionRow)
        End Function

        ''' <summary>
        ''' Called by the base class for each new row, so every row in the table is an InfectionRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InfectionRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds arrays of rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(InfectionRow)
        End Function

        ''' <summary>
        ''' Each of these overrides just passes the event on, so the table's row events fire as
        ''' usual.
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
        ''' Removes the row outright instead of marking it Deleted, so no pending deletion remains
        ''' for a data adapter.
        ''' </summary>
        Public Sub RemoveInfectionRow(ByVal row As InfectionRow)
            MyBase.Rows.Remove(row)
        End Sub

        Public Overloads Function AddInfectionRow() As InfectionRow
            Dim rowInfectionRow As InfectionRow = CType(MyBase.NewRow, InfectionRow)
            ' Only the first column, Infection_id, is given 0; the remaining eleven columns keep
            ' their defaults.
            rowInfectionRow.ItemArray = New Object() {0}
            MyBase.Rows.Add(rowInfectionRow)
            Return rowInfectionRow
        End Function

#End Region

    End Class

#End Region

End Namespace
