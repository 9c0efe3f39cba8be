Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over every member here. Remove it for a while to
''' follow InitClass or Clone.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class InputcdTable
    Inherits DataTable

    ''' <summary>
    ''' These fifteen fields cache the columns. InitClass sets them on construction and InitVars
    ''' sets them again after Clone. Dosage_flag comes last in the field list and in both methods,
    ''' so keep all three in the same order when you add a column.
    ''' </summary>
    Private m_Code_categoryColumn As DataColumn
    Private m_Input_codeColumn As DataColumn
    Private m_Medical_divisionColumn As DataColumn
    ''' <summary>
    ''' Set_code and Input_code are plain strings. No relation or key is declared here, so matching
    ''' them against InputsetTable rows, which use the same column names, is up to the caller.
    ''' </summary>
    Private m_Set_codeColumn As DataColumn
    ''' <summary>
    ''' Disp_no is an Integer, so sorting on it orders 2 before 10. Disp_name is free text.
    ''' </summary>
    Private m_Disp_noColumn As DataColumn
    Private m_Disp_nameColumn As DataColumn
    ''' <summary>
    ''' Start_date and End_date are independent Date columns. This class neither requires End_date
    ''' to fall after Start_date nor requires either one to be set.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    ''' <summary>
    ''' Dosage_flag is an Integer, not a Boolean, so any integer is stored, not only 0 and 1.
    ''' </summary>
    Private m_Dosage_flagColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table "InputcdTable", and InitClass then adds all fifteen
    ''' columns before the instance is returned. CreateInstance relies on this too.
    ''' </summary>
    Friend Sub New()
        MyBase.New("InputcdTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Code_categoryColumn() As DataColumn
        Get
            Return Me.m_Code_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Input_codeColumn() As DataColumn
        Get
            Return Me.m_Input_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_divisionColumn() As DataColumn
        Get
            Return Me.m_Medical_divisionColumn
        End Get
    End Property

    Friend ReadOnly Property Set_codeColumn() As DataColumn
        Get
            Return Me.m_Set_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Disp_noColumn() As DataColumn
        Get
            Return Me.m_Disp_noColumn
        End Get
    End Property

    Friend ReadOnly Property Disp_nameColumn() As DataColumn
        Get
            Return Me.m_Disp_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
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
    ''' Like the other column properties, this returns the cached field. It is valid on a clone only
    ''' because Clone calls InitVars.
    ''' </summary>
    Friend ReadOnly Property Dosage_flagColumn() As DataColumn
        Get
            Return Me.m_Dosage_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must come from NewInputcdRow and must not already sit in any table; otherwise
    ''' Rows.Add throws.
    ''' </summary>
    Public Sub AddInputcdRow(ByVal row As InputcdRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into a new InputcdTable. InitVars then reads
    ''' each field again from the clone's Columns, so the typed properties refer to the clone's
    ''' columns and not to objects made in its constructor.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As InputcdTable = CType(MyBase.Clone, InputcdTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base cloning calls this, so the clone is an InputcdTable and the CType in Clone holds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New InputcdTable()
    End Function

    ''' <summary>
    ''' The names here must match those in InitClass exactly. A missing name leaves that field, and
    ''' its property, Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Code_categoryColumn = Me.Columns("Code_category")
        Me.m_Input_codeColumn = Me.Columns("Input_code")
        Me.m_Medical_divisionColumn = Me.Columns("Medical_division")
        Me.m_Set_codeColumn = Me.Columns("Set_code")
        Me.m_Disp_noColumn = Me.Columns("Disp_no")
        Me.m_Disp_nameColumn = Me.Columns("Disp_name")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
        Me.m_Dosage_flagColumn = Me.Columns("Dosage_flag")
    End Sub

    ''' <summary>
    ''' The order of the Adds sets ordinals from 0 for Code_category to 14 for Dosage_flag. No
    ''' column is made non-null, unique or a key, so every field accepts DBNull and codes may
    ''' repeat. A second call would throw on the duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Code_categoryColumn = New DataColumn("Code_category", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Code_categoryColumn)
        Me.m_Input_codeColumn = New DataColumn("Input_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_codeColumn)
        Me.m_Medical_divisionColumn = New DataColumn("Medical_division", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_divisionColumn)
        Me.m_Set_codeColumn = New DataColumn("Set_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Set_codeColumn)
        Me.m_Disp_noColumn = New DataColumn("Disp_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disp_noColumn)
        Me.m_Disp_nameColumn = New DataColumn("Disp_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disp_nameColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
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
        ' Data_state is typed with an enumeration, so it holds values of that enum rather than raw
        ' integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Dosage_flagColumn = New DataColumn("Dosage_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dosage_flagColumn)
    End Sub

    ''' <summary>
    ''' The cast cannot fail, because NewRow builds rows through NewRowFromBuilder. The result is
    ''' detached, with DBNull in every field, until AddInputcdRow is called.
    ''' </summary>
    Public Function NewInputcdRow() As InputcdRow
        Return CType(Me.NewRow, InputcdRow)
    End Function

    ''' <summary>
    ''' Every row the base class creates for this table is built here, so each one is an InputcdRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New InputcdRow(builder)
    End Function

    ''' <summary>
    ''' This reports the row type to the base class for its row arrays, and it must agree with
    ''' NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(InputcdRow)
    End Function
End Class
End Namespace
