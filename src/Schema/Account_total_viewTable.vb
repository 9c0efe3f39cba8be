' Typed DataTable with six fixed columns: a pay date, an accounting unit id as text and four
' Decimal amounts. The constructor builds the columns through InitClass and keeps a field for each
' one. Clone and InitVars re-point those fields by column name on copies, and the row factory
' overrides make every row an Account_total_viewRow. Column names are written twice, in InitClass
' and in InitVars, and the two must match.
Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_total_viewTable
    Inherits DataTable

    Private m_Pay_dateColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Amount_total_at_trueColumn As DataColumn
    Private m_Amount_total_trueColumn As DataColumn
    Private m_Reservation_price_at_trueColumn As DataColumn
    Private m_Reservation_price_trueColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly can create the table. The table name is fixed, and the
    ''' columns exist as soon as construction ends.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Account_total_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Pay_dateColumn() As DataColumn
        Get
            Return Me.m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_at_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_at_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_price_at_trueColumn() As DataColumn
        Get
            Return Me.m_Reservation_price_at_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_price_trueColumn() As DataColumn
        Get
            Return Me.m_Reservation_price_trueColumn
        End Get
    End Property

    ''' <summary>
    ''' Takes a row made by NewAccount_total_viewRow. DataTable rejects a row that already belongs
    ''' to another table.
    ''' </summary>
    Public Sub AddAccount_total_viewRow(ByVal row As Account_total_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' DataTable.Clone builds the copy through CreateInstance and copies the schema, so the
        ' copy's columns are not the objects its fields point to. InitVars looks them up again by
        ' name.
        Dim cln As Account_total_viewTable = CType(MyBase.Clone, Account_total_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_total_viewTable()
    End Function

    Friend Sub InitVars()
        ' DataColumnCollection returns Nothing for an unknown name, so a name that differs from
        ' InitClass leaves the field Nothing without raising an error.
        Me.m_Pay_dateColumn = Me.Columns("Pay_date")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Amount_total_at_trueColumn = Me.Columns("Amount_total_at_true")
        Me.m_Amount_total_trueColumn = Me.Columns("Amount_total_true")
        Me.m_Reservation_price_at_trueColumn = Me.Columns("Reservation_price_at_true")
        Me.m_Reservation_price_trueColumn = Me.Columns("Reservation_price_true")
    End Sub

    Friend Sub InitClass()
        ' MappingType.Element writes each column as an XML element when the table is serialised.
        ' Pay_date is Date, the unit id is String, and the four amount columns are Decimal.
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Amount_total_at_trueColumn = New DataColumn("Amount_total_at_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_at_trueColumn)
        Me.m_Amount_total_trueColumn = New DataColumn("Amount_total_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_trueColumn)
        Me.m_Reservation_price_at_trueColumn = New DataColumn("Reservation_price_at_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_price_at_trueColumn)
        Me.m_Reservation_price_trueColumn = New DataColumn("Reservation_price_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_price_trueColumn)
    End Sub

    Public Function NewAccount_total_viewRow() As Account_total_viewRow
        ' NewRow goes through NewRowFromBuilder below, so this cast holds. The row stays detached
        ' until it is passed to AddAccount_total_viewRow.
        Return CType(Me.NewRow, Account_total_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_total_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' DataTable uses this type when it allocates row arrays, so those arrays hold
        ' Account_total_viewRow.
        Return GetType(Account_total_viewRow)
    End Function
End Class
End Namespace
