' Defines a typed DataTable that holds Estimation_examRow rows in eleven columns. InitClass builds
' the columns in a fixed order, so each column's ordinal never changes. The parameterless
' constructor runs InitClass, and CreateInstance uses that constructor, so copies made by the
' framework come back as this class. InitVars rebinds the column fields by name whenever the
' columns were not created by this instance. NewRow is routed through NewRowFromBuilder, so every
' row is an Estimation_examRow; the typed indexer and the add, find and remove members wrap the
' untyped Rows collection with casts.
Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Estimation_examTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Each column field is set either by InitClass, which creates the column, or by InitVars,
    ''' which looks it up by name. The Friend column properties return these fields directly, so
    ''' they return Nothing until one of those methods has run.
    ''' </summary>
    Private m_Estimation_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Institution_idColumn As DataColumn
    Private m_PayeeColumn As DataColumn
    Private m_Amount_totalColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds the full schema at once, so a table created this way already has every column;
    ''' CreateInstance relies on this.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Estimation_examTable")
        Me.InitClass()

    End Sub


    ''' <summary>
    ''' Copies table-level settings from an existing table but none of its columns or rows, so the
    ''' column fields stay Nothing until InitVars runs. The table passed in must belong to a
    ''' DataSet, because its DataSet properties are read without a check.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        ' A setting is copied only when it differs from the owning DataSet's, so a value the table
        ' inherits from its DataSet stays inherited and is not pinned as a fixed copy.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Locales are compared by their string form, which is the culture name, not by object
        ' reference.
        If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
            MyBase.Locale = table.Locale
        End If

        If (table.Namespace <> table.DataSet.Namespace) Then
            MyBase.Namespace = table.Namespace
        End If

        MyBase.Prefix = table.Prefix
        MyBase.MinimumCapacity = table.MinimumCapacity
        MyBase.DisplayExpression = table.DisplayExpression

    End Sub


    ''' <summary>
    ''' Hidden from designer property grids; it is the same as Rows.Count.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get

    End Property

    ''' <summary>
    ''' The cast holds because NewRowFromBuilder makes every row of this table an
    ''' Estimation_examRow; an index outside the row range throws.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Estimation_examRow
        Get
            Return CType(Me.Rows(index), Estimation_examRow)
        End Get

    End Property

    Friend ReadOnly Property Estimation_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_idColumn
        End Get

    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get

    End Property

    Friend ReadOnly Property Institution_idColumn() As DataColumn
        Get
            Return Me.m_Institution_idColumn
        End Get

    End Property

    Friend ReadOnly Property PayeeColumn() As DataColumn
        Get
            Return Me.m_PayeeColumn
        End Get

    End Property

    Friend ReadOnly Property Amount_totalColumn() As DataColumn
        Get
            Return Me.m_Amount_totalColumn
        End Get

    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get

    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get

    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get

    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get

    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get

    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get

    End Property

    ''' <summary>
    ''' Rows.Add checks AllowDBNull at this point, so Estimation_id, Seq, the four create/update
    ''' columns and Data_state must hold values before the call.
    ''' </summary>
    Public Sub AddEstimation_examRow(ByVal row As Estimation_examRow)
        Me.Rows.Add(row)

    End Sub

    ''' <summary>
    ''' Rows.Find matches the array against the table's PrimaryKey columns by position, so the order
    ''' estimation_id then seq must follow that key's column order; it returns Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal estimation_id As Integer, ByVal seq As Integer) As Estimation_examRow
        Return CType(Me.Rows.Find(New Object() {estimation_id, seq}), Estimation_examRow)

    End Function

    ''' <summary>
    ''' Yields rows as Object, so callers cast each item to Estimation_examRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()

    End Function

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance, so the cast to this class succeeds;
    ''' InitVars then points the fields at the clone's own Columns rather than at this table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Estimation_examTable = CType(MyBase.Clone, Estimation_examTable)
        cln.InitVars()
        Return cln

    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a new empty table of the same kind, for example
    ''' during Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Estimation_examTable()

    End Function

    ''' <summary>
    ''' Looks each column up by name, so it works on any table whose columns carry these names
    ''' however they were created; a missing name leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Estimation_idColumn = Me.Columns("Estimation_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Institution_idColumn = Me.Columns("Institution_id")
        Me.m_PayeeColumn = Me.Columns("Payee")
        Me.m_Amount_totalColumn = Me.Columns("Amount_total")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")

    End Sub

    ''' <summary>
    ''' The order of Columns.Add fixes the ordinals: Estimation_id is 0 and Seq is 1. The ItemArray
    ''' in AddEstimation_examRow relies on Estimation_id being first.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Estimation_idColumn = New DataColumn("Estimation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_idColumn)
        Me.m_Estimation_idColumn.AllowDBNull = False
        Me.m_Estimation_idColumn.Caption = "Estimation_id"
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_SeqColumn.AllowDBNull = False
        Me.m_SeqColumn.Caption = "Seq"
        Me.m_Institution_idColumn = New DataColumn("Institution_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Institution_idColumn)
        Me.m_Institution_idColumn.AllowDBNull = True
        Me.m_Institution_idColumn.Caption = "Institution_id"
        ' Payee uses the ExamPayee enum as its data type, not Integer.
        Me.m_PayeeColumn = New DataColumn("Payee", GetType(FENDAZA.Common.Enums.ExamPayee), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PayeeColumn)
        Me.m_PayeeColumn.AllowDBNull = True
        Me.m_PayeeColumn.Caption = "Payee"
        Me.m_Amount_totalColumn = New DataColumn("Amount_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_totalColumn)
        Me.m_Amount_totalColumn.AllowDBNull = True
        Me.m_Amount_totalColumn.Caption = "Amount_total"
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = True
        Me.m_Base_idColumn.Caption = "Base_id"
        ' From here on every column is non-nullable, while Institution_id, Payee, Amount_total and
        ' Base_id above may hold DBNull.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>
    ''' Going through NewRow makes the framework call NewRowFromBuilder; the row stays detached
    ''' until it is passed to AddEstimation_examRow.
    ''' </summary>
    Public Function NewEstimation_examRow() As Estimation_examRow
        Return CType(Me.NewRow, Estimation_examRow)

    End Function

    ''' <summary>
    ''' Every row the table creates passes through here, which is what makes the typed casts
    ''' elsewhere valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Estimation_examRow(builder)

    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates arrays of rows for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Estimation_examRow)

    End Function

    ''' <summary>
    ''' Like the three overrides below, this only forwards to the base class, which raises the
    ''' matching public event; leaving out the MyBase call would stop that event from firing.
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
    ''' Rows.Remove takes the row out of the collection at once; it does not mark it Deleted the way
    ''' Delete does.
    ''' </summary>
    Public Sub RemoveEstimation_examRow(ByVal row As Estimation_examRow)
        Me.Rows.Remove(row)

    End Sub

    ''' <summary>
    ''' A one-element ItemArray sets only ordinal 0, Estimation_id, to 0 and leaves every other
    ''' column at its default before the add. If this is called twice, both rows carry Estimation_id
    ''' 0.
    ''' </summary>
    Public Function AddEstimation_examRow() As Estimation_examRow
        Dim rowEstimation_examRow As Estimation_examRow = CType(Me.NewRow, Estimation_examRow)
        With rowEstimation_examRow
            .ItemArray = New Object() {0}
        End With
        Me.Rows.Add(rowEstimation_examRow)
        Return rowEstimation_examRow

    End Function
End Class
End Namespace
