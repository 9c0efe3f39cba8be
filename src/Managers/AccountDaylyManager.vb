Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Moves rows of the AccountDayly table between the database and objects by building SQL text with
''' StringBuilder and running it through DataHandler. Reads come in three shapes. GetByPrimaryKey
''' returns one FENDAZA.Business.AccountDayly, GetAll and GetByWhere return a list of them, and
''' GetTable and GetTableByWhere fill a FENDAZA.Schema.AccountDaylyTable. Writes take a
''' FENDAZA.Models.AccountDayly and refuse it unless IsValid holds. The default read filter skips
''' rows whose data_state is DataState.Deleted, while Delete and DeleteByWhere remove rows outright.
''' Every member is Shared and the class holds no state, so calls may come in any order; GetNewID
''' hands out the next patient_no from a database sequence.
''' </summary>
Public NotInheritable Class AccountDaylyManager

#Region "GetByPrimaryKey Method"

''' <summary>
''' Looks up one row by patient_no, with the key test and the deleted-state test in a single query.
''' A row that exists but is marked Deleted therefore gives Nothing, exactly as a missing row does,
''' so callers must check for Nothing before touching the result.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetByPrimaryKey(patient_no As Integer) As FENDAZA.Business.AccountDayly

    '-- Execute SQL query
    Dim SQL As New Text.StringBuilder()
    SQL.Append("SELECT * FROM AccountDayly WHERE ")
    ' The key goes through Utility.ToSqlValue and is spliced into the text. No command parameters
    ' are used anywhere in this class, so the SQL string is the only thing DataHandler receives.
    SQL.Append(String.Format("patient_no = {0}", Utility.ToSqlValue(patient_no)))
    ' The test is written with <>, so rows in any state other than Deleted pass. Under SQL
    ' comparison rules, a row whose data_state is NULL also fails this test and is not returned.
    SQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
    ' DataHandler.GetDataTable runs the finished text and hands back the whole result set as a
    ' DataTable; the Rows.Count check below relies on that table, not on a reader.
    Dim Table As DataTable = DataHandler.GetDataTable(SQL.ToString())

    '-- Return NULL if no row was found
    If Table.Rows.Count = 0 Then Return Nothing

    '-- Load AccountDayly object
    Dim Row As DataRow = Table.Rows(0)
    ' Only Rows(0) is read. If several rows share this patient_no and are not Deleted, the others
    ' are silently dropped, and with no ORDER BY the database decides which row comes first.
    Dim Result As New FENDAZA.Business.AccountDayly()
    ' Each property is filled from the column of the same name. DataTable column lookup falls back
    ' to a case-insensitive match, which is why "Patient_no" finds patient_no. A missing or
    ' renamed column makes the DataRow indexer throw ArgumentException, so schema changes surface
    ' here at runtime.
    Result.Patient_no = Utility.NullToZero(Row("Patient_no"))
    ' Date columns go through NullToDate, text columns through NullToString and numeric columns
    ' through NullToZero. GetByWhere and GetTableByWhere use the same helper for every column, so
    ' the three readers agree on how each field is converted.
    Result.Examination_date = Utility.NullToDate(Row("Examination_date"))
    Result.Account_time = Utility.NullToString(Row("Account_time"))
    Result.Advertise = Utility.NullToZero(Row("Advertise"))
    Result.Amount_total = Utility.NullToZero(Row("Amount_total"))
    Result.Amount_total_at = Utility.NullToZero(Row("Amount_total_at"))
    Result.Amount_total_tax = Utility.NullToZero(Row("Amount_total_tax"))
    Result.Tax = Utility.NullToZero(Row("Tax"))
    Result.Tax_fg = Utility.NullToString(Row("Tax_fg"))
    Result.Amount_total_sum = Utility.NullToZero(Row("Amount_total_sum"))
    Result.Amount_reserve = Utility.NullToZero(Row("Amount_reserve"))
    Result.Reserve_balance = Utility.NullToZero(Row("Reserve_balance"))
    Result.Amount_receipt_uncollect = Utility.NullToZero(Row("Amount_receipt_uncollect"))
    Result.Amount_receipt_all = Utility.NullToZero(Row("Amount_receipt_all"))
    Result.Amount_cash = Utility.NullToZero(Row("Amount_cash"))
    Result.Amount_bank = Utility.NullToZero(Row("Amount_bank"))
    Result.Amount_appropriate = Utility.NullToZero(Row("Amount_appropriate"))
    ' Account_code, Payment_type and Card_amount come in three numbered sets, 1 to 3, read side by
    ' side. Adding a fourth set means a new column plus matching edits in all three readers, in
    ' Insert's column and value lists, and in Update's SET list.
    Result.Account_code1 = Utility.NullToZero(Row("Account_code1"))
    Result.Payment_type1 = Utility.NullToString(Row("Payment_type1"))
    Result.Card_amount1 = Utility.NullToZero(Row("Card_amount1"))
    Result.Account_code2 = Utility.NullToZero(Row("Account_code2"))
    Result.Payment_type2 = Utility.NullToString(Row("Payment_type2"))
    Result.Card_amount2 = Utility.NullToZero(Row("Card_amount2"))
    Result.Account_code3 = Utility.NullToZero(Row("Account_code3"))
    Result.Payment_type3 = Utility.NullToString(Row("Payment_type3"))
    Result.Card_amount3 = Utility.NullToZero(Row("Card_amount3"))
    Result.Amount_card_total = Utility.NullToZero(Row("Amount_card_total"))
    Result.Amount_uncollect = Utility.NullToZero(Row("Amount_uncollect"))
    Result.Uncollect_balance = Utility.NullToZero(Row("Uncollect_balance"))
    Result.Amount_pay_all = Utility.NullToZero(Row("Amount_pay_all"))
    Result.Uncollect_date = Utility.NullToDate(Row("Uncollect_date"))
    Result.Point_use = Utility.NullToZero(Row("Point_use"))
    Result.Point_transfar = Utility.NullToZero(Row("Point_transfar"))
    Result.Point_point = Utility.NullToZero(Row("Point_point"))
    Result.Point_add_flg = Utility.NullToString(Row("Point_add_flg"))
    Result.Point_cardpoint = Utility.NullToZero(Row("Point_cardpoint"))
    Result.Point_regulation = Utility.NullToZero(Row("Point_regulation"))
    Result.Point_remark = Utility.NullToString(Row("Point_remark"))
    Result.Point_introduce = Utility.NullToZero(Row("Point_introduce"))
    Result.Introduce = Utility.NullToString(Row("Introduce"))
    Result.Point_zan = Utility.NullToZero(Row("Point_zan"))
    Result.Add_date = Utility.NullToDate(Row("Add_date"))
    Result.Add_staff = Utility.NullToString(Row("Add_staff"))
    Result.Update_date = Utility.NullToDate(Row("Update_date"))
    ' Update_staff is read with NullToZero while Add_staff uses NullToString. The same pairing is
    ' repeated in every reader, so a change to either column's type must be made in all three
    ' blocks at once.
    Result.Update_staff = Utility.NullToZero(Row("Update_staff"))
    Result.Add_staff_code = Utility.NullToZero(Row("Add_staff_code"))
    Result.Staff_code = Utility.NullToZero(Row("Staff_code"))
    Result.Tempreg_flg = Utility.NullToString(Row("Tempreg_flg"))
    Result.Remarks = Utility.NullToString(Row("Remarks"))
    Result.Insurance_kbn = Utility.NullToString(Row("Insurance_kbn"))
    Result.Reserve_balance_cash = Utility.NullToZero(Row("Reserve_balance_cash"))
    Result.Reserve_balance_card = Utility.NullToZero(Row("Reserve_balance_card"))
    Result.Goods_amount_receipt_uncollect = Utility.NullToZero(Row("Goods_amount_receipt_uncollect"))
    Result.Goods_amount_uncollect = Utility.NullToZero(Row("Goods_amount_uncollect"))
    Result.Goods_uncollect_balance = Utility.NullToZero(Row("Goods_uncollect_balance"))
    Result.Goods_uncollect_date = Utility.NullToDate(Row("Goods_uncollect_date"))
    Result.Goods_amount_total_sum = Utility.NullToZero(Row("Goods_amount_total_sum"))
    Result.Ope_amount_total_sum = Utility.NullToZero(Row("Ope_amount_total_sum"))
    Result.Goods_amount_total_at = Utility.NullToZero(Row("Goods_amount_total_at"))
    Result.Goods_amount_total_tax = Utility.NullToZero(Row("Goods_amount_total_tax"))
    Result.Division_kbn = Utility.NullToString(Row("Division_kbn"))
    Result.Course_balance = Utility.NullToZero(Row("Course_balance"))
    Result.Reserve_balance_bank = Utility.NullToZero(Row("Reserve_balance_bank"))
    Result.Course_balance_trns = Utility.NullToZero(Row("Course_balance_trns"))
    Result.Point_bankpoint = Utility.NullToZero(Row("Point_bankpoint"))
    Result.Amount_total_true = Utility.NullToZero(Row("Amount_total_true"))
    Result.Amount_total_at_true = Utility.NullToZero(Row("Amount_total_at_true"))
    Result.Amount_total_tax_true = Utility.NullToZero(Row("Amount_total_tax_true"))

    ' The returned object carries all 68 mapped columns; columns of the table that are not mapped,
    ' such as data_state, are not exposed on it.
    Return Result
End Function

#End Region

#Region "GetAll Method"

''' <summary>
''' Returns every row not marked Deleted, as a list. The attribute marks it as a Select method for
''' data-source designers; False means it is not the default select.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetAll() As List(Of FENDAZA.Business.AccountDayly)
    ' The filter text carries ORDER BY seq after the condition, and GetByWhere puts it straight
    ' after WHERE. The result is "SELECT * FROM AccountDayly WHERE data_state <> '<value>' ORDER
    ' BY seq", so the list is sorted by seq ascending.
    Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
End Function

#End Region

#Region "GetByWhere Method"

''' <summary>
''' whereSQL is raw SQL placed after WHERE, so it may also carry ORDER BY or other trailing clauses,
''' as GetAll does. No deleted-state filter is added here, so callers who want only live rows must
''' include it themselves. Passing Nothing makes whereSQL.Length throw NullReferenceException; pass
''' an empty string for no filter.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.AccountDayly)

    '-- Execute SQL query
    Dim SQL As New Text.StringBuilder()
    SQL.Append("SELECT * FROM AccountDayly")
    ' For example, an empty string gives "SELECT * FROM AccountDayly", which returns every row
    ' including Deleted ones. "staff_code = 5" gives "SELECT * FROM AccountDayly WHERE staff_code
    ' = 5".
    If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
    End If
    Dim Table As DataTable = DataHandler.GetDataTable(SQL.ToString())

    ' When the query matches nothing, an empty list is returned, never Nothing. This differs from
    ' GetByPrimaryKey, which returns Nothing for no match.
    Dim Result As New List(Of FENDAZA.Business.AccountDayly)()
    For Each Row As DataRow In Table.Rows
        ' A fresh object is built for each row with the same 68 column mappings as
        ' GetByPrimaryKey. When a column is added or removed, these two blocks and the one in
        ' GetTableByWhere must be changed identically.
        Dim Item As New FENDAZA.Business.AccountDayly()
        Item.Patient_no = Utility.NullToZero(Row("Patient_no"))
        Item.Examination_date = Utility.NullToDate(Row("Examination_date"))
        Item.Account_time = Utility.NullToString(Row("Account_time"))
        Item.Advertise = Utility.NullToZero(Row("Advertise"))
        Item.Amount_total = Utility.NullToZero(Row("Amount_total"))
        Item.Amount_total_at = Utility.NullToZero(Row("Amount_total_at"))
        Item.Amount_total_tax = Utility.NullToZero(Row("Amount_total_tax"))
        Item.Tax = Utility.NullToZero(Row("Tax"))
        Item.Tax_fg = Utility.NullToString(Row("Tax_fg"))
        Item.Amount_total_sum = Utility.NullToZero(Row("Amount_total_sum"))
        Item.Amount_reserve = Utility.NullToZero(Row("Amount_reserve"))
        Item.Reserve_balance = Utility.NullToZero(Row("Reserve_balance"))
        Item.Amount_receipt_uncollect = Utility.NullToZero(Row("Amount_receipt_uncollect"))
        Item.Amount_receipt_all = Utility.NullToZero(Row("Amount_receipt_all"))
        Item.Amount_cash = Utility.NullToZero(Row("Amount_cash"))
        Item.Amount_bank = Utility.NullToZero(Row("Amount_bank"))
        Item.Amount_appropriate = Utility.NullToZero(Row("Amount_appropriate"))
        Item.Account_code1 = Utility.NullToZero(Row("Account_code1"))
        Item.Payment_type1 = Utility.NullToString(Row("Payment_type1"))
        Item.Card_amount1 = Utility.NullToZero(Row("Card_amount1"))
        Item.Account_code2 = Utility.NullToZero(Row("Account_code2"))
        Item.Payment_type2 = Utility.NullToString(Row("Payment_type2"))
        Item.Card_amount2 = Utility.NullToZero(Row("Card_amount2"))
        Item.Account_code3 = Utility.NullToZero(Row("Account_code3"))
        Item.Payment_type3 = Utility.NullToString(Row("Payment_type3"))
        Item.Card_amount3 = Utility.NullToZero(Row("Card_amount3"))
        Item.Amount_card_total = Utility.NullToZero(Row("Amount_card_total"))
        Item.Amount_uncollect = Utility.NullToZero(Row("Amount_uncollect"))
        Item.Uncollect_balance = Utility.NullToZero(Row("Uncollect_balance"))
        Item.Amount_pay_all = Utility.NullToZero(Row("Amount_pay_all"))
        Item.Uncollect_date = Utility.NullToDate(Row("Uncollect_date"))
        Item.Point_use = Utility.NullToZero(Row("Point_use"))
        Item.Point_transfar = Utility.NullToZero(Row("Point_transfar"))
        Item.Point_point = Utility.NullToZero(Row("Point_point"))
        Item.Point_add_flg = Utility.NullToString(Row("Point_add_flg"))
        Item.Point_cardpoint = Utility.NullToZero(Row("Point_cardpoint"))
        Item.Point_regulation = Utility.NullToZero(Row("Point_regulation"))
        Item.Point_remark = Utility.NullToString(Row("Point_remark"))
        Item.Point_introduce = Utility.NullToZero(Row("Point_introduce"))
        Item.Introduce = Utility.NullToString(Row("Introduce"))
        Item.Point_zan = Utility.NullToZero(Row("Point_zan"))
        Item.Add_date = Utility.NullToDate(Row("Add_date"))
        Item.Add_staff = Utility.NullToString(Row("Add_staff"))
        Item.Update_date = Utility.NullToDate(Row("Update_date"))
        Item.Update_staff = Utility.NullToZero(Row("Update_staff"))
        Item.Add_staff_code = Utility.NullToZero(Row("Add_staff_code"))
        Item.Staff_code = Utility.NullToZero(Row("Staff_code"))
        Item.Tempreg_flg = Utility.NullToString(Row("Tempreg_flg"))
        Item.Remarks = Utility.NullToString(Row("Remarks"))
        Item.Insurance_kbn = Utility.NullToString(Row("Insurance_kbn"))
        Item.Reserve_balance_cash = Utility.NullToZero(Row("Reserve_balance_cash"))
        Item.Reserve_balance_card = Utility.NullToZero(Row("Reserve_balance_card"))
        Item.Goods_amount_receipt_uncollect = Utility.NullToZero(Row("Goods_amount_receipt_uncollect"))
        Item.Goods_amount_uncollect = Utility.NullToZero(Row("Goods_amount_uncollect"))
        Item.Goods_uncollect_balance = Utility.NullToZero(Row("Goods_uncollect_balance"))
        Item.Goods_uncollect_date = Utility.NullToDate(Row("Goods_uncollect_date"))
        Item.Goods_amount_total_sum = Utility.NullToZero(Row("Goods_amount_total_sum"))
        Item.Ope_amount_total_sum = Utility.NullToZero(Row("Ope_amount_total_sum"))
        Item.Goods_amount_total_at = Utility.NullToZero(Row("Goods_amount_total_at"))
        Item.Goods_amount_total_tax = Utility.NullToZero(Row("Goods_amount_total_tax"))
        Item.Division_kbn = Utility.NullToString(Row("Division_kbn"))
        Item.Course_balance = Utility.NullToZero(Row("Course_balance"))
        Item.Reserve_balance_bank = Utility.NullToZero(Row("Reserve_balance_bank"))
        Item.Course_balance_trns = Utility.NullToZero(Row("Course_balance_trns"))
        Item.Point_bankpoint = Utility.NullToZero(Row("Point_bankpoint"))
        Item.Amount_total_true = Utility.NullToZero(Row("Amount_total_true"))
        Item.Amount_total_at_true = Utility.NullToZero(Row("Amount_total_at_true"))
        Item.Amount_total_tax_true = Utility.NullToZero(Row("Amount_total_tax_true"))
        ' Items are appended in the order the DataTable holds the rows, so any ORDER BY in
        ' whereSQL carries through to the list.
        Result.Add(Item)
    Next

    Return Result
End Function

#End Region

#Region "GetTable Method"

''' <summary>
''' Uses the same deleted-state filter and seq ordering as GetAll, but returns the typed
''' AccountDaylyTable instead of a list of objects.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetTable() As FENDAZA.Schema.AccountDaylyTable
    Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
End Function

#End Region

#Region "GetTableByWhere Method"

''' <summary>
''' Builds the query exactly as GetByWhere does. An empty string still means no filter, Nothing
''' still throws on Length, and no deleted-state filter is added automatically; only the shape of
''' the output differs.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.AccountDaylyTable

    '-- Execute SQL query
    Dim SQL As New Text.StringBuilder()
    SQL.Append("SELECT * FROM AccountDayly")
    If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
    End If
    Dim Table As DataTable = DataHandler.GetDataTable(SQL.ToString())

    ' The typed table starts empty. A query with no matches returns this empty table rather than
    ' Nothing.
    Dim Result As New FENDAZA.Schema.AccountDaylyTable()
    For Each Row As DataRow In Table.Rows
        ' Each row is created from Result, filled completely, and only then appended with
        ' AddAccountDaylyRow at the end of the pass, so no half-filled row ever sits in the table.
        Dim Item As FENDAZA.Schema.AccountDaylyRow = Result.NewAccountDaylyRow()
        ' These assignments mirror GetByWhere line for line, using the same column names and the
        ' same converter for each field.
        Item.Patient_no = Utility.NullToZero(Row("Patient_no"))
        Item.Examination_date = Utility.NullToDate(Row("Examination_date"))
        Item.Account_time = Utility.NullToString(Row("Account_time"))
        Item.Advertise = Utility.NullToZero(Row("Advertise"))
        Item.Amount_total = Utility.NullToZero(Row("Amount_total"))
        Item.Amount_total_at = Utility.NullToZero(Row("Amount_total_at"))
        Item.Amount_total_tax = Utility.NullToZero(Row("Amount_total_tax"))
        Item.Tax = Utility.NullToZero(Row("Tax"))
        Item.Tax_fg = Utility.NullToString(Row("Tax_fg"))
        Item.Amount_total_sum = Utility.NullToZero(Row("Amount_total_sum"))
        Item.Amount_reserve = Utility.NullToZero(Row("Amount_reserve"))
        Item.Reserve_balance = Utility.NullToZero(Row("Reserve_balance"))
        Item.Amount_receipt_uncollect = Utility.NullToZero(Row("Amount_receipt_uncollect"))
        Item.Amount_receipt_all = Utility.NullToZero(Row("Amount_receipt_all"))
        Item.Amount_cash = Utility.NullToZero(Row("Amount_cash"))
        Item.Amount_bank = Utility.NullToZero(Row("Amount_bank"))
        Item.Amount_appropriate = Utility.NullToZero(Row("Amount_appropriate"))
        Item.Account_code1 = Utility.NullToZero(Row("Account_code1"))
        Item.Payment_type1 = Utility.NullToString(Row("Payment_type1"))
        Item.Card_amount1 = Utility.NullToZero(Row("Card_amount1"))
        Item.Account_code2 = Utility.NullToZero(Row("Account_code2"))
        Item.Payment_type2 = Utility.NullToString(Row("Payment_type2"))
        Item.Card_amount2 = Utility.NullToZero(Row("Card_amount2"))
        Item.Account_code3 = Utility.NullToZero(Row("Account_code3"))
        Item.Payment_type3 = Utility.NullToString(Row("Payment_type3"))
        Item.Card_amount3 = Utility.NullToZero(Row("Card_amount3"))
        Item.Amount_card_total = Utility.NullToZero(Row("Amount_card_total"))
        Item.Amount_uncollect = Utility.NullToZero(Row("Amount_uncollect"))
        Item.Uncollect_balance = Utility.NullToZero(Row("Uncollect_balance"))
        Item.Amount_pay_all = Utility.NullToZero(Row("Amount_pay_all"))
        Item.Uncollect_date = Utility.NullToDate(Row("Uncollect_date"))
        Item.Point_use = Utility.NullToZero(Row("Point_use"))
        Item.Point_transfar = Utility.NullToZero(Row("Point_transfar"))
        Item.Point_point = Utility.NullToZero(Row("Point_point"))
        Item.Point_add_flg = Utility.NullToString(Row("Point_add_flg"))
        Item.Point_cardpoint = Utility.NullToZero(Row("Point_cardpoint"))
        Item.Point_regulation = Utility.NullToZero(Row("Point_regulation"))
        Item.Point_remark = Utility.NullToString(Row("Point_remark"))
        Item.Point_introduce = Utility.NullToZero(Row("Point_introduce"))
        Item.Introduce = Utility.NullToString(Row("Introduce"))
        Item.Point_zan = Utility.NullToZero(Row("Point_zan"))
        Item.Add_date = Utility.NullToDate(Row("Add_date"))
        Item.Add_staff = Utility.NullToString(Row("Add_staff"))
        Item.Update_date = Utility.NullToDate(Row("Update_date"))
        Item.Update_staff = Utility.NullToZero(Row("Update_staff"))
        Item.Add_staff_code = Utility.NullToZero(Row("Add_staff_code"))
        Item.Staff_code = Utility.NullToZero(Row("Staff_code"))
        Item.Tempreg_flg = Utility.NullToString(Row("Tempreg_flg"))
        Item.Remarks = Utility.NullToString(Row("Remarks"))
        Item.Insurance_kbn = Utility.NullToString(Row("Insurance_kbn"))
        Item.Reserve_balance_cash = Utility.NullToZero(Row("Reserve_balance_cash"))
        Item.Reserve_balance_card = Utility.NullToZero(Row("Reserve_balance_card"))
        Item.Goods_amount_receipt_uncollect = Utility.NullToZero(Row("Goods_amount_receipt_uncollect"))
        Item.Goods_amount_uncollect = Utility.NullToZero(Row("Goods_amount_uncollect"))
        Item.Goods_uncollect_balance = Utility.NullToZero(Row("Goods_uncollect_balance"))
        Item.Goods_uncollect_date = Utility.NullToDate(Row("Goods_uncollect_date"))
        Item.Goods_amount_total_sum = Utility.NullToZero(Row("Goods_amount_total_sum"))
        Item.Ope_amount_total_sum = Utility.NullToZero(Row("Ope_amount_total_sum"))
        Item.Goods_amount_total_at = Utility.NullToZero(Row("Goods_amount_total_at"))
        Item.Goods_amount_total_tax = Utility.NullToZero(Row("Goods_amount_total_tax"))
        Item.Division_kbn = Utility.NullToString(Row("Division_kbn"))
        Item.Course_balance = Utility.NullToZero(Row("Course_balance"))
        Item.Reserve_balance_bank = Utility.NullToZero(Row("Reserve_balance_bank"))
        Item.Course_balance_trns = Utility.NullToZero(Row("Course_balance_trns"))
        Item.Point_bankpoint = Utility.NullToZero(Row("Point_bankpoint"))
        Item.Amount_total_true = Utility.NullToZero(Row("Amount_total_true"))
        Item.Amount_total_at_true = Utility.NullToZero(Row("Amount_total_at_true"))
        Item.Amount_total_tax_true = Utility.NullToZero(Row("Amount_total_tax_true"))
        Result.AddAccountDaylyRow(Item)
    Next

    Return Result
End Function

#End Region

#Region "Insert Method"

''' <summary>
''' Writes one new row from biz. The attribute's True marks this as the default insert method for
''' data-source designers. Validation runs before any SQL is built: when IsValid is False,
''' InvalidBusinessObjectException is thrown with the BrokenRulesList text and nothing reaches the
''' database.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Insert, True)> _
Public Shared Sub Insert(ByVal biz As FENDAZA.Models.AccountDayly)

    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

    Dim SQL As New Text.StringBuilder()
    ' The column list below names 68 columns, and the VALUES list names 68 values in the same
    ' order. They are matched only by position, so a new column must be added at the same place in
    ' both lists, or values land in the wrong columns.
    SQL.Append("INSERT INTO AccountDayly (")
    ' patient_no is taken from biz as given. Insert never calls GetNewID itself, so the caller
    ' must set Patient_no beforehand, for example from GetNewID.
    SQL.Append("patient_no")
    SQL.Append(",examination_date")
    SQL.Append(",account_time")
    SQL.Append(",advertise")
    SQL.Append(",amount_total")
    SQL.Append(",amount_total_at")
    SQL.Append(",amount_total_tax")
    SQL.Append(",tax")
    SQL.Append(",tax_fg")
    SQL.Append(",amount_total_sum")
    SQL.Append(",amount_reserve")
    SQL.Append(",reserve_balance")
    SQL.Append(",amount_receipt_uncollect")
    SQL.Append(",amount_receipt_all")
    SQL.Append(",amount_cash")
    SQL.Append(",amount_bank")
    SQL.Append(",amount_appropriate")
    SQL.Append(",account_code1")
    SQL.Append(",payment_type1")
    SQL.Append(",card_amount1")
    SQL.Append(",account_code2")
    SQL.Append(",payment_type2")
    SQL.Append(",card_amount2")
    SQL.Append(",account_code3")
    SQL.Append(",payment_type3")
    SQL.Append(",card_amount3")
    SQL.Append(",amount_card_total")
    SQL.Append(",amount_uncollect")
    SQL.Append(",uncollect_balance")
    SQL.Append(",amount_pay_all")
    SQL.Append(",uncollect_date")
    SQL.Append(",point_use")
    SQL.Append(",point_transfar")
    SQL.Append(",point_point")
    SQL.Append(",point_add_flg")
    SQL.Append(",point_cardpoint")
    SQL.Append(",point_regulation")
    SQL.Append(",point_remark")
    SQL.Append(",point_introduce")
    SQL.Append(",introduce")
    SQL.Append(",point_zan")
    SQL.Append(",add_date")
    SQL.Append(",add_staff")
    SQL.Append(",update_date")
    SQL.Append(",update_staff")
    SQL.Append(",add_staff_code")
    SQL.Append(",staff_code")
    SQL.Append(",tempreg_flg")
    SQL.Append(",remarks")
    SQL.Append(",insurance_kbn")
    SQL.Append(",reserve_balance_cash")
    SQL.Append(",reserve_balance_card")
    SQL.Append(",goods_amount_receipt_uncollect")
    SQL.Append(",goods_amount_uncollect")
    SQL.Append(",goods_uncollect_balance")
    SQL.Append(",goods_uncollect_date")
    SQL.Append(",goods_amount_total_sum")
    SQL.Append(",ope_amount_total_sum")
    SQL.Append(",goods_amount_total_at")
    SQL.Append(",goods_amount_total_tax")
    SQL.Append(",division_kbn")
    SQL.Append(",course_balance")
    SQL.Append(",reserve_balance_bank")
    SQL.Append(",course_balance_trns")
    SQL.Append(",point_bankpoint")
    SQL.Append(",amount_total_true")
    SQL.Append(",amount_total_at_true")
    SQL.Append(",amount_total_tax_true")

    ' Columns missing from this list, such as data_state and seq, receive whatever the table
    ' defines for them on insert.
    SQL.Append(")")
    SQL.Append(" VALUES (")


    ' The first value has no leading comma, and each later value is prefixed with ", ". That keeps
    ' the list well formed and in step with the column names above.
    SQL.Append(Utility.ToSqlValue(biz.Patient_no))
    SQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
    SQL.Append(", " & Utility.ToSqlValue(biz.Account_time))
    SQL.Append(", " & Utility.ToSqlValue(biz.Advertise))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_at))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_tax))
    SQL.Append(", " & Utility.ToSqlValue(biz.Tax))
    SQL.Append(", " & Utility.ToSqlValue(biz.Tax_fg))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_sum))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_reserve))
    SQL.Append(", " & Utility.ToSqlValue(biz.Reserve_balance))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_receipt_uncollect))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_receipt_all))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_cash))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_bank))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_appropriate))
    SQL.Append(", " & Utility.ToSqlValue(biz.Account_code1))
    SQL.Append(", " & Utility.ToSqlValue(biz.Payment_type1))
    SQL.Append(", " & Utility.ToSqlValue(biz.Card_amount1))
    SQL.Append(", " & Utility.ToSqlValue(biz.Account_code2))
    SQL.Append(", " & Utility.ToSqlValue(biz.Payment_type2))
    SQL.Append(", " & Utility.ToSqlValue(biz.Card_amount2))
    SQL.Append(", " & Utility.ToSqlValue(biz.Account_code3))
    SQL.Append(", " & Utility.ToSqlValue(biz.Payment_type3))
    SQL.Append(", " & Utility.ToSqlValue(biz.Card_amount3))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_card_total))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_uncollect))
    SQL.Append(", " & Utility.ToSqlValue(biz.Uncollect_balance))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_pay_all))
    SQL.Append(", " & Utility.ToSqlValue(biz.Uncollect_date))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_use))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_transfar))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_point))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_add_flg))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_cardpoint))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_regulation))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_remark))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_introduce))
    SQL.Append(", " & Utility.ToSqlValue(biz.Introduce))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_zan))
    SQL.Append(", " & Utility.ToSqlValue(biz.Add_date))
    SQL.Append(", " & Utility.ToSqlValue(biz.Add_staff))
    SQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
    SQL.Append(", " & Utility.ToSqlValue(biz.Update_staff))
    SQL.Append(", " & Utility.ToSqlValue(biz.Add_staff_code))
    SQL.Append(", " & Utility.ToSqlValue(biz.Staff_code))
    SQL.Append(", " & Utility.ToSqlValue(biz.Tempreg_flg))
    SQL.Append(", " & Utility.ToSqlValue(biz.Remarks))
    SQL.Append(", " & Utility.ToSqlValue(biz.Insurance_kbn))
    SQL.Append(", " & Utility.ToSqlValue(biz.Reserve_balance_cash))
    SQL.Append(", " & Utility.ToSqlValue(biz.Reserve_balance_card))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_amount_receipt_uncollect))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_amount_uncollect))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_uncollect_balance))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_uncollect_date))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_amount_total_sum))
    SQL.Append(", " & Utility.ToSqlValue(biz.Ope_amount_total_sum))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_amount_total_at))
    SQL.Append(", " & Utility.ToSqlValue(biz.Goods_amount_total_tax))
    SQL.Append(", " & Utility.ToSqlValue(biz.Division_kbn))
    SQL.Append(", " & Utility.ToSqlValue(biz.Course_balance))
    SQL.Append(", " & Utility.ToSqlValue(biz.Reserve_balance_bank))
    SQL.Append(", " & Utility.ToSqlValue(biz.Course_balance_trns))
    SQL.Append(", " & Utility.ToSqlValue(biz.Point_bankpoint))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_true))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_at_true))
    SQL.Append(", " & Utility.ToSqlValue(biz.Amount_total_tax_true))

    SQL.Append(")")

    ' The whole statement goes to DataHandler.Insert as one text string.
    DataHandler.Insert(SQL.ToString())

End Sub

#End Region

#Region "Update Method"

''' <summary>
''' Applies the same validation gate as Insert, then rewrites all 67 non-key columns from biz. Any
''' property left at its default value in biz overwrites what is stored, so load the row with
''' GetByPrimaryKey, change the needed fields and pass that object back.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Update, True)> _
Public Shared Sub Update(ByVal biz As FENDAZA.Models.AccountDayly)

    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

    Dim SQL As New Text.StringBuilder()
    SQL.Append("UPDATE AccountDayly SET ")

    ' AppendLine adds a line break after each assignment, which SQL treats as whitespace. The
    ' first assignment has no leading comma and every later one starts with ", ", so the SET list
    ' stays valid.
    SQL.AppendLine(String.Format("examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
    SQL.AppendLine(String.Format(", account_time = {0}", Utility.ToSqlValue(biz.Account_time)))
    SQL.AppendLine(String.Format(", advertise = {0}", Utility.ToSqlValue(biz.Advertise)))
    SQL.AppendLine(String.Format(", amount_total = {0}", Utility.ToSqlValue(biz.Amount_total)))
    SQL.AppendLine(String.Format(", amount_total_at = {0}", Utility.ToSqlValue(biz.Amount_total_at)))
    SQL.AppendLine(String.Format(", amount_total_tax = {0}", Utility.ToSqlValue(biz.Amount_total_tax)))
    SQL.AppendLine(String.Format(", tax = {0}", Utility.ToSqlValue(biz.Tax)))
    SQL.AppendLine(String.Format(", tax_fg = {0}", Utility.ToSqlValue(biz.Tax_fg)))
    SQL.AppendLine(String.Format(", amount_total_sum = {0}", Utility.ToSqlValue(biz.Amount_total_sum)))
    SQL.AppendLine(String.Format(", amount_reserve = {0}", Utility.ToSqlValue(biz.Amount_reserve)))
    SQL.AppendLine(String.Format(", reserve_balance = {0}", Utility.ToSqlValue(biz.Reserve_balance)))
    SQL.AppendLine(String.Format(", amount_receipt_uncollect = {0}", Utility.ToSqlValue(biz.Amount_receipt_uncollect)))
    SQL.AppendLine(String.Format(", amount_receipt_all = {0}", Utility.ToSqlValue(biz.Amount_receipt_all)))
    SQL.AppendLine(String.Format(", amount_cash = {0}", Utility.ToSqlValue(biz.Amount_cash)))
    SQL.AppendLine(String.Format(", amount_bank = {0}", Utility.ToSqlValue(biz.Amount_bank)))
    SQL.AppendLine(String.Format(", amount_appropriate = {0}", Utility.ToSqlValue(biz.Amount_appropriate)))
    SQL.AppendLine(String.Format(", account_code1 = {0}", Utility.ToSqlValue(biz.Account_code1)))
    SQL.AppendLine(String.Format(", payment_type1 = {0}", Utility.ToSqlValue(biz.Payment_type1)))
    SQL.AppendLine(String.Format(", card_amount1 = {0}", Utility.ToSqlValue(biz.Card_amount1)))
    SQL.AppendLine(String.Format(", account_code2 = {0}", Utility.ToSqlValue(biz.Account_code2)))
    SQL.AppendLine(String.Format(", payment_type2 = {0}", Utility.ToSqlValue(biz.Payment_type2)))
    SQL.AppendLine(String.Format(", card_amount2 = {0}", Utility.ToSqlValue(biz.Card_amount2)))
    SQL.AppendLine(String.Format(", account_code3 = {0}", Utility.ToSqlValue(biz.Account_code3)))
    SQL.AppendLine(String.Format(", payment_type3 = {0}", Utility.ToSqlValue(biz.Payment_type3)))
    SQL.AppendLine(String.Format(", card_amount3 = {0}", Utility.ToSqlValue(biz.Card_amount3)))
    SQL.AppendLine(String.Format(", amount_card_total = {0}", Utility.ToSqlValue(biz.Amount_card_total)))
    SQL.AppendLine(String.Format(", amount_uncollect = {0}", Utility.ToSqlValue(biz.Amount_uncollect)))
    SQL.AppendLine(String.Format(", uncollect_balance = {0}", Utility.ToSqlValue(biz.Uncollect_balance)))
    SQL.AppendLine(String.Format(", amount_pay_all = {0}", Utility.ToSqlValue(biz.Amount_pay_all)))
    SQL.AppendLine(String.Format(", uncollect_date = {0}", Utility.ToSqlValue(biz.Uncollect_date)))
    SQL.AppendLine(String.Format(", point_use = {0}", Utility.ToSqlValue(biz.Point_use)))
    SQL.AppendLine(String.Format(", point_transfar = {0}", Utility.ToSqlValue(biz.Point_transfar)))
    SQL.AppendLine(String.Format(", point_point = {0}", Utility.ToSqlValue(biz.Point_point)))
    SQL.AppendLine(String.Format(", point_add_flg = {0}", Utility.ToSqlValue(biz.Point_add_flg)))
    SQL.AppendLine(String.Format(", point_cardpoint = {0}", Utility.ToSqlValue(biz.Point_cardpoint)))
    SQL.AppendLine(String.Format(", point_regulation = {0}", Utility.ToSqlValue(biz.Point_regulation)))
    SQL.AppendLine(String.Format(", point_remark = {0}", Utility.ToSqlValue(biz.Point_remark)))
    SQL.AppendLine(String.Format(", point_introduce = {0}", Utility.ToSqlValue(biz.Point_introduce)))
    SQL.AppendLine(String.Format(", introduce = {0}", Utility.ToSqlValue(biz.Introduce)))
    SQL.AppendLine(String.Format(", point_zan = {0}", Utility.ToSqlValue(biz.Point_zan)))
    ' add_date, add_staff and add_staff_code are rewritten as well. The values read earlier must
    ' be carried in biz, or the stored creation details change.
    SQL.AppendLine(String.Format(", add_date = {0}", Utility.ToSqlValue(biz.Add_date)))
    SQL.AppendLine(String.Format(", add_staff = {0}", Utility.ToSqlValue(biz.Add_staff)))
    SQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
    SQL.AppendLine(String.Format(", update_staff = {0}", Utility.ToSqlValue(biz.Update_staff)))
    SQL.AppendLine(String.Format(", add_staff_code = {0}", Utility.ToSqlValue(biz.Add_staff_code)))
    SQL.AppendLine(String.Format(", staff_code = {0}", Utility.ToSqlValue(biz.Staff_code)))
    SQL.AppendLine(String.Format(", tempreg_flg = {0}", Utility.ToSqlValue(biz.Tempreg_flg)))
    SQL.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
    SQL.AppendLine(String.Format(", insurance_kbn = {0}", Utility.ToSqlValue(biz.Insurance_kbn)))
    SQL.AppendLine(String.Format(", reserve_balance_cash = {0}", Utility.ToSqlValue(biz.Reserve_balance_cash)))
    SQL.AppendLine(String.Format(", reserve_balance_card = {0}", Utility.ToSqlValue(biz.Reserve_balance_card)))
    SQL.AppendLine(String.Format(", goods_amount_receipt_uncollect = {0}", Utility.ToSqlValue(biz.Goods_amount_receipt_uncollect)))
    SQL.AppendLine(String.Format(", goods_amount_uncollect = {0}", Utility.ToSqlValue(biz.Goods_amount_uncollect)))
    SQL.AppendLine(String.Format(", goods_uncollect_balance = {0}", Utility.ToSqlValue(biz.Goods_uncollect_balance)))
    SQL.AppendLine(String.Format(", goods_uncollect_date = {0}", Utility.ToSqlValue(biz.Goods_uncollect_date)))
    SQL.AppendLine(String.Format(", goods_amount_total_sum = {0}", Utility.ToSqlValue(biz.Goods_amount_total_sum)))
    SQL.AppendLine(String.Format(", ope_amount_total_sum = {0}", Utility.ToSqlValue(biz.Ope_amount_total_sum)))
    SQL.AppendLine(String.Format(", goods_amount_total_at = {0}", Utility.ToSqlValue(biz.Goods_amount_total_at)))
    SQL.AppendLine(String.Format(", goods_amount_total_tax = {0}", Utility.ToSqlValue(biz.Goods_amount_total_tax)))
    SQL.AppendLine(String.Format(", division_kbn = {0}", Utility.ToSqlValue(biz.Division_kbn)))
    SQL.AppendLine(String.Format(", course_balance = {0}", Utility.ToSqlValue(biz.Course_balance)))
    SQL.AppendLine(String.Format(", reserve_balance_bank = {0}", Utility.ToSqlValue(biz.Reserve_balance_bank)))
    SQL.AppendLine(String.Format(", course_balance_trns = {0}", Utility.ToSqlValue(biz.Course_balance_trns)))
    SQL.AppendLine(String.Format(", point_bankpoint = {0}", Utility.ToSqlValue(biz.Point_bankpoint)))
    SQL.AppendLine(String.Format(", amount_total_true = {0}", Utility.ToSqlValue(biz.Amount_total_true)))
    SQL.AppendLine(String.Format(", amount_total_at_true = {0}", Utility.ToSqlValue(biz.Amount_total_at_true)))
    SQL.AppendLine(String.Format(", amount_total_tax_true = {0}", Utility.ToSqlValue(biz.Amount_total_tax_true)))

    ' patient_no appears only in the WHERE clause, so Update cannot change the key. Every row with
    ' that patient_no receives the same values. There is no data_state condition, so a row marked
    ' Deleted is updated too.
    SQL.Append(String.Format(" WHERE patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))

    ' The statement goes to DataHandler.Update as one text string. Any count of affected rows is
    ' left to DataHandler and is not returned to the caller.
    DataHandler.Update(SQL.ToString())

End Sub

#End Region

#Region "Delete Methods"

''' <summary>
''' Issues a physical DELETE by patient_no rather than setting data_state, so the removed rows
''' vanish even from unfiltered GetByWhere calls. Every row sharing that patient_no is removed.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Delete, True)> _
Public Shared Sub Delete(ByVal patient_no As Integer)

    '-- Execute SQL delete query
    Dim SQL As New Text.StringBuilder()
    SQL.Append("DELETE FROM AccountDayly WHERE ")
    SQL.Append(String.Format("patient_no = {0}", Utility.ToSqlValue(patient_no)))
    DataHandler.Delete(SQL.ToString())

End Sub

''' <summary>
''' Removes all rows matching caller-supplied SQL. Unlike the readers, this method always adds "
''' WHERE " before whereSQL. For example, "staff_code = 5" gives "DELETE FROM AccountDayly WHERE
''' staff_code = 5".
''' </summary>
<DataObjectMethod(DataObjectMethodType.Delete, True)> _
Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

    '-- Execute SQL delete query
    Dim SQL As New Text.StringBuilder()
    SQL.Append("DELETE FROM AccountDayly")
    ' whereSQL is inserted as given, with no deleted-state condition, so rows in any data_state
    ' that match the text are removed.
    SQL.Append(String.Format(" WHERE {0}", whereSQL))
    DataHandler.Delete(SQL.ToString())

End Sub

#End Region

#Region "Utility Methods"

''' <summary>
''' Passes the same filter text as GetAll, including ORDER BY seq. That clause is legal because
''' CountByWhere also builds a plain SELECT *, so the result equals GetAll().Count.
''' </summary>
Public Shared Function CountAll() As Integer
    Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
End Function

''' <summary>
''' Fetches every matching row and returns Rows.Count, so time and memory grow with the number of
''' matches. An empty string counts the whole table, including Deleted rows, and Nothing throws on
''' Length just as in the readers.
''' </summary>
Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

    '-- Execute SQL query
    Dim SQL As New Text.StringBuilder()
    ' The trailing space here, followed by " WHERE ", leaves a double space in the statement,
    ' which SQL ignores.
    SQL.Append("SELECT * FROM AccountDayly ")
    If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
    End If
    Dim Table As DataTable = DataHandler.GetDataTable(SQL.ToString())

    '-- Return row count
    Return Table.Rows.Count

End Function

''' <summary>
''' NEXTVAL advances the sequence AccountDayly_patient_no_seq and returns its new value. Each call
''' uses up a number whether or not an Insert follows, and concurrent callers receive distinct
''' numbers.
''' </summary>
Public Shared Function GetNewID() As Integer
    Dim SQL As New Text.StringBuilder()
    SQL.Append("SELECT NEXTVAL('AccountDayly_patient_no_seq')")
    ' CInt converts the scalar. A sequence value above 2,147,483,647 does not fit an Integer and
    ' raises OverflowException here.
    Return CInt(DataHandler.GetScalar(SQL.ToString()))

End Function

''' <summary>
''' Overloads GetTable by its parameter. It runs the caller's complete SQL unchanged and returns the
''' untyped DataTable, with no deleted-state filter and no mapping to AccountDayly fields.
''' </summary>
<DataObjectMethod(DataObjectMethodType.Select, False)> _
Public Shared Function GetTable(ByVal SQL As String) As DataTable
    Dim DataTable As DataTable
    DataTable = DataHandler.GetDataTable(SQL)
    Return DataTable
End Function

#End Region

End Class
End Namespace
