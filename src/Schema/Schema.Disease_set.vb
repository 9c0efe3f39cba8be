' Declares Disease_setTable, a typed ADO.NET DataTable of Disease_setRow objects over fourteen
' columns that InitClass creates in a fixed order. Construction through New() or CreateInstance
' runs InitClass. NewRow then routes through NewRowFromBuilder to produce typed rows, and Clone
' rebinds the cached column fields with InitVars. All members read those shared fields, which must
' name columns held by this same instance. Finding, adding and removing rows are delegated to
' Rows, and FindByPrimaryKey searches by one Int32 key value.
Imports FENDAZA.Util
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Schema


''' <summary>
''' Through IEnumerable, For Each works on the table directly and yields rows in Rows order.
''' DebuggerStepThrough keeps the debugger from stepping into these members.
''' </summary>
<DebuggerStepThrough()> _
Public Class Disease_setTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' There is one field per column, each pointing at this instance's own DataColumn object.
    ''' InitClass assigns them as it creates the columns, InitVars reassigns them by name, and the
    ''' Friend properties below return them unchanged.
    ''' </summary>
    Private m_Disease_set_idColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Disease_codeColumn As DataColumn
    Private m_Disease_set_nameColumn As DataColumn
    Private m_Tokuteitaisyo_kbnColumn As DataColumn
    Private m_Utagai_flagColumn As DataColumn
    Private m_Kyuusei_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

#Region " Constructor "
    ' ----------------------------------------------------------------------
    Friend Sub New()
        ' Both direct construction and CreateInstance use this path, so the full schema exists
        ' before any row is made.
        MyBase.New("Disease_setTable")
        Me.InitClass()
    End Sub
    Friend Sub New(ByVal table As DataTable)
        ' Only table-level settings are taken from the source, never its columns or rows, and
        ' InitClass is not run. Every column field therefore remains Nothing unless InitVars is
        ' later called on columns with the expected names. The source must sit in a DataSet,
        ' because table.DataSet is dereferenced below and throws NullReferenceException when it is
        ' Nothing.
        MyBase.New(table.TableName)
        ' Settings equal to the DataSet's are left alone so the new table keeps inheriting them,
        ' and only differences are copied. Locales are compared through ToString, which gives the
        ' culture name, so two CultureInfo objects with the same name count as equal.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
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
    ' ----------------------------------------------------------------------
#End Region

#Region " Properties "
    ' ----------------------------------------------------------------------
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ' ----------------------------------------------------------------------
    Public Default ReadOnly Property Item(ByVal index As Integer) As Disease_setRow
        Get
            ' This is position-based access into Rows, so an out-of-range index throws from Rows.
            ' The cast holds because NewRowFromBuilder creates this table's rows as
            ' Disease_setRow.
            Return CType(Me.Rows(index), Disease_setRow)
        End Get
    End Property

    ' ----------------------------------------------------------------------
    Friend ReadOnly Property Disease_set_idColumn() As DataColumn
        Get
            ' The column accessors are Friend, so only this assembly can use them to address row
            ' values by column. Each one is Nothing until InitClass or InitVars has run.
            Return m_Disease_set_idColumn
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
    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return m_Disease_codeColumn
        End Get
    End Property
    Friend ReadOnly Property Disease_set_nameColumn() As DataColumn
        Get
            Return m_Disease_set_nameColumn
        End Get
    End Property
    Friend ReadOnly Property Tokuteitaisyo_kbnColumn() As DataColumn
        Get
            Return m_Tokuteitaisyo_kbnColumn
        End Get
    End Property
    Friend ReadOnly Property Utagai_flagColumn() As DataColumn
        Get
            Return m_Utagai_flagColumn
        End Get
    End Property
    Friend ReadOnly Property Kyuusei_flagColumn() As DataColumn
        Get
            Return m_Kyuusei_flagColumn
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
    ' ----------------------------------------------------------------------
#End Region

#Region " Function "
    ' ----------------------------------------------------------------------
    Public Sub AddDisease_setRow(ByVal row As Disease_setRow)
        ' Only a row created by this table and not yet attached is accepted. Rows.Add throws
        ' ArgumentException for a row that belongs to another table or is already in Rows.
        Me.Rows.Add(row)
    End Sub
    ' ----------------------------------------------------------------------
    Public Function FindByPrimaryKey(ByVal disease_set_id As Integer) As Disease_setRow
        ' DataRowCollection.Find needs the table's PrimaryKey, which InitClass leaves unset, and
        ' without one Find throws MissingPrimaryKeyException. A single Int32 key column therefore
        ' has to be assigned first. A key value with no matching row gives Nothing.
        Return CType(Me.Rows.Find(New Object() {disease_set_id}), Disease_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function
    ' ----------------------------------------------------------------------
    Public Overrides Function Clone() As DataTable
        ' The base Clone copies the schema but no rows into a fresh instance from CreateInstance,
        ' so the cast to Disease_setTable holds.
        Dim cln As Disease_setTable = CType(MyBase.Clone(), Disease_setTable)
        ' Without this call, the column fields would still point at the columns the clone's
        ' InitClass built rather than the ones it holds.
        cln.InitVars()
        Return cln
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function CreateInstance() As DataTable
        ' DataTable uses this whenever it needs a new table of the same class. Because the New()
        ' path is used, InitClass has already built the columns.
        Return New Disease_setTable()
    End Function
    ' ----------------------------------------------------------------------
    Friend Sub InitVars()
        ' Each field is rebound by column name. The Columns indexer gives Nothing for an absent
        ' name, so a missing column shows up later, when its accessor is used, and not here.
        m_Disease_set_idColumn = MyBase.Columns("Disease_set_id")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_Disease_codeColumn = MyBase.Columns("Disease_code")
        m_Disease_set_nameColumn = MyBase.Columns("Disease_set_name")
        m_Tokuteitaisyo_kbnColumn = MyBase.Columns("Tokuteitaisyo_kbn")
        m_Utagai_flagColumn = MyBase.Columns("Utagai_flag")
        m_Kyuusei_flagColumn = MyBase.Columns("Kyuusei_flag")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ' ----------------------------------------------------------------------
    Friend Sub InitClass()
        ' The add order fixes the column ordinals, and ordinal 0 is Disease_set_id, the column
        ' that AddDisease_setRow() fills. Seven columns here allow DBNull and seven do not.
        m_Disease_set_idColumn = New DataColumn("Disease_set_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_set_idColumn)
        m_Disease_set_idColumn.AllowDBNull = False
        m_Disease_set_idColumn.Caption = "Disease_set_id"

        m_Start_dateColumn = New DataColumn("Start_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = True
        m_Start_dateColumn.Caption = "Start_date"

        m_End_dateColumn = New DataColumn("End_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"

        m_Disease_codeColumn = New DataColumn("Disease_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_codeColumn)
        m_Disease_codeColumn.AllowDBNull = True
        m_Disease_codeColumn.Caption = "Disease_code"

        m_Disease_set_nameColumn = New DataColumn("Disease_set_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_set_nameColumn)
        m_Disease_set_nameColumn.AllowDBNull = True
        m_Disease_set_nameColumn.Caption = "Disease_set_name"

        ' Tokuteitaisyo_kbn is a String column that may be DBNull, unlike the enum-typed, non-null
        ' Disease_code_kbn of Disease_modifier_setTable.
        m_Tokuteitaisyo_kbnColumn = New DataColumn("Tokuteitaisyo_kbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tokuteitaisyo_kbnColumn)
        m_Tokuteitaisyo_kbnColumn.AllowDBNull = True
        m_Tokuteitaisyo_kbnColumn.Caption = "Tokuteitaisyo_kbn"

        ' Utagai_flag and Kyuusei_flag are nullable Booleans, so each can hold True, False or
        ' DBNull.
        m_Utagai_flagColumn = New DataColumn("Utagai_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Utagai_flagColumn)
        m_Utagai_flagColumn.AllowDBNull = True
        m_Utagai_flagColumn.Caption = "Utagai_flag"

        m_Kyuusei_flagColumn = New DataColumn("Kyuusei_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kyuusei_flagColumn)
        m_Kyuusei_flagColumn.AllowDBNull = True
        m_Kyuusei_flagColumn.Caption = "Kyuusei_flag"

        ' From Base_id on, every column rejects DBNull, including the create and update columns
        ' and Data_state.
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

        ' Data_state takes the DataState enum as its DataType rather than an integer type.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub
    ' ----------------------------------------------------------------------
    Public Function NewDisease_setRow() As Disease_setRow
        ' The returned row is detached, outside Rows, until it is passed to AddDisease_setRow or
        ' Rows.Add.
        Return CType(Me.NewRow(), Disease_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' NewRow delegates row construction to this method, so every row this table creates is a
        ' Disease_setRow.
        Return New Disease_setRow(builder)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Disease_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' The four event overrides add nothing beyond the base call, which raises the matching
        ' RowChanged, RowChanging, RowDeleted or RowDeleting event.
        MyBase.OnRowChanged(e)
    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)

    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)

    End Sub
    ' ----------------------------------------------------------------------
    Public Sub RemoveDisease_setRow(ByVal row As Disease_setRow)
        ' Remove deletes and discards the row in one step, so it no longer remains as a Deleted
        ' row for a later update or for RejectChanges.
        Me.Rows.Remove(row)
    End Sub
    ' ----------------------------------------------------------------------
    Public Function AddDisease_setRow() As Disease_setRow
        Dim row As Disease_setRow = CType(Me.NewRow(), Disease_setRow)
        ' Only ordinal 0, Disease_set_id, receives a value, which is 0. Columns beyond the array's
        ' single element keep what NewRow gave them.
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function
    ' ----------------------------------------------------------------------
#End Region

End Class


End Namespace
