' Typed row classes wrap four ADO.NET tables so that callers read and write fields as Integer,
' Date, String or DataState values instead of indexing a DataRow by column. Each row caches its
' owning typed table once in its constructor. Every property, null test and null setter then goes
' through that table's column objects, so each row class and its table type must stay paired.
' Getters convert the stored value with CType and fail on DBNull, so callers must test
' Is...ColumnNull before reading any field that may be empty. Set...ColumnNull is the explicit way
' to write a missing value back.
#Region " Option "
Option Strict On
Option Explicit On
#End Region

#Region " Imports "

Imports System
Imports System.IO.Compression

Imports System.Net.Sockets

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

#End Region

Namespace Schema

#Region " RDB_SCHUD_WEBテーブル用のDataRowの拡張クラス "

	''' <summary>
	''' DebuggerStepThrough makes the debugger step over these one-line accessors; remove it to
	''' break inside them. The constructor is Friend, so code outside this assembly cannot create
	''' these rows with New; they are built from a DataRowBuilder.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Schedule_webRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Typed view of Me.Table, cast once so that each accessor can reach the column objects
		''' without casting again. Every member below depends on it being set.
		''' </summary>
		Private m_Schedule_webTable As Schedule_webTable

		''' <summary>
		''' Runs when the owning table creates a row. The builder carries the link to that table,
		''' and MyBase.New attaches it, which is why Me.Table can be used on the next line.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			' CType throws InvalidCastException if the row's table is not a Schedule_webTable, so
			' this row class works only with that table type.
			Me.m_Schedule_webTable = CType(Me.Table, Schedule_webTable)
		End Sub

		''' <summary>
		''' Each typed property reads or writes through the DataRow indexer, keyed by a DataColumn
		''' object rather than a name. No lookup by name happens, and renaming the column in the
		''' table does not affect these members.
		''' </summary>
		Public Property Staff_id() As Integer
			Get
				' Throws InvalidCastException when the field holds DBNull, for example on a newly
				' added row where Staff_id was never set and the column has no default. Call
				' IsStaff_idColumnNull first when the value may be missing.
				Return CType(Me(Me.m_Schedule_webTable.Staff_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				' Writing through the indexer lets DataRow convert the value to the column's
				' DataType and raise column-change events. A row that was Unchanged moves to
				' Modified. The write throws if the column is read-only or a constraint rejects
				' the value.
				Me(Me.m_Schedule_webTable.Staff_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' A missing date is stored as DBNull, not as a default Date such as Date.MinValue, so this
		''' getter throws on an empty field instead of returning a placeholder date.
		''' </summary>
		Public Property Schedule_date() As Date
			Get
				Return CType(Me(Me.m_Schedule_webTable.Schedule_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_Schedule_webTable.Schedule_dateColumn) = Value
			End Set
		End Property
		Public Property Status_text() As String
			Get
				' String fields behave like the numeric ones: CType on DBNull throws rather than
				' returning Nothing or an empty string. A null Status_text can only be detected
				' with IsStatus_textColumnNull.
				Return CType(Me(Me.m_Schedule_webTable.Status_textColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_Schedule_webTable.Status_textColumn) = Value
			End Set
		End Property
		Public Property Remarks() As String
			Get
				Return CType(Me(Me.m_Schedule_webTable.RemarksColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_Schedule_webTable.RemarksColumn) = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Schedule_webTable.Base_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Schedule_webTable.Base_idColumn) = Value
			End Set
		End Property
		Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_Schedule_webTable.Create_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_Schedule_webTable.Create_dateColumn) = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Schedule_webTable.Create_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Schedule_webTable.Create_user_idColumn) = Value
			End Set
		End Property
		Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_Schedule_webTable.Update_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_Schedule_webTable.Update_dateColumn) = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Schedule_webTable.Update_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Schedule_webTable.Update_user_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Typed with the shared DataState enum. The setter stores the enum value and the getter
		''' converts the stored value back to DataState.
		''' </summary>
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				' Converts through the enum's underlying integer type, so a stored number with no
				' named DataState member comes back as an unnamed enum value rather than failing.
				' DBNull still throws.
				Return CType(Me(Me.m_Schedule_webTable.Data_stateColumn), Common.Enums.DataState)
			End Get
			Set(ByVal Value As FENDAZA.Common.Enums.DataState)
				Me(Me.m_Schedule_webTable.Data_stateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Each null test passes the cached DataColumn to DataRow.IsNull, which is True only when
		''' the field holds DBNull. Example: a new row with nothing assigned returns True here;
		''' after Staff_id = 5 it returns False and the getter yields 5.
		''' </summary>
		Public Function IsStaff_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Staff_idColumn)
		End Function
		Public Function IsSchedule_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Schedule_dateColumn)
		End Function
		Public Function IsStatus_textColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Status_textColumn)
		End Function
		Public Function IsRemarksColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.RemarksColumn)
		End Function
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Base_idColumn)
		End Function
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Create_dateColumn)
		End Function
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Create_user_idColumn)
		End Function
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Update_dateColumn)
		End Function
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Update_user_idColumn)
		End Function
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Schedule_webTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Each null setter assigns Convert.DBNull, the same singleton as DBNull.Value, because the
		''' typed properties cannot take a missing Integer or Date. Afterwards the matching
		''' Is...ColumnNull returns True, and the getter throws until a value is set again.
		''' </summary>
		Public Sub SetStaff_idColumnNull()
			Me(Me.m_Schedule_webTable.Staff_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetSchedule_dateColumnNull()
			Me(Me.m_Schedule_webTable.Schedule_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetStatus_textColumnNull()
			Me(Me.m_Schedule_webTable.Status_textColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetRemarksColumnNull()
			Me(Me.m_Schedule_webTable.RemarksColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetBase_idColumnNull()
			Me(Me.m_Schedule_webTable.Base_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Schedule_webTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Schedule_webTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Schedule_webTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Schedule_webTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetData_stateColumnNull()
			Me(Me.m_Schedule_webTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

#End Region

#Region " RDB_SCHEMAMSTテーブル用のDataRowの拡張クラス "
	''' <summary>
	''' Same pattern as Schedule_webRow, for the schema master table. It has typed accessors over a
	''' cached SchemamstTable, plus an Is...ColumnNull and Set...ColumnNull pair for each field.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class SchemamstRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Cached cast of Me.Table. If the owning table is not a SchemamstTable, the constructor
		''' fails before any accessor can run.
		''' </summary>
		Private m_SchemamstTable As SchemamstTable

		''' <summary>
		''' Only code in this assembly can call this constructor, so rows come from the table's
		''' row-building path, with the builder that links them to their table.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.m_SchemamstTable = CType(Me.Table, SchemamstTable)
		End Sub

		''' <summary>
		''' Schema_id and the other Integer getters below, such as Thumbnail_id and Schema_tag_id,
		''' throw on DBNull. Rows loaded with empty id fields need the null test first.
		''' </summary>
		Public Property Schema_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Schema_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Schema_idColumn) = Value
			End Set
		End Property
		Public Property Thumbnail_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Thumbnail_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Thumbnail_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Tag and Label are returned exactly as stored. An empty string counts as a value, and
		''' only DBNull makes these getters throw.
		''' </summary>
		Public Property Tag() As String
			Get
				Return CType(Me(Me.m_SchemamstTable.TagColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SchemamstTable.TagColumn) = Value
			End Set
		End Property
		Public Property Label() As String
			Get
				Return CType(Me(Me.m_SchemamstTable.LabelColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SchemamstTable.LabelColumn) = Value
			End Set
		End Property
		Public Property Schema_tag_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Schema_tag_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Schema_tag_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Extra_path is a plain String field. The row does no path check or normalisation and
		''' stores whatever text is assigned.
		''' </summary>
		Public Property Extra_path() As String
			Get
				Return CType(Me(Me.m_SchemamstTable.Extra_pathColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SchemamstTable.Extra_pathColumn) = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Base_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Base_idColumn) = Value
			End Set
		End Property
		Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_SchemamstTable.Create_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SchemamstTable.Create_dateColumn) = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Create_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Create_user_idColumn) = Value
			End Set
		End Property
		Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_SchemamstTable.Update_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SchemamstTable.Update_dateColumn) = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_SchemamstTable.Update_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SchemamstTable.Update_user_idColumn) = Value
			End Set
		End Property
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return CType(Me(Me.m_SchemamstTable.Data_stateColumn), Common.Enums.DataState)
			End Get
			Set(ByVal Value As FENDAZA.Common.Enums.DataState)
				Me(Me.m_SchemamstTable.Data_stateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' These checks guard the getters above: for each field, call Is...ColumnNull and read the
		''' property only when it returns False.
		''' </summary>
		Public Function IsSchema_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Schema_idColumn)
		End Function
		Public Function IsThumbnail_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Thumbnail_idColumn)
		End Function
		Public Function IsTagColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.TagColumn)
		End Function
		Public Function IsLabelColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.LabelColumn)
		End Function
		Public Function IsSchema_tag_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Schema_tag_idColumn)
		End Function
		Public Function IsExtra_pathColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Extra_pathColumn)
		End Function
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Base_idColumn)
		End Function
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Create_dateColumn)
		End Function
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Create_user_idColumn)
		End Function
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Update_dateColumn)
		End Function
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Update_user_idColumn)
		End Function
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SchemamstTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Writing DBNull goes through the same indexer as the setters. It counts as a change to
		''' the row and raises the same column-change events as assigning a real value.
		''' </summary>
		Public Sub SetSchema_idColumnNull()
			Me(Me.m_SchemamstTable.Schema_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetThumbnail_idColumnNull()
			Me(Me.m_SchemamstTable.Thumbnail_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetTagColumnNull()
			Me(Me.m_SchemamstTable.TagColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetLabelColumnNull()
			Me(Me.m_SchemamstTable.LabelColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetSchema_tag_idColumnNull()
			Me(Me.m_SchemamstTable.Schema_tag_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetExtra_pathColumnNull()
			Me(Me.m_SchemamstTable.Extra_pathColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetBase_idColumnNull()
			Me(Me.m_SchemamstTable.Base_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_SchemamstTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_SchemamstTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_SchemamstTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_SchemamstTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetData_stateColumnNull()
			Me(Me.m_SchemamstTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

#End Region

#Region " RDB_SEARCH_STRINGテーブル用のDataRowの拡張クラス "
	''' <summary>
	''' Typed row for the search-string table. It carries Search_string_id, App_kbn, User_id and
	''' Search_name alongside the Base_id, create, update and Data_state fields that all four row
	''' classes share.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Search_stringRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Cached typed table, used by every accessor in this class to find its DataColumn.
		''' </summary>
		Private m_Search_stringTable As Search_stringTable

		''' <summary>
		''' The cast on the next line ties this row class to Search_stringTable. Any other owning
		''' table type makes construction fail with InvalidCastException.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.m_Search_stringTable = CType(Me.Table, Search_stringTable)
		End Sub

		Public Property Search_string_id() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.Search_string_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.Search_string_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' App_kbn is an Integer with no range check here, so any value the column accepts is
		''' stored as given.
		''' </summary>
		Public Property App_kbn() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.App_kbnColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.App_kbnColumn) = Value
			End Set
		End Property
		Public Property User_id() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.User_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.User_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Search_name is returned as stored. An empty string and DBNull are different states, and
		''' only DBNull makes this getter throw.
		''' </summary>
		Public Property Search_name() As String
			Get
				Return CType(Me(Me.m_Search_stringTable.Search_nameColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_Search_stringTable.Search_nameColumn) = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.Base_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.Base_idColumn) = Value
			End Set
		End Property
		Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_Search_stringTable.Create_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_Search_stringTable.Create_dateColumn) = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.Create_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.Create_user_idColumn) = Value
			End Set
		End Property
		Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_Search_stringTable.Update_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_Search_stringTable.Update_dateColumn) = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Search_stringTable.Update_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_Search_stringTable.Update_user_idColumn) = Value
			End Set
		End Property
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return CType(Me(Me.m_Search_stringTable.Data_stateColumn), Common.Enums.DataState)
			End Get
			Set(ByVal Value As FENDAZA.Common.Enums.DataState)
				Me(Me.m_Search_stringTable.Data_stateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' True only for DBNull. A zero id or an empty Search_name counts as a value, so these
		''' tests tell a missing field apart from a zero or blank one.
		''' </summary>
		Public Function IsSearch_string_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Search_string_idColumn)
		End Function
		Public Function IsApp_kbnColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.App_kbnColumn)
		End Function
		Public Function IsUser_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.User_idColumn)
		End Function
		Public Function IsSearch_nameColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Search_nameColumn)
		End Function
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Base_idColumn)
		End Function
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Create_dateColumn)
		End Function
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Create_user_idColumn)
		End Function
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Update_dateColumn)
		End Function
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Update_user_idColumn)
		End Function
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Search_stringTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Leaves the row without a Search_string_id. The table's own column settings and
		''' constraints decide whether DBNull is accepted there.
		''' </summary>
		Public Sub SetSearch_string_idColumnNull()
			Me(Me.m_Search_stringTable.Search_string_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetApp_kbnColumnNull()
			Me(Me.m_Search_stringTable.App_kbnColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUser_idColumnNull()
			Me(Me.m_Search_stringTable.User_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetSearch_nameColumnNull()
			Me(Me.m_Search_stringTable.Search_nameColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetBase_idColumnNull()
			Me(Me.m_Search_stringTable.Base_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Search_stringTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Search_stringTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Search_stringTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Search_stringTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetData_stateColumnNull()
			Me(Me.m_Search_stringTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

#End Region

#Region " RDB_SENTMAILテーブル用のDataRowの拡張クラス "
	''' <summary>
	''' Typed row for the sent-mail table, the widest of the four classes. It has text fields for
	''' the message, three Date fields, an Integer State and Error_text, alongside the shared
	''' fields.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class SentmailRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Cached typed table; every SentmailRow accessor reads its column objects from here.
		''' </summary>
		Private m_SentmailTable As SentmailTable

		''' <summary>
		''' Built only through the owning table's row-building path. The cast below requires that
		''' table to be a SentmailTable.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.m_SentmailTable = CType(Me.Table, SentmailTable)
		End Sub

		''' <summary>
		''' Sentmail_id and Patient_id follow the same Integer pattern, and both throw on DBNull
		''' when read.
		''' </summary>
		Public Property Sentmail_id() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.Sentmail_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.Sentmail_idColumn) = Value
			End Set
		End Property
		Public Property Patient_id() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.Patient_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.Patient_idColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Reservation_date, Scheduled_date and Sent_date are independent Date fields. Nothing here
		''' orders them or checks one against another, and each may be DBNull on its own.
		''' </summary>
		Public Property Reservation_date() As Date
			Get
				Return CType(Me(Me.m_SentmailTable.Reservation_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SentmailTable.Reservation_dateColumn) = Value
			End Set
		End Property
		Public Property Category() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.CategoryColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.CategoryColumn) = Value
			End Set
		End Property
		Public Property Subject() As String
			Get
				Return CType(Me(Me.m_SentmailTable.SubjectColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SentmailTable.SubjectColumn) = Value
			End Set
		End Property
		Public Property Body_mail() As String
			Get
				Return CType(Me(Me.m_SentmailTable.Body_mailColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SentmailTable.Body_mailColumn) = Value
			End Set
		End Property
		''' <summary>
		''' To_address and From_address are stored as plain strings. The row does not parse or
		''' validate them.
		''' </summary>
		Public Property To_address() As String
			Get
				Return CType(Me(Me.m_SentmailTable.To_addressColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SentmailTable.To_addressColumn) = Value
			End Set
		End Property
		Public Property From_address() As String
			Get
				Return CType(Me(Me.m_SentmailTable.From_addressColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SentmailTable.From_addressColumn) = Value
			End Set
		End Property
		Public Property Scheduled_date() As Date
			Get
				Return CType(Me(Me.m_SentmailTable.Scheduled_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SentmailTable.Scheduled_dateColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Reading Sent_date on a row where it was never set throws. Test IsSent_dateColumnNull
		''' before using the value.
		''' </summary>
		Public Property Sent_date() As Date
			Get
				Return CType(Me(Me.m_SentmailTable.Sent_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SentmailTable.Sent_dateColumn) = Value
			End Set
		End Property
		''' <summary>
		''' State is a raw Integer, unlike Data_state, which uses the DataState enum. No enum
		''' conversion applies here, so callers compare State against numbers themselves.
		''' </summary>
		Public Property State() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.StateColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.StateColumn) = Value
			End Set
		End Property
		''' <summary>
		''' Error_text sits beside State, but the row does not link the two: setting one leaves the
		''' other unchanged.
		''' </summary>
		Public Property Error_text() As String
			Get
				Return CType(Me(Me.m_SentmailTable.Error_textColumn), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.m_SentmailTable.Error_textColumn) = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.Base_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.Base_idColumn) = Value
			End Set
		End Property
		Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_SentmailTable.Create_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SentmailTable.Create_dateColumn) = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.Create_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.Create_user_idColumn) = Value
			End Set
		End Property
		Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_SentmailTable.Update_dateColumn), Date)
			End Get
			Set(ByVal Value As Date)
				Me(Me.m_SentmailTable.Update_dateColumn) = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_SentmailTable.Update_user_idColumn), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.m_SentmailTable.Update_user_idColumn) = Value
			End Set
		End Property
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return CType(Me(Me.m_SentmailTable.Data_stateColumn), Common.Enums.DataState)
			End Get
			Set(ByVal Value As FENDAZA.Common.Enums.DataState)
				Me(Me.m_SentmailTable.Data_stateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Null tests for SentmailRow, one per field, in the same order as the properties above.
		''' Each returns True only for DBNull.
		''' </summary>
		Public Function IsSentmail_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Sentmail_idColumn)
		End Function
		Public Function IsPatient_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Patient_idColumn)
		End Function
		Public Function IsReservation_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Reservation_dateColumn)
		End Function
		Public Function IsCategoryColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.CategoryColumn)
		End Function
		Public Function IsSubjectColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.SubjectColumn)
		End Function
		Public Function IsBody_mailColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Body_mailColumn)
		End Function
		Public Function IsTo_addressColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.To_addressColumn)
		End Function
		Public Function IsFrom_addressColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.From_addressColumn)
		End Function
		Public Function IsScheduled_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Scheduled_dateColumn)
		End Function
		Public Function IsSent_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Sent_dateColumn)
		End Function
		Public Function IsStateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.StateColumn)
		End Function
		Public Function IsError_textColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Error_textColumn)
		End Function
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Base_idColumn)
		End Function
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Create_dateColumn)
		End Function
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Create_user_idColumn)
		End Function
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Update_dateColumn)
		End Function
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Update_user_idColumn)
		End Function
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_SentmailTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Each Set...ColumnNull clears exactly one field. To clear several, call them in turn;
		''' wrapping the calls in BeginEdit and EndEdit defers validation until EndEdit.
		''' </summary>
		Public Sub SetSentmail_idColumnNull()
			Me(Me.m_SentmailTable.Sentmail_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetPatient_idColumnNull()
			Me(Me.m_SentmailTable.Patient_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetReservation_dateColumnNull()
			Me(Me.m_SentmailTable.Reservation_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCategoryColumnNull()
			Me(Me.m_SentmailTable.CategoryColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetSubjectColumnNull()
			Me(Me.m_SentmailTable.SubjectColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetBody_mailColumnNull()
			Me(Me.m_SentmailTable.Body_mailColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetTo_addressColumnNull()
			Me(Me.m_SentmailTable.To_addressColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetFrom_addressColumnNull()
			Me(Me.m_SentmailTable.From_addressColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetScheduled_dateColumnNull()
			Me(Me.m_SentmailTable.Scheduled_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetSent_dateColumnNull()
			Me(Me.m_SentmailTable.Sent_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetStateColumnNull()
			Me(Me.m_SentmailTable.StateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetError_textColumnNull()
			Me(Me.m_SentmailTable.Error_textColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetBase_idColumnNull()
			Me(Me.m_SentmailTable.Base_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_SentmailTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_SentmailTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_SentmailTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_SentmailTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' After this call the Data_state getter throws until a DataState value is assigned again.
		''' </summary>
		Public Sub SetData_stateColumnNull()
			Me(Me.m_SentmailTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

#End Region

End Namespace
