Namespace Schema
''' <summary>
''' Typed DataTable for deposit appropriation records, each tied to a deposit by an integer id.
''' InitClass defines 13 columns, which are cached in fields and exposed through Friend properties.
''' Rows are Deposit_appropriationRow objects created by NewRowFromBuilder. The debugger steps over
''' its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Deposit_appropriationTable
    Inherits DataTable

    Private m_Deposit_appropriation_idColumn As DataColumn
    ''' <summary>
    ''' Integer column with the same name as the id column in DepositTable. No DataRelation or
    ''' foreign key is declared here, so an id with no matching deposit is accepted.
    ''' </summary>
    Private m_Deposit_idColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    Private m_Appropriation_dateColumn As DataColumn
    ''' <summary>
    ''' The appropriation time is stored as text, the same way as the time in DepositTable, and no
    ''' format is checked.
    ''' </summary>
    Private m_Appropriation_timeColumn As DataColumn
    ''' <summary>
    ''' Decimal amount. This table places no limit on it relative to the amount of the linked
    ''' deposit.
    ''' </summary>
    Private m_Amount_deposit_appropriationColumn As DataColumn
    ''' <summary>
    ''' Enum-typed with AppropriationKbn, so the column stores that enum's values.
    ''' </summary>
    Private m_Appropriation_kbnColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Names the table "Deposit_appropriationTable" and builds its columns before any row can be
    ''' created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Deposit_appropriationTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column. After Clone it is valid only because InitVars has rebound the
    ''' field.
    ''' </summary>
    Friend ReadOnly Property Deposit_appropriation_idColumn() As DataColumn
        Get
            Return Me.m_Deposit_appropriation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Deposit_idColumn() As DataColumn
        Get
            Return Me.m_Deposit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Appropriation_dateColumn() As DataColumn
        Get
            Return Me.m_Appropriation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Appropriation_timeColumn() As DataColumn
        Get
            Return Me.m_Appropriation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriationColumn() As DataColumn
        Get
            Return Me.m_Amount_deposit_appropriationColumn
        End Get
    End Property

    Friend ReadOnly Property Appropriation_kbnColumn() As DataColumn
        Get
            Return Me.m_Appropriation_kbnColumn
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
    ''' Adds a row made by NewDeposit_appropriationRow on this same table. Rows.Add refuses a row
    ''' that already belongs to a table or was created by another one.
    ''' </summary>
    Public Sub AddDeposit_appropriationRow(ByVal row As Deposit_appropriationRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into a new instance from CreateInstance. InitVars then
    ''' points the fields at the clone's columns so its properties do not refer to this table's
    ''' columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Deposit_appropriationTable = CType(MyBase.Clone, Deposit_appropriationTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base Clone build a Deposit_appropriationTable, so the cast in Clone holds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Deposit_appropriationTable()
    End Function

    ''' <summary>
    ''' Looks each column up by name. A mismatch with InitClass silently leaves the field Nothing
    ''' and does not raise an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Deposit_appropriation_idColumn = Me.Columns("Deposit_appropriation_id")
        Me.m_Deposit_idColumn = Me.Columns("Deposit_id")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Appropriation_dateColumn = Me.Columns("Appropriation_date")
        Me.m_Appropriation_timeColumn = Me.Columns("Appropriation_time")
        Me.m_Amount_deposit_appropriationColumn = Me.Columns("Amount_deposit_appropriation")
        Me.m_Appropriation_kbnColumn = Me.Columns("Appropriation_kbn")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order gives Deposit_appropriation_id ordinal 0, Deposit_id 1 and Appropriation_kbn
    ''' 6, with Data_state last at 12. No constraint, key or null rule is set on any column.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Deposit_appropriation_idColumn = New DataColumn("Deposit_appropriation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_appropriation_idColumn)
        Me.m_Deposit_idColumn = New DataColumn("Deposit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Deposit_idColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
        Me.m_Appropriation_dateColumn = New DataColumn("Appropriation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Appropriation_dateColumn)
        Me.m_Appropriation_timeColumn = New DataColumn("Appropriation_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Appropriation_timeColumn)
        Me.m_Amount_deposit_appropriationColumn = New DataColumn("Amount_deposit_appropriation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_deposit_appropriationColumn)
        Me.m_Appropriation_kbnColumn = New DataColumn("Appropriation_kbn", GetType(Global.FENDAZA.Common.Enums.AppropriationKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Appropriation_kbnColumn)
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
        ' Data_state uses the same enum here as in the other tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRow goes through NewRowFromBuilder. The row stays detached with
    ''' DBNull values until it is added.
    ''' </summary>
    Public Function NewDeposit_appropriationRow() As Deposit_appropriationRow
        Return CType(Me.NewRow, Deposit_appropriationRow)
    End Function

    ''' <summary>
    ''' Supplies the typed row class for every row this table creates.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Deposit_appropriationRow(builder)
    End Function

    ''' <summary>
    ''' Must stay in step with the class created in NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Deposit_appropriationRow)
    End Function
End Class
End Namespace
