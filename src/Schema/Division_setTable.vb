Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over every member of this class. The class is a
''' typed DataTable, and the rows it creates are built as Division_setRow through NewRowFromBuilder.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_setTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache one reference per schema column. InitClass creates them, InitVars
    ''' re-reads them by name, and the Friend accessors below only return them, so a field holds
    ''' Nothing if InitVars finds no column of that name.
    ''' </summary>
    Private m_LevelColumn As DataColumn
    Private m_Division_set_idColumn As DataColumn
    Private m_Parent_division_set_idColumn As DataColumn
    Private m_Division_set_nameColumn As DataColumn
    Private m_Division_set_codeColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only code in the same assembly can create the table. The name
    ''' passed to the base becomes TableName, and InitClass runs here so all thirteen columns exist
    ''' before any row is made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Division_setTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor hands out the cached column, so callers can index row values by DataColumn
    ''' instead of by a name string.
    ''' </summary>
    Friend ReadOnly Property LevelColumn() As DataColumn
        Get
            Return Me.m_LevelColumn
        End Get
    End Property

    Friend ReadOnly Property Division_set_idColumn() As DataColumn
        Get
            Return Me.m_Division_set_idColumn
        End Get
    End Property

    Friend ReadOnly Property Parent_division_set_idColumn() As DataColumn
        Get
            Return Me.m_Parent_division_set_idColumn
        End Get
    End Property

    Friend ReadOnly Property Division_set_nameColumn() As DataColumn
        Get
            Return Me.m_Division_set_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Division_set_codeColumn() As DataColumn
        Get
            Return Me.m_Division_set_codeColumn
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
    ''' The row should come from NewDivision_setRow; DataTable rejects a row that already belongs to
    ''' this table or to another table with an ArgumentException.
    ''' </summary>
    Public Sub AddDivision_setRow(ByVal row As Division_setRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without the rows and gets the new object from
    ''' CreateInstance, which is why the CType to Division_setTable succeeds; InitVars then rebinds
    ''' the copy's fields by name to the columns in the copy's own collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Division_setTable = CType(MyBase.Clone, Division_setTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a fresh table of the same type, as Clone does;
    ''' because the constructor runs InitClass, the new instance already has the full column set.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Division_setTable()
    End Function

    ''' <summary>
    ''' Looks each column up by the same names InitClass uses; a renamed or dropped column leaves
    ''' its field Nothing, and the matching accessor then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_LevelColumn = Me.Columns("Level")
        Me.m_Division_set_idColumn = Me.Columns("Division_set_id")
        Me.m_Parent_division_set_idColumn = Me.Columns("Parent_division_set_id")
        Me.m_Division_set_nameColumn = Me.Columns("Division_set_name")
        Me.m_Division_set_codeColumn = Me.Columns("Division_set_code")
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
    ''' Columns are added in a fixed order that sets their ordinals, from Level at 0 to Data_state
    ''' at 12. Each column gets no expression (Nothing) and element mapping for XML, and none is
    ''' marked non-null or unique, so any value may be DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_LevelColumn = New DataColumn("Level", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LevelColumn)
        Me.m_Division_set_idColumn = New DataColumn("Division_set_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_set_idColumn)
        Me.m_Parent_division_set_idColumn = New DataColumn("Parent_division_set_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_division_set_idColumn)
        Me.m_Division_set_nameColumn = New DataColumn("Division_set_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_set_nameColumn)
        Me.m_Division_set_codeColumn = New DataColumn("Division_set_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_set_codeColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
        ' This column's type is the DataState enum, so it stores values of that enum type rather
        ' than plain Integer values.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, so the cast holds; the row has the table's schema but stays
    ''' detached until it is passed to AddDivision_setRow.
    ''' </summary>
    Public Function NewDivision_setRow() As Division_setRow
        Return CType(Me.NewRow, Division_setRow)
    End Function

    ''' <summary>
    ''' Supplies the typed row class for each row the base class builds, which is what makes the
    ''' cast in NewDivision_setRow valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Division_setRow(builder)
    End Function

    ''' <summary>
    ''' Reports Division_setRow to the base class, which uses it as the element type when it creates
    ''' arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_setRow)
    End Function
End Class
End Namespace
