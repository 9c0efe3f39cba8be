Namespace Schema
''' <summary>
''' Typed DataTable named "Account_listTable" with a fixed set of twenty columns. Each column's
''' DataColumn is cached in a private field so callers reach it without a name lookup, and rows are
''' created as Account_listRow through NewRowFromBuilder. The DebuggerStepThrough attribute makes
''' the debugger step over these members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_listTable
    Inherits DataTable

    ''' <summary>
    ''' These fields point at columns in this instance's own Columns collection. InitClass sets them
    ''' at construction and InitVars sets them again on a clone. A field stays Nothing until one of
    ''' those two runs.
    ''' </summary>
    Private m_Patient_noColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Patient_nameColumn As DataColumn
    Private m_Account_typeColumn As DataColumn
    Private m_Account_dtlColumn As DataColumn
    Private m_Ope_nameColumn As DataColumn
    Private m_Insurance_flgColumn As DataColumn
    Private m_Itemtype_nameColumn As DataColumn
    Private m_Account_partColumn As DataColumn
    Private m_Part_nameColumn As DataColumn
    Private m_Item_nameColumn As DataColumn
    Private m_Account_treatmentColumn As DataColumn
    Private m_Treatment_nameColumn As DataColumn
    Private m_QuantityColumn As DataColumn
    Private m_Sales_staffColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Amount_trueColumn As DataColumn
    Private m_No_taxColumn As DataColumn
    Private m_Insurance_kbnColumn As DataColumn

    ''' <summary>
    ''' Being Friend, only code in the same assembly can construct the table. The base constructor
    ''' sets TableName. InitClass has to run here so the Columns collection and every cached field
    ''' are filled before any property is read.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Account_listTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns the reference cached by InitClass or InitVars, not a fresh
    ''' Columns lookup. After a column is removed or renamed, the property still returns the old
    ''' DataColumn object.
    ''' </summary>
    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return Me.m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Account_typeColumn() As DataColumn
        Get
            Return Me.m_Account_typeColumn
        End Get
    End Property

    Friend ReadOnly Property Account_dtlColumn() As DataColumn
        Get
            Return Me.m_Account_dtlColumn
        End Get
    End Property

    Friend ReadOnly Property Ope_nameColumn() As DataColumn
        Get
            Return Me.m_Ope_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_flgColumn() As DataColumn
        Get
            Return Me.m_Insurance_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Itemtype_nameColumn() As DataColumn
        Get
            Return Me.m_Itemtype_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Account_partColumn() As DataColumn
        Get
            Return Me.m_Account_partColumn
        End Get
    End Property

    Friend ReadOnly Property Part_nameColumn() As DataColumn
        Get
            Return Me.m_Part_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Item_nameColumn() As DataColumn
        Get
            Return Me.m_Item_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Account_treatmentColumn() As DataColumn
        Get
            Return Me.m_Account_treatmentColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_nameColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
        End Get
    End Property

    Friend ReadOnly Property Sales_staffColumn() As DataColumn
        Get
            Return Me.m_Sales_staffColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_trueColumn
        End Get
    End Property

    Friend ReadOnly Property No_taxColumn() As DataColumn
        Get
            Return Me.m_No_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kbnColumn() As DataColumn
        Get
            Return Me.m_Insurance_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add raises an exception if the row already belongs to a table or was created by a
    ''' different table. Pass a row from NewAccount_listRow of this same instance, after its values
    ''' are set.
    ''' </summary>
    Public Sub AddAccount_listRow(ByVal row As Account_listRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema but no rows.
    ''' InitVars then re-reads every field by column name from the clone's own collection. Without
    ''' that step, the clone's properties could point at DataColumn objects it does not hold.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_listTable = CType(MyBase.Clone, Account_listTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this to get an empty instance of the same type when it clones or
    ''' copies. Because the constructor runs InitClass, the new instance already has the full column
    ''' set.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_listTable()
    End Function

    ''' <summary>
    ''' The names looked up here must match the names InitClass uses exactly. A name missing from
    ''' Columns makes the indexer return Nothing, and that field then reads as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Patient_nameColumn = Me.Columns("Patient_name")
        Me.m_Account_typeColumn = Me.Columns("Account_type")
        Me.m_Account_dtlColumn = Me.Columns("Account_dtl")
        Me.m_Ope_nameColumn = Me.Columns("Ope_name")
        Me.m_Insurance_flgColumn = Me.Columns("Insurance_flg")
        Me.m_Itemtype_nameColumn = Me.Columns("Itemtype_name")
        Me.m_Account_partColumn = Me.Columns("Account_part")
        Me.m_Part_nameColumn = Me.Columns("Part_name")
        Me.m_Item_nameColumn = Me.Columns("Item_name")
        Me.m_Account_treatmentColumn = Me.Columns("Account_treatment")
        Me.m_Treatment_nameColumn = Me.Columns("Treatment_name")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Sales_staffColumn = Me.Columns("Sales_staff")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Amount_trueColumn = Me.Columns("Amount_true")
        Me.m_No_taxColumn = Me.Columns("No_tax")
        Me.m_Insurance_kbnColumn = Me.Columns("Insurance_kbn")
    End Sub

    ''' <summary>
    ''' The order in which columns are added fixes their ordinal positions: Patient_no is 0 and
    ''' Insurance_kbn is 19. Reordering these pairs shifts every index-based access. Each column
    ''' gets no expression (Nothing), so it stores values rather than computing them.
    ''' MappingType.Element serializes it as a child element in XML. No column sets AllowDBNull, so
    ''' each keeps the default and accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        ' Examination_date is typed Date, so the table stores the full date-time value without
        ' trimming it.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_nameColumn)
        Me.m_Account_typeColumn = New DataColumn("Account_type", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_typeColumn)
        ' Account_dtl, Account_part and Account_treatment are Integer. Their paired Itemtype_name,
        ' Part_name and Treatment_name columns are separate String columns, and the table does not
        ' link them to each other.
        Me.m_Account_dtlColumn = New DataColumn("Account_dtl", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_dtlColumn)
        Me.m_Ope_nameColumn = New DataColumn("Ope_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ope_nameColumn)
        ' Insurance_flg is a String, not a Boolean, so the table accepts any text here.
        Me.m_Insurance_flgColumn = New DataColumn("Insurance_flg", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_flgColumn)
        Me.m_Itemtype_nameColumn = New DataColumn("Itemtype_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Itemtype_nameColumn)
        Me.m_Account_partColumn = New DataColumn("Account_part", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_partColumn)
        Me.m_Part_nameColumn = New DataColumn("Part_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Part_nameColumn)
        Me.m_Item_nameColumn = New DataColumn("Item_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_nameColumn)
        Me.m_Account_treatmentColumn = New DataColumn("Account_treatment", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_treatmentColumn)
        Me.m_Treatment_nameColumn = New DataColumn("Treatment_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_nameColumn)
        ' Quantity, Sales_staff, Amount and Amount_true are Int32 columns. A value that cannot
        ' convert to Int32 is rejected when the row field is assigned. The point-history table
        ' stores its amounts as Decimal instead.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_Sales_staffColumn = New DataColumn("Sales_staff", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sales_staffColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_Amount_trueColumn = New DataColumn("Amount_true", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_trueColumn)
        ' No_tax and Insurance_kbn are also plain String columns, and the table does not restrict
        ' them to a set of values.
        Me.m_No_taxColumn = New DataColumn("No_tax", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_taxColumn)
        Me.m_Insurance_kbnColumn = New DataColumn("Insurance_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kbnColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so this cast always succeeds. The returned row is
    ''' detached and carries this table's schema. It is not in Rows until AddAccount_listRow is
    ''' called.
    ''' </summary>
    Public Function NewAccount_listRow() As Account_listRow
        Return CType(Me.NewRow, Account_listRow)
    End Function

    ''' <summary>
    ''' The base class supplies the builder during NewRow and when it loads or imports rows.
    ''' Returning Account_listRow here is what makes every row in this table that type.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_listRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it creates row arrays, so arrays it returns from this
    ''' table can be cast to Account_listRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_listRow)
    End Function
End Class
End Namespace
