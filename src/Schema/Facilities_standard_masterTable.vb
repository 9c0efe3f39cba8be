Namespace Schema
''' <summary>
''' While stepping, the debugger passes over this class's members rather than entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Facilities_standard_masterTable
    Inherits DataTable

    ''' <summary>
    ''' InitClass fills these nine column references when the table is built, and InitVars fills
    ''' them again by name on a clone. Both paths have to cover every field, or a property below
    ''' returns Nothing.
    ''' </summary>
    Private m_Shisetu_kindColumn As DataColumn
    Private m_Shisetu_nameColumn As DataColumn
    Private m_FlagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The table name given to the base is fixed here. Calling InitClass in the constructor
    ''' guarantees that the schema is complete before any row exists, because NewRow builds each row
    ''' from the current columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Facilities_standard_masterTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each property simply returns the cached column. It is only as current as the last call to
    ''' InitClass or InitVars.
    ''' </summary>
    Friend ReadOnly Property Shisetu_kindColumn() As DataColumn
        Get
            Return Me.m_Shisetu_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Shisetu_nameColumn() As DataColumn
        Get
            Return Me.m_Shisetu_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' FlagColumn holds Boolean values. Because nulls are allowed, a row can hold True, False or
    ''' DBNull here.
    ''' </summary>
    Friend ReadOnly Property FlagColumn() As DataColumn
        Get
            Return Me.m_FlagColumn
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
    ''' Adds a detached row built by NewFacilities_standard_masterRow. Rows.Add raises an error if
    ''' the row is already attached to this table or to another one. With no key or unique
    ''' constraint declared, rows that repeat Shisetu_kind are all kept.
    ''' </summary>
    Public Sub AddFacilities_standard_masterRow(ByVal row As Facilities_standard_masterRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy gets the same nine columns but no rows. Because the base Clone builds it through
    ''' CreateInstance, the copy's fields are re-bound by name in InitVars, so they reference the
    ''' columns the copy actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Facilities_standard_masterTable = CType(MyBase.Clone, Facilities_standard_masterTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns a new instance of this class so that the base cloning code produces a
    ''' Facilities_standard_masterTable. Without it, the cast in Clone would fail.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Facilities_standard_masterTable()
    End Function

    ''' <summary>
    ''' The names must stay identical to those used in InitClass. Renaming a column in only one
    ''' place leaves the matching field Nothing after a clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Shisetu_kindColumn = Me.Columns("Shisetu_kind")
        Me.m_Shisetu_nameColumn = Me.Columns("Shisetu_name")
        Me.m_FlagColumn = Me.Columns("Flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adding the columns in this order fixes their ordinals: Shisetu_kind is 0, Flag is 2, Base_id
    ''' is 3 and Data_state is 8. No column has an expression, every column maps to an XML element,
    ''' and each column allows DBNull by default. Data_state is typed as the DataState enum, so only
    ''' values of that enum type fit.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Shisetu_kindColumn = New DataColumn("Shisetu_kind", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu_kindColumn)
        Me.m_Shisetu_nameColumn = New DataColumn("Shisetu_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu_nameColumn)
        Me.m_FlagColumn = New DataColumn("Flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_FlagColumn)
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
    ''' The cast works because NewRow calls NewRowFromBuilder, which returns this row type. The row
    ''' stays detached until it goes through AddFacilities_standard_masterRow.
    ''' </summary>
    Public Function NewFacilities_standard_masterRow() As Facilities_standard_masterRow
        Return CType(Me.NewRow, Facilities_standard_masterRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every new row. This is where the typed row class replaces a
    ''' plain DataRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Facilities_standard_masterRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it allocates arrays of rows, so Select
    ''' results can hold Facilities_standard_masterRow instances.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Facilities_standard_masterRow)
    End Function
End Class
End Namespace
