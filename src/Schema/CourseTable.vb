Namespace Schema
''' <summary>
''' Typed DataTable for course rows. Construction runs InitClass, which creates twenty-three columns
''' and caches each in a private field. The Friend properties expose those fields, and Clone
''' re-links them through InitVars. NewCourseRow, NewRowFromBuilder and GetRowType together make the
''' rows this table builds into CourseRow instances. DebuggerStepThrough makes the debugger skip
''' this class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class CourseTable
    Inherits DataTable

    ''' <summary>
    ''' One cached reference per column, filled by InitClass when the table is built and refreshed
    ''' by InitVars when it is cloned; nothing else assigns them.
    ''' </summary>
    Private m_Course_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Contract_countColumn As DataColumn
    Private m_All_countColumn As DataColumn
    Private m_Contract_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Tempreg_flagColumn As DataColumn
    Private m_Cancel_flagColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    Private m_Discount_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table "CourseTable" before any column exists, then InitClass
    ''' defines the schema. Because the constructor is Friend, code outside the assembly cannot
    ''' create one.
    ''' </summary>
    Friend Sub New()
        MyBase.New("CourseTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Property getters only return the cached field, so they cost nothing per call but reflect
    ''' whatever InitClass or InitVars last stored.
    ''' </summary>
    Friend ReadOnly Property Course_idColumn() As DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The column returned here is Decimal, like the other money and discount columns, so amounts
    ''' keep exact decimal fractions.
    ''' </summary>
    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Contract_countColumn() As DataColumn
        Get
            Return Me.m_Contract_countColumn
        End Get
    End Property

    Friend ReadOnly Property All_countColumn() As DataColumn
        Get
            Return Me.m_All_countColumn
        End Get
    End Property

    Friend ReadOnly Property Contract_dateColumn() As DataColumn
        Get
            Return Me.m_Contract_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' The two flag columns are Boolean, but a DataColumn accepts DBNull by default, so readers may
    ''' meet True, False or DBNull.
    ''' </summary>
    Friend ReadOnly Property Tempreg_flagColumn() As DataColumn
        Get
            Return Me.m_Tempreg_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_flagColumn() As DataColumn
        Get
            Return Me.m_Cancel_flagColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_beforeColumn() As DataColumn
        Get
            Return Me.m_Amount_beforeColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_rateColumn() As DataColumn
        Get
            Return Me.m_Discount_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_amountColumn() As DataColumn
        Get
            Return Me.m_Discount_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_idColumn() As DataColumn
        Get
            Return Me.m_Discount_idColumn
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
    ''' Rows.Add fails if the row already belongs to a table or violates a constraint; a row from
    ''' NewCourseRow that has not yet been added passes the first check.
    ''' </summary>
    Public Sub AddCourseRow(ByVal row As CourseRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds a new table through CreateInstance and copies the schema without rows.
    ''' InitVars is required afterwards because the clone's fields must refer to the clone's
    ''' columns, looked up by name, and not to column objects obtained any other way.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As CourseTable = CType(MyBase.Clone, CourseTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class make an empty CourseTable for clones and copies, so they keep this type
    ''' and its row factory.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New CourseTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact column name from InitClass. The DataColumnCollection string
    ''' indexer gives Nothing for an unknown name instead of throwing, so a name that differs
    ''' between the two methods shows up later as a Nothing field.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Contract_countColumn = Me.Columns("Contract_count")
        Me.m_All_countColumn = Me.Columns("All_count")
        Me.m_Contract_dateColumn = Me.Columns("Contract_date")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Tempreg_flagColumn = Me.Columns("Tempreg_flag")
        Me.m_Cancel_flagColumn = Me.Columns("Cancel_flag")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Discount_idColumn = Me.Columns("Discount_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column ordinals follow this Add order: Course_id is 0, Amount is 4, Remarks is 12 and
    ''' Data_state is 22, twenty-three in all. Inserting a column shifts the ordinal of every column
    ''' after it, which matters to any code that reads by index.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        ' Amount, Amount_before, Discount_rate and Discount_amount are separate stored columns
        ' with Expression Nothing, so the table derives none from the others; whatever relation
        ' they keep has to be maintained by the code that sets them.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        ' Contract_count and All_count use Decimal rather than Integer, so these counts may hold
        ' fractional values.
        Me.m_Contract_countColumn = New DataColumn("Contract_count", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contract_countColumn)
        Me.m_All_countColumn = New DataColumn("All_count", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_All_countColumn)
        ' The three date columns hold System.DateTime values, since VB Date is that type.
        Me.m_Contract_dateColumn = New DataColumn("Contract_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contract_dateColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Tempreg_flagColumn = New DataColumn("Tempreg_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tempreg_flagColumn)
        Me.m_Cancel_flagColumn = New DataColumn("Cancel_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_flagColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Discount_idColumn = New DataColumn("Discount_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_idColumn)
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
        ' Data_state takes its DataType from the DataState enum in the common Enums namespace, the
        ' same type the contact template table uses for its own Data_state column.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the result is always a CourseRow and the cast
    ''' cannot fail; the new row stays detached until AddCourseRow is called.
    ''' </summary>
    Public Function NewCourseRow() As CourseRow
        Return CType(Me.NewRow, CourseRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it builds, so every row the table creates gets the
    ''' CourseRow type.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New CourseRow(builder)
    End Function

    ''' <summary>
    ''' Reports CourseRow as the row type, which the base class uses when it allocates typed row
    ''' arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(CourseRow)
    End Function
End Class
End Namespace
