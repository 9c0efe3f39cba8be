Namespace Schema
''' <summary>
''' A typed DataTable with a fixed schema. The constructor builds every column through InitClass,
''' and the private fields cache each DataColumn so callers avoid name lookups. The overrides at the
''' bottom make every row this table creates a Patient_cyrolixRow. DebuggerStepThrough makes the
''' debugger step over these members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_cyrolixTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds the DataColumn with the matching name and is Nothing until InitClass or
    ''' InitVars assigns it. InitClass sets it when the table is built, and InitVars resets it by
    ''' name after a clone.
    ''' </summary>
    Private m_Patient_cyrolix_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' The ten Boolean flag columns are set up identically and the table keeps no rule linking
    ''' them. A DataColumn allows DBNull by default, so each flag can be True, False or DBNull
    ''' independently of the others.
    ''' </summary>
    Private m_Item_flag1Column As DataColumn
    Private m_Item_flag2Column As DataColumn
    Private m_Item_flag3Column As DataColumn
    Private m_Item_flag4Column As DataColumn
    Private m_Item_flag5Column As DataColumn
    Private m_Item_flag6Column As DataColumn
    Private m_Item_flag7Column As DataColumn
    Private m_Item_flag8Column As DataColumn
    Private m_Item_flag9Column As DataColumn
    Private m_Item_flag10Column As DataColumn
    ''' <summary>
    ''' The creation, update and Data_state columns close each of the three tables here, with the
    ''' same names and types and always after the table-specific columns.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits direct construction to this assembly; code elsewhere can still get an instance
    ''' through the Public Clone.
    ''' </summary>
    Friend Sub New()
        ' The name given to the base becomes TableName. A DataSet uses TableName as the key for
        ' this table, and XML output uses it as the element name for each row.
        MyBase.New("Patient_cyrolixTable")
        ' Running InitClass here means every instance, including the one CreateInstance returns,
        ' starts with all eighteen columns and with every field assigned.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors are Friend so code in this assembly can address row values by
    ''' DataColumn instead of by name string. Each returns its cached field without searching the
    ''' collection.
    ''' </summary>
    Friend ReadOnly Property Patient_cyrolix_idColumn() As DataColumn
        Get
            Return Me.m_Patient_cyrolix_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Item_flag1Column() As DataColumn
        Get
            Return Me.m_Item_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag2Column() As DataColumn
        Get
            Return Me.m_Item_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag3Column() As DataColumn
        Get
            Return Me.m_Item_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag4Column() As DataColumn
        Get
            Return Me.m_Item_flag4Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag5Column() As DataColumn
        Get
            Return Me.m_Item_flag5Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag6Column() As DataColumn
        Get
            Return Me.m_Item_flag6Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag7Column() As DataColumn
        Get
            Return Me.m_Item_flag7Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag8Column() As DataColumn
        Get
            Return Me.m_Item_flag8Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag9Column() As DataColumn
        Get
            Return Me.m_Item_flag9Column
        End Get
    End Property

    Friend ReadOnly Property Item_flag10Column() As DataColumn
        Get
            Return Me.m_Item_flag10Column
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
    ''' The row should come from NewPatient_cyrolixRow. Rows.Add throws if the row already belongs
    ''' to a table. InitClass declares no primary key or unique constraint, so rows that repeat a
    ''' Patient_cyrolix_id are all accepted.
    ''' </summary>
    Public Sub AddPatient_cyrolixRow(ByVal row As Patient_cyrolixRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema, without rows, into the object CreateInstance returns, so the
    ''' CType always succeeds. InitVars then points the cached fields at the clone's own columns by
    ''' name, so each property returns a column that belongs to the clone.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_cyrolixTable = CType(MyBase.Clone, Patient_cyrolixTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same kind, as in Clone and
    ''' Copy. As a result those copies are Patient_cyrolixTable objects and not plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_cyrolixTable()
    End Function

    ''' <summary>
    ''' Columns(name) returns Nothing instead of throwing when no column matches. Each string here
    ''' must therefore name a column that InitClass creates, or the field and its property silently
    ''' become Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_cyrolix_idColumn = Me.Columns("Patient_cyrolix_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Item_flag1Column = Me.Columns("Item_flag1")
        Me.m_Item_flag2Column = Me.Columns("Item_flag2")
        Me.m_Item_flag3Column = Me.Columns("Item_flag3")
        Me.m_Item_flag4Column = Me.Columns("Item_flag4")
        Me.m_Item_flag5Column = Me.Columns("Item_flag5")
        Me.m_Item_flag6Column = Me.Columns("Item_flag6")
        Me.m_Item_flag7Column = Me.Columns("Item_flag7")
        Me.m_Item_flag8Column = Me.Columns("Item_flag8")
        Me.m_Item_flag9Column = Me.Columns("Item_flag9")
        Me.m_Item_flag10Column = Me.Columns("Item_flag10")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Each column gets a name, a .NET type, no expression (so nothing is computed) and Element
    ''' mapping, which writes it as a child element in XML. The order of Add sets the ordinals, so
    ''' positional access such as ItemArray follows this order.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_cyrolix_idColumn = New DataColumn("Patient_cyrolix_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_cyrolix_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Item_flag1Column = New DataColumn("Item_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag1Column)
        Me.m_Item_flag2Column = New DataColumn("Item_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag2Column)
        Me.m_Item_flag3Column = New DataColumn("Item_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag3Column)
        Me.m_Item_flag4Column = New DataColumn("Item_flag4", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag4Column)
        Me.m_Item_flag5Column = New DataColumn("Item_flag5", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag5Column)
        Me.m_Item_flag6Column = New DataColumn("Item_flag6", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag6Column)
        Me.m_Item_flag7Column = New DataColumn("Item_flag7", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag7Column)
        Me.m_Item_flag8Column = New DataColumn("Item_flag8", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag8Column)
        Me.m_Item_flag9Column = New DataColumn("Item_flag9", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag9Column)
        Me.m_Item_flag10Column = New DataColumn("Item_flag10", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_flag10Column)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast always holds. The row has this
    ''' table's columns but stays detached until AddPatient_cyrolixRow adds it.
    ''' </summary>
    Public Function NewPatient_cyrolixRow() As Patient_cyrolixRow
        Return CType(Me.NewRow, Patient_cyrolixRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, whether from NewRow or while loading or
    ''' merging data, which keeps every row in the table typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_cyrolixRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row class this table uses when it creates arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_cyrolixRow)
    End Function
End Class
End Namespace
