' Defines a typed DataTable whose rows are KinkiReceLinkRow objects and whose ten columns
' InitClass creates in a fixed order when the parameterless constructor runs. The column fields
' are the state the members share: InitClass creates them, and InitVars rebinds them by name to
' columns already in the collection, as Clone needs. Rows come from NewKinkiReceLinkRow, which the
' base NewRow routes through NewRowFromBuilder. They are attached with AddKinkiReceLinkRow and
' read back through the Item indexer or by For Each over the table.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
''' The debugger steps over these members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class KinkiReceLinkTable
	Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable


	''' <summary>
	''' These column fields belong to this instance, and its own InitClass or InitVars decides
	''' which columns they point at.
	''' </summary>
	Private m_Wrd_wrd_codeColumn As System.Data.DataColumn
	Private m_Wrd_nameColumn As System.Data.DataColumn
	Private m_Wrd_rece_codeColumn As System.Data.DataColumn
	Private m_Wrd_rece_matchingColumn As System.Data.DataColumn
	Private m_Base_idColumn As System.Data.DataColumn
	Private m_Create_dateColumn As System.Data.DataColumn
	Private m_Create_user_idColumn As System.Data.DataColumn
	Private m_Update_dateColumn As System.Data.DataColumn
	Private m_Update_user_idColumn As System.Data.DataColumn
	Private m_Data_stateColumn As System.Data.DataColumn


    ''' <summary>
    ''' The table name is fixed, and InitClass runs here so that every column field is set before
    ''' any row is created.
    ''' </summary>
    Friend Sub New()
		MyBase.New("KinkiReceLinkTable")
		Me.InitClass()
	End Sub

	''' <summary>
	''' Copies table settings from an existing table but adds no columns, so the column fields stay
	''' Nothing until InitVars runs on a table that holds the named columns; table.DataSet must not
	''' be Nothing, since every comparison reads it.
	''' </summary>
	Friend Sub New(ByVal table As System.Data.DataTable)
		MyBase.New(table.TableName)
		' A setting is copied only when it differs from the DataSet's, so one equal to the
		' DataSet's stays inherited instead of being fixed on this table.
		If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
			Me.CaseSensitive = table.CaseSensitive
		End If
		' Locales are compared by culture name through ToString, so two CultureInfo objects for
		' "en-US" count as equal and nothing is copied.
		If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
			Me.Locale = table.Locale
		End If
		If (table.Namespace <> table.DataSet.Namespace) Then
			Me.Namespace = table.Namespace
		End If
		Me.Prefix = table.Prefix
		Me.MinimumCapacity = table.MinimumCapacity
		Me.DisplayExpression = table.DisplayExpression
	End Sub

    <System.ComponentModel.Browsable(False)> _
	Public ReadOnly Property Count() As Integer
		Get
			' Browsable(False) hides this from property grids; it equals Rows.Count, which is 0
			' for an empty table.
			Return Me.Rows.Count
		End Get
	End Property

	''' <summary>
	''' Throws when index is outside 0 to Count minus 1; the cast holds because NewRowFromBuilder
	''' makes every row of this table a KinkiReceLinkRow.
	''' </summary>
	Default Public ReadOnly Property Item(ByVal index As Integer) As KinkiReceLinkRow
		Get
			Return CType(Me.Rows(index), KinkiReceLinkRow)
		End Get
	End Property

	''' <summary>
	''' This and the other column accessors return Nothing after the copy constructor until InitVars
	''' has run.
	''' </summary>
	Friend ReadOnly Property Wrd_wrd_codeColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_wrd_codeColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_nameColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_nameColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_rece_codeColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_rece_codeColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_rece_matchingColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_rece_matchingColumn
		End Get
	End Property

	Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
		Get
			Return m_Base_idColumn
		End Get
	End Property

	Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
		Get
			Return m_Create_dateColumn
		End Get
	End Property

	Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
		Get
			Return m_Create_user_idColumn
		End Get
	End Property

	Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
		Get
			Return m_Update_dateColumn
		End Get
	End Property

	Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
		Get
			Return m_Update_user_idColumn
		End Get
	End Property

	Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
		Get
			Return m_Data_stateColumn
		End Get
	End Property

	''' <summary>
	''' The row must come from this table's NewKinkiReceLinkRow and not be attached yet; Rows.Add
	''' throws for a row of another table, for one already added, or when a column with AllowDBNull
	''' False still holds DBNull.
	''' </summary>
	Public Overloads Sub AddKinkiReceLinkRow(ByVal row As KinkiReceLinkRow)
		Me.Rows.Add(row)
	End Sub

	Public Overloads Function FindByPrimaryKey() As KinkiReceLinkRow
		Return CType(Me.Rows.Find(New Object(-1) {}), KinkiReceLinkRow)
	End Function

	''' <summary>
	''' Lets For Each run over the table itself; rows come in collection order, typed as Object, and
	''' each casts to KinkiReceLinkRow.
	''' </summary>
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return Me.Rows.GetEnumerator
	End Function

	''' <summary>
	''' InitVars repoints the column fields at the clone's columns by name.
	''' </summary>
	Public Overrides Function Clone() As System.Data.DataTable
		' MyBase.Clone builds the new table through CreateInstance, which is why this cast to
		' KinkiReceLinkTable succeeds.
		Dim cln As KinkiReceLinkTable = CType(MyBase.Clone, KinkiReceLinkTable)
		cln.InitVars()
		Return cln
	End Function

	Protected Overrides Function CreateInstance() As System.Data.DataTable
		Return New KinkiReceLinkTable
	End Function

	''' <summary>
	''' Columns(name) gives Nothing when no column has that name, so a missing column leaves its
	''' field Nothing instead of failing here.
	''' </summary>
	Friend Sub InitVars()
		m_Wrd_wrd_codeColumn = Me.Columns("Wrd_wrd_code")
		m_Wrd_nameColumn = Me.Columns("Wrd_name")
		m_Wrd_rece_codeColumn = Me.Columns("Wrd_rece_code")
		m_Wrd_rece_matchingColumn = Me.Columns("Wrd_rece_matching")
		m_Base_idColumn = Me.Columns("Base_id")
		m_Create_dateColumn = Me.Columns("Create_date")
		m_Create_user_idColumn = Me.Columns("Create_user_id")
		m_Update_dateColumn = Me.Columns("Update_date")
		m_Update_user_idColumn = Me.Columns("Update_user_id")
		m_Data_stateColumn = Me.Columns("Data_state")
	End Sub

	Friend Sub InitClass()
		' Add order sets the ordinals, Wrd_wrd_code at 0 through Data_state at 9; the AllowDBNull
		' False columns are both codes, both dates, both user ids and Data_state, so a row with
		' only the two codes set is refused by Rows.Add while Create_date is DBNull.
		m_Wrd_wrd_codeColumn = New System.Data.DataColumn("Wrd_wrd_code", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_wrd_codeColumn)
		m_Wrd_wrd_codeColumn.AllowDBNull = False
		m_Wrd_wrd_codeColumn.Caption = "Wrd_wrd_code"
		m_Wrd_nameColumn = New System.Data.DataColumn("Wrd_name", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_nameColumn)
		m_Wrd_nameColumn.AllowDBNull = True
		m_Wrd_nameColumn.Caption = "Wrd_name"
		m_Wrd_rece_codeColumn = New System.Data.DataColumn("Wrd_rece_code", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_rece_codeColumn)
		m_Wrd_rece_codeColumn.AllowDBNull = False
		m_Wrd_rece_codeColumn.Caption = "Wrd_rece_code"
		m_Wrd_rece_matchingColumn = New System.Data.DataColumn("Wrd_rece_matching", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_rece_matchingColumn)
		m_Wrd_rece_matchingColumn.AllowDBNull = True
		m_Wrd_rece_matchingColumn.Caption = "Wrd_rece_matching"
		m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Base_idColumn)
		m_Base_idColumn.AllowDBNull = True
		m_Base_idColumn.Caption = "Base_id"
		m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Create_dateColumn)
		m_Create_dateColumn.AllowDBNull = False
		m_Create_dateColumn.Caption = "Create_date"
		m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Create_user_idColumn)
		m_Create_user_idColumn.AllowDBNull = False
		m_Create_user_idColumn.Caption = "Create_user_id"
		m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Update_dateColumn)
		m_Update_dateColumn.AllowDBNull = False
		m_Update_dateColumn.Caption = "Update_date"
		m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Update_user_idColumn)
		m_Update_user_idColumn.AllowDBNull = False
		m_Update_user_idColumn.Caption = "Update_user_id"
		' Data_state stores FENDAZA.Common.Enums.DataState values, not a plain integer.
		m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Data_stateColumn)
		m_Data_stateColumn.AllowDBNull = False
		m_Data_stateColumn.Caption = "Data_state"
	End Sub

	''' <summary>
	''' Returns a detached row with every column DBNull; it is not counted in Rows until it is
	''' passed to AddKinkiReceLinkRow.
	''' </summary>
	Public Function NewKinkiReceLinkRow() As KinkiReceLinkRow
		Return CType(Me.NewRow, KinkiReceLinkRow)
	End Function

	''' <summary>
	''' The base NewRow calls this, which is how every row of this table gets the typed class.
	''' </summary>
	Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
		Return New KinkiReceLinkRow(builder)
	End Function

	''' <summary>
	''' The base class uses this type when it builds row arrays, so those arrays hold
	''' KinkiReceLinkRow elements.
	''' </summary>
	Protected Overrides Function GetRowType() As System.Type
		Return GetType(KinkiReceLinkRow)
	End Function

	''' <summary>
	''' This and the three overrides below only forward to the base, which raises the matching
	''' public event; dropping a MyBase call would keep that event from reaching handlers.
	''' </summary>
	Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowChanged(e)
	End Sub

	Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowChanging(e)
	End Sub

	Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowDeleted(e)
	End Sub

	Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowDeleting(e)
	End Sub

	''' <summary>
	''' Rows.Remove detaches the row at once instead of marking it Deleted, so no pending delete is
	''' left for a later update.
	''' </summary>
	Public Sub RemoveKinkiReceLinkRow(ByVal row As KinkiReceLinkRow)
		Me.Rows.Remove(row)
	End Sub

	Public Overloads Function AddKinkiReceLinkRow() As KinkiReceLinkRow
		Dim row As KinkiReceLinkRow = CType(Me.NewRow, KinkiReceLinkRow)
		row.ItemArray = New Object() {0}
		Me.Rows.Add(row)
		Return row
	End Function
End Class
End Namespace
