Namespace Schema
''' <summary>
''' Typed DataTable sharing most columns with Division_receiptTable. It adds Treatment_user_name,
''' Start_date, End_date, Medical_name, Medical_no and Kikaku_name, and lacks Amount, the two flags,
''' the Disp columns and the Bunkatsu columns. The attribute makes the debugger step over its
''' members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_receipt_ViewTable
    Inherits DataTable

    ''' <summary>
    ''' One cached reference per column of this table, 30 in all. InitClass fills them when the
    ''' table is created, and InitVars refills them by name after Clone. The properties below expose
    ''' them.
    ''' </summary>
    Private m_Division_receipt_idColumn As DataColumn
    Private m_Division_receipt_sum_idColumn As DataColumn
    Private m_ZainumColumn As DataColumn
    Private m_RennumColumn As DataColumn
    Private m_Division_categoryColumn As DataColumn
    Private m_Syoho_kbnColumn As DataColumn
    Private m_Division_codeColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    Private m_Master_codeColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_SuryoColumn As DataColumn
    Private m_AUTO_KBNColumn As DataColumn
    Private m_Tensu_discriminationColumn As DataColumn
    Private m_TensuColumn As DataColumn
    Private m_Input_commentColumn As DataColumn
    Private m_Input_1Column As DataColumn
    Private m_Input_2Column As DataColumn
    Private m_Input_3Column As DataColumn
    Private m_Input_4Column As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Medical_nameColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_Kikaku_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can construct it. TableName is set from the string passed to the
    ''' base, and InitClass then adds every column, so a new instance is never schema-less.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Division_receipt_ViewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Getters return the stored field as is, with no lookup, so their result is only as current as
    ''' the last InitClass or InitVars call on this instance.
    ''' </summary>
    Friend ReadOnly Property Division_receipt_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_idColumn
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property ZainumColumn() As DataColumn
        Get
            Return Me.m_ZainumColumn
        End Get
    End Property

    Friend ReadOnly Property RennumColumn() As DataColumn
        Get
            Return Me.m_RennumColumn
        End Get
    End Property

    Friend ReadOnly Property Division_categoryColumn() As DataColumn
        Get
            Return Me.m_Division_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Syoho_kbnColumn() As DataColumn
        Get
            Return Me.m_Syoho_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Division_codeColumn() As DataColumn
        Get
            Return Me.m_Division_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As DataColumn
        Get
            Return Me.m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property SuryoColumn() As DataColumn
        Get
            Return Me.m_SuryoColumn
        End Get
    End Property

    Friend ReadOnly Property AUTO_KBNColumn() As DataColumn
        Get
            Return Me.m_AUTO_KBNColumn
        End Get
    End Property

    Friend ReadOnly Property Tensu_discriminationColumn() As DataColumn
        Get
            Return Me.m_Tensu_discriminationColumn
        End Get
    End Property

    Friend ReadOnly Property TensuColumn() As DataColumn
        Get
            Return Me.m_TensuColumn
        End Get
    End Property

    Friend ReadOnly Property Input_commentColumn() As DataColumn
        Get
            Return Me.m_Input_commentColumn
        End Get
    End Property

    Friend ReadOnly Property Input_1Column() As DataColumn
        Get
            Return Me.m_Input_1Column
        End Get
    End Property

    Friend ReadOnly Property Input_2Column() As DataColumn
        Get
            Return Me.m_Input_2Column
        End Get
    End Property

    Friend ReadOnly Property Input_3Column() As DataColumn
        Get
            Return Me.m_Input_3Column
        End Get
    End Property

    Friend ReadOnly Property Input_4Column() As DataColumn
        Get
            Return Me.m_Input_4Column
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

    Friend ReadOnly Property Medical_nameColumn() As DataColumn
        Get
            Return Me.m_Medical_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_nameColumn() As DataColumn
        Get
            Return Me.m_Kikaku_nameColumn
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
    ''' The row must have been created by NewDivision_receipt_ViewRow on this instance and not yet
    ''' added. Rows.Add refuses rows already attached to a table, this one included.
    ''' </summary>
    Public Sub AddDivision_receipt_ViewRow(ByVal row As Division_receipt_ViewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone obtains the new table from CreateInstance and copies the schema but no rows.
    ''' InitVars is needed afterwards so the clone's fields are looked up in the clone's own
    ''' Columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Division_receipt_ViewTable = CType(MyBase.Clone, Division_receipt_ViewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this class, not a plain DataTable, is what makes the CType in Clone valid and
    ''' gives the new instance its 30 columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Division_receipt_ViewTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the same name string as InitClass. If a column were renamed in one place
    ''' but not the other, the field would silently become Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_receipt_idColumn = Me.Columns("Division_receipt_id")
        Me.m_Division_receipt_sum_idColumn = Me.Columns("Division_receipt_sum_id")
        Me.m_ZainumColumn = Me.Columns("Zainum")
        Me.m_RennumColumn = Me.Columns("Rennum")
        Me.m_Division_categoryColumn = Me.Columns("Division_category")
        Me.m_Syoho_kbnColumn = Me.Columns("Syoho_kbn")
        Me.m_Division_codeColumn = Me.Columns("Division_code")
        Me.m_Treatment_user_nameColumn = Me.Columns("Treatment_user_name")
        Me.m_Master_codeColumn = Me.Columns("Master_code")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_SuryoColumn = Me.Columns("Suryo")
        Me.m_AUTO_KBNColumn = Me.Columns("AUTO_KBN")
        Me.m_Tensu_discriminationColumn = Me.Columns("Tensu_discrimination")
        Me.m_TensuColumn = Me.Columns("Tensu")
        Me.m_Input_commentColumn = Me.Columns("Input_comment")
        Me.m_Input_1Column = Me.Columns("Input_1")
        Me.m_Input_2Column = Me.Columns("Input_2")
        Me.m_Input_3Column = Me.Columns("Input_3")
        Me.m_Input_4Column = Me.Columns("Input_4")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Medical_nameColumn = Me.Columns("Medical_name")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_Kikaku_nameColumn = Me.Columns("Kikaku_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the 30 stored columns, each with no expression and MappingType.Element, in this order.
    ''' The order sets the ordinal positions used by ItemArray, and running it twice on one table
    ''' would throw on the duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        ' Id columns are Integer with no AutoIncrement, default or uniqueness rule, so new rows
        ' hold DBNull until assigned.
        Me.m_Division_receipt_idColumn = New DataColumn("Division_receipt_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_idColumn)
        Me.m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_sum_idColumn)
        Me.m_ZainumColumn = New DataColumn("Zainum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZainumColumn)
        Me.m_RennumColumn = New DataColumn("Rennum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RennumColumn)
        ' Division_category and Syoho_kbn use the same common-library enum types as in
        ' Division_receiptTable, so values read from the two tables compare without conversion.
        Me.m_Division_categoryColumn = New DataColumn("Division_category", GetType(Global.FENDAZA.Common.EnumsReceipt.divisionCategory), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_categoryColumn)
        Me.m_Syoho_kbnColumn = New DataColumn("Syoho_kbn", GetType(Global.FENDAZA.Common.Enums.ShohoKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syoho_kbnColumn)
        Me.m_Division_codeColumn = New DataColumn("Division_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_codeColumn)
        ' Treatment_user_name sits between Division_code and Master_code. Every later column
        ' therefore has an ordinal one higher than its counterpart in Division_receiptTable, which
        ' matters for any position-based access.
        Me.m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_nameColumn)
        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        Me.m_SuryoColumn = New DataColumn("Suryo", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SuryoColumn)
        ' AUTO_KBN and Tensu_discrimination are plain String columns here too, so no enum check
        ' applies to them.
        Me.m_AUTO_KBNColumn = New DataColumn("AUTO_KBN", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AUTO_KBNColumn)
        Me.m_Tensu_discriminationColumn = New DataColumn("Tensu_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tensu_discriminationColumn)
        Me.m_TensuColumn = New DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuColumn)
        Me.m_Input_commentColumn = New DataColumn("Input_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_commentColumn)
        Me.m_Input_1Column = New DataColumn("Input_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_1Column)
        Me.m_Input_2Column = New DataColumn("Input_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_2Column)
        Me.m_Input_3Column = New DataColumn("Input_3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_3Column)
        Me.m_Input_4Column = New DataColumn("Input_4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_4Column)
        ' Start_date and End_date are independent Date columns. Nothing in this table requires
        ' End_date to be on or after Start_date, and either may stay DBNull.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Medical_name, Medical_no and Kikaku_name are String. Medical_no being text keeps leading
        ' zeros and allows non-digit characters.
        Me.m_Medical_nameColumn = New DataColumn("Medical_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_nameColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_Kikaku_nameColumn = New DataColumn("Kikaku_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_nameColumn)
        ' Base_id and the audit columns follow, ending with Data_state typed with the common
        ' DataState enum. None of them gets a default, so unset values read as DBNull.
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
    ''' NewRow calls the NewRowFromBuilder override, so the CType cannot fail. The row stays
    ''' detached until AddDivision_receipt_ViewRow.
    ''' </summary>
    Public Function NewDivision_receipt_ViewRow() As Division_receipt_ViewRow
        Return CType(Me.NewRow, Division_receipt_ViewRow)
    End Function

    ''' <summary>
    ''' Invoked by the base class for each row it creates, including rows created during loads, so
    ''' every row in this table is a Division_receipt_ViewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Division_receipt_ViewRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row class to use for the arrays of rows it allocates, so they can
    ''' be cast to Division_receipt_ViewRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_receipt_ViewRow)
    End Function
End Class
End Namespace
