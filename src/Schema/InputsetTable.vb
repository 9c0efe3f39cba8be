Namespace Schema
''' <summary>
''' DebuggerStepThrough makes step-into skip all members of this class. Remove it to follow column
''' creation or cloning.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class InputsetTable
    Inherits DataTable

    ''' <summary>
    ''' These twenty-one fields each cache one column. InitClass assigns them when the table is
    ''' built, and InitVars assigns them again by name after Clone. A column added in one place only
    ''' would leave its field unset in the other path.
    ''' </summary>
    Private m_Set_codeColumn As DataColumn
    ''' <summary>
    ''' Set_id is an Integer while Set_code is a String, so the two are compared and sorted
    ''' differently.
    ''' </summary>
    Private m_Set_idColumn As DataColumn
    Private m_Input_codeColumn As DataColumn
    ''' <summary>
    ''' Amount1, Amount2 and Convert are Decimal columns, so sums stay exact. For example, 0.1 plus
    ''' 0.2 stored here gives exactly 0.3, where Double would give 0.30000000000000004.
    ''' </summary>
    Private m_Amount1Column As DataColumn
    Private m_Amount2Column As DataColumn
    ''' <summary>
    ''' Count_number is an Integer, so fractional counts cannot be stored in it.
    ''' </summary>
    Private m_Count_numberColumn As DataColumn
    Private m_CommentColumn As DataColumn
    ''' <summary>
    ''' Input_value1 to Input_value4 are strings, so numbers kept in them compare as text: "10"
    ''' sorts before "9", because '1' is less than '9'.
    ''' </summary>
    Private m_Input_value1Column As DataColumn
    Private m_Input_value2Column As DataColumn
    Private m_Input_value3Column As DataColumn
    Private m_Input_value4Column As DataColumn
    Private m_Input_divisionColumn As DataColumn
    ''' <summary>
    ''' Convert is also a function name in DataColumn filter and expression syntax. Write the column
    ''' as [Convert] in Select or RowFilter strings so it is not read as that function.
    ''' </summary>
    Private m_ConvertColumn As DataColumn
    ''' <summary>
    ''' Start_date and End_date are separate Date columns. This class puts no rule between them, and
    ''' either may be DBNull.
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
    ''' The base constructor sets TableName to "InputsetTable", and InitClass then adds all
    ''' twenty-one columns, so a new instance is ready to hold rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("InputsetTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each property returns its cached field without a name lookup. It stays correct on a cloned
    ''' table only because Clone runs InitVars.
    ''' </summary>
    Friend ReadOnly Property Set_codeColumn() As DataColumn
        Get
            Return Me.m_Set_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Set_idColumn() As DataColumn
        Get
            Return Me.m_Set_idColumn
        End Get
    End Property

    Friend ReadOnly Property Input_codeColumn() As DataColumn
        Get
            Return Me.m_Input_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Amount1Column() As DataColumn
        Get
            Return Me.m_Amount1Column
        End Get
    End Property

    Friend ReadOnly Property Amount2Column() As DataColumn
        Get
            Return Me.m_Amount2Column
        End Get
    End Property

    Friend ReadOnly Property Count_numberColumn() As DataColumn
        Get
            Return Me.m_Count_numberColumn
        End Get
    End Property

    Friend ReadOnly Property CommentColumn() As DataColumn
        Get
            Return Me.m_CommentColumn
        End Get
    End Property

    Friend ReadOnly Property Input_value1Column() As DataColumn
        Get
            Return Me.m_Input_value1Column
        End Get
    End Property

    Friend ReadOnly Property Input_value2Column() As DataColumn
        Get
            Return Me.m_Input_value2Column
        End Get
    End Property

    Friend ReadOnly Property Input_value3Column() As DataColumn
        Get
            Return Me.m_Input_value3Column
        End Get
    End Property

    Friend ReadOnly Property Input_value4Column() As DataColumn
        Get
            Return Me.m_Input_value4Column
        End Get
    End Property

    Friend ReadOnly Property Input_divisionColumn() As DataColumn
        Get
            Return Me.m_Input_divisionColumn
        End Get
    End Property

    Friend ReadOnly Property ConvertColumn() As DataColumn
        Get
            Return Me.m_ConvertColumn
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
    ''' Rows.Add throws if the row already belongs to this table or to another one. Create each row
    ''' with NewInputsetRow first.
    ''' </summary>
    Public Sub AddInputsetRow(ByVal row As InputsetRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema but no rows into a new InputsetTable from CreateInstance.
    ''' InitVars then takes each column from the clone's own Columns, so its typed properties refer
    ''' to columns that are really in that collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As InputsetTable = CType(MyBase.Clone, InputsetTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this type lets base-class cloning build an InputsetTable, so the CType in Clone
    ''' succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New InputsetTable()
    End Function

    ''' <summary>
    ''' Every name here must equal the one given in InitClass. A mismatch leaves the field, and the
    ''' property that reads it, Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Set_codeColumn = Me.Columns("Set_code")
        Me.m_Set_idColumn = Me.Columns("Set_id")
        Me.m_Input_codeColumn = Me.Columns("Input_code")
        Me.m_Amount1Column = Me.Columns("Amount1")
        Me.m_Amount2Column = Me.Columns("Amount2")
        Me.m_Count_numberColumn = Me.Columns("Count_number")
        Me.m_CommentColumn = Me.Columns("Comment")
        Me.m_Input_value1Column = Me.Columns("Input_value1")
        Me.m_Input_value2Column = Me.Columns("Input_value2")
        Me.m_Input_value3Column = Me.Columns("Input_value3")
        Me.m_Input_value4Column = Me.Columns("Input_value4")
        Me.m_Input_divisionColumn = Me.Columns("Input_division")
        ' Plain string lookup by the name "Convert" is unaffected by its clash with the expression
        ' function name.
        Me.m_ConvertColumn = Me.Columns("Convert")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Adds fixes ordinals from 0 for Set_code to 20 for Data_state. No column is
    ''' made non-null, unique or a primary key, so Set_code and Set_id pairs may repeat and any
    ''' field may be DBNull. Calling this again would throw on duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Set_codeColumn = New DataColumn("Set_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Set_codeColumn)
        Me.m_Set_idColumn = New DataColumn("Set_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Set_idColumn)
        Me.m_Input_codeColumn = New DataColumn("Input_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_codeColumn)
        Me.m_Amount1Column = New DataColumn("Amount1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount1Column)
        Me.m_Amount2Column = New DataColumn("Amount2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount2Column)
        Me.m_Count_numberColumn = New DataColumn("Count_number", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Count_numberColumn)
        Me.m_CommentColumn = New DataColumn("Comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CommentColumn)
        Me.m_Input_value1Column = New DataColumn("Input_value1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_value1Column)
        Me.m_Input_value2Column = New DataColumn("Input_value2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_value2Column)
        Me.m_Input_value3Column = New DataColumn("Input_value3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_value3Column)
        Me.m_Input_value4Column = New DataColumn("Input_value4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_value4Column)
        Me.m_Input_divisionColumn = New DataColumn("Input_division", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_divisionColumn)
        ' The Convert column is a Decimal like Amount1 and Amount2. Nothing here derives its value
        ' from other columns, because its expression is Nothing.
        Me.m_ConvertColumn = New DataColumn("Convert", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ConvertColumn)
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
        ' Data_state takes values of an enumeration type, as in the other schema tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast always holds. The new row has
    ''' DBNull in each field and stays detached until AddInputsetRow.
    ''' </summary>
    Public Function NewInputsetRow() As InputsetRow
        Return CType(Me.NewRow, InputsetRow)
    End Function

    ''' <summary>
    ''' The base class calls this each time it makes a row for this table, so every row it holds is
    ''' an InputsetRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New InputsetRow(builder)
    End Function

    ''' <summary>
    ''' This names the row type the base class uses for its row arrays, and it must match
    ''' NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(InputsetRow)
    End Function
End Class
End Namespace
