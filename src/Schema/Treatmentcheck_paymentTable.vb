Namespace Schema
''' <summary>
''' Stepping into members of this typed payment table in the debugger passes over them, as with the
''' line table.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatmentcheck_paymentTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one of the 13 columns; InitClass sets them when the table is built and
    ''' InitVars re-reads them by name after a clone.
    ''' </summary>
    Private m_Treatmentcheck_payment_idColumn As DataColumn
    Private m_Treatmentcheck_idColumn As DataColumn
    ''' <summary>
    ''' Plain Integer column, unlike the enum-typed Course_account_kbn in the line table, so any
    ''' integer can be stored.
    ''' </summary>
    Private m_Payment_method_kbnColumn As DataColumn
    Private m_Payment_amountColumn As DataColumn
    ''' <summary>
    ''' Payment_date and Completion_date are separate Date columns, and either may hold DBNull
    ''' because AllowDBNull keeps its default.
    ''' </summary>
    Private m_Payment_dateColumn As DataColumn
    Private m_Completion_dateColumn As DataColumn
    Private m_Check_staff_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend constructor that names the table and builds every column, and is the one
    ''' CreateInstance uses for copies.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Treatmentcheck_paymentTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column as InitClass or the last InitVars call left it.
    ''' </summary>
    Friend ReadOnly Property Treatmentcheck_payment_idColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_payment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatmentcheck_idColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_idColumn
        End Get
    End Property

    Friend ReadOnly Property Payment_method_kbnColumn() As DataColumn
        Get
            Return Me.m_Payment_method_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Payment_amountColumn() As DataColumn
        Get
            Return Me.m_Payment_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Payment_dateColumn() As DataColumn
        Get
            Return Me.m_Payment_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Completion_dateColumn() As DataColumn
        Get
            Return Me.m_Completion_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Check_staff_idColumn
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
    ''' Places the row in Rows; a detached row from NewTreatmentcheck_paymentRow is not part of the
    ''' table until this call or Rows.Add.
    ''' </summary>
    Public Sub AddTreatmentcheck_paymentRow(ByVal row As Treatmentcheck_paymentRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy gets this table's schema but no rows, and its cached fields are re-bound next so
    ''' they match its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Treatmentcheck_paymentTable = CType(MyBase.Clone, Treatmentcheck_paymentTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class copy produce this typed table, so the cast in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Treatmentcheck_paymentTable()
    End Function

    ''' <summary>
    ''' The Columns indexer returns Nothing for a name it lacks, so these strings must match the
    ''' names given in InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatmentcheck_payment_idColumn = Me.Columns("Treatmentcheck_payment_id")
        Me.m_Treatmentcheck_idColumn = Me.Columns("Treatmentcheck_id")
        Me.m_Payment_method_kbnColumn = Me.Columns("Payment_method_kbn")
        Me.m_Payment_amountColumn = Me.Columns("Payment_amount")
        Me.m_Payment_dateColumn = Me.Columns("Payment_date")
        Me.m_Completion_dateColumn = Me.Columns("Completion_date")
        Me.m_Check_staff_idColumn = Me.Columns("Check_staff_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adding order fixes the ordinals from Treatmentcheck_payment_id at 0 to Data_state at 12;
    ''' every column has no expression and maps to an XML element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatmentcheck_payment_idColumn = New DataColumn("Treatmentcheck_payment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_payment_idColumn)
        Me.m_Treatmentcheck_idColumn = New DataColumn("Treatmentcheck_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_idColumn)
        Me.m_Payment_method_kbnColumn = New DataColumn("Payment_method_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_method_kbnColumn)
        ' Decimal keeps payment amounts exact in base ten.
        Me.m_Payment_amountColumn = New DataColumn("Payment_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_amountColumn)
        Me.m_Payment_dateColumn = New DataColumn("Payment_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_dateColumn)
        Me.m_Completion_dateColumn = New DataColumn("Completion_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Completion_dateColumn)
        Me.m_Check_staff_idColumn = New DataColumn("Check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_staff_idColumn)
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
    ''' The cast cannot fail because NewRowFromBuilder creates the row; it stays detached until
    ''' added.
    ''' </summary>
    Public Function NewTreatmentcheck_paymentRow() As Treatmentcheck_paymentRow
        Return CType(Me.NewRow, Treatmentcheck_paymentRow)
    End Function

    ''' <summary>
    ''' Every row the base class creates for this table is built here as a
    ''' Treatmentcheck_paymentRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Treatmentcheck_paymentRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the DataTable base, for example when it builds arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Treatmentcheck_paymentRow)
    End Function
End Class
End Namespace
