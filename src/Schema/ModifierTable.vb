' Defines a strongly typed DataTable for modifier records, whose rows are ModifierRow objects and
' whose twenty-eight columns each have a matching private field. The parameterless constructor
' runs InitClass, which creates the columns with their types and null rules and stores each one in
' its field; the Friend column properties then hand those fields to other code. The constructor
' taking a DataTable copies table-level settings only and builds no columns, so its fields stay
' Nothing until InitVars looks the columns up by name. Row creation goes through the base NewRow,
' which calls NewRowFromBuilder, so the casts in Item, FindByPrimaryKey and NewModifierRow rely on
' that override.
Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of stopping inside them, which keeps the
''' many one-line accessors out of step-by-step sessions.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ModifierTable
	Inherits DataTable
	Implements System.Collections.IEnumerable

	Public Const TABLE_NAME As String = "modifier"

#Region " Table Schema issues"

	''' <summary>
	''' All column fields belong to this instance, so its own InitClass or InitVars decides which
	''' DataColumn objects they point to.
	''' </summary>
	Private m_Henkou_kbnColumn As DataColumn
	Private m_Master_kindColumn As DataColumn
	Private m_Modifier_codeColumn As DataColumn
	Private m_Yobi1Column As DataColumn
	Private m_Yobi2Column As DataColumn
	Private m_Modifier_name_ketaColumn As DataColumn
	Private m_Modifier_nameColumn As DataColumn
	Private m_Yobi3Column As DataColumn
	Private m_Modifier_kananame_ketaColumn As DataColumn
	Private m_Modifier_kananameColumn As DataColumn
	Private m_Yobi4Column As DataColumn
	Private m_Modifier_name_henkouColumn As DataColumn
	Private m_Modifier_kananame_henkouColumn As DataColumn
	Private m_Syusai_dateColumn As DataColumn
	Private m_Henkou_dateColumn As DataColumn
	Private m_Haishi_dateColumn As DataColumn
	Private m_Modifier_kanribangoColumn As DataColumn
	Private m_Modifier_koukancodeColumn As DataColumn
	Private m_Modifier_kbnColumn As DataColumn
	Private m_User_flgColumn As DataColumn
	Private m_Start_dateColumn As DataColumn
	Private m_End_dateColumn As DataColumn
	Private m_Hidden_flagColumn As DataColumn
	Private m_Create_dateColumn As DataColumn
	Private m_Create_user_idColumn As DataColumn
	Private m_Update_dateColumn As DataColumn
	Private m_Update_user_idColumn As DataColumn
	Private m_Data_stateColumn As DataColumn

	''' <summary>
	''' Names the new table "ModifierTable" and builds the full column set at once, so every column
	''' field is set as soon as the constructor returns.
	''' </summary>
	Friend Sub New()
		MyBase.New("ModifierTable")
		Me.InitClass()
	End Sub

	''' <summary>
	''' Copies settings from an existing table without creating columns or rows, so InitVars has to
	''' run after columns are added before any column property returns a value. The table passed in
	''' must belong to a DataSet, because each comparison below reads table.DataSet.
	''' </summary>
	Friend Sub New(ByVal table As DataTable)
		MyBase.New(table.TableName)
		' A setting is copied only when it differs from the DataSet's value; when it matches, this
		' table keeps its own default instead of an explicit copy.
		If table.CaseSensitive <> table.DataSet.CaseSensitive Then
			Me.CaseSensitive = table.CaseSensitive
		End If
		' Locales are compared by their culture names, so a table using "ja-JP" inside a DataSet
		' using "en-US" gets its Locale copied, while two equal names leave it alone.
		If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
			Me.Locale = table.Locale
		End If
		If table.Namespace <> table.DataSet.Namespace Then
			Me.Namespace = table.Namespace
		End If
		' Prefix, MinimumCapacity and DisplayExpression are copied every time, with no comparison
		' against the DataSet.
		Me.Prefix = table.Prefix
		Me.MinimumCapacity = table.MinimumCapacity
		Me.DisplayExpression = table.DisplayExpression
	End Sub

	''' <summary>
	''' Browsable(False) keeps Count out of designer property grids; the value is just the current
	''' number of rows, deleted-state rows included.
	''' </summary>
	<System.ComponentModel.Browsable(False)> _
	Public ReadOnly Property Count() As Integer
		Get
			Return Me.Rows.Count
		End Get
	End Property

#End Region


	''' <summary>
	''' Default indexer: table(i) returns the i-th row cast to ModifierRow. An index outside 0 to
	''' Count - 1 fails in the Rows collection, and the cast holds because rows come from
	''' NewRowFromBuilder.
	''' </summary>
	Default Public ReadOnly Property Item(ByVal index As Integer) As ModifierRow
		Get
			Return CType(Me.Rows(index), ModifierRow)
		End Get
	End Property
	''' <summary>
	''' Returns the field set by InitClass or InitVars; it stays Nothing for a table built with the
	''' DataTable-argument constructor until InitVars finds a column of that name. The other column
	''' properties below follow the same rule.
	''' </summary>
	Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
		Get
			Return m_Henkou_kbnColumn
		End Get
	End Property
	Friend ReadOnly Property Master_kindColumn() As DataColumn
		Get
			Return m_Master_kindColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_codeColumn() As DataColumn
		Get
			Return m_Modifier_codeColumn
		End Get
	End Property
	Friend ReadOnly Property Yobi1Column() As DataColumn
		Get
			Return m_Yobi1Column
		End Get
	End Property
	Friend ReadOnly Property Yobi2Column() As DataColumn
		Get
			Return m_Yobi2Column
		End Get
	End Property
	Friend ReadOnly Property Modifier_name_ketaColumn() As DataColumn
		Get
			Return m_Modifier_name_ketaColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_nameColumn() As DataColumn
		Get
			Return m_Modifier_nameColumn
		End Get
	End Property
	Friend ReadOnly Property Yobi3Column() As DataColumn
		Get
			Return m_Yobi3Column
		End Get
	End Property
	Friend ReadOnly Property Modifier_kananame_ketaColumn() As DataColumn
		Get
			Return m_Modifier_kananame_ketaColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_kananameColumn() As DataColumn
		Get
			Return m_Modifier_kananameColumn
		End Get
	End Property
	Friend ReadOnly Property Yobi4Column() As DataColumn
		Get
			Return m_Yobi4Column
		End Get
	End Property
	Friend ReadOnly Property Modifier_name_henkouColumn() As DataColumn
		Get
			Return m_Modifier_name_henkouColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_kananame_henkouColumn() As DataColumn
		Get
			Return m_Modifier_kananame_henkouColumn
		End Get
	End Property
	Friend ReadOnly Property Syusai_dateColumn() As DataColumn
		Get
			Return m_Syusai_dateColumn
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
	Friend ReadOnly Property Modifier_kanribangoColumn() As DataColumn
		Get
			Return m_Modifier_kanribangoColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_koukancodeColumn() As DataColumn
		Get
			Return m_Modifier_koukancodeColumn
		End Get
	End Property
	Friend ReadOnly Property Modifier_kbnColumn() As DataColumn
		Get
			Return m_Modifier_kbnColumn
		End Get
	End Property
	Friend ReadOnly Property User_flgColumn() As DataColumn
		Get
			Return m_User_flgColumn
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
	Friend ReadOnly Property Hidden_flagColumn() As DataColumn
		Get
			Return m_Hidden_flagColumn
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
	''' Adds a row that was created by this table, for example with NewModifierRow, and fills it
	''' before this call, since Rows.Add checks the column constraints at that point.
	''' </summary>
	Public Overloads Sub AddModifierRow(ByVal row As ModifierRow)
		Me.Rows.Add(row)
	End Sub

	''' <summary>
	''' Rows.Find matches values against the table's PrimaryKey columns in order, so the array has
	''' to list the code first and the start date second, the same order as that key. If no row
	''' matches, Find returns Nothing, and the cast passes Nothing through.
	''' </summary>
	Public Overloads Function FindByPrimaryKey(ByVal modifier_code As String, ByVal start_date As Date) As ModifierRow
		Return CType(Me.Rows.Find(New Object() {modifier_code, start_date}), ModifierRow)
	End Function

	''' <summary>
	''' Enumerates the Rows collection directly, so a For Each loop over the table yields each row
	''' as a DataRow object that can be cast to ModifierRow.
	''' </summary>
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return Me.Rows.GetEnumerator
	End Function

	''' <summary>
	''' MyBase.Clone builds the copy through CreateInstance. InitVars then points the column
	''' fields at the clone's columns.
	''' </summary>
	Public Overrides Function Clone() As DataTable
		' The base Clone copies the schema but no rows, so the clone starts empty.
		Dim cln As ModifierTable = CType(MyBase.Clone, ModifierTable)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' The base class calls this whenever it needs a fresh table of the same type, as in Clone;
	''' because it uses the parameterless constructor, the new instance already has the columns that
	''' InitClass adds.
	''' </summary>
	Protected Overrides Function CreateInstance() As DataTable
		Return New ModifierTable()
	End Function

	''' <summary>
	''' Looks up each column by its name in the current Columns collection and stores it in the
	''' matching field. A name that is not present leaves its field Nothing and raises no error, so
	''' these strings must stay the same as the names given in InitClass.
	''' </summary>
	Friend Sub InitVars()
		m_Henkou_kbnColumn = MyBase.Columns("Henkou_kbn")
		m_Master_kindColumn = MyBase.Columns("Master_kind")
		m_Modifier_codeColumn = MyBase.Columns("Modifier_code")
		m_Yobi1Column = MyBase.Columns("Yobi1")
		m_Yobi2Column = MyBase.Columns("Yobi2")
		m_Modifier_name_ketaColumn = MyBase.Columns("Modifier_name_keta")
		m_Modifier_nameColumn = MyBase.Columns("Modifier_name")
		m_Yobi3Column = MyBase.Columns("Yobi3")
		m_Modifier_kananame_ketaColumn = MyBase.Columns("Modifier_kananame_keta")
		m_Modifier_kananameColumn = MyBase.Columns("Modifier_kananame")
		m_Yobi4Column = MyBase.Columns("Yobi4")
		m_Modifier_name_henkouColumn = MyBase.Columns("Modifier_name_henkou")
		m_Modifier_kananame_henkouColumn = MyBase.Columns("Modifier_kananame_henkou")
		m_Syusai_dateColumn = MyBase.Columns("Syusai_date")
		m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
		m_Haishi_dateColumn = MyBase.Columns("Haishi_date")
		m_Modifier_kanribangoColumn = MyBase.Columns("Modifier_kanribango")
		m_Modifier_koukancodeColumn = MyBase.Columns("Modifier_koukancode")
		m_Modifier_kbnColumn = MyBase.Columns("Modifier_kbn")
		m_User_flgColumn = MyBase.Columns("User_flg")
		m_Start_dateColumn = MyBase.Columns("Start_date")
		m_End_dateColumn = MyBase.Columns("End_date")
		m_Hidden_flagColumn = MyBase.Columns("Hidden_flag")
		m_Create_dateColumn = MyBase.Columns("Create_date")
		m_Create_user_idColumn = MyBase.Columns("Create_user_id")
		m_Update_dateColumn = MyBase.Columns("Update_date")
		m_Update_user_idColumn = MyBase.Columns("Update_user_id")
		m_Data_stateColumn = MyBase.Columns("Data_state")
	End Sub

	''' <summary>
	''' Builds the schema in a fixed order: each column is created with its name and type, no
	''' expression and MappingType.Element (written as an XML element), then added, then given its
	''' null rule and a caption equal to its name. This order also sets each column's ordinal, which
	''' is the position ItemArray assignments use.
	''' </summary>
	Friend Sub InitClass()
		' Henkou_kbn is added first, so it is ordinal 0, the column that a one-element ItemArray
		' fills.
		m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Henkou_kbnColumn)
		m_Henkou_kbnColumn.AllowDBNull = True
		m_Henkou_kbnColumn.Caption = "Henkou_kbn"
		m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Master_kindColumn)
		m_Master_kindColumn.AllowDBNull = True
		m_Master_kindColumn.Caption = "Master_kind"
		m_Modifier_codeColumn = New DataColumn("Modifier_code", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_codeColumn)
		' Modifier_code is one of the few columns that reject DBNull; it is also the first value
		' FindByPrimaryKey looks up.
		m_Modifier_codeColumn.AllowDBNull = False
		m_Modifier_codeColumn.Caption = "Modifier_code"
		' The Yobi columns are not all the same type: Yobi1 and Yobi2 hold Integer, while Yobi3
		' and Yobi4 hold String.
		m_Yobi1Column = New DataColumn("Yobi1", GetType(Integer), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Yobi1Column)
		m_Yobi1Column.AllowDBNull = True
		m_Yobi1Column.Caption = "Yobi1"
		m_Yobi2Column = New DataColumn("Yobi2", GetType(Integer), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Yobi2Column)
		m_Yobi2Column.AllowDBNull = True
		m_Yobi2Column.Caption = "Yobi2"
		m_Modifier_name_ketaColumn = New DataColumn("Modifier_name_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_name_ketaColumn)
		m_Modifier_name_ketaColumn.AllowDBNull = True
		m_Modifier_name_ketaColumn.Caption = "Modifier_name_keta"
		m_Modifier_nameColumn = New DataColumn("Modifier_name", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_nameColumn)
		m_Modifier_nameColumn.AllowDBNull = True
		m_Modifier_nameColumn.Caption = "Modifier_name"
		m_Yobi3Column = New DataColumn("Yobi3", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Yobi3Column)
		m_Yobi3Column.AllowDBNull = True
		m_Yobi3Column.Caption = "Yobi3"
		m_Modifier_kananame_ketaColumn = New DataColumn("Modifier_kananame_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_kananame_ketaColumn)
		m_Modifier_kananame_ketaColumn.AllowDBNull = True
		m_Modifier_kananame_ketaColumn.Caption = "Modifier_kananame_keta"
		m_Modifier_kananameColumn = New DataColumn("Modifier_kananame", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_kananameColumn)
		m_Modifier_kananameColumn.AllowDBNull = True
		m_Modifier_kananameColumn.Caption = "Modifier_kananame"
		m_Yobi4Column = New DataColumn("Yobi4", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Yobi4Column)
		m_Yobi4Column.AllowDBNull = True
		m_Yobi4Column.Caption = "Yobi4"
		m_Modifier_name_henkouColumn = New DataColumn("Modifier_name_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_name_henkouColumn)
		m_Modifier_name_henkouColumn.AllowDBNull = True
		m_Modifier_name_henkouColumn.Caption = "Modifier_name_henkou"
		m_Modifier_kananame_henkouColumn = New DataColumn("Modifier_kananame_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_kananame_henkouColumn)
		m_Modifier_kananame_henkouColumn.AllowDBNull = True
		m_Modifier_kananame_henkouColumn.Caption = "Modifier_kananame_henkou"
		' Syusai_date, Henkou_date and Haishi_date are String columns, unlike Start_date and
		' End_date, which hold Date, so values stored here are not checked or compared as dates.
		m_Syusai_dateColumn = New DataColumn("Syusai_date", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Syusai_dateColumn)
		m_Syusai_dateColumn.AllowDBNull = True
		m_Syusai_dateColumn.Caption = "Syusai_date"
		m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Henkou_dateColumn)
		m_Henkou_dateColumn.AllowDBNull = True
		m_Henkou_dateColumn.Caption = "Henkou_date"
		m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Haishi_dateColumn)
		m_Haishi_dateColumn.AllowDBNull = True
		m_Haishi_dateColumn.Caption = "Haishi_date"
		m_Modifier_kanribangoColumn = New DataColumn("Modifier_kanribango", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_kanribangoColumn)
		m_Modifier_kanribangoColumn.AllowDBNull = True
		m_Modifier_kanribangoColumn.Caption = "Modifier_kanribango"
		m_Modifier_koukancodeColumn = New DataColumn("Modifier_koukancode", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_koukancodeColumn)
		m_Modifier_koukancodeColumn.AllowDBNull = True
		m_Modifier_koukancodeColumn.Caption = "Modifier_koukancode"
		m_Modifier_kbnColumn = New DataColumn("Modifier_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Modifier_kbnColumn)
		m_Modifier_kbnColumn.AllowDBNull = True
		m_Modifier_kbnColumn.Caption = "Modifier_kbn"
		m_User_flgColumn = New DataColumn("User_flg", GetType(Integer), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_User_flgColumn)
		m_User_flgColumn.AllowDBNull = True
		m_User_flgColumn.Caption = "User_flg"
		' Start_date rejects DBNull and is the second value FindByPrimaryKey looks up, while
		' End_date allows DBNull, so a row can have a start date with no end date.
		m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Start_dateColumn)
		m_Start_dateColumn.AllowDBNull = False
		m_Start_dateColumn.Caption = "Start_date"
		m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_End_dateColumn)
		m_End_dateColumn.AllowDBNull = True
		m_End_dateColumn.Caption = "End_date"
		' Hidden_flag is a Boolean that also allows DBNull, so code that reads it must handle
		' three states: True, False and DBNull.
		m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Hidden_flagColumn)
		m_Hidden_flagColumn.AllowDBNull = True
		m_Hidden_flagColumn.Caption = "Hidden_flag"
		' The four columns from Create_date to Update_user_id all reject DBNull, so a row must
		' have create and update stamps before it is added.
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
		' Data_state is typed by an enum rather than a primitive, and it rejects DBNull, so every
		' row added must carry a value of that enum.
		m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
		MyBase.Columns.Add(m_Data_stateColumn)
		m_Data_stateColumn.AllowDBNull = False
		m_Data_stateColumn.Caption = "Data_state"
	End Sub

	''' <summary>
	''' NewRow builds a detached row through NewRowFromBuilder, with columns at their defaults; it
	''' joins the table only when passed to AddModifierRow.
	''' </summary>
	Public Function NewModifierRow() As ModifierRow
		Return CType(Me.NewRow, ModifierRow)
	End Function

	''' <summary>
	''' The base NewRow and the row-loading paths call this factory, which is what makes every row
	''' this table creates a ModifierRow.
	''' </summary>
	Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
		Return New ModifierRow(builder)
	End Function

	''' <summary>
	''' Tells the base class which row type to use when it builds row arrays, so those arrays match
	''' the ModifierRow casts used elsewhere.
	''' </summary>
	Protected Overrides Function GetRowType() As System.Type
		Return GetType(ModifierRow)
	End Function

	''' <summary>
	''' These four overrides only forward to the base methods, which raise the public RowChanged,
	''' RowChanging, RowDeleted and RowDeleting events; removing the MyBase call would stop those
	''' events.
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
	''' Rows.Remove deletes the row from the collection at once and does not mark it as Deleted, so
	''' no deletion is kept for a later AcceptChanges or data adapter update.
	''' </summary>
	Public Sub RemoveModifierRow(ByVal row As ModifierRow)
		Me.Rows.Remove(row)
	End Sub

	''' <summary>
	''' Creates a row, sets its values and adds it to the table in a single call, then returns it so
	''' the caller can keep working with it.
	''' </summary>
	Public Overloads Function AddModifierRow() As ModifierRow
		Dim rowModifierRow As ModifierRow = CType(Me.NewRow, ModifierRow)
		' An ItemArray shorter than the column count sets only the leading columns: here the
		' single value 0 goes to ordinal 0, Henkou_kbn, a String column, and every other column
		' keeps the default it had in the new row.
		rowModifierRow.ItemArray = New Object() {0}
		' Rows.Add checks the table's constraints at this point, including the columns that
		' InitClass marks as rejecting DBNull.
		Me.Rows.Add(rowModifierRow)
		Return rowModifierRow
	End Function

End Class
End Namespace
