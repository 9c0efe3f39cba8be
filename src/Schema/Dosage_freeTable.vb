Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_freeTable
    Inherits DataTable

    ''' <summary>
    ''' Nine cached column references: InitClass sets them on construction and InitVars resets them
    ''' by name after Clone, so both must list the same names.
    ''' </summary>
    Private m_Dosage_free_idColumn As DataColumn
    Private m_Medical_codeColumn As DataColumn
    Private m_NameColumn As DataColumn
    Private m_CountColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table, and InitClass adds the columns so the table is ready
    ''' before any row is made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Dosage_freeTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These properties return the cached fields directly, so they do not notice columns changed in
    ''' Columns after the last InitClass or InitVars.
    ''' </summary>
    Friend ReadOnly Property Dosage_free_idColumn() As DataColumn
        Get
            Return Me.m_Dosage_free_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_codeColumn() As DataColumn
        Get
            Return Me.m_Medical_codeColumn
        End Get
    End Property

    Friend ReadOnly Property NameColumn() As DataColumn
        Get
            Return Me.m_NameColumn
        End Get
    End Property

    Friend ReadOnly Property CountColumn() As DataColumn
        Get
            Return Me.m_CountColumn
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
    ''' Adds a row created by NewDosage_freeRow; with no key defined a duplicate Dosage_free_id is
    ''' accepted, while a row already in a table raises ArgumentException.
    ''' </summary>
    Public Sub AddDosage_freeRow(ByVal row As Dosage_freeRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone produces an empty copy with this schema through CreateInstance; InitVars then
    ''' makes the clone's cached fields refer to its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Dosage_freeTable = CType(MyBase.Clone, Dosage_freeTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Dosage_freeTable()
    End Function

    ''' <summary>
    ''' Name lookups must match InitClass exactly; a missing name sets the field to Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Dosage_free_idColumn = Me.Columns("Dosage_free_id")
        Me.m_Medical_codeColumn = Me.Columns("Medical_code")
        Me.m_NameColumn = Me.Columns("Name")
        Me.m_CountColumn = Me.Columns("Count")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Add order sets the ordinals, from Dosage_free_id at 0 to Data_state at 8. None of the
    ''' columns has an expression or a default, each maps to an XML element, and each allows DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Dosage_free_idColumn = New DataColumn("Dosage_free_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dosage_free_idColumn)
        Me.m_Medical_codeColumn = New DataColumn("Medical_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_codeColumn)
        Me.m_NameColumn = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NameColumn)
        ' Count holds an Integer, so an assigned value must convert to Integer or the assignment
        ' raises ArgumentException.
        Me.m_CountColumn = New DataColumn("Count", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CountColumn)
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
    ''' The cast holds because NewRow builds rows through NewRowFromBuilder; the row stays detached
    ''' until AddDosage_freeRow adds it.
    ''' </summary>
    Public Function NewDosage_freeRow() As Dosage_freeRow
        Return CType(Me.NewRow, Dosage_freeRow)
    End Function

    ''' <summary>
    ''' Every row this table creates comes from here, so each one is a Dosage_freeRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dosage_freeRow(builder)
    End Function

    ''' <summary>
    ''' Row arrays built by the base, as from Select, use this type and can be cast to
    ''' Dosage_freeRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Dosage_freeRow)
    End Function
End Class
End Namespace
