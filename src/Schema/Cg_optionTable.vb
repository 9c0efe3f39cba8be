Namespace Schema
''' <summary>
''' The attribute makes the debugger step over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_optionTable
    Inherits DataTable

    ''' <summary>
    ''' The eleven cached column fields are set by InitClass and set again by InitVars after a
    ''' clone. Each accessor returns whichever object was cached last.
    ''' </summary>
    Private m_Option_idColumn As DataColumn
    Private m_Option_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Column_idColumn As DataColumn
    Private m_Layout_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor sets the table name and calls InitClass, so the eleven columns exist before
    ''' any row can be created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_optionTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors are read-only and only return the cached field. They give Nothing if InitVars
    ''' could not find the named column.
    ''' </summary>
    Friend ReadOnly Property Option_idColumn() As DataColumn
        Get
            Return Me.m_Option_idColumn
        End Get
    End Property

    Friend ReadOnly Property Option_nameColumn() As DataColumn
        Get
            Return Me.m_Option_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Column_idColumn() As DataColumn
        Get
            Return Me.m_Column_idColumn
        End Get
    End Property

    Friend ReadOnly Property Layout_idColumn() As DataColumn
        Get
            Return Me.m_Layout_idColumn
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
    ''' Rows.Add raises an exception for a row that already belongs to a table. No unique constraint
    ''' is declared, so two options with the same Option_id, or the same Seq under one Column_id,
    ''' are both kept.
    ''' </summary>
    Public Sub AddCg_optionRow(ByVal row As Cg_optionRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone produces a row-less copy of the structure via CreateInstance, so the cast
    ''' holds. InitVars then rebinds the copy's cached fields to its own columns, so its accessors
    ''' do not return this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_optionTable = CType(MyBase.Clone, Cg_optionTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_optionTable()
    End Function

    ''' <summary>
    ''' The lookups are by the same literal names used in InitClass. A name missing from the
    ''' collection yields Nothing and no exception.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Option_idColumn = Me.Columns("Option_id")
        Me.m_Option_nameColumn = Me.Columns("Option_name")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Column_idColumn = Me.Columns("Column_id")
        Me.m_Layout_idColumn = Me.Columns("Layout_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Add order sets the ordinals: Option_id is 0, Column_id is 3, Layout_id is 4 and
        ' Data_state is 10. Each column is stored rather than computed, is serialized as an XML
        ' element and accepts DBNull.
        Me.m_Option_idColumn = New DataColumn("Option_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Option_idColumn)
        Me.m_Option_nameColumn = New DataColumn("Option_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Option_nameColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Column_id and Layout_id are plain Integer columns. No relation or foreign key constraint
        ' to Cg_columnTable is declared here, so an option row can carry ids that match no column
        ' row.
        Me.m_Column_idColumn = New DataColumn("Column_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_idColumn)
        Me.m_Layout_idColumn = New DataColumn("Layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Layout_idColumn)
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
        ' Data_state is typed to the DataState enum, so assigned values must convert to that type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast is sound because NewRow goes through the NewRowFromBuilder override. The row stays
    ''' detached until AddCg_optionRow.
    ''' </summary>
    Public Function NewCg_optionRow() As Cg_optionRow
        Return CType(Me.NewRow, Cg_optionRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_optionRow(builder)
    End Function

    ''' <summary>
    ''' This must name the same class NewRowFromBuilder creates, because the framework uses it to
    ''' allocate typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_optionRow)
    End Function
End Class
End Namespace
