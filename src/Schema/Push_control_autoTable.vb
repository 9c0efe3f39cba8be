' Keeps a typed in-memory table of fourteen columns whose rows are Push_control_autoRow objects.
' The parameterless constructor runs InitClass, which builds the schema and caches each column in
' a handle field. Clone copies the schema through the base class and CreateInstance, then InitVars
' rebinds the handles by name. New rows pass from NewRow through NewRowFromBuilder, and are added,
' found by id, enumerated and removed through wrappers over Rows. The column properties read the
' handles, so they depend on one binding method having run.
Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
''' The debugger steps over this class's members, so stepping into a row wrapper returns straight to
''' the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Push_control_autoTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Like the drug master's handles, these belong to this instance and are bound by its
    ''' InitClass and InitVars.
    ''' </summary>
    Private m_Push_control_auto_idColumn As DataColumn
    Private m_SubjectColumn As DataColumn
    Private m_BodyColumn As DataColumn
    Private m_Send_dateColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Mail_kbnColumn As DataColumn
    Private m_Reservation_idColumn As DataColumn
    Private m_Push_countColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Names the table and runs InitClass, so all fourteen columns and their handles exist
    ''' immediately; CreateInstance uses this path.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Push_control_autoTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings without adding columns, so each handle stays Nothing until
    ''' InitVars runs; table.DataSet is read, so the source must belong to a DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only where the source differs from its
        ' DataSet, so a matching source leaves this table's defaults; locales are compared by
        ' culture name.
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
    ''' Hidden from designer property grids; counts every entry in Rows, including rows marked
    ''' Deleted that have not yet been accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' An index outside 0 to Count - 1 throws from Rows; the cast holds because NewRowFromBuilder
    ''' builds the rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Push_control_autoRow
        Get
            Return CType(Me.Rows(index), Push_control_autoRow)
        End Get
    End Property

    ''' <summary>
    ''' The column properties expose the cached handles for row indexing and expressions, and return
    ''' Nothing when neither InitClass nor InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Push_control_auto_idColumn() As DataColumn
        Get
            Return m_Push_control_auto_idColumn
        End Get
    End Property

    Friend ReadOnly Property SubjectColumn() As DataColumn
        Get
            Return m_SubjectColumn
        End Get
    End Property

    Friend ReadOnly Property BodyColumn() As DataColumn
        Get
            Return m_BodyColumn
        End Get
    End Property

    Friend ReadOnly Property Send_dateColumn() As DataColumn
        Get
            Return m_Send_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_kbnColumn() As DataColumn
        Get
            Return m_Mail_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return m_Reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Push_countColumn() As DataColumn
        Get
            Return m_Push_countColumn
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
    ''' Rows.Add rejects a row already in a table, and enforces AllowDBNull at the moment of adding.
    ''' </summary>
    Public Sub AddPush_control_autoRow(ByVal row As Push_control_autoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find needs the table's PrimaryKey, which InitClass leaves unset, so a key must be
    ''' assigned first or Find throws; an unmatched id gives Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal push_control_auto_id As Integer) As Push_control_autoRow
        Return CType(Me.Rows.Find(New Object() {push_control_auto_id}), Push_control_autoRow)
    End Function

    ''' <summary>
    ''' Hands out the Rows enumerator, so For Each over the table yields rows typed as Object.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone makes the copy through CreateInstance and copies the schema but no rows;
    ''' InitVars then points the clone's handles at its own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Push_control_autoTable = CType(MyBase.Clone, Push_control_autoTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Push_control_autoTable
    End Function

    ''' <summary>
    ''' A name missing from Columns yields Nothing, so a mismatch surfaces only when that handle is
    ''' used.
    ''' </summary>
    Friend Sub InitVars()
        m_Push_control_auto_idColumn = Me.Columns("Push_control_auto_id")
        m_SubjectColumn = Me.Columns("Subject")
        m_BodyColumn = Me.Columns("Body")
        m_Send_dateColumn = Me.Columns("Send_date")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Mail_kbnColumn = Me.Columns("Mail_kbn")
        m_Reservation_idColumn = Me.Columns("Reservation_id")
        m_Push_countColumn = Me.Columns("Push_count")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creation order fixes the ordinals: Push_control_auto_id 0, Subject 1, Body 2, Send_date 3,
    ''' Patient_id 4, Mail_kbn 5, Reservation_id 6, Push_count 7, Base_id 8, the create and update
    ''' columns 9 to 12, and Data_state 13.
    ''' </summary>
    Friend Sub InitClass()
        m_Push_control_auto_idColumn = New DataColumn("Push_control_auto_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Push_control_auto_idColumn)
        ' Only Mail_kbn and Push_count accept DBNull; every other column, Base_id included, must
        ' hold a value before Rows.Add accepts the row.
        m_Push_control_auto_idColumn.AllowDBNull = False
        m_Push_control_auto_idColumn.Caption = "Push_control_auto_id"
        m_SubjectColumn = New DataColumn("Subject", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_SubjectColumn)
        m_SubjectColumn.AllowDBNull = False
        m_SubjectColumn.Caption = "Subject"
        m_BodyColumn = New DataColumn("Body", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_BodyColumn)
        m_BodyColumn.AllowDBNull = False
        m_BodyColumn.Caption = "Body"
        m_Send_dateColumn = New DataColumn("Send_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Send_dateColumn)
        m_Send_dateColumn.AllowDBNull = False
        m_Send_dateColumn.Caption = "Send_date"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        m_Mail_kbnColumn = New DataColumn("Mail_kbn", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_kbnColumn)
        m_Mail_kbnColumn.AllowDBNull = True
        m_Mail_kbnColumn.Caption = "Mail_kbn"
        m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Reservation_idColumn)
        m_Reservation_idColumn.AllowDBNull = False
        m_Reservation_idColumn.Caption = "Reservation_id"
        ' Push_count allows DBNull, so a row that never had it set holds DBNull rather than 0 and
        ' needs a null check before arithmetic.
        m_Push_countColumn = New DataColumn("Push_count", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Push_countColumn)
        m_Push_countColumn.AllowDBNull = True
        m_Push_countColumn.Caption = "Push_count"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Holds FENDAZA.Common.Enums.DataState values and may not be DBNull.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, so the cast holds; the returned row is detached and keeps
    ''' default values until it is added.
    ''' </summary>
    Public Function NewPush_control_autoRow() As Push_control_autoRow
        Return CType(Me.NewRow, Push_control_autoRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, which is why each row made by this table is a
    ''' Push_control_autoRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Push_control_autoRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Push_control_autoRow)
    End Function

    ''' <summary>
    ''' The four row-event overrides only forward to the base, so RowChanging, RowChanged,
    ''' RowDeleting and RowDeleted fire as for any DataTable.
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
    ''' Rows.Remove drops the row at once; a row's Delete instead marks it Deleted, leaving the
    ''' deletion visible to a later save.
    ''' </summary>
    Public Sub RemovePush_control_autoRow(ByVal row As Push_control_autoRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Setting ItemArray to a one-element array writes 0 into ordinal 0, Push_control_auto_id, and
    ''' leaves the other thirteen columns at their defaults before the row is added and returned.
    ''' </summary>
    Public Function AddPush_control_autoRow() As Push_control_autoRow
        Dim rowPush_control_autoRow As Push_control_autoRow = CType(Me.NewRow, Push_control_autoRow)
        rowPush_control_autoRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPush_control_autoRow)
        Return rowPush_control_autoRow
    End Function
End Class
End Namespace
