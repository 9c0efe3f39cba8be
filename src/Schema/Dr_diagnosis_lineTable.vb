Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dr_diagnosis_lineTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the fourteen columns for the typed properties. InitClass sets them at
    ''' construction and InitVars resets them after Clone, so adding a column means adding a field,
    ''' a property, a line in InitVars and two lines in InitClass.
    ''' </summary>
    Private m_Dr_diagnosis_line_idColumn As DataColumn
    Private m_Dr_diagnosis_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Data_typeColumn As DataColumn
    Private m_CommentColumn As DataColumn
    Private m_Image_idColumn As DataColumn
    Private m_FilenameColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table "Dr_diagnosis_lineTable", and InitClass then creates
    ''' all fourteen columns before any caller can reach the instance.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Dr_diagnosis_lineTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Dr_diagnosis_line_idColumn() As DataColumn
        Get
            Return Me.m_Dr_diagnosis_line_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The table holds a Dr_diagnosis_id column of the same name and type as in Dr_diagnosisTable.
    ''' No DataRelation or ForeignKeyConstraint is declared here, so nothing in this class checks
    ''' that a line's value matches an existing diagnosis row.
    ''' </summary>
    Friend ReadOnly Property Dr_diagnosis_idColumn() As DataColumn
        Get
            Return Me.m_Dr_diagnosis_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Seq has no unique constraint and no AutoIncrement, so two lines may carry the same number,
    ''' and a new row holds DBNull until a value is set.
    ''' </summary>
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Data_typeColumn() As DataColumn
        Get
            Return Me.m_Data_typeColumn
        End Get
    End Property

    Friend ReadOnly Property CommentColumn() As DataColumn
        Get
            Return Me.m_CommentColumn
        End Get
    End Property

    Friend ReadOnly Property Image_idColumn() As DataColumn
        Get
            Return Me.m_Image_idColumn
        End Get
    End Property

    Friend ReadOnly Property FilenameColumn() As DataColumn
        Get
            Return Me.m_FilenameColumn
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
    ''' The row must come from NewDr_diagnosis_lineRow or another table's typed factory of this
    ''' type. Adding a row that is already in a table throws, and a successful add sets its RowState
    ''' to Added.
    ''' </summary>
    Public Sub AddDr_diagnosis_lineRow(ByVal row As Dr_diagnosis_lineRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The clone gets a fresh schema with no rows. InitVars then rebinds the cached fields by
        ' name to the clone's columns, without which the clone's typed properties could refer to
        ' columns it does not hold.
        Dim cln As Dr_diagnosis_lineTable = CType(MyBase.Clone, Dr_diagnosis_lineTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class to create the empty instance behind Clone and Copy, so they return
    ''' this typed table.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Dr_diagnosis_lineTable()
    End Function

    ''' <summary>
    ''' Every string here must match a name given in InitClass. For a name with no matching column,
    ''' the indexer returns Nothing and the matching property does too.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Dr_diagnosis_line_idColumn = Me.Columns("Dr_diagnosis_line_id")
        Me.m_Dr_diagnosis_idColumn = Me.Columns("Dr_diagnosis_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Data_typeColumn = Me.Columns("Data_type")
        Me.m_CommentColumn = Me.Columns("Comment")
        Me.m_Image_idColumn = Me.Columns("Image_id")
        Me.m_FilenameColumn = Me.Columns("Filename")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Columns are added in the order that fixes their ordinals: Dr_diagnosis_line_id is 0, Seq
        ' is 2, Image_id is 5, Extra_path is 7 and Data_state is 13. Reordering these calls
        ' changes positional access such as ItemArray.
        Me.m_Dr_diagnosis_line_idColumn = New DataColumn("Dr_diagnosis_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dr_diagnosis_line_idColumn)
        Me.m_Dr_diagnosis_idColumn = New DataColumn("Dr_diagnosis_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dr_diagnosis_idColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Data_type is a plain Integer, so the table accepts any integer value and checks no set
        ' of allowed values.
        Me.m_Data_typeColumn = New DataColumn("Data_type", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_typeColumn)
        Me.m_CommentColumn = New DataColumn("Comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CommentColumn)
        Me.m_Image_idColumn = New DataColumn("Image_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_idColumn)
        Me.m_FilenameColumn = New DataColumn("Filename", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_FilenameColumn)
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
        ' Data_state is the only column typed as an enum, and assigned values must be of, or
        ' convert to, DataState.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow produces its row through NewRowFromBuilder, so the cast to Dr_diagnosis_lineRow
    ''' holds. The row stays detached until it is added.
    ''' </summary>
    Public Function NewDr_diagnosis_lineRow() As Dr_diagnosis_lineRow
        Return CType(Me.NewRow, Dr_diagnosis_lineRow)
    End Function

    ''' <summary>
    ''' Every row the base class creates, whether through NewRow or while loading data, is built
    ''' here as a Dr_diagnosis_lineRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dr_diagnosis_lineRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Tells the base class which type to use for the arrays of rows it returns.
        Return GetType(Dr_diagnosis_lineRow)
    End Function
End Class
End Namespace
