Namespace Schema
''' <summary>
''' Defines a strongly typed DataTable for rows that carry several ids, a pay date, two enum-typed
''' columns, decimal quantity, amount and discount values and the same six closing columns as
''' Account_layoutTable. The constructor names the table and calls InitClass, which creates each
''' column, caches it in a private field and adds it to Columns, and the Friend properties return
''' those cached objects. Rows come from NewRow through NewRowFromBuilder as Account_lineRow and
''' join the table only through AddAccount_lineRow, while Clone and CreateInstance keep copies as
''' this subclass and InitVars rebinds the fields on the copy.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_lineTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches a DataColumn set by InitClass or InitVars; a field and its entry in
    ''' Columns must be the same object for the typed properties to reach the table's data.
    ''' </summary>
    Private m_Account_line_idColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    Private m_Pay_dateColumn As DataColumn
    ''' <summary>
    ''' Cached column typed as the AccountItemKbn enum.
    ''' </summary>
    Private m_Account_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    ''' <summary>
    ''' Quantity is cached as a Decimal column, not Integer, so fractional amounts such as 1.5 are
    ''' stored exactly.
    ''' </summary>
    Private m_QuantityColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_Staff2_idColumn As DataColumn
    ''' <summary>
    ''' Amount and the other money-style fields use Decimal, a base-10 type, so 0.1 plus 0.2 gives
    ''' exactly 0.3 instead of a Double rounding error.
    ''' </summary>
    Private m_AmountColumn As DataColumn
    Private m_No_tax_flagColumn As DataColumn
    Private m_Amount_trueColumn As DataColumn
    Private m_Course_balanceColumn As DataColumn
    ''' <summary>
    ''' Cached column typed as the CourseAccountKbn enum.
    ''' </summary>
    Private m_Course_account_kbnColumn As DataColumn
    Private m_Point_flagColumn As DataColumn
    Private m_Reservation_line_idColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    ''' <summary>
    ''' The two analysis id fields are plain Integer columns with nothing tying them to another
    ''' table.
    ''' </summary>
    Private m_Analysis_item_id1Column As DataColumn
    Private m_Analysis_item_id2Column As DataColumn
    ''' <summary>
    ''' Base_id through Data_state are the same six closing columns, in the same order and types, as
    ''' in Account_layoutTable.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly creates the table directly; InitClass runs before
    ''' any property can be read, and CreateInstance relies on this constructor to give copies their
    ''' columns.
    ''' </summary>
    Friend Sub New()
        ' Sets the TableName, used to find the table in a DataSet and as its XML element name.
        MyBase.New("Account_lineTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each Friend accessor returns the cached column; it is Nothing only if InitVars ran on a
    ''' table that lacks the matching column name.
    ''' </summary>
    Friend ReadOnly Property Account_line_idColumn() As DataColumn
        Get
            Return Me.m_Account_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_dateColumn() As DataColumn
        Get
            Return Me.m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Account_item_kbnColumn() As DataColumn
        Get
            Return Me.m_Account_item_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Course_idColumn() As DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_idColumn() As DataColumn
        Get
            Return Me.m_Goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_idColumn() As DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff2_idColumn() As DataColumn
        Get
            Return Me.m_Staff2_idColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property No_tax_flagColumn() As DataColumn
        Get
            Return Me.m_No_tax_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Course_balanceColumn() As DataColumn
        Get
            Return Me.m_Course_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Point_flagColumn() As DataColumn
        Get
            Return Me.m_Point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_line_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_line_idColumn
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

    Friend ReadOnly Property Analysis_item_id1Column() As DataColumn
        Get
            Return Me.m_Analysis_item_id1Column
        End Get
    End Property

    Friend ReadOnly Property Analysis_item_id2Column() As DataColumn
        Get
            Return Me.m_Analysis_item_id2Column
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
    ''' Adds a row made by NewAccount_lineRow and marks it Added; Nothing raises
    ''' ArgumentNullException and a row already in this or another table raises ArgumentException.
    ''' </summary>
    Public Sub AddAccount_lineRow(ByVal row As Account_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows through CreateInstance, so the copy is an
    ''' Account_lineTable and the cast succeeds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_lineTable = CType(MyBase.Clone, Account_lineTable)
        ' Rebinds the copy's cached fields to its own columns by name, so its typed properties do
        ' not refer to this table's columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class to create new tables of this kind; the constructor's InitClass
    ''' supplies the 29 columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_lineTable()
    End Function

    ''' <summary>
    ''' Looks each column up by name and gets Nothing for a missing one, so every name here must
    ''' match the name given in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Account_line_idColumn = Me.Columns("Account_line_id")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Pay_dateColumn = Me.Columns("Pay_date")
        Me.m_Account_item_kbnColumn = Me.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Staff2_idColumn = Me.Columns("Staff2_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_No_tax_flagColumn = Me.Columns("No_tax_flag")
        Me.m_Amount_trueColumn = Me.Columns("Amount_true")
        Me.m_Course_balanceColumn = Me.Columns("Course_balance")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_Point_flagColumn = Me.Columns("Point_flag")
        Me.m_Reservation_line_idColumn = Me.Columns("Reservation_line_id")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Analysis_item_id1Column = Me.Columns("Analysis_item_id1")
        Me.m_Analysis_item_id2Column = Me.Columns("Analysis_item_id2")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the 29 stored, element-mapped columns; the Add order sets the ordinals, from
    ''' Account_line_id at 0 to Data_state at 28.
    ''' </summary>
    Friend Sub InitClass()
        ' No column sets AllowDBNull False, a default or a key, so a new row holds DBNull
        ' everywhere and duplicate Account_line_id values are accepted.
        Me.m_Account_line_idColumn = New DataColumn("Account_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_line_idColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        ' Ordinal 3; the DataType is the enum type, named through Global so a nearer namespace
        ' cannot capture it.
        Me.m_Account_item_kbnColumn = New DataColumn("Account_item_kbn", GetType(Global.FENDAZA.Common.Enums.AccountItemKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        ' Ordinal 8. The schema puts no range on Quantity, so zero or negative values are accepted
        ' by the table itself.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Staff2_idColumn = New DataColumn("Staff2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff2_idColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        ' Ordinal 12; Boolean, like Point_flag at ordinal 16.
        Me.m_No_tax_flagColumn = New DataColumn("No_tax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_Amount_trueColumn = New DataColumn("Amount_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_trueColumn)
        Me.m_Course_balanceColumn = New DataColumn("Course_balance", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_balanceColumn)
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_Point_flagColumn = New DataColumn("Point_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_flagColumn)
        Me.m_Reservation_line_idColumn = New DataColumn("Reservation_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_line_idColumn)
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        ' Ordinal 19; no range is enforced, so the table accepts rates such as -5 or 150 as they
        ' are given.
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Analysis_item_id1Column = New DataColumn("Analysis_item_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id1Column)
        Me.m_Analysis_item_id2Column = New DataColumn("Analysis_item_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id2Column)
        ' Base_id is ordinal 23 and the closing columns run to Data_state at 28; a repeated column
        ' name in any Add call raises DuplicateNameException.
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
        ' Ordinal 28, the last column, typed as the DataState enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, which returns Account_lineRow, so the cast holds; the row
    ''' stays detached until AddAccount_lineRow.
    ''' </summary>
    Public Function NewAccount_lineRow() As Account_lineRow
        Return CType(Me.NewRow, Account_lineRow)
    End Function

    ''' <summary>
    ''' Factory for every row the base class creates, loaded or merged rows included, so each row
    ''' here is an Account_lineRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_lineRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row class it uses to build row arrays, such as the result of
    ''' Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_lineRow)
    End Function
End Class
End Namespace
