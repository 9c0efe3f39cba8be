Namespace Schema
''' <summary>
''' Typed DataTable for medical record rows. InitClass builds fourteen columns, each reachable
''' through a Friend accessor, and the table creates its rows as MedicalrecordRow.
''' DebuggerStepThrough makes the debugger step over these members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class MedicalrecordTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the table's columns, so typed code skips a name lookup on every access.
    ''' InitClass fills them when the table is built, and InitVars reads them again by name after a
    ''' clone.
    ''' </summary>
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medicalrecord_category_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_First_dateColumn As DataColumn
    Private m_Active_pageColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table. The base constructor sets
    ''' TableName, then InitClass adds every column, so a new instance has the full schema and no
    ''' rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("MedicalrecordTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column without a lookup. It is Nothing only if InitVars ran on a table
    ''' with no column of that name, and the accessors below behave the same way.
    ''' </summary>
    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_category_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property File_idColumn() As DataColumn
        Get
            Return Me.m_File_idColumn
        End Get
    End Property

    Friend ReadOnly Property First_dateColumn() As DataColumn
        Get
            Return Me.m_First_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Active_pageColumn() As DataColumn
        Get
            Return Me.m_Active_pageColumn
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
    ''' The row should come from NewMedicalrecordRow on this same table, because the base class
    ''' throws when a row already belongs to another table.
    ''' </summary>
    Public Sub AddMedicalrecordRow(ByVal row As MedicalrecordRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone gets its blank table from CreateInstance, which is why the cast to
    ''' MedicalrecordTable holds. InitVars then reads every field again from the copy's Columns, so
    ''' each accessor returns a column that is actually in the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As MedicalrecordTable = CType(MyBase.Clone, MedicalrecordTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New MedicalrecordTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the name used in InitClass. The indexer returns Nothing for a name
    ''' it cannot match, so a renamed column needs the same change here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medicalrecord_category_idColumn = Me.Columns("Medicalrecord_category_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_File_idColumn = Me.Columns("File_id")
        Me.m_First_dateColumn = Me.Columns("First_date")
        Me.m_Active_pageColumn = Me.Columns("Active_page")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the columns one at a time in a fixed order, which sets their ordinals: Medicalrecord_id
    ''' is 0 and Data_state is 13. No column sets an expression, a default or AllowDBNull, so each
    ''' keeps the DataColumn defaults.
    ''' </summary>
    Friend Sub InitClass()
        ' MappingType.Element writes the column as a child element when the table is serialized to
        ' XML.
        Me.m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medicalrecord_category_idColumn = New DataColumn("Medicalrecord_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_category_idColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_File_idColumn = New DataColumn("File_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_idColumn)
        Me.m_First_dateColumn = New DataColumn("First_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_dateColumn)
        Me.m_Active_pageColumn = New DataColumn("Active_page", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Active_pageColumn)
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
        ' Data_state is typed with the shared DataState enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder below, so the cast succeeds. The row stays detached
    ''' until it is passed to AddMedicalrecordRow.
    ''' </summary>
    Public Function NewMedicalrecordRow() As MedicalrecordRow
        Return CType(Me.NewRow, MedicalrecordRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, which makes every row of this table a
    ''' MedicalrecordRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New MedicalrecordRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which type to use when it allocates row arrays for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(MedicalrecordRow)
    End Function
End Class
End Namespace
