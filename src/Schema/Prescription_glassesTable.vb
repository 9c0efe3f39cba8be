Namespace Schema
''' <summary>
''' Step Into passes over the members of this class, so stepping from calling code does not enter
''' these accessors or the column setup routines.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Prescription_glassesTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the table's columns, one field per column that InitClass creates.
    ''' InitClass fills them when the table is constructed, InitVars refreshes them after cloning,
    ''' and the accessor properties below return them unchanged.
    ''' </summary>
    Private m_Prescription_glasses_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Prescription_glasses_seqColumn As DataColumn
    Private m_Limit_dateColumn As DataColumn
    Private m_Docter_idColumn As DataColumn
    ''' <summary>
    ''' The fields from here to m_Comment_1Column form one set. m_Pwr_r_2Column through
    ''' m_Comment_2Column repeat that set with the _2 suffix. In InitClass the two sets have the
    ''' same base names and the same types, column for column.
    ''' </summary>
    Private m_Pwr_r_1Column As DataColumn
    Private m_C_r_1Column As DataColumn
    Private m_Ax_r_1Column As DataColumn
    Private m_Add_r_1Column As DataColumn
    Private m_Pwr_l_1Column As DataColumn
    Private m_C_l_1Column As DataColumn
    Private m_Ax_l_1Column As DataColumn
    Private m_Add_l_1Column As DataColumn
    Private m_Pd_1Column As DataColumn
    Private m_Far_1Column As DataColumn
    Private m_Near_1Column As DataColumn
    Private m_Tilting_1Column As DataColumn
    Private m_Prism_r_1Column As DataColumn
    Private m_Prism_l_1Column As DataColumn
    Private m_Comment_1Column As DataColumn
    Private m_Pwr_r_2Column As DataColumn
    Private m_C_r_2Column As DataColumn
    Private m_Ax_r_2Column As DataColumn
    Private m_Add_r_2Column As DataColumn
    Private m_Pwr_l_2Column As DataColumn
    Private m_C_l_2Column As DataColumn
    Private m_Ax_l_2Column As DataColumn
    Private m_Add_l_2Column As DataColumn
    Private m_Pd_2Column As DataColumn
    Private m_Far_2Column As DataColumn
    Private m_Near_2Column As DataColumn
    Private m_Tilting_2Column As DataColumn
    Private m_Prism_r_2Column As DataColumn
    Private m_Prism_l_2Column As DataColumn
    Private m_Comment_2Column As DataColumn
    ''' <summary>
    ''' Base_id, the Create and Update columns and Data_state also appear under the same names in
    ''' Prescription_remarksTable. In that table Data_state has a different type.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so code outside the assembly cannot create this table directly,
    ''' though it can still get copies through Clone.
    ''' </summary>
    Friend Sub New()
        ' The fixed TableName is the name a DataSet and XML serialization use to identify this
        ' table.
        MyBase.New("Prescription_glassesTable")
        ' InitClass has to run here, because every accessor property returns Nothing until its
        ' field has been set.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns the cached column object rather than looking the column up by name. It
    ''' gives Nothing only if InitClass or InitVars left the field unset.
    ''' </summary>
    Friend ReadOnly Property Prescription_glasses_idColumn() As DataColumn
        Get
            Return Me.m_Prescription_glasses_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Prescription_glasses_seqColumn() As DataColumn
        Get
            Return Me.m_Prescription_glasses_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Limit_dateColumn() As DataColumn
        Get
            Return Me.m_Limit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Docter_idColumn() As DataColumn
        Get
            Return Me.m_Docter_idColumn
        End Get
    End Property

    Friend ReadOnly Property Pwr_r_1Column() As DataColumn
        Get
            Return Me.m_Pwr_r_1Column
        End Get
    End Property

    Friend ReadOnly Property C_r_1Column() As DataColumn
        Get
            Return Me.m_C_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Ax_r_1Column() As DataColumn
        Get
            Return Me.m_Ax_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Add_r_1Column() As DataColumn
        Get
            Return Me.m_Add_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_l_1Column() As DataColumn
        Get
            Return Me.m_Pwr_l_1Column
        End Get
    End Property

    Friend ReadOnly Property C_l_1Column() As DataColumn
        Get
            Return Me.m_C_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Ax_l_1Column() As DataColumn
        Get
            Return Me.m_Ax_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Add_l_1Column() As DataColumn
        Get
            Return Me.m_Add_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Pd_1Column() As DataColumn
        Get
            Return Me.m_Pd_1Column
        End Get
    End Property

    Friend ReadOnly Property Far_1Column() As DataColumn
        Get
            Return Me.m_Far_1Column
        End Get
    End Property

    Friend ReadOnly Property Near_1Column() As DataColumn
        Get
            Return Me.m_Near_1Column
        End Get
    End Property

    Friend ReadOnly Property Tilting_1Column() As DataColumn
        Get
            Return Me.m_Tilting_1Column
        End Get
    End Property

    Friend ReadOnly Property Prism_r_1Column() As DataColumn
        Get
            Return Me.m_Prism_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Prism_l_1Column() As DataColumn
        Get
            Return Me.m_Prism_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Comment_1Column() As DataColumn
        Get
            Return Me.m_Comment_1Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_r_2Column() As DataColumn
        Get
            Return Me.m_Pwr_r_2Column
        End Get
    End Property

    Friend ReadOnly Property C_r_2Column() As DataColumn
        Get
            Return Me.m_C_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Ax_r_2Column() As DataColumn
        Get
            Return Me.m_Ax_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Add_r_2Column() As DataColumn
        Get
            Return Me.m_Add_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_l_2Column() As DataColumn
        Get
            Return Me.m_Pwr_l_2Column
        End Get
    End Property

    Friend ReadOnly Property C_l_2Column() As DataColumn
        Get
            Return Me.m_C_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Ax_l_2Column() As DataColumn
        Get
            Return Me.m_Ax_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Add_l_2Column() As DataColumn
        Get
            Return Me.m_Add_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Pd_2Column() As DataColumn
        Get
            Return Me.m_Pd_2Column
        End Get
    End Property

    Friend ReadOnly Property Far_2Column() As DataColumn
        Get
            Return Me.m_Far_2Column
        End Get
    End Property

    Friend ReadOnly Property Near_2Column() As DataColumn
        Get
            Return Me.m_Near_2Column
        End Get
    End Property

    Friend ReadOnly Property Tilting_2Column() As DataColumn
        Get
            Return Me.m_Tilting_2Column
        End Get
    End Property

    Friend ReadOnly Property Prism_r_2Column() As DataColumn
        Get
            Return Me.m_Prism_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Prism_l_2Column() As DataColumn
        Get
            Return Me.m_Prism_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Comment_2Column() As DataColumn
        Get
            Return Me.m_Comment_2Column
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
    ''' Rows.Add attaches and validates the row. It throws if the row already belongs to a table,
    ''' including this one, so the row should come from NewPrescription_glassesRow of this table and
    ''' be added once.
    ''' </summary>
    Public Sub AddPrescription_glassesRow(ByVal row As Prescription_glassesRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone makes the copy through CreateInstance and carries over the schema but no rows.
    ''' InitVars then binds the copy's fields by name to the columns held in the copy's own Columns
    ''' collection, so the copy's accessors return the columns it actually contains.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Prescription_glassesTable = CType(MyBase.Clone, Prescription_glassesTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a new table of the same type, for example in Clone.
    ''' Returning the typed class instead of a plain DataTable is what lets the CType in Clone
    ''' succeed. The new instance already has its columns from the constructor.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Prescription_glassesTable()
    End Function

    ''' <summary>
    ''' Rebinds every cached field by column name, and each string must name a column that InitClass
    ''' created. A name that is not found in Columns leaves its field as Nothing instead of raising
    ''' an error, and the mistake only shows later when that accessor is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Prescription_glasses_idColumn = Me.Columns("Prescription_glasses_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Prescription_glasses_seqColumn = Me.Columns("Prescription_glasses_seq")
        Me.m_Limit_dateColumn = Me.Columns("Limit_date")
        Me.m_Docter_idColumn = Me.Columns("Docter_id")
        Me.m_Pwr_r_1Column = Me.Columns("Pwr_r_1")
        Me.m_C_r_1Column = Me.Columns("C_r_1")
        Me.m_Ax_r_1Column = Me.Columns("Ax_r_1")
        Me.m_Add_r_1Column = Me.Columns("Add_r_1")
        Me.m_Pwr_l_1Column = Me.Columns("Pwr_l_1")
        Me.m_C_l_1Column = Me.Columns("C_l_1")
        Me.m_Ax_l_1Column = Me.Columns("Ax_l_1")
        Me.m_Add_l_1Column = Me.Columns("Add_l_1")
        Me.m_Pd_1Column = Me.Columns("Pd_1")
        Me.m_Far_1Column = Me.Columns("Far_1")
        Me.m_Near_1Column = Me.Columns("Near_1")
        Me.m_Tilting_1Column = Me.Columns("Tilting_1")
        Me.m_Prism_r_1Column = Me.Columns("Prism_r_1")
        Me.m_Prism_l_1Column = Me.Columns("Prism_l_1")
        Me.m_Comment_1Column = Me.Columns("Comment_1")
        Me.m_Pwr_r_2Column = Me.Columns("Pwr_r_2")
        Me.m_C_r_2Column = Me.Columns("C_r_2")
        Me.m_Ax_r_2Column = Me.Columns("Ax_r_2")
        Me.m_Add_r_2Column = Me.Columns("Add_r_2")
        Me.m_Pwr_l_2Column = Me.Columns("Pwr_l_2")
        Me.m_C_l_2Column = Me.Columns("C_l_2")
        Me.m_Ax_l_2Column = Me.Columns("Ax_l_2")
        Me.m_Add_l_2Column = Me.Columns("Add_l_2")
        Me.m_Pd_2Column = Me.Columns("Pd_2")
        Me.m_Far_2Column = Me.Columns("Far_2")
        Me.m_Near_2Column = Me.Columns("Near_2")
        Me.m_Tilting_2Column = Me.Columns("Tilting_2")
        Me.m_Prism_r_2Column = Me.Columns("Prism_r_2")
        Me.m_Prism_l_2Column = Me.Columns("Prism_l_2")
        Me.m_Comment_2Column = Me.Columns("Comment_2")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates the columns in a fixed order, and that order sets their ordinal positions.
    ''' Prescription_glasses_id is ordinal 0 and Data_state, the 42nd column, is ordinal 41. No
    ''' primary key, unique constraint, default value or AllowDBNull setting is applied here. Every
    ''' column therefore starts out nullable, and this table does not reject duplicate ids.
    ''' </summary>
    Friend Sub InitClass()
        ' Each column is created with no expression (Nothing) and with MappingType.Element. That
        ' makes it a plain stored value, written as a child element when the table is serialized
        ' to XML.
        Me.m_Prescription_glasses_idColumn = New DataColumn("Prescription_glasses_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_glasses_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Date columns hold full DateTime values, including any time of day. Nothing in the table
        ' truncates them to the date.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Prescription_glasses_seqColumn = New DataColumn("Prescription_glasses_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_glasses_seqColumn)
        Me.m_Limit_dateColumn = New DataColumn("Limit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Limit_dateColumn)
        Me.m_Docter_idColumn = New DataColumn("Docter_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Docter_idColumn)
        ' From here through Pd_1, and also in the Tilting, Prism and Comment columns, values are
        ' stored as String. The table does no numeric checking or formatting on them, and sorting
        ' or comparing them is textual, so "10" sorts before "9".
        Me.m_Pwr_r_1Column = New DataColumn("Pwr_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_r_1Column)
        Me.m_C_r_1Column = New DataColumn("C_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_C_r_1Column)
        Me.m_Ax_r_1Column = New DataColumn("Ax_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_r_1Column)
        Me.m_Add_r_1Column = New DataColumn("Add_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_r_1Column)
        Me.m_Pwr_l_1Column = New DataColumn("Pwr_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_l_1Column)
        Me.m_C_l_1Column = New DataColumn("C_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_C_l_1Column)
        Me.m_Ax_l_1Column = New DataColumn("Ax_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_l_1Column)
        Me.m_Add_l_1Column = New DataColumn("Add_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_l_1Column)
        Me.m_Pd_1Column = New DataColumn("Pd_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pd_1Column)
        ' Far_1 and Near_1 are the only Boolean columns in the first set, just as Far_2 and Near_2
        ' are in the second. Because they are nullable they can hold True, False or DBNull, and
        ' code that reads them has to handle all three.
        Me.m_Far_1Column = New DataColumn("Far_1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Far_1Column)
        Me.m_Near_1Column = New DataColumn("Near_1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Near_1Column)
        Me.m_Tilting_1Column = New DataColumn("Tilting_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tilting_1Column)
        Me.m_Prism_r_1Column = New DataColumn("Prism_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prism_r_1Column)
        Me.m_Prism_l_1Column = New DataColumn("Prism_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prism_l_1Column)
        Me.m_Comment_1Column = New DataColumn("Comment_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_1Column)
        Me.m_Pwr_r_2Column = New DataColumn("Pwr_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_r_2Column)
        Me.m_C_r_2Column = New DataColumn("C_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_C_r_2Column)
        Me.m_Ax_r_2Column = New DataColumn("Ax_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_r_2Column)
        Me.m_Add_r_2Column = New DataColumn("Add_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_r_2Column)
        Me.m_Pwr_l_2Column = New DataColumn("Pwr_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_l_2Column)
        Me.m_C_l_2Column = New DataColumn("C_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_C_l_2Column)
        Me.m_Ax_l_2Column = New DataColumn("Ax_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_l_2Column)
        Me.m_Add_l_2Column = New DataColumn("Add_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_l_2Column)
        Me.m_Pd_2Column = New DataColumn("Pd_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pd_2Column)
        Me.m_Far_2Column = New DataColumn("Far_2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Far_2Column)
        Me.m_Near_2Column = New DataColumn("Near_2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Near_2Column)
        Me.m_Tilting_2Column = New DataColumn("Tilting_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tilting_2Column)
        Me.m_Prism_r_2Column = New DataColumn("Prism_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prism_r_2Column)
        Me.m_Prism_l_2Column = New DataColumn("Prism_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prism_l_2Column)
        Me.m_Comment_2Column = New DataColumn("Comment_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_2Column)
        ' The columns from Base_id to the end come after both numbered sets, so adding a column to
        ' either set shifts their ordinals. Code that reads these columns by position rather than
        ' through the accessors would then read the wrong column.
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
        ' Data_state takes the DataState enumeration from the common Enums namespace as its column
        ' type. The same-named column in Prescription_remarksTable is Integer, so code that moves
        ' Data_state between the two tables has to handle different column types.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates its row through NewRowFromBuilder, which returns a Prescription_glassesRow,
    ''' so this cast succeeds. The new row has this table's schema but stays detached until it is
    ''' passed to AddPrescription_glassesRow.
    ''' </summary>
    Public Function NewPrescription_glassesRow() As Prescription_glassesRow
        Return CType(Me.NewRow, Prescription_glassesRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for the rows it creates itself, such as through NewRow, so those rows
    ''' are Prescription_glassesRow instances and can be cast to that class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Prescription_glassesRow(builder)
    End Function

    ''' <summary>
    ''' Tells DataTable which row class to use when it allocates row arrays, for example for Select.
    ''' Those arrays can then be cast to Prescription_glassesRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Prescription_glassesRow)
    End Function
End Class
End Namespace
