Namespace Schema
''' <summary>
''' DebuggerStepThrough causes the debugger to step over this table's members, so stepping through
''' calling code does not enter the column setup.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Introduce_kbnTable
    Inherits DataTable

    ''' <summary>
    ''' Twelve cached column references. InitClass fills them at construction and InitVars fills
    ''' them after Clone, and the accessors below return them without looking the name up again.
    ''' </summary>
    Private m_Introduce_kbn_idColumn As DataColumn
    Private m_Introduce_kbn_nameColumn As DataColumn
    Private m_Point_rate_sourceColumn As DataColumn
    Private m_Point_rate_destinationColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Sets TableName through the base constructor, then builds the twelve columns through
    ''' InitClass. Because it is Friend, only code in the same assembly can create the table
    ''' directly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Introduce_kbnTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column field. It holds the column in this table's collection as long as
    ''' InitClass or InitVars has run on this instance.
    ''' </summary>
    Friend ReadOnly Property Introduce_kbn_idColumn() As DataColumn
        Get
            Return Me.m_Introduce_kbn_idColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_kbn_nameColumn() As DataColumn
        Get
            Return Me.m_Introduce_kbn_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' The point-rate accessors expose Decimal columns, so rates stored there keep exact base-10
    ''' digits rather than binary floating-point approximations.
    ''' </summary>
    Friend ReadOnly Property Point_rate_sourceColumn() As DataColumn
        Get
            Return Me.m_Point_rate_sourceColumn
        End Get
    End Property

    Friend ReadOnly Property Point_rate_destinationColumn() As DataColumn
        Get
            Return Me.m_Point_rate_destinationColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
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
    ''' Adds a typed row to Rows. Calling it twice with the same row, or with a row already attached
    ''' elsewhere, makes Rows.Add raise an ArgumentException.
    ''' </summary>
    Public Sub AddIntroduce_kbnRow(ByVal row As Introduce_kbnRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance and copies the column schema without
    ''' data. InitVars then rebinds the twelve fields by name to the clone's Columns, so accessors
    ''' on the copy refer to the copy's own columns and not to this table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Introduce_kbnTable = CType(MyBase.Clone, Introduce_kbnTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Supplies the concrete type the base class instantiates when it needs a new empty table of
    ''' this kind. Clone relies on it, because its CType would fail on a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Introduce_kbnTable()
    End Function

    ''' <summary>
    ''' Looks each column up by its name in Columns. A name with no match yields Nothing in that
    ''' field, so the names here must stay identical to the ones created in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Introduce_kbn_idColumn = Me.Columns("Introduce_kbn_id")
        Me.m_Introduce_kbn_nameColumn = Me.Columns("Introduce_kbn_name")
        Me.m_Point_rate_sourceColumn = Me.Columns("Point_rate_source")
        Me.m_Point_rate_destinationColumn = Me.Columns("Point_rate_destination")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order gives the ordinals: Introduce_kbn_id 0, Introduce_kbn_name 1,
    ''' Point_rate_source 2, Point_rate_destination 3, Seq 4, Expire_date 5, Base_id 6, and the five
    ''' bookkeeping columns 7 to 11. No key is declared, so neither Introduce_kbn_id nor Seq is
    ''' checked for uniqueness, and each column accepts DBNull unless a caller changes AllowDBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Introduce_kbn_idColumn = New DataColumn("Introduce_kbn_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_kbn_idColumn)
        Me.m_Introduce_kbn_nameColumn = New DataColumn("Introduce_kbn_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_kbn_nameColumn)
        ' Decimal is chosen for both rate columns. A value such as 0.1 is stored exactly, where
        ' Double would round it.
        Me.m_Point_rate_sourceColumn = New DataColumn("Point_rate_source", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_rate_sourceColumn)
        Me.m_Point_rate_destinationColumn = New DataColumn("Point_rate_destination", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_rate_destinationColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date is a Date column, so the table itself does nothing with it beyond storing
        ' the value; any comparison against it is left to the code that reads the rows.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state holds the DataState enum type, so reads return enum values and not bare
        ' integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, so the CType to Introduce_kbnRow always succeeds. The new
    ''' row has the table's schema but stays detached until AddIntroduce_kbnRow is called.
    ''' </summary>
    Public Function NewIntroduce_kbnRow() As Introduce_kbnRow
        Return CType(Me.NewRow, Introduce_kbnRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, which guarantees every row in Rows is an
    ''' Introduce_kbnRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Introduce_kbnRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base class, which uses it when it allocates arrays of
    ''' rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Introduce_kbnRow)
    End Function
End Class
End Namespace
