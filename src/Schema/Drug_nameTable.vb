Namespace Schema
''' <summary>
''' The debugger steps over members of this class instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drug_nameTable
    Inherits DataTable

    ''' <summary>
    ''' Sixteen cached columns for the typed properties. InitClass sets them and InitVars resets
    ''' them after Clone, so a column added in one of these methods must be added in the other as
    ''' well.
    ''' </summary>
    Private m_ZaikeiColumn As DataColumn
    Private m_Drug_name_codeColumn As DataColumn
    Private m_Drug_name_nameColumn As DataColumn
    Private m_Ingredient_nameColumn As DataColumn
    Private m_Kikaku_nameColumn As DataColumn
    Private m_Low_amountColumn As DataColumn
    Private m_RemarkColumn As DataColumn
    Private m_Kasan_kbColumn As DataColumn
    Private m_Reigai_codeColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table "Drug_nameTable", and InitClass then adds all sixteen
    ''' columns, so the table never exists without its schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Drug_nameTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property ZaikeiColumn() As DataColumn
        Get
            Return Me.m_ZaikeiColumn
        End Get
    End Property

    ''' <summary>
    ''' Drug_name_code is a String column, and no column of this table is an integer id. No primary
    ''' key or unique constraint is declared, so the same code may appear in several rows.
    ''' </summary>
    Friend ReadOnly Property Drug_name_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_name_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_name_nameColumn() As DataColumn
        Get
            Return Me.m_Drug_name_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Ingredient_nameColumn() As DataColumn
        Get
            Return Me.m_Ingredient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_nameColumn() As DataColumn
        Get
            Return Me.m_Kikaku_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Low_amount is the only Decimal column in this table, so its values keep exact decimal
    ''' fractions; 0.1 added ten times gives exactly 1.
    ''' </summary>
    Friend ReadOnly Property Low_amountColumn() As DataColumn
        Get
            Return Me.m_Low_amountColumn
        End Get
    End Property

    Friend ReadOnly Property RemarkColumn() As DataColumn
        Get
            Return Me.m_RemarkColumn
        End Get
    End Property

    ''' <summary>
    ''' Kasan_kb is an Integer column with no range check, so any integer is accepted.
    ''' </summary>
    Friend ReadOnly Property Kasan_kbColumn() As DataColumn
        Get
            Return Me.m_Kasan_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Reigai_codeColumn() As DataColumn
        Get
            Return Me.m_Reigai_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Start_date and End_date are separate Date columns with no constraint between them, so
    ''' nothing in this table rejects an End_date earlier than Start_date.
    ''' </summary>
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
    ''' Adds a row from NewDrug_nameRow and marks it Added. A row that already belongs to a table
    ''' makes Rows.Add throw.
    ''' </summary>
    Public Sub AddDrug_nameRow(ByVal row As Drug_nameRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone returns a schema-only copy made through CreateInstance. InitVars then
        ' rebinds the sixteen cached fields by name to the clone's columns.
        Dim cln As Drug_nameTable = CType(MyBase.Clone, Drug_nameTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class uses this to create the empty table behind Clone and Copy, which keeps the
    ''' result typed as Drug_nameTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Drug_nameTable()
    End Function

    ''' <summary>
    ''' Each string must equal a name from InitClass, because a name with no matching column makes
    ''' its lookup, and the matching property, return Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_ZaikeiColumn = Me.Columns("Zaikei")
        Me.m_Drug_name_codeColumn = Me.Columns("Drug_name_code")
        Me.m_Drug_name_nameColumn = Me.Columns("Drug_name_name")
        Me.m_Ingredient_nameColumn = Me.Columns("Ingredient_name")
        Me.m_Kikaku_nameColumn = Me.Columns("Kikaku_name")
        Me.m_Low_amountColumn = Me.Columns("Low_amount")
        Me.m_RemarkColumn = Me.Columns("Remark")
        Me.m_Kasan_kbColumn = Me.Columns("Kasan_kb")
        Me.m_Reigai_codeColumn = Me.Columns("Reigai_code")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The add order fixes the ordinals: Zaikei is 0, Low_amount is 5, Kasan_kb is 7,
        ' Start_date is 9 and Data_state is 15. Unlike the three tables above, this one has no
        ' Base_id column, and the audit columns come directly after End_date.
        Me.m_ZaikeiColumn = New DataColumn("Zaikei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZaikeiColumn)
        ' Columns are built with no expression and MappingType.Element, so values are stored as
        ' given and written as XML child elements. With no DefaultValue set, a new row holds
        ' DBNull in all sixteen columns.
        Me.m_Drug_name_codeColumn = New DataColumn("Drug_name_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_name_codeColumn)
        Me.m_Drug_name_nameColumn = New DataColumn("Drug_name_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_name_nameColumn)
        Me.m_Ingredient_nameColumn = New DataColumn("Ingredient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ingredient_nameColumn)
        Me.m_Kikaku_nameColumn = New DataColumn("Kikaku_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_nameColumn)
        Me.m_Low_amountColumn = New DataColumn("Low_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Low_amountColumn)
        Me.m_RemarkColumn = New DataColumn("Remark", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarkColumn)
        Me.m_Kasan_kbColumn = New DataColumn("Kasan_kb", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kasan_kbColumn)
        Me.m_Reigai_codeColumn = New DataColumn("Reigai_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reigai_codeColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state uses the DataState enum type, so values assigned to it must be of that enum
        ' or convert to it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds its row through NewRowFromBuilder, so the cast to Drug_nameRow holds. The row
    ''' is detached until it is added with AddDrug_nameRow.
    ''' </summary>
    Public Function NewDrug_nameRow() As Drug_nameRow
        Return CType(Me.NewRow, Drug_nameRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, including rows loaded from data, so every
    ''' row in the table is a Drug_nameRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Drug_nameRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Tells the base class to use Drug_nameRow when it builds row arrays, such as the results
        ' of Select.
        Return GetType(Drug_nameRow)
    End Function
End Class
End Namespace
