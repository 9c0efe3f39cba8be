' Defines two strongly typed DataTable classes, each building its columns in InitClass and keeping
' one private field per column so callers reach a column without a lookup by name. Rows are
' created through the base NewRow, which calls the overridden NewRowFromBuilder, so every row
' these tables make is of the matching typed row class and the DirectCast calls on rows succeed.
' Clone gets its fresh instance from CreateInstance and then re-binds the column fields by name
' through InitVars, so the column names in InitClass and InitVars must stay identical. The
' constructor that takes another table copies only table-level settings and builds no columns.
Option Explicit On
Option Strict On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace Schema
  ''' <summary>
  ''' Typed table for the Announce_mail_log data: ten columns, six of which refuse DBNull, with
  ''' typed wrappers over the base Rows collection.
  ''' </summary>
  <DebuggerStepThrough()> _
  Public Class Announce_mail_logTable
    Inherits DataTable
    Implements IEnumerable
    ''' <summary>
    ''' These column fields belong to this instance, so it reads the column objects set by its own
    ''' InitClass or InitVars call.
    ''' </summary>
    Private m_Announce_mail_log_idColumn As DataColumn
    Private m_Announce_timeColumn As DataColumn
    Private m_Send_reservation_date_fromColumn As DataColumn
    Private m_Send_reservation_date_toColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    ''' <summary>
    ''' The table is named after the class, and every column is built before the constructor
    ''' returns, so the column fields are usable at once; CreateInstance and therefore Clone depend
    ''' on this.
    ''' </summary>
    Friend Sub New()
      MyBase.New("Announce_mail_logTable")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table settings from another table but creates no columns and does not call InitClass,
    ''' so the column fields stay Nothing. table.DataSet must not be Nothing, or the
    ''' comparisons below throw.
    ''' </summary>
    Friend Sub New(table As DataTable)
      MyBase.New(table.TableName)
      ' A setting is copied only when it differs from the source's DataSet, so a value that merely
      ' matches the DataSet is left at this table's default instead of being fixed on it.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by culture name, so two distinct CultureInfo objects for the same
      ' culture (both "en-US", say) count as equal and nothing is copied.
      If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
      ' These three settings have no DataSet counterpart, so they are copied every time.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
      Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Browsable(False) hides Count from property grids and designers; the value is Rows.Count,
    ''' which includes rows marked Deleted until changes are accepted.
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return MyBase.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) returns the typed row at zero-based position i; an index
    ''' outside 0 to Count - 1 makes Rows throw IndexOutOfRangeException.
    ''' </summary>
    Default Public ReadOnly Property Item(index As Integer) As Announce_mail_logRow
      Get
        Return DirectCast(MyBase.Rows(index), Announce_mail_logRow)
      End Get
    End Property

    ''' <summary>
    ''' The column accessors return the fields as set by InitClass or InitVars; after the table-copy
    ''' constructor they return Nothing.
    ''' </summary>
    Friend ReadOnly Property Announce_mail_log_idColumn() As DataColumn
      Get
        Return m_Announce_mail_log_idColumn
      End Get
    End Property

    Friend ReadOnly Property Announce_timeColumn() As DataColumn
      Get
        Return m_Announce_timeColumn
      End Get
    End Property

    Friend ReadOnly Property Send_reservation_date_fromColumn() As DataColumn
      Get
        Return m_Send_reservation_date_fromColumn
      End Get
    End Property

    Friend ReadOnly Property Send_reservation_date_toColumn() As DataColumn
      Get
        Return m_Send_reservation_date_toColumn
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
    ''' The row must come from this table's NewAnnounce_mail_logRow and not yet be attached;
    ''' Rows.Add rejects a row that belongs to another table or has already been added.
    ''' </summary>
    Public Sub AddAnnounce_mail_logRow(row As Announce_mail_logRow)
      MyBase.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The key is boxed into a one-element array because the lookup uses a single key column;
    ''' Rows.Find needs the table's PrimaryKey to be defined and returns Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function FindByPrimaryKey(announce_mail_log_id As Integer) As Announce_mail_logRow
      Return DirectCast(MyBase.Rows.Find(New Object() {announce_mail_log_id}), Announce_mail_logRow)
    End Function

    ''' <summary>
    ''' Enumerates the base Rows collection in order, yielding each row as Object, so a For Each
    ''' over the table must cast to Announce_mail_logRow to use the typed members.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return MyBase.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone copies only the schema, with no rows. InitVars then points the column
    ''' fields at the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
      ' DirectCast holds because the base Clone gets its new instance from the CreateInstance
      ' override below.
      Dim cln As Announce_mail_logTable = DirectCast(MyBase.Clone(), Announce_mail_logTable)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' Returns an empty table that already has all ten columns, since the parameterless constructor
    ''' runs InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
      Return New Announce_mail_logTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the exact name InitClass gave it; the string indexer returns Nothing
    ''' for a missing name instead of throwing, so a renamed column leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
      m_Announce_mail_log_idColumn = MyBase.Columns("Announce_mail_log_id")
      m_Announce_timeColumn = MyBase.Columns("Announce_time")
      m_Send_reservation_date_fromColumn = MyBase.Columns("Send_reservation_date_from")
      m_Send_reservation_date_toColumn = MyBase.Columns("Send_reservation_date_to")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in a fixed order, and that order defines ItemArray positions:
    ''' Announce_mail_log_id is index 0, Announce_time 1, and so on up to Data_state at index 9.
    ''' </summary>
    Friend Sub InitClass()
      m_Announce_mail_log_idColumn = New DataColumn("Announce_mail_log_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Announce_mail_log_idColumn)
      ' The six columns with AllowDBNull False (this one, Create_date, Create_user_id,
      ' Update_date, Update_user_id and Data_state) must hold real values before a row can be
      ' added or its edit ended while constraints are enforced.
      m_Announce_mail_log_idColumn.AllowDBNull = False
      m_Announce_mail_log_idColumn.Caption = "Announce_mail_log_id"
      m_Announce_timeColumn = New DataColumn("Announce_time", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Announce_timeColumn)
      m_Announce_timeColumn.AllowDBNull = True
      m_Announce_timeColumn.Caption = "Announce_time"
      ' The two Send_reservation_date columns are separate nullable Dates, so either end of the
      ' range may be DBNull on its own.
      m_Send_reservation_date_fromColumn = New DataColumn("Send_reservation_date_from", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Send_reservation_date_fromColumn)
      m_Send_reservation_date_fromColumn.AllowDBNull = True
      m_Send_reservation_date_fromColumn.Caption = "Send_reservation_date_from"
      m_Send_reservation_date_toColumn = New DataColumn("Send_reservation_date_to", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Send_reservation_date_toColumn)
      m_Send_reservation_date_toColumn.AllowDBNull = True
      m_Send_reservation_date_toColumn.Caption = "Send_reservation_date_to"
      m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"
      m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      ' Data_state stores the enum type itself rather than an Integer, so values put into this
      ' column must be of that enum type or convertible to it.
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow returns a detached row that follows this table's schema; it joins the table only when
    ''' passed to AddAnnounce_mail_logRow.
    ''' </summary>
    Public Function NewAnnounce_mail_logRow() As Announce_mail_logRow
      Return DirectCast(MyBase.NewRow(), Announce_mail_logRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this with its builder, which is why every row the table creates is an
    ''' Announce_mail_logRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
      Return New Announce_mail_logRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it builds row arrays, so those arrays hold the typed row
    ''' class.
    ''' </summary>
    Protected Overrides Function GetRowType() As Type
      Return GetType(Announce_mail_logRow)
    End Function

    ''' <summary>
    ''' The four event overrides only forward to MyBase; leaving out a forwarding call would stop
    ''' the matching RowChanged, RowChanging, RowDeleted or RowDeleting event from reaching
    ''' subscribers.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection at once, unlike marking it Deleted, so
    ''' nothing is left in the table to record the removal.
    ''' </summary>
    Public Sub RemoveAnnounce_mail_logRow(row As Announce_mail_logRow)
      MyBase.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates and attaches a row in one step and returns it so the caller can fill it in.
    ''' </summary>
    Public Function AddAnnounce_mail_logRow() As Announce_mail_logRow
      Dim rowAnnounce_mail_logRow As Announce_mail_logRow = DirectCast(MyBase.NewRow(), Announce_mail_logRow)
      ' An ItemArray with one element sets only position 0, so Announce_mail_log_id becomes 0 and
      ' columns 1 to 9 keep their default values.
      rowAnnounce_mail_logRow.ItemArray = New Object() {0}
      MyBase.Rows.Add(rowAnnounce_mail_logRow)
      Return rowAnnounce_mail_logRow
    End Function
  End Class

  ''' <summary>
  ''' Typed table for the App_control data with twelve columns, four of them enum-typed, following
  ''' the same construction, clone and row-creation path as Announce_mail_logTable.
  ''' </summary>
  <DebuggerStepThrough()> _
  Public Class App_controlTable
    Inherits DataTable
    Implements IEnumerable
    ''' <summary>
    ''' These fields belong to this instance too, so Clone or InitClass on another instance leaves
    ''' them alone.
    ''' </summary>
    Private m_App_control_idColumn As DataColumn
    Private m_App_category_kbnColumn As DataColumn
    Private m_App_kbnColumn As DataColumn
    Private m_App_detailes_kbnColumn As DataColumn
    Private m_Power_idColumn As DataColumn
    Private m_Use_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    Friend Sub New()
      MyBase.New("App_controlTable")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Same copy rules as the other class: only table-level settings are copied, the source table
    ''' must belong to a DataSet, and no columns are created.
    ''' </summary>
    Friend Sub New(table As DataTable)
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

    <Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return MyBase.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' table(i) returns the typed row at zero-based position i and throws IndexOutOfRangeException
    ''' when i is outside the row range.
    ''' </summary>
    Default Public ReadOnly Property Item(index As Integer) As App_controlRow
      Get
        Return DirectCast(MyBase.Rows(index), App_controlRow)
      End Get
    End Property

    Friend ReadOnly Property App_control_idColumn() As DataColumn
      Get
        Return m_App_control_idColumn
      End Get
    End Property

    Friend ReadOnly Property App_category_kbnColumn() As DataColumn
      Get
        Return m_App_category_kbnColumn
      End Get
    End Property

    Friend ReadOnly Property App_kbnColumn() As DataColumn
      Get
        Return m_App_kbnColumn
      End Get
    End Property

    Friend ReadOnly Property App_detailes_kbnColumn() As DataColumn
      Get
        Return m_App_detailes_kbnColumn
      End Get
    End Property

    Friend ReadOnly Property Power_idColumn() As DataColumn
      Get
        Return m_Power_idColumn
      End Get
    End Property

    Friend ReadOnly Property Use_flagColumn() As DataColumn
      Get
        Return m_Use_flagColumn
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

    Public Sub AddApp_controlRow(row As App_controlRow)
      MyBase.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Wraps the single Integer key in a one-element array; returns Nothing when no row has that
    ''' App_control_id, and needs the table's PrimaryKey to be defined.
    ''' </summary>
    Public Function FindByPrimaryKey(app_control_id As Integer) As App_controlRow
      Return DirectCast(MyBase.Rows.Find(New Object() {app_control_id}), App_controlRow)
    End Function

    ''' <summary>
    ''' Yields the rows as Object, in Rows order.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return MyBase.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars re-points the column fields at the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
      ' The cast relies on CreateInstance returning an App_controlTable.
      Dim cln As App_controlTable = DirectCast(MyBase.Clone(), App_controlTable)
      cln.InitVars()
      Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
      Return New App_controlTable()
    End Function

    ''' <summary>
    ''' Names must match InitClass exactly; an absent name leaves its field Nothing without raising
    ''' an error.
    ''' </summary>
    Friend Sub InitVars()
      m_App_control_idColumn = MyBase.Columns("App_control_id")
      m_App_category_kbnColumn = MyBase.Columns("App_category_kbn")
      m_App_kbnColumn = MyBase.Columns("App_kbn")
      m_App_detailes_kbnColumn = MyBase.Columns("App_detailes_kbn")
      m_Power_idColumn = MyBase.Columns("Power_id")
      m_Use_flagColumn = MyBase.Columns("Use_flag")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Order sets ItemArray positions: App_control_id is index 0 and Data_state is index 11.
    ''' </summary>
    Friend Sub InitClass()
      m_App_control_idColumn = New DataColumn("App_control_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_control_idColumn)
      m_App_control_idColumn.AllowDBNull = False
      m_App_control_idColumn.Caption = "App_control_id"
      ' The three App_ kbn columns are typed by separate enums and allow DBNull, so each can be
      ' left unset on its own.
      m_App_category_kbnColumn = New DataColumn("App_category_kbn", GetType(FENDAZA.Common.Enums.AppCategoryKbn), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_category_kbnColumn)
      m_App_category_kbnColumn.AllowDBNull = True
      m_App_category_kbnColumn.Caption = "App_category_kbn"
      m_App_kbnColumn = New DataColumn("App_kbn", GetType(FENDAZA.Common.Enums.AppKbn), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_kbnColumn)
      m_App_kbnColumn.AllowDBNull = True
      m_App_kbnColumn.Caption = "App_kbn"
      m_App_detailes_kbnColumn = New DataColumn("App_detailes_kbn", GetType(FENDAZA.Common.Enums.AppDetailesKbn), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_detailes_kbnColumn)
      m_App_detailes_kbnColumn.AllowDBNull = True
      m_App_detailes_kbnColumn.Caption = "App_detailes_kbn"
      m_Power_idColumn = New DataColumn("Power_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Power_idColumn)
      m_Power_idColumn.AllowDBNull = True
      m_Power_idColumn.Caption = "Power_id"
      ' Use_flag is a nullable Boolean, so it has three states: True, False and DBNull.
      m_Use_flagColumn = New DataColumn("Use_flag", GetType(Boolean), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Use_flagColumn)
      m_Use_flagColumn.AllowDBNull = True
      m_Use_flagColumn.Caption = "Use_flag"
      m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"
      ' As in the other table, Create_date, Create_user_id, Update_date, Update_user_id and
      ' Data_state, along with App_control_id, refuse DBNull.
      m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewApp_controlRow() As App_controlRow
      Return DirectCast(MyBase.NewRow(), App_controlRow)
    End Function

    ''' <summary>
    ''' Called by the base NewRow, so rows made here are always App_controlRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
      Return New App_controlRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Type
      Return GetType(App_controlRow)
    End Function

    ''' <summary>
    ''' These overrides only forward to MyBase, which keeps the row events raised for subscribers.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Removes the row from the collection outright rather than marking it Deleted.
    ''' </summary>
    Public Sub RemoveApp_controlRow(row As App_controlRow)
      MyBase.Rows.Remove(row)
    End Sub

    Public Function AddApp_controlRow() As App_controlRow
      Dim rowApp_controlRow As App_controlRow = DirectCast(MyBase.NewRow(), App_controlRow)
      ' The one-element ItemArray sets only App_control_id, at index 0, to 0; the other eleven
      ' columns keep their defaults.
      rowApp_controlRow.ItemArray = New Object() {0}
      MyBase.Rows.Add(rowApp_controlRow)
      Return rowApp_controlRow
    End Function
  End Class

End Namespace
