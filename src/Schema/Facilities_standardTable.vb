Namespace Schema
''' <summary>
''' The attribute makes the debugger step over this class's members when stepping, instead of
''' entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Facilities_standardTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the table's column objects. InitClass sets them for a newly built table
    ''' and InitVars re-reads them by name for a clone. The Friend properties below hand them out,
    ''' so callers in this assembly reach a column without a string lookup.
    ''' </summary>
    Private m_Facilities_standard_codeColumn As DataColumn
    Private m_Facilities_standard_nameColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can create the table directly. The string passed to the base
    ''' becomes the TableName. InitClass has to run here so that all seven columns exist before
    ''' NewRow is called.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Facilities_standardTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns Nothing only if the field was never bound, for example after InitVars ran against a
    ''' column collection that lacks this name.
    ''' </summary>
    Friend ReadOnly Property Facilities_standard_codeColumn() As DataColumn
        Get
            Return Me.m_Facilities_standard_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Facilities_standard_nameColumn() As DataColumn
        Get
            Return Me.m_Facilities_standard_nameColumn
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
    ''' The row is expected to come from NewFacilities_standardRow on this same table and still be
    ''' detached. Rows.Add raises an error for a row that already belongs to this or another table.
    ''' No primary key or unique constraint is declared, so two rows with the same code are both
    ''' accepted.
    ''' </summary>
    Public Sub AddFacilities_standardRow(ByVal row As Facilities_standardRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema but none of the rows, and builds the copy through
    ''' CreateInstance. InitVars then re-binds the copy's column fields by name, so its properties
    ''' point into the copy's own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Facilities_standardTable = CType(MyBase.Clone, Facilities_standardTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class create instances of this typed table rather than a plain DataTable. The
    ''' CType cast in Clone relies on this.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Facilities_standardTable()
    End Function

    ''' <summary>
    ''' Every name here must match the name given in InitClass exactly. A mismatch leaves that field
    ''' Nothing, because the string indexer of a column collection returns Nothing for an unknown
    ''' name.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Facilities_standard_codeColumn = Me.Columns("Facilities_standard_code")
        Me.m_Facilities_standard_nameColumn = Me.Columns("Facilities_standard_name")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, so ordinals run from 0 for the code column to 6 for
    ''' Data_state. No expression is set, so no value is computed. Element mapping writes each value
    ''' as a child element in XML. AllowDBNull keeps its default of true, so any field may hold
    ''' DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Facilities_standard_codeColumn = New DataColumn("Facilities_standard_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Facilities_standard_codeColumn)
        Me.m_Facilities_standard_nameColumn = New DataColumn("Facilities_standard_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Facilities_standard_nameColumn)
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
    ''' NewRow goes through NewRowFromBuilder below, which is why this cast succeeds. The new row is
    ''' detached and its fields are DBNull until it is filled and passed to
    ''' AddFacilities_standardRow.
    ''' </summary>
    Public Function NewFacilities_standardRow() As Facilities_standardRow
        Return CType(Me.NewRow, Facilities_standardRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Facilities_standardRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it builds row arrays, so arrays such as those returned by
    ''' Select can hold Facilities_standardRow instances.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Facilities_standardRow)
    End Function
End Class
End Namespace
