Namespace Schema
''' <summary>
''' Typed DataTable for deposit records. It follows the same pattern: InitClass builds 13 columns,
''' the m_ fields cache them and Friend properties expose them. DepositRow objects come from
''' NewRowFromBuilder. The debugger steps over its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DepositTable
    Inherits DataTable

    Private m_Deposit_idColumn As DataColumn
    ''' <summary>
    ''' Typed with the DepositPay enum and not Integer, so this column holds that enum's values.
    ''' </summary>
    Private m_Deposit_pay_kbnColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    ''' <summary>
    ''' The deposit's date and its time of day are kept in two separate columns.
    ''' </summary>
    Private m_Deposit_dateColumn As DataColumn
    ''' <summary>
    ''' The time is a String column with no format enforced here, so any text can be stored. Callers
    ''' must agree on the layout themselves.
    ''' </summary>
    Private m_Deposit_timeColumn As DataColumn
    ''' <summary>
    ''' Decimal column, so amounts keep exact decimal digits.
    ''' </summary>
    Private m_Amount_depositColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Sets TableName to "DepositTable" and builds the columns at once. Rows can be created
    ''' immediately after construction.
    ''' </summary>
    Friend Sub New()
        MyBase.New("DepositTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column without a lookup. Clone keeps it current through InitVars.
    ''' </summary>
    Friend ReadOnly Property Deposit_idColumn() As DataColumn
        Get
            Return Me.m_Deposit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Deposit_pay_kbnColumn() As DataColumn
        Get
            Return Me.m_Deposit_pay_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Deposit_dateColumn() As DataColumn
        Get
            Return Me.m_Deposit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Deposit_timeColumn() As DataColumn
        Get
            Return Me.m_Deposit_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_depositColumn() As DataColumn
        Get
            Return Me.m_Amount_depositColumn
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
    ''' The row should come from NewDepositRow on this table. Rows.Add rejects a row owned by a
    ''' table or created by another one.
    ''' </summary>
    Public Sub AddDepositRow(ByVal row As DepositRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base Clone copies the schema, InitVars points every field at the clone's own
    ''' columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As DepositTable = CType(MyBase.Clone, DepositTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base Clone produce a DepositTable, which makes the cast in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New DepositTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by name. A name missing from Columns leaves its field Nothing, so these
    ''' names must match InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Deposit_idColumn = Me.Columns("Deposit_id")
        Me.m_Deposit_pay_kbnColumn = Me.Columns("Deposit_pay_kbn")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Deposit_dateColumn = Me.Columns("Deposit_date")
        Me.m_Deposit_timeColumn = Me.Columns("Deposit_time")
        Me.m_Amount_depositColumn = Me.Columns("Amount_deposit")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order fixes the ordinals. Deposit_id is 0, Deposit_pay_kbn 1 and Amount_deposit 6,
    ''' through to Data_state at 12. No key or null rule is set, so every column accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Deposit_idColumn = New DataColumn("Deposit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_idColumn)
        Me.m_Deposit_pay_kbnColumn = New DataColumn("Deposit_pay_kbn", GetType(Global.FENDAZA.Common.Enums.DepositPay), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_pay_kbnColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
        Me.m_Deposit_dateColumn = New DataColumn("Deposit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_dateColumn)
        ' Declared as String, unlike Deposit_date just above it.
        Me.m_Deposit_timeColumn = New DataColumn("Deposit_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_timeColumn)
        Me.m_Amount_depositColumn = New DataColumn("Amount_deposit", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_depositColumn)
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
        ' Enum-typed like Deposit_pay_kbn. It is the last column, at ordinal 12.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached DepositRow holding DBNull values. It joins the table only through
    ''' AddDepositRow.
    ''' </summary>
    Public Function NewDepositRow() As DepositRow
        Return CType(Me.NewRow, DepositRow)
    End Function

    ''' <summary>
    ''' Builds the typed row that NewRow and the table's internal row creation return.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New DepositRow(builder)
    End Function

    ''' <summary>
    ''' Must match the class built in NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(DepositRow)
    End Function
End Class
End Namespace
