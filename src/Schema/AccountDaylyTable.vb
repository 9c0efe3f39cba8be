Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AccountDaylyTable
    Inherits DataTable

    ''' <summary>
    ''' Sixty-eight cached columns at ordinals 0 to 67. Unlike the two other tables, this one has no
    ''' Data_state or Base_id column, and it uses Add_date and Add_staff instead of Create_date and
    ''' Create_user_id.
    ''' </summary>
    Private m_Patient_noColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    ''' <summary>
    ''' Account_time is stored as a String, not a Date, so sorting or comparing on it is textual.
    ''' For example, "9:05" sorts after "10:00", because the character 9 comes after 1.
    ''' </summary>
    Private m_Account_timeColumn As DataColumn
    Private m_AdvertiseColumn As DataColumn
    ''' <summary>
    ''' The amount columns are Int32: they hold whole numbers only, from -2,147,483,648 to
    ''' 2,147,483,647, and none of them is computed from the others.
    ''' </summary>
    Private m_Amount_totalColumn As DataColumn
    Private m_Amount_total_atColumn As DataColumn
    Private m_Amount_total_taxColumn As DataColumn
    Private m_TaxColumn As DataColumn
    ''' <summary>
    ''' Tax_fg is a String column, not a Boolean, so code that tests it must compare text values.
    ''' </summary>
    Private m_Tax_fgColumn As DataColumn
    Private m_Amount_total_sumColumn As DataColumn
    Private m_Amount_reserveColumn As DataColumn
    Private m_Reserve_balanceColumn As DataColumn
    Private m_Amount_receipt_uncollectColumn As DataColumn
    Private m_Amount_receipt_allColumn As DataColumn
    Private m_Amount_cashColumn As DataColumn
    Private m_Amount_bankColumn As DataColumn
    Private m_Amount_appropriateColumn As DataColumn
    ''' <summary>
    ''' Three groups of Account_codeN (Integer), Payment_typeN (String) and Card_amountN (Integer)
    ''' follow one another. Group k starts at ordinal 17 + 3 × (k - 1), so group 3 takes ordinals
    ''' 23, 24 and 25.
    ''' </summary>
    Private m_Account_code1Column As DataColumn
    Private m_Payment_type1Column As DataColumn
    Private m_Card_amount1Column As DataColumn
    Private m_Account_code2Column As DataColumn
    Private m_Payment_type2Column As DataColumn
    Private m_Card_amount2Column As DataColumn
    Private m_Account_code3Column As DataColumn
    Private m_Payment_type3Column As DataColumn
    Private m_Card_amount3Column As DataColumn
    ''' <summary>
    ''' Amount_card_total is a stored column with no expression, so the table does not add up
    ''' Card_amount1 to Card_amount3 into it; any such total is set by whoever fills the row.
    ''' </summary>
    Private m_Amount_card_totalColumn As DataColumn
    Private m_Amount_uncollectColumn As DataColumn
    Private m_Uncollect_balanceColumn As DataColumn
    Private m_Amount_pay_allColumn As DataColumn
    ''' <summary>
    ''' Uncollect_date, like the other Date columns here, keeps both date and time.
    ''' </summary>
    Private m_Uncollect_dateColumn As DataColumn
    Private m_Point_useColumn As DataColumn
    Private m_Point_transfarColumn As DataColumn
    Private m_Point_pointColumn As DataColumn
    ''' <summary>
    ''' Point_add_flg is a String column, like Tax_fg and Tempreg_flg, so each of these holds text
    ''' rather than True or False.
    ''' </summary>
    Private m_Point_add_flgColumn As DataColumn
    Private m_Point_cardpointColumn As DataColumn
    Private m_Point_regulationColumn As DataColumn
    Private m_Point_remarkColumn As DataColumn
    Private m_Point_introduceColumn As DataColumn
    Private m_IntroduceColumn As DataColumn
    Private m_Point_zanColumn As DataColumn
    Private m_Add_dateColumn As DataColumn
    ''' <summary>
    ''' Add_staff is a String column while Update_staff is an Integer column, so values assigned to
    ''' the two must be of those different types.
    ''' </summary>
    Private m_Add_staffColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_staffColumn As DataColumn
    ''' <summary>
    ''' Add_staff_code and Staff_code are both Integer columns, separate from the String Add_staff
    ''' column.
    ''' </summary>
    Private m_Add_staff_codeColumn As DataColumn
    Private m_Staff_codeColumn As DataColumn
    Private m_Tempreg_flgColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Insurance_kbnColumn As DataColumn
    Private m_Reserve_balance_cashColumn As DataColumn
    Private m_Reserve_balance_cardColumn As DataColumn
    ''' <summary>
    ''' Goods_amount_receipt_uncollect through Goods_amount_total_tax take ordinals 52 to 59.
    ''' Goods_uncollect_date, at ordinal 55, is the only Date column in that run.
    ''' </summary>
    Private m_Goods_amount_receipt_uncollectColumn As DataColumn
    Private m_Goods_amount_uncollectColumn As DataColumn
    Private m_Goods_uncollect_balanceColumn As DataColumn
    Private m_Goods_uncollect_dateColumn As DataColumn
    Private m_Goods_amount_total_sumColumn As DataColumn
    Private m_Ope_amount_total_sumColumn As DataColumn
    Private m_Goods_amount_total_atColumn As DataColumn
    Private m_Goods_amount_total_taxColumn As DataColumn
    Private m_Division_kbnColumn As DataColumn
    Private m_Course_balanceColumn As DataColumn
    Private m_Reserve_balance_bankColumn As DataColumn
    Private m_Course_balance_trnsColumn As DataColumn
    Private m_Point_bankpointColumn As DataColumn
    ''' <summary>
    ''' The three _true columns repeat the names of Amount_total, Amount_total_at and
    ''' Amount_total_tax with a suffix. The table stores both sets independently and derives neither
    ''' from the other.
    ''' </summary>
    Private m_Amount_total_trueColumn As DataColumn
    Private m_Amount_total_at_trueColumn As DataColumn
    Private m_Amount_total_tax_trueColumn As DataColumn

    ''' <summary>
    ''' Friend constructor: the table exists with all 68 columns and every cached field set as soon
    ''' as it returns.
    ''' </summary>
    Friend Sub New()
        ' The base class stores this name as TableName, which it also uses as the element name
        ' when the table is written to or read from XML.
        MyBase.New("AccountDaylyTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns its cached field and is reachable only inside this assembly. It
    ''' returns Nothing only if InitVars failed to find the column's name.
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

    Friend ReadOnly Property Account_timeColumn() As DataColumn
        Get
            Return Me.m_Account_timeColumn
        End Get
    End Property

    Friend ReadOnly Property AdvertiseColumn() As DataColumn
        Get
            Return Me.m_AdvertiseColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_totalColumn() As DataColumn
        Get
            Return Me.m_Amount_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_atColumn() As DataColumn
        Get
            Return Me.m_Amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_taxColumn() As DataColumn
        Get
            Return Me.m_Amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property TaxColumn() As DataColumn
        Get
            Return Me.m_TaxColumn
        End Get
    End Property

    Friend ReadOnly Property Tax_fgColumn() As DataColumn
        Get
            Return Me.m_Tax_fgColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_sumColumn() As DataColumn
        Get
            Return Me.m_Amount_total_sumColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_reserveColumn() As DataColumn
        Get
            Return Me.m_Amount_reserveColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_balanceColumn() As DataColumn
        Get
            Return Me.m_Reserve_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_uncollectColumn() As DataColumn
        Get
            Return Me.m_Amount_receipt_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_allColumn() As DataColumn
        Get
            Return Me.m_Amount_receipt_allColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cashColumn() As DataColumn
        Get
            Return Me.m_Amount_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_bankColumn() As DataColumn
        Get
            Return Me.m_Amount_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_appropriateColumn() As DataColumn
        Get
            Return Me.m_Amount_appropriateColumn
        End Get
    End Property

    ''' <summary>
    ''' Because each payment group has its own three accessors, code that loops over groups 1 to 3
    ''' must call each property or build the column name from the group number.
    ''' </summary>
    Friend ReadOnly Property Account_code1Column() As DataColumn
        Get
            Return Me.m_Account_code1Column
        End Get
    End Property

    Friend ReadOnly Property Payment_type1Column() As DataColumn
        Get
            Return Me.m_Payment_type1Column
        End Get
    End Property

    Friend ReadOnly Property Card_amount1Column() As DataColumn
        Get
            Return Me.m_Card_amount1Column
        End Get
    End Property

    Friend ReadOnly Property Account_code2Column() As DataColumn
        Get
            Return Me.m_Account_code2Column
        End Get
    End Property

    Friend ReadOnly Property Payment_type2Column() As DataColumn
        Get
            Return Me.m_Payment_type2Column
        End Get
    End Property

    Friend ReadOnly Property Card_amount2Column() As DataColumn
        Get
            Return Me.m_Card_amount2Column
        End Get
    End Property

    Friend ReadOnly Property Account_code3Column() As DataColumn
        Get
            Return Me.m_Account_code3Column
        End Get
    End Property

    Friend ReadOnly Property Payment_type3Column() As DataColumn
        Get
            Return Me.m_Payment_type3Column
        End Get
    End Property

    Friend ReadOnly Property Card_amount3Column() As DataColumn
        Get
            Return Me.m_Card_amount3Column
        End Get
    End Property

    Friend ReadOnly Property Amount_card_totalColumn() As DataColumn
        Get
            Return Me.m_Amount_card_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_uncollectColumn() As DataColumn
        Get
            Return Me.m_Amount_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Uncollect_balanceColumn() As DataColumn
        Get
            Return Me.m_Uncollect_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_pay_allColumn() As DataColumn
        Get
            Return Me.m_Amount_pay_allColumn
        End Get
    End Property

    Friend ReadOnly Property Uncollect_dateColumn() As DataColumn
        Get
            Return Me.m_Uncollect_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_useColumn() As DataColumn
        Get
            Return Me.m_Point_useColumn
        End Get
    End Property

    Friend ReadOnly Property Point_transfarColumn() As DataColumn
        Get
            Return Me.m_Point_transfarColumn
        End Get
    End Property

    Friend ReadOnly Property Point_pointColumn() As DataColumn
        Get
            Return Me.m_Point_pointColumn
        End Get
    End Property

    Friend ReadOnly Property Point_add_flgColumn() As DataColumn
        Get
            Return Me.m_Point_add_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Point_cardpointColumn() As DataColumn
        Get
            Return Me.m_Point_cardpointColumn
        End Get
    End Property

    Friend ReadOnly Property Point_regulationColumn() As DataColumn
        Get
            Return Me.m_Point_regulationColumn
        End Get
    End Property

    Friend ReadOnly Property Point_remarkColumn() As DataColumn
        Get
            Return Me.m_Point_remarkColumn
        End Get
    End Property

    Friend ReadOnly Property Point_introduceColumn() As DataColumn
        Get
            Return Me.m_Point_introduceColumn
        End Get
    End Property

    Friend ReadOnly Property IntroduceColumn() As DataColumn
        Get
            Return Me.m_IntroduceColumn
        End Get
    End Property

    Friend ReadOnly Property Point_zanColumn() As DataColumn
        Get
            Return Me.m_Point_zanColumn
        End Get
    End Property

    Friend ReadOnly Property Add_dateColumn() As DataColumn
        Get
            Return Me.m_Add_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String Add_staff column, at ordinal 42.
    ''' </summary>
    Friend ReadOnly Property Add_staffColumn() As DataColumn
        Get
            Return Me.m_Add_staffColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Integer Update_staff column, at ordinal 44, whose type differs from that of
    ''' Add_staff.
    ''' </summary>
    Friend ReadOnly Property Update_staffColumn() As DataColumn
        Get
            Return Me.m_Update_staffColumn
        End Get
    End Property

    Friend ReadOnly Property Add_staff_codeColumn() As DataColumn
        Get
            Return Me.m_Add_staff_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_codeColumn() As DataColumn
        Get
            Return Me.m_Staff_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tempreg_flgColumn() As DataColumn
        Get
            Return Me.m_Tempreg_flgColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kbnColumn() As DataColumn
        Get
            Return Me.m_Insurance_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_balance_cashColumn() As DataColumn
        Get
            Return Me.m_Reserve_balance_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_balance_cardColumn() As DataColumn
        Get
            Return Me.m_Reserve_balance_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_amount_receipt_uncollectColumn() As DataColumn
        Get
            Return Me.m_Goods_amount_receipt_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_amount_uncollectColumn() As DataColumn
        Get
            Return Me.m_Goods_amount_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_uncollect_balanceColumn() As DataColumn
        Get
            Return Me.m_Goods_uncollect_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_uncollect_dateColumn() As DataColumn
        Get
            Return Me.m_Goods_uncollect_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_amount_total_sumColumn() As DataColumn
        Get
            Return Me.m_Goods_amount_total_sumColumn
        End Get
    End Property

    Friend ReadOnly Property Ope_amount_total_sumColumn() As DataColumn
        Get
            Return Me.m_Ope_amount_total_sumColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_amount_total_atColumn() As DataColumn
        Get
            Return Me.m_Goods_amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_amount_total_taxColumn() As DataColumn
        Get
            Return Me.m_Goods_amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Division_kbnColumn() As DataColumn
        Get
            Return Me.m_Division_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Course_balanceColumn() As DataColumn
        Get
            Return Me.m_Course_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_balance_bankColumn() As DataColumn
        Get
            Return Me.m_Reserve_balance_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Course_balance_trnsColumn() As DataColumn
        Get
            Return Me.m_Course_balance_trnsColumn
        End Get
    End Property

    Friend ReadOnly Property Point_bankpointColumn() As DataColumn
        Get
            Return Me.m_Point_bankpointColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_at_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_at_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_tax_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_tax_trueColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add raises an error for a row that already belongs to a table. No primary key is set,
    ''' so several rows with the same Patient_no and Examination_date are all accepted.
    ''' </summary>
    Public Sub AddAccountDaylyRow(ByVal row As AccountDaylyRow)
        ' The added row goes from Detached to Added state, so a later data adapter update sends it
        ' as an insert.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Returns an empty table with the same 68 columns, typed as AccountDaylyTable because the base
    ''' Clone gets its instance from CreateInstance.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The base Clone swaps the columns that the new instance's constructor built for copies of
        ' this table's columns, leaving the copy's cached fields pointing at columns it no longer
        ' holds.
        Dim cln As AccountDaylyTable = CType(MyBase.Clone, AccountDaylyTable)
        ' Re-binds the copy's fields to its own columns. Skipping this call would make every
        ' accessor on the copy return a column that belongs to no table in use.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this during Clone and Copy, so those results keep this subclass and its
    ''' typed members.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New AccountDaylyTable()
    End Function

    ''' <summary>
    ''' Finds each column by name and stores it in its field. It is needed after the base Clone
    ''' fills Columns, but not after the constructor.
    ''' </summary>
    Friend Sub InitVars()
        ' Columns(name) gives Nothing when no column has that name, so renaming a column in
        ' InitClass without also changing it here leaves the field as Nothing, with no error at
        ' this point.
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Account_timeColumn = Me.Columns("Account_time")
        Me.m_AdvertiseColumn = Me.Columns("Advertise")
        Me.m_Amount_totalColumn = Me.Columns("Amount_total")
        Me.m_Amount_total_atColumn = Me.Columns("Amount_total_at")
        Me.m_Amount_total_taxColumn = Me.Columns("Amount_total_tax")
        Me.m_TaxColumn = Me.Columns("Tax")
        Me.m_Tax_fgColumn = Me.Columns("Tax_fg")
        Me.m_Amount_total_sumColumn = Me.Columns("Amount_total_sum")
        Me.m_Amount_reserveColumn = Me.Columns("Amount_reserve")
        Me.m_Reserve_balanceColumn = Me.Columns("Reserve_balance")
        Me.m_Amount_receipt_uncollectColumn = Me.Columns("Amount_receipt_uncollect")
        Me.m_Amount_receipt_allColumn = Me.Columns("Amount_receipt_all")
        Me.m_Amount_cashColumn = Me.Columns("Amount_cash")
        Me.m_Amount_bankColumn = Me.Columns("Amount_bank")
        Me.m_Amount_appropriateColumn = Me.Columns("Amount_appropriate")
        ' The payment-group names are looked up one by one. The lookup order has no effect, since
        ' ordinals come only from InitClass.
        Me.m_Account_code1Column = Me.Columns("Account_code1")
        Me.m_Payment_type1Column = Me.Columns("Payment_type1")
        Me.m_Card_amount1Column = Me.Columns("Card_amount1")
        Me.m_Account_code2Column = Me.Columns("Account_code2")
        Me.m_Payment_type2Column = Me.Columns("Payment_type2")
        Me.m_Card_amount2Column = Me.Columns("Card_amount2")
        Me.m_Account_code3Column = Me.Columns("Account_code3")
        Me.m_Payment_type3Column = Me.Columns("Payment_type3")
        Me.m_Card_amount3Column = Me.Columns("Card_amount3")
        Me.m_Amount_card_totalColumn = Me.Columns("Amount_card_total")
        Me.m_Amount_uncollectColumn = Me.Columns("Amount_uncollect")
        Me.m_Uncollect_balanceColumn = Me.Columns("Uncollect_balance")
        Me.m_Amount_pay_allColumn = Me.Columns("Amount_pay_all")
        Me.m_Uncollect_dateColumn = Me.Columns("Uncollect_date")
        Me.m_Point_useColumn = Me.Columns("Point_use")
        Me.m_Point_transfarColumn = Me.Columns("Point_transfar")
        Me.m_Point_pointColumn = Me.Columns("Point_point")
        Me.m_Point_add_flgColumn = Me.Columns("Point_add_flg")
        Me.m_Point_cardpointColumn = Me.Columns("Point_cardpoint")
        Me.m_Point_regulationColumn = Me.Columns("Point_regulation")
        Me.m_Point_remarkColumn = Me.Columns("Point_remark")
        Me.m_Point_introduceColumn = Me.Columns("Point_introduce")
        Me.m_IntroduceColumn = Me.Columns("Introduce")
        Me.m_Point_zanColumn = Me.Columns("Point_zan")
        Me.m_Add_dateColumn = Me.Columns("Add_date")
        Me.m_Add_staffColumn = Me.Columns("Add_staff")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_staffColumn = Me.Columns("Update_staff")
        Me.m_Add_staff_codeColumn = Me.Columns("Add_staff_code")
        Me.m_Staff_codeColumn = Me.Columns("Staff_code")
        Me.m_Tempreg_flgColumn = Me.Columns("Tempreg_flg")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Insurance_kbnColumn = Me.Columns("Insurance_kbn")
        Me.m_Reserve_balance_cashColumn = Me.Columns("Reserve_balance_cash")
        Me.m_Reserve_balance_cardColumn = Me.Columns("Reserve_balance_card")
        Me.m_Goods_amount_receipt_uncollectColumn = Me.Columns("Goods_amount_receipt_uncollect")
        Me.m_Goods_amount_uncollectColumn = Me.Columns("Goods_amount_uncollect")
        Me.m_Goods_uncollect_balanceColumn = Me.Columns("Goods_uncollect_balance")
        Me.m_Goods_uncollect_dateColumn = Me.Columns("Goods_uncollect_date")
        Me.m_Goods_amount_total_sumColumn = Me.Columns("Goods_amount_total_sum")
        Me.m_Ope_amount_total_sumColumn = Me.Columns("Ope_amount_total_sum")
        Me.m_Goods_amount_total_atColumn = Me.Columns("Goods_amount_total_at")
        Me.m_Goods_amount_total_taxColumn = Me.Columns("Goods_amount_total_tax")
        Me.m_Division_kbnColumn = Me.Columns("Division_kbn")
        Me.m_Course_balanceColumn = Me.Columns("Course_balance")
        Me.m_Reserve_balance_bankColumn = Me.Columns("Reserve_balance_bank")
        Me.m_Course_balance_trnsColumn = Me.Columns("Course_balance_trns")
        Me.m_Point_bankpointColumn = Me.Columns("Point_bankpoint")
        Me.m_Amount_total_trueColumn = Me.Columns("Amount_total_true")
        Me.m_Amount_total_at_trueColumn = Me.Columns("Amount_total_at_true")
        ' The last lookup matches the last Add in InitClass. Every name added there must also
        ' appear here, or its accessor on a cloned table returns Nothing.
        Me.m_Amount_total_tax_trueColumn = Me.Columns("Amount_total_tax_true")
    End Sub

    ''' <summary>
    ''' Each column is created with no expression (Nothing) and MappingType.Element, so its values
    ''' are stored, not computed, and written as child elements in XML. The order of Add calls sets
    ''' ordinals 0 to 67, and inserting a column shifts every later ordinal and the order of values
    ''' in ItemArray.
    ''' </summary>
    Friend Sub InitClass()
        ' Patient_no is a plain Integer column, with no AutoIncrement, no key and DBNull allowed,
        ' so a new row has no value here until one is set.
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        ' Examination_date, at ordinal 1, is a Date column, while the Account_time added next is a
        ' String.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Account_timeColumn = New DataColumn("Account_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_timeColumn)
        Me.m_AdvertiseColumn = New DataColumn("Advertise", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AdvertiseColumn)
        ' Amount_total through Amount_total_tax take ordinals 4 to 6. The Tax column at 7 is
        ' another Integer, stored independently of them.
        Me.m_Amount_totalColumn = New DataColumn("Amount_total", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_totalColumn)
        Me.m_Amount_total_atColumn = New DataColumn("Amount_total_at", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_atColumn)
        Me.m_Amount_total_taxColumn = New DataColumn("Amount_total_tax", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_taxColumn)
        Me.m_TaxColumn = New DataColumn("Tax", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TaxColumn)
        Me.m_Tax_fgColumn = New DataColumn("Tax_fg", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tax_fgColumn)
        Me.m_Amount_total_sumColumn = New DataColumn("Amount_total_sum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_sumColumn)
        Me.m_Amount_reserveColumn = New DataColumn("Amount_reserve", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_reserveColumn)
        Me.m_Reserve_balanceColumn = New DataColumn("Reserve_balance", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_balanceColumn)
        Me.m_Amount_receipt_uncollectColumn = New DataColumn("Amount_receipt_uncollect", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_receipt_uncollectColumn)
        Me.m_Amount_receipt_allColumn = New DataColumn("Amount_receipt_all", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_receipt_allColumn)
        Me.m_Amount_cashColumn = New DataColumn("Amount_cash", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_cashColumn)
        Me.m_Amount_bankColumn = New DataColumn("Amount_bank", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_bankColumn)
        Me.m_Amount_appropriateColumn = New DataColumn("Amount_appropriate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_appropriateColumn)
        ' The Integer, String, Integer pattern repeats for each payment group. Adding a fourth
        ' group after Card_amount3 would push Amount_card_total and every later column up by three
        ' ordinals.
        Me.m_Account_code1Column = New DataColumn("Account_code1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_code1Column)
        Me.m_Payment_type1Column = New DataColumn("Payment_type1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_type1Column)
        Me.m_Card_amount1Column = New DataColumn("Card_amount1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Card_amount1Column)
        Me.m_Account_code2Column = New DataColumn("Account_code2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_code2Column)
        Me.m_Payment_type2Column = New DataColumn("Payment_type2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_type2Column)
        Me.m_Card_amount2Column = New DataColumn("Card_amount2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Card_amount2Column)
        Me.m_Account_code3Column = New DataColumn("Account_code3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_code3Column)
        Me.m_Payment_type3Column = New DataColumn("Payment_type3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Payment_type3Column)
        Me.m_Card_amount3Column = New DataColumn("Card_amount3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Card_amount3Column)
        ' Amount_card_total lands at ordinal 26, straight after the third payment group.
        Me.m_Amount_card_totalColumn = New DataColumn("Amount_card_total", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_card_totalColumn)
        Me.m_Amount_uncollectColumn = New DataColumn("Amount_uncollect", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_uncollectColumn)
        Me.m_Uncollect_balanceColumn = New DataColumn("Uncollect_balance", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Uncollect_balanceColumn)
        Me.m_Amount_pay_allColumn = New DataColumn("Amount_pay_all", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_pay_allColumn)
        Me.m_Uncollect_dateColumn = New DataColumn("Uncollect_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Uncollect_dateColumn)
        Me.m_Point_useColumn = New DataColumn("Point_use", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_useColumn)
        Me.m_Point_transfarColumn = New DataColumn("Point_transfar", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_transfarColumn)
        Me.m_Point_pointColumn = New DataColumn("Point_point", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_pointColumn)
        ' Point_add_flg, at ordinal 34, is the only String among the Point_ columns apart from
        ' Point_remark.
        Me.m_Point_add_flgColumn = New DataColumn("Point_add_flg", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_add_flgColumn)
        Me.m_Point_cardpointColumn = New DataColumn("Point_cardpoint", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_cardpointColumn)
        Me.m_Point_regulationColumn = New DataColumn("Point_regulation", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_regulationColumn)
        Me.m_Point_remarkColumn = New DataColumn("Point_remark", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_remarkColumn)
        Me.m_Point_introduceColumn = New DataColumn("Point_introduce", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_introduceColumn)
        Me.m_IntroduceColumn = New DataColumn("Introduce", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_IntroduceColumn)
        Me.m_Point_zanColumn = New DataColumn("Point_zan", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_zanColumn)
        Me.m_Add_dateColumn = New DataColumn("Add_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_dateColumn)
        ' Add_staff is added as a String here, while Update_staff, two columns later, is added as
        ' an Integer.
        Me.m_Add_staffColumn = New DataColumn("Add_staff", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_staffColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_staffColumn = New DataColumn("Update_staff", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_staffColumn)
        Me.m_Add_staff_codeColumn = New DataColumn("Add_staff_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_staff_codeColumn)
        Me.m_Staff_codeColumn = New DataColumn("Staff_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_codeColumn)
        Me.m_Tempreg_flgColumn = New DataColumn("Tempreg_flg", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tempreg_flgColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        ' Insurance_kbn and Division_kbn are both String columns.
        Me.m_Insurance_kbnColumn = New DataColumn("Insurance_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kbnColumn)
        Me.m_Reserve_balance_cashColumn = New DataColumn("Reserve_balance_cash", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_balance_cashColumn)
        Me.m_Reserve_balance_cardColumn = New DataColumn("Reserve_balance_card", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_balance_cardColumn)
        ' The Goods_ columns start at ordinal 52 with this one, right after Reserve_balance_card.
        Me.m_Goods_amount_receipt_uncollectColumn = New DataColumn("Goods_amount_receipt_uncollect", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_amount_receipt_uncollectColumn)
        Me.m_Goods_amount_uncollectColumn = New DataColumn("Goods_amount_uncollect", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_amount_uncollectColumn)
        Me.m_Goods_uncollect_balanceColumn = New DataColumn("Goods_uncollect_balance", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_uncollect_balanceColumn)
        Me.m_Goods_uncollect_dateColumn = New DataColumn("Goods_uncollect_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_uncollect_dateColumn)
        Me.m_Goods_amount_total_sumColumn = New DataColumn("Goods_amount_total_sum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_amount_total_sumColumn)
        Me.m_Ope_amount_total_sumColumn = New DataColumn("Ope_amount_total_sum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ope_amount_total_sumColumn)
        Me.m_Goods_amount_total_atColumn = New DataColumn("Goods_amount_total_at", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_amount_total_atColumn)
        Me.m_Goods_amount_total_taxColumn = New DataColumn("Goods_amount_total_tax", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_amount_total_taxColumn)
        Me.m_Division_kbnColumn = New DataColumn("Division_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_kbnColumn)
        Me.m_Course_balanceColumn = New DataColumn("Course_balance", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_balanceColumn)
        Me.m_Reserve_balance_bankColumn = New DataColumn("Reserve_balance_bank", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_balance_bankColumn)
        Me.m_Course_balance_trnsColumn = New DataColumn("Course_balance_trns", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_balance_trnsColumn)
        Me.m_Point_bankpointColumn = New DataColumn("Point_bankpoint", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_bankpointColumn)
        ' The _true columns take the last three ordinals, 65 to 67.
        Me.m_Amount_total_trueColumn = New DataColumn("Amount_total_true", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_trueColumn)
        Me.m_Amount_total_at_trueColumn = New DataColumn("Amount_total_at_true", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_at_trueColumn)
        Me.m_Amount_total_tax_trueColumn = New DataColumn("Amount_total_tax_true", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_tax_trueColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds its row through NewRowFromBuilder, so the cast always succeeds. The row starts
    ''' detached, with DBNull in all 68 columns, until AddAccountDaylyRow is called.
    ''' </summary>
    Public Function NewAccountDaylyRow() As AccountDaylyRow
        Return CType(Me.NewRow, AccountDaylyRow)
    End Function

    ''' <summary>
    ''' The base class calls this each time it creates a row for this table, so the rows it creates
    ''' are AccountDaylyRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New AccountDaylyRow(builder)
    End Function

    ''' <summary>
    ''' The base table uses this type when it builds row arrays, such as Select results, so they can
    ''' be cast to AccountDaylyRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(AccountDaylyRow)
    End Function
End Class
End Namespace
