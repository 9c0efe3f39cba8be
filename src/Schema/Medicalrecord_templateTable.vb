Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members of this class instead of into them.
''' Stepping from caller code that reads a column property or creates a row therefore passes
''' straight through this table.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medicalrecord_templateTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_...Column field caches the DataColumn of the matching name, so callers reach a column
    ''' without a name lookup. InitClass sets the fields for a new table and InitVars sets them for
    ''' a clone. The fields must keep referring to the columns that sit in this table's own Columns
    ''' collection.
    ''' </summary>
    Private m_Template_idColumn As DataColumn
    Private m_Parent_template_idColumn As DataColumn
    Private m_Template_nameColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_CategoryColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_OverlayColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to code in the same assembly. The base constructor sets TableName
    ''' to "Medicalrecord_templateTable", and InitClass then adds the fourteen columns, so
    ''' NewMedicalrecord_templateRow can be called as soon as the table exists.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Medicalrecord_templateTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every column property here returns its cached field. It is Nothing only when InitVars ran on
    ''' a Columns collection that has no column of that name.
    ''' </summary>
    Friend ReadOnly Property Template_idColumn() As DataColumn
        Get
            Return Me.m_Template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Parent_template_idColumn() As DataColumn
        Get
            Return Me.m_Parent_template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Template_nameColumn() As DataColumn
        Get
            Return Me.m_Template_nameColumn
        End Get
    End Property

    Friend ReadOnly Property File_idColumn() As DataColumn
        Get
            Return Me.m_File_idColumn
        End Get
    End Property

    Friend ReadOnly Property CategoryColumn() As DataColumn
        Get
            Return Me.m_CategoryColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property OverlayColumn() As DataColumn
        Get
            Return Me.m_OverlayColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return Me.m_Extra_pathColumn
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
    ''' Rows.Add raises an exception if the row already belongs to this or another table. Pass a row
    ''' made by NewMedicalrecord_templateRow on this same table, and add it only once; after the add
    ''' its RowState is Added.
    ''' </summary>
    Public Sub AddMedicalrecord_templateRow(ByVal row As Medicalrecord_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema but no rows into an instance obtained through CreateInstance.
    ''' InitVars then re-reads every field by name from the clone's own Columns collection, so the
    ''' clone's typed properties return the columns the clone actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Medicalrecord_templateTable = CType(MyBase.Clone, Medicalrecord_templateTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same kind, as Clone does.
    ''' That is why the cast in Clone receives a Medicalrecord_templateTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Medicalrecord_templateTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the name InitClass gave it. DataColumnCollection returns Nothing for
    ''' a name it lacks, so a column renamed in only one of the two methods leaves its field Nothing
    ''' here instead of failing. Lookup order does not matter in this method.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Template_idColumn = Me.Columns("Template_id")
        Me.m_Parent_template_idColumn = Me.Columns("Parent_template_id")
        Me.m_Template_nameColumn = Me.Columns("Template_name")
        Me.m_File_idColumn = Me.Columns("File_id")
        Me.m_CategoryColumn = Me.Columns("Category")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_OverlayColumn = Me.Columns("Overlay")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes each column's ordinal: Template_id is 0, Category is 4,
    ''' Base_id is 8 and Data_state is 13. No column has an expression, so each one stores values
    ''' and computes none. MappingType.Element writes each column as a child element in XML. No
    ''' primary key, unique constraint or relation is set, so two rows may share a Template_id.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Template_idColumn = New DataColumn("Template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Template_idColumn)
        Me.m_Parent_template_idColumn = New DataColumn("Parent_template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_template_idColumn)
        Me.m_Template_nameColumn = New DataColumn("Template_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Template_nameColumn)
        Me.m_File_idColumn = New DataColumn("File_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_idColumn)
        ' Category is typed with the TemplateEnum enum rather than Integer, as Data_state is with
        ' DataState further down.
        Me.m_CategoryColumn = New DataColumn("Category", GetType(Global.FENDAZA.Common.Enums.TemplateEnum), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CategoryColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_OverlayColumn = New DataColumn("Overlay", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_OverlayColumn)
        Me.m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extra_pathColumn)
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
    ''' The base NewRow calls NewRowFromBuilder, so this cast receives a Medicalrecord_templateRow.
    ''' The row carries this table's columns, each set to its DefaultValue, and stays detached until
    ''' it is passed to AddMedicalrecord_templateRow.
    ''' </summary>
    Public Function NewMedicalrecord_templateRow() As Medicalrecord_templateRow
        Return CType(Me.NewRow, Medicalrecord_templateRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, so each row in the table is a
    ''' Medicalrecord_templateRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Medicalrecord_templateRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it creates row arrays, so arrays it returns, such as from
    ''' Select, hold Medicalrecord_templateRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Medicalrecord_templateRow)
    End Function
End Class
End Namespace
