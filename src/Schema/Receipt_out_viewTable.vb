Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members; take it off while you
''' trace the column setup.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_out_viewTable
    Inherits DataTable

    ''' <summary>
    ''' These eleven fields cache the columns for fast typed access. InitClass sets them when the
    ''' table is built and InitVars sets them again by name after Clone, so the column list in both
    ''' methods must stay the same.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    Private m_Insurance_kindColumn As DataColumn
    Private m_Total_score_monthColumn As DataColumn
    Private m_Receipt_daycountColumn As DataColumn
    Private m_Fault_kbnColumn As DataColumn
    Private m_Examination_monthColumn As DataColumn

    ''' <summary>
    ''' Names the table and builds its schema straight away. Because the constructor is Friend,
    ''' instances come from this assembly or from the base class through CreateInstance.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Receipt_out_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns its cached column without any lookup. The result is Nothing if
    ''' InitVars found no column with that name.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property First_nameColumn() As DataColumn
        Get
            Return Me.m_First_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Last_nameColumn() As DataColumn
        Get
            Return Me.m_Last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kindColumn() As DataColumn
        Get
            Return Me.m_Insurance_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Total_score_monthColumn() As DataColumn
        Get
            Return Me.m_Total_score_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_daycountColumn() As DataColumn
        Get
            Return Me.m_Receipt_daycountColumn
        End Get
    End Property

    Friend ReadOnly Property Fault_kbnColumn() As DataColumn
        Get
            Return Me.m_Fault_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_monthColumn() As DataColumn
        Get
            Return Me.m_Examination_monthColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws for a row that is already in this table or in another one, so add each row
    ''' from NewReceipt_out_viewRow once only.
    ''' </summary>
    Public Sub AddReceipt_out_viewRow(ByVal row As Receipt_out_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into an instance made by CreateInstance.
    ''' InitVars then binds the copy's fields to the copy's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Receipt_out_viewTable = CType(MyBase.Clone, Receipt_out_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Receipt_out_viewTable()
    End Function

    ''' <summary>
    ''' Looks up each column by exact name. A name missing from the collection gives Nothing, so a
    ''' rename must be made here and in InitClass together.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Treatment_user_nameColumn = Me.Columns("Treatment_user_name")
        Me.m_Insurance_kindColumn = Me.Columns("Insurance_kind")
        Me.m_Total_score_monthColumn = Me.Columns("Total_score_month")
        Me.m_Receipt_daycountColumn = Me.Columns("Receipt_daycount")
        Me.m_Fault_kbnColumn = Me.Columns("Fault_kbn")
        Me.m_Examination_monthColumn = Me.Columns("Examination_month")
    End Sub

    ''' <summary>
    ''' The Add order sets the ordinals, from Patient_id at 0 to Examination_month at 10. Unlike the
    ''' other view tables, this one has no Data_state column and no key or unique constraint.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_nameColumn)
        ' Insurance_kind and Fault_kbn hold enum values from the common receipt enums. Values of
        ' other types are converted or rejected when they are assigned.
        Me.m_Insurance_kindColumn = New DataColumn("Insurance_kind", GetType(Global.FENDAZA.Common.EnumsReceipt.InsuranceKind), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kindColumn)
        Me.m_Total_score_monthColumn = New DataColumn("Total_score_month", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_score_monthColumn)
        Me.m_Receipt_daycountColumn = New DataColumn("Receipt_daycount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_daycountColumn)
        Me.m_Fault_kbnColumn = New DataColumn("Fault_kbn", GetType(Global.FENDAZA.Common.EnumsReceipt.FaultKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fault_kbnColumn)
        ' Examination_month is text, not a Date, so it sorts and compares as a string.
        Me.m_Examination_monthColumn = New DataColumn("Examination_month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_monthColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast cannot fail. The new row stays detached
    ''' until it is added.
    ''' </summary>
    Public Function NewReceipt_out_viewRow() As Receipt_out_viewRow
        Return CType(Me.NewRow, Receipt_out_viewRow)
    End Function

    ''' <summary>
    ''' Makes every row this table creates a Receipt_out_viewRow, which the typed casts depend on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Receipt_out_viewRow(builder)
    End Function

    ''' <summary>
    ''' The base class builds row arrays of this type, so arrays it returns, such as from Select,
    ''' can be cast to Receipt_out_viewRow arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Receipt_out_viewRow)
    End Function
End Class
End Namespace
