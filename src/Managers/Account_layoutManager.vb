' Reads, writes and counts rows of the account_layout table by building SQL text and handing it to
' DataHandler, which runs it. Three readers share one column-by-column mapping: the primary-key
' lookup returns a single Account_layout, the WHERE-based reader returns a List, and the table
' reader fills a strongly typed Account_layoutTable. The "All", GetTable and CountAll entry points
' only add a data_state filter that hides rows marked Deleted and then delegate to their ByWhere
' counterparts. The two Delete methods remove rows physically. Insert and Update validate the
' object first and write 38 columns. GetNewID supplies the key that Insert writes, so a new row's
' id must be fetched and assigned before Insert is called.
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' The Account_layout Manager class handles inserts, updates and retrieval of 
''' all Account_layout information.
''' </summary>
Public NotInheritable Class Account_layoutManager

    ''' <summary>
    ''' Returns the Account_layout with the specified key
    ''' </summary>
    ''' <param name="account_layout_id">The account_layout.account_layout_id field is of type INT4 and is the primary key of the account_layout table.
    ''' </param>
    ''' <returns>Account_layout object</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_layout_id As System.Int32) As FENDAZA.Business.Account_layout
        ' The key and the data_state test are both formatted through Utility.ToSqlValue. For id 7
        ' the text becomes "SELECT * FROM account_layout WHERE account_layout_id = " plus
        ' ToSqlValue(7), followed by the Deleted exclusion.
        Dim sqlSELECT As New StringBuilder
        sqlSELECT.Append("SELECT * FROM account_layout WHERE ")
        sqlSELECT.Append(String.Format("account_layout_id = {0}", _
            Utility.ToSqlValue(account_layout_id)))
            ' A row whose data_state is Deleted is filtered out here. A soft-deleted layout
            ' therefore comes back as Nothing, exactly as an id that was never inserted would.
            sqlSELECT.Append(String.Format(" AND data_state <> {0}", _
                        Utility.ToSqlValue(Enums.DataState.Deleted)))
    
        Dim toReturn As Account_layout = Nothing
        ' The whole query runs in one DataHandler call. A missing row is reported by returning
        ' Nothing, not by throwing, so callers must check the result for Nothing before using it.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSELECT.ToString)
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
        ' Only the first row is read. The key condition is expected to match at most one row, so
        ' any further rows would be ignored.
        Dim dr As DataRow = dt.Rows(0)
            toReturn = New Account_layout
            ' Each column is passed through a Utility NullTo helper before it is assigned. DataRow
            ' name lookup falls back to a case-insensitive match, which is why these capitalised
            ' names find the lower-case columns. This mapping is repeated in GetByWhere and
            ' GetTableByWhere, so a new column must be added to all three readers as well as to
            ' Insert and Update.
            toReturn.Account_layout_id = Utility.NullToZero(dr("Account_layout_id"))
            toReturn.Layout_kbn = Utility.NullToZero(dr("Layout_kbn")) ' Type=INT4
            toReturn.Item_show_flag1 = Utility.NullToBool(dr("Item_show_flag1")) ' Type=BOOL
            toReturn.Item_show_flag2 = Utility.NullToBool(dr("Item_show_flag2")) ' Type=BOOL
            toReturn.Item_show_flag3 = Utility.NullToBool(dr("Item_show_flag3")) ' Type=BOOL
            toReturn.Item_show_flag4 = Utility.NullToBool(dr("Item_show_flag4")) ' Type=BOOL
            toReturn.Item_show_flag5 = Utility.NullToBool(dr("Item_show_flag5")) ' Type=BOOL
            toReturn.Item_show_flag6 = Utility.NullToBool(dr("Item_show_flag6")) ' Type=BOOL
            toReturn.Item_show_flag7 = Utility.NullToBool(dr("Item_show_flag7")) ' Type=BOOL
            toReturn.Item_show_flag8 = Utility.NullToBool(dr("Item_show_flag8")) ' Type=BOOL
            toReturn.Item_show_flag9 = Utility.NullToBool(dr("Item_show_flag9")) ' Type=BOOL
            toReturn.Item_show_flag10 = Utility.NullToBool(dr("Item_show_flag10")) ' Type=BOOL
            toReturn.Item_show_flag11 = Utility.NullToBool(dr("Item_show_flag11")) ' Type=BOOL
            toReturn.Item_show_flag12 = Utility.NullToBool(dr("Item_show_flag12")) ' Type=BOOL
            toReturn.Item_show_flag13 = Utility.NullToBool(dr("Item_show_flag13")) ' Type=BOOL
            toReturn.Item_show_flag14 = Utility.NullToBool(dr("Item_show_flag14")) ' Type=BOOL
            toReturn.Item_show_flag15 = Utility.NullToBool(dr("Item_show_flag15")) ' Type=BOOL
            toReturn.Item_show_flag16 = Utility.NullToBool(dr("Item_show_flag16")) ' Type=BOOL
            toReturn.Item_show_flag17 = Utility.NullToBool(dr("Item_show_flag17")) ' Type=BOOL
            toReturn.Item_show_flag18 = Utility.NullToBool(dr("Item_show_flag18")) ' Type=BOOL
            toReturn.Item_show_flag19 = Utility.NullToBool(dr("Item_show_flag19")) ' Type=BOOL
            toReturn.Item_show_flag20 = Utility.NullToBool(dr("Item_show_flag20")) ' Type=BOOL
            toReturn.Item_show_flag21 = Utility.NullToBool(dr("Item_show_flag21")) ' Type=BOOL
            toReturn.Item_show_flag22 = Utility.NullToBool(dr("Item_show_flag22")) ' Type=BOOL
            toReturn.Item_show_flag23 = Utility.NullToBool(dr("Item_show_flag23")) ' Type=BOOL
            toReturn.Item_show_flag24 = Utility.NullToBool(dr("Item_show_flag24")) ' Type=BOOL
            toReturn.Item_show_flag25 = Utility.NullToBool(dr("Item_show_flag25")) ' Type=BOOL
            toReturn.Item_show_flag26 = Utility.NullToBool(dr("Item_show_flag26")) ' Type=BOOL
            toReturn.Item_show_flag27 = Utility.NullToBool(dr("Item_show_flag27")) ' Type=BOOL
            toReturn.Item_show_flag28 = Utility.NullToBool(dr("Item_show_flag28")) ' Type=BOOL
            toReturn.Item_show_flag29 = Utility.NullToBool(dr("Item_show_flag29")) ' Type=BOOL
            toReturn.Item_show_flag30 = Utility.NullToBool(dr("Item_show_flag30")) ' Type=BOOL
            toReturn.Base_id = Utility.NullToZero(dr("Base_id")) ' Type=INT4
            toReturn.Create_date = Utility.NullToDate(dr("Create_date")) ' Type=TIMESTAMP
            toReturn.Create_user_id = Utility.NullToZero(dr("Create_user_id")) ' Type=INT4
            toReturn.Update_date = Utility.NullToDate(dr("Update_date")) ' Type=TIMESTAMP
            toReturn.Update_user_id = Utility.NullToZero(dr("Update_user_id")) ' Type=INT4
            toReturn.Data_state = Utility.NullToZero(dr("Data_state")) ' Type=INT2
        Return toReturn

    End Function

    ''' <summary>
    ''' Returns all Account_layouts
    ''' </summary>
    ''' <returns>List of all Account_layouts objects</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Account_layout)
        ' Delegates to GetByWhere with only the Deleted exclusion. The result holds every live row
        ' and is an empty list, not Nothing, when none exist.
        Return GetByWhere(String.Format("data_state <> {0}", _
                    Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns a list of Account_layout objects based on the where clause
    ''' </summary>
    ''' <param name="whereSQL">WHERE clause to filter objects</param>
    ''' <returns>List of Account_layout objects</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_layout)
        ' whereSQL is appended verbatim after " WHERE ", so it must be a complete SQL condition.
        ' For example, "base_id = 3" gives "SELECT * FROM account_layout WHERE base_id = 3".
        Dim sqlSELECT As New StringBuilder
        sqlSELECT.Append("SELECT * FROM account_layout")
        ' An empty string leaves out the WHERE clause entirely, so every row is returned,
        ' including those marked Deleted. No data_state filter is added here; callers that want
        ' only live rows must include it themselves, as GetAll does.
        If whereSQL.Length > 0 Then
            sqlSELECT.Append(" WHERE ")
            sqlSELECT.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSELECT.ToString)
        Dim toReturn As New List(Of Account_layout)
        ' A new Account_layout is built for each returned row and added in the order the database
        ' delivered them. There is no ORDER BY, so that order is whatever the query yields.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Account_layout
            biz.Account_layout_id = Utility.NullToZero(dr("Account_layout_id"))
            biz.Layout_kbn = Utility.NullToZero(dr("Layout_kbn")) ' Type=INT4
            biz.Item_show_flag1 = Utility.NullToBool(dr("Item_show_flag1")) ' Type=BOOL
            biz.Item_show_flag2 = Utility.NullToBool(dr("Item_show_flag2")) ' Type=BOOL
            biz.Item_show_flag3 = Utility.NullToBool(dr("Item_show_flag3")) ' Type=BOOL
            biz.Item_show_flag4 = Utility.NullToBool(dr("Item_show_flag4")) ' Type=BOOL
            biz.Item_show_flag5 = Utility.NullToBool(dr("Item_show_flag5")) ' Type=BOOL
            biz.Item_show_flag6 = Utility.NullToBool(dr("Item_show_flag6")) ' Type=BOOL
            biz.Item_show_flag7 = Utility.NullToBool(dr("Item_show_flag7")) ' Type=BOOL
            biz.Item_show_flag8 = Utility.NullToBool(dr("Item_show_flag8")) ' Type=BOOL
            biz.Item_show_flag9 = Utility.NullToBool(dr("Item_show_flag9")) ' Type=BOOL
            biz.Item_show_flag10 = Utility.NullToBool(dr("Item_show_flag10")) ' Type=BOOL
            biz.Item_show_flag11 = Utility.NullToBool(dr("Item_show_flag11")) ' Type=BOOL
            biz.Item_show_flag12 = Utility.NullToBool(dr("Item_show_flag12")) ' Type=BOOL
            biz.Item_show_flag13 = Utility.NullToBool(dr("Item_show_flag13")) ' Type=BOOL
            biz.Item_show_flag14 = Utility.NullToBool(dr("Item_show_flag14")) ' Type=BOOL
            biz.Item_show_flag15 = Utility.NullToBool(dr("Item_show_flag15")) ' Type=BOOL
            biz.Item_show_flag16 = Utility.NullToBool(dr("Item_show_flag16")) ' Type=BOOL
            biz.Item_show_flag17 = Utility.NullToBool(dr("Item_show_flag17")) ' Type=BOOL
            biz.Item_show_flag18 = Utility.NullToBool(dr("Item_show_flag18")) ' Type=BOOL
            biz.Item_show_flag19 = Utility.NullToBool(dr("Item_show_flag19")) ' Type=BOOL
            biz.Item_show_flag20 = Utility.NullToBool(dr("Item_show_flag20")) ' Type=BOOL
            biz.Item_show_flag21 = Utility.NullToBool(dr("Item_show_flag21")) ' Type=BOOL
            biz.Item_show_flag22 = Utility.NullToBool(dr("Item_show_flag22")) ' Type=BOOL
            biz.Item_show_flag23 = Utility.NullToBool(dr("Item_show_flag23")) ' Type=BOOL
            biz.Item_show_flag24 = Utility.NullToBool(dr("Item_show_flag24")) ' Type=BOOL
            biz.Item_show_flag25 = Utility.NullToBool(dr("Item_show_flag25")) ' Type=BOOL
            biz.Item_show_flag26 = Utility.NullToBool(dr("Item_show_flag26")) ' Type=BOOL
            biz.Item_show_flag27 = Utility.NullToBool(dr("Item_show_flag27")) ' Type=BOOL
            biz.Item_show_flag28 = Utility.NullToBool(dr("Item_show_flag28")) ' Type=BOOL
            biz.Item_show_flag29 = Utility.NullToBool(dr("Item_show_flag29")) ' Type=BOOL
            biz.Item_show_flag30 = Utility.NullToBool(dr("Item_show_flag30")) ' Type=BOOL
            biz.Base_id = Utility.NullToZero(dr("Base_id")) ' Type=INT4
            biz.Create_date = Utility.NullToDate(dr("Create_date")) ' Type=TIMESTAMP
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id")) ' Type=INT4
            biz.Update_date = Utility.NullToDate(dr("Update_date")) ' Type=TIMESTAMP
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id")) ' Type=INT4
            biz.Data_state = Utility.NullToZero(dr("Data_state")) ' Type=INT2
            toReturn.Add(biz)
        Next
        Return toReturn
    End Function

    ''' <summary>
    ''' Returns all Account_layouts in a schema Table
    ''' </summary>
    ''' <returns>Account_layoutTable - Strongly-Typed DataTable</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Account_layoutTable
        ' Same Deleted exclusion as GetAll, but the rows come back as a typed DataTable rather
        ' than as business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", _
                    Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns Account_layouts in a schema Table based on the where clause
    ''' </summary>
    ''' <param name="whereSQL">WHERE clause to filter objects</param>
    ''' <returns>Account_layoutTable - Strongly-Typed DataTable</returns>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_layoutTable
        ' Builds the same SELECT text as GetByWhere, including the same handling of an empty
        ' whereSQL. Only the container the rows are copied into differs.
        Dim sqlSELECT As New StringBuilder
        sqlSELECT.Append("SELECT * FROM account_layout")
        If whereSQL.Length > 0 Then
            sqlSELECT.Append(" WHERE ")
            sqlSELECT.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSELECT.ToString)
        Dim toReturn As New Account_layoutTable
        For Each dr As DataRow In dt.Rows
            ' NewAccount_layoutRow creates a detached row with the table's schema. The row does
            ' not belong to the table's Rows collection until AddAccount_layoutRow is called after
            ' all the fields are set.
            Dim drToAdd As Account_layoutRow = toReturn.NewAccount_layoutRow
            drToAdd.Account_layout_id = Utility.NullToZero(dr("Account_layout_id"))
            drToAdd.Layout_kbn = Utility.NullToZero(dr("Layout_kbn")) ' Type=INT4
            drToAdd.Item_show_flag1 = Utility.NullToBool(dr("Item_show_flag1")) ' Type=BOOL
            drToAdd.Item_show_flag2 = Utility.NullToBool(dr("Item_show_flag2")) ' Type=BOOL
            drToAdd.Item_show_flag3 = Utility.NullToBool(dr("Item_show_flag3")) ' Type=BOOL
            drToAdd.Item_show_flag4 = Utility.NullToBool(dr("Item_show_flag4")) ' Type=BOOL
            drToAdd.Item_show_flag5 = Utility.NullToBool(dr("Item_show_flag5")) ' Type=BOOL
            drToAdd.Item_show_flag6 = Utility.NullToBool(dr("Item_show_flag6")) ' Type=BOOL
            drToAdd.Item_show_flag7 = Utility.NullToBool(dr("Item_show_flag7")) ' Type=BOOL
            drToAdd.Item_show_flag8 = Utility.NullToBool(dr("Item_show_flag8")) ' Type=BOOL
            drToAdd.Item_show_flag9 = Utility.NullToBool(dr("Item_show_flag9")) ' Type=BOOL
            drToAdd.Item_show_flag10 = Utility.NullToBool(dr("Item_show_flag10")) ' Type=BOOL
            drToAdd.Item_show_flag11 = Utility.NullToBool(dr("Item_show_flag11")) ' Type=BOOL
            drToAdd.Item_show_flag12 = Utility.NullToBool(dr("Item_show_flag12")) ' Type=BOOL
            drToAdd.Item_show_flag13 = Utility.NullToBool(dr("Item_show_flag13")) ' Type=BOOL
            drToAdd.Item_show_flag14 = Utility.NullToBool(dr("Item_show_flag14")) ' Type=BOOL
            drToAdd.Item_show_flag15 = Utility.NullToBool(dr("Item_show_flag15")) ' Type=BOOL
            drToAdd.Item_show_flag16 = Utility.NullToBool(dr("Item_show_flag16")) ' Type=BOOL
            drToAdd.Item_show_flag17 = Utility.NullToBool(dr("Item_show_flag17")) ' Type=BOOL
            drToAdd.Item_show_flag18 = Utility.NullToBool(dr("Item_show_flag18")) ' Type=BOOL
            drToAdd.Item_show_flag19 = Utility.NullToBool(dr("Item_show_flag19")) ' Type=BOOL
            drToAdd.Item_show_flag20 = Utility.NullToBool(dr("Item_show_flag20")) ' Type=BOOL
            drToAdd.Item_show_flag21 = Utility.NullToBool(dr("Item_show_flag21")) ' Type=BOOL
            drToAdd.Item_show_flag22 = Utility.NullToBool(dr("Item_show_flag22")) ' Type=BOOL
            drToAdd.Item_show_flag23 = Utility.NullToBool(dr("Item_show_flag23")) ' Type=BOOL
            drToAdd.Item_show_flag24 = Utility.NullToBool(dr("Item_show_flag24")) ' Type=BOOL
            drToAdd.Item_show_flag25 = Utility.NullToBool(dr("Item_show_flag25")) ' Type=BOOL
            drToAdd.Item_show_flag26 = Utility.NullToBool(dr("Item_show_flag26")) ' Type=BOOL
            drToAdd.Item_show_flag27 = Utility.NullToBool(dr("Item_show_flag27")) ' Type=BOOL
            drToAdd.Item_show_flag28 = Utility.NullToBool(dr("Item_show_flag28")) ' Type=BOOL
            drToAdd.Item_show_flag29 = Utility.NullToBool(dr("Item_show_flag29")) ' Type=BOOL
            drToAdd.Item_show_flag30 = Utility.NullToBool(dr("Item_show_flag30")) ' Type=BOOL
            drToAdd.Base_id = Utility.NullToZero(dr("Base_id")) ' Type=INT4
            drToAdd.Create_date = Utility.NullToDate(dr("Create_date")) ' Type=TIMESTAMP
            drToAdd.Create_user_id = Utility.NullToZero(dr("Create_user_id")) ' Type=INT4
            drToAdd.Update_date = Utility.NullToDate(dr("Update_date")) ' Type=TIMESTAMP
            drToAdd.Update_user_id = Utility.NullToZero(dr("Update_user_id")) ' Type=INT4
            drToAdd.Data_state = Utility.NullToZero(dr("Data_state")) ' Type=INT2
            ' The row is attached only after every field is assigned. A row whose conversion
            ' throws part-way through is never added to the returned table.
            toReturn.AddAccount_layoutRow(drToAdd)
        Next
        Return toReturn
    End Function

    ''' <summary>
    ''' Inserts a Account_layout into the database
    ''' </summary>
    ''' <param name="biz"></param>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Account_layout)
        ' Validation happens before any SQL is built. An invalid object raises
        ' InvalidBusinessObjectException carrying its BrokenRulesList text, and nothing is sent to
        ' the database.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sqlINSERT As New StringBuilder
        ' The column list and the VALUES list are matched by position. Both hold 38 entries in the
        ' same order, so any column added, removed or moved here must be changed at the same place
        ' in the VALUES block below.
        sqlINSERT.Append("INSERT INTO account_layout (")
            ' The key is written exactly as the object holds it. The caller is expected to have
            ' assigned it, for example from GetNewID, before calling Insert.
            sqlINSERT.Append("account_layout_id")
        sqlINSERT.Append(",layout_kbn")
        sqlINSERT.Append(",item_show_flag1")
        sqlINSERT.Append(",item_show_flag2")
        sqlINSERT.Append(",item_show_flag3")
        sqlINSERT.Append(",item_show_flag4")
        sqlINSERT.Append(",item_show_flag5")
        sqlINSERT.Append(",item_show_flag6")
        sqlINSERT.Append(",item_show_flag7")
        sqlINSERT.Append(",item_show_flag8")
        sqlINSERT.Append(",item_show_flag9")
        sqlINSERT.Append(",item_show_flag10")
        sqlINSERT.Append(",item_show_flag11")
        sqlINSERT.Append(",item_show_flag12")
        sqlINSERT.Append(",item_show_flag13")
        sqlINSERT.Append(",item_show_flag14")
        sqlINSERT.Append(",item_show_flag15")
        sqlINSERT.Append(",item_show_flag16")
        sqlINSERT.Append(",item_show_flag17")
        sqlINSERT.Append(",item_show_flag18")
        sqlINSERT.Append(",item_show_flag19")
        sqlINSERT.Append(",item_show_flag20")
        sqlINSERT.Append(",item_show_flag21")
        sqlINSERT.Append(",item_show_flag22")
        sqlINSERT.Append(",item_show_flag23")
        sqlINSERT.Append(",item_show_flag24")
        sqlINSERT.Append(",item_show_flag25")
        sqlINSERT.Append(",item_show_flag26")
        sqlINSERT.Append(",item_show_flag27")
        sqlINSERT.Append(",item_show_flag28")
        sqlINSERT.Append(",item_show_flag29")
        sqlINSERT.Append(",item_show_flag30")
            sqlINSERT.Append(",base_id")
        sqlINSERT.Append(",create_date")
        sqlINSERT.Append(",create_user_id")
        sqlINSERT.Append(",update_date")
        sqlINSERT.Append(",update_user_id")
        sqlINSERT.Append(",data_state")
        sqlINSERT.Append(")")
        ' Every value after the first is prefixed with ", " so the list stays comma-separated.
        ' Each value is formatted by Utility.ToSqlValue, as in the WHERE clauses.
        sqlINSERT.Append(" VALUES (")
            sqlINSERT.Append(Utility.ToSqlValue(biz.Account_layout_id))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Layout_kbn))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag1))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag2))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag3))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag4))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag5))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag6))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag7))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag8))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag9))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag10))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag11))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag12))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag13))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag14))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag15))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag16))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag17))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag18))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag19))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag20))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag21))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag22))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag23))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag24))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag25))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag26))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag27))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag28))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag29))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Item_show_flag30))
            sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sqlINSERT.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlINSERT.Append(")")
        DataHandler.Insert(sqlINSERT.ToString)
    End Sub

    ''' <summary>
    ''' Updates a existing Account_layout in the database
    ''' </summary>
    ''' <param name="biz">biz to update</param>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Account_layout)
        ' Same validation gate as Insert. An invalid object throws before the UPDATE text is
        ' built.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sqlUPDATE As New StringBuilder
        ' Only the first assignment lacks a leading comma, and each later one starts with ", ".
        ' AppendLine adds a line break after each item, which splits the statement across lines
        ' without affecting the SQL.
        sqlUPDATE.Append("UPDATE account_layout SET ")
        ' Every non-key column is overwritten with whatever the object holds. A partially filled
        ' object will blank out columns it did not load.
        sqlUPDATE.AppendLine(String.Format("layout_kbn = {0}", Utility.ToSqlValue(biz.Layout_kbn)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag1 = {0}", Utility.ToSqlValue(biz.Item_show_flag1)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag2 = {0}", Utility.ToSqlValue(biz.Item_show_flag2)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag3 = {0}", Utility.ToSqlValue(biz.Item_show_flag3)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag4 = {0}", Utility.ToSqlValue(biz.Item_show_flag4)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag5 = {0}", Utility.ToSqlValue(biz.Item_show_flag5)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag6 = {0}", Utility.ToSqlValue(biz.Item_show_flag6)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag7 = {0}", Utility.ToSqlValue(biz.Item_show_flag7)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag8 = {0}", Utility.ToSqlValue(biz.Item_show_flag8)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag9 = {0}", Utility.ToSqlValue(biz.Item_show_flag9)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag10 = {0}", Utility.ToSqlValue(biz.Item_show_flag10)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag11 = {0}", Utility.ToSqlValue(biz.Item_show_flag11)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag12 = {0}", Utility.ToSqlValue(biz.Item_show_flag12)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag13 = {0}", Utility.ToSqlValue(biz.Item_show_flag13)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag14 = {0}", Utility.ToSqlValue(biz.Item_show_flag14)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag15 = {0}", Utility.ToSqlValue(biz.Item_show_flag15)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag16 = {0}", Utility.ToSqlValue(biz.Item_show_flag16)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag17 = {0}", Utility.ToSqlValue(biz.Item_show_flag17)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag18 = {0}", Utility.ToSqlValue(biz.Item_show_flag18)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag19 = {0}", Utility.ToSqlValue(biz.Item_show_flag19)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag20 = {0}", Utility.ToSqlValue(biz.Item_show_flag20)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag21 = {0}", Utility.ToSqlValue(biz.Item_show_flag21)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag22 = {0}", Utility.ToSqlValue(biz.Item_show_flag22)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag23 = {0}", Utility.ToSqlValue(biz.Item_show_flag23)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag24 = {0}", Utility.ToSqlValue(biz.Item_show_flag24)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag25 = {0}", Utility.ToSqlValue(biz.Item_show_flag25)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag26 = {0}", Utility.ToSqlValue(biz.Item_show_flag26)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag27 = {0}", Utility.ToSqlValue(biz.Item_show_flag27)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag28 = {0}", Utility.ToSqlValue(biz.Item_show_flag28)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag29 = {0}", Utility.ToSqlValue(biz.Item_show_flag29)))
        sqlUPDATE.AppendLine(String.Format(", item_show_flag30 = {0}", Utility.ToSqlValue(biz.Item_show_flag30)))
        sqlUPDATE.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are rewritten too. The object must still carry the values
        ' it was loaded with, or the creation details stored in the row are replaced.
        sqlUPDATE.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sqlUPDATE.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sqlUPDATE.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sqlUPDATE.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sqlUPDATE.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' account_layout_id appears only in this WHERE clause and is never in the SET list. The
        ' key of an existing row therefore cannot be changed through Update.
        sqlUPDATE.Append(String.Format(" WHERE account_layout_id = {0}", _
            Utility.ToSqlValue(biz.Account_layout_id)))
        DataHandler.Update(sqlUPDATE.ToString)
    End Sub

    ''' <summary>
    ''' Deletes a Account_layout into the database
    ''' </summary>
    ''' <param name="account_layout_id">Original account_layout.account_layout_id: The account_layout.account_layout_id field is of type INT4 and is the primary key of the account_layout table.
    ''' </param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal account_layout_id As System.Int32)
    ' This is a physical DELETE, unlike the readers and counters, which only hide rows whose
    ' data_state is Deleted.
    Dim sqlDELETE As New StringBuilder
        sqlDELETE.Append("DELETE FROM account_layout WHERE ")
        sqlDELETE.Append(String.Format("account_layout_id = {0}", _
            Utility.ToSqlValue(account_layout_id)))
        DataHandler.Delete(sqlDELETE.ToString)
    End Sub

    ''' <summary>
    ''' Deletes Account_layout(s) into the database based on the where clause
    ''' </summary>
    ''' <param name="whereSQL"></param>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sqlDELETE As New StringBuilder
        sqlDELETE.Append("DELETE FROM account_layout")
        ' Unlike GetByWhere and CountByWhere, the WHERE keyword is always added here. whereSQL is
        ' inserted as given, so it must be a complete condition.
        sqlDELETE.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sqlDELETE.ToString)
    End Sub

    ''' <summary>
    ''' Returns a count of rows in the table
    ''' </summary>
    ''' <returns>integer - number of rows in the table</returns>
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, matching what GetAll and GetTable return.
        Return CountByWhere(String.Format("data_state <> {0}", _
                    Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns a count of rows in the table based on the where clause
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <returns>integer - number of rows in the table</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sqlSELECT As New StringBuilder
        ' An empty whereSQL omits the WHERE clause, so the count then includes rows marked
        ' Deleted.
        sqlSELECT.Append("SELECT COUNT(*) FROM account_layout ")
        If whereSQL.Length > 0 Then
            sqlSELECT.Append(" WHERE ")
            sqlSELECT.Append(whereSQL)
        End If
        ' The scalar from COUNT(*) is returned as the function's Integer result.
        Return DataHandler.GetScalar(sqlSELECT.ToString)
    End Function

    ''' <summary>
    ''' Returns a new, non-conflicting id
    ''' </summary>
    ''' <returns>integer - new id</returns>
    Public Shared Function GetNewID() As Integer
        Dim sqlSELECT As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call. Each call yields a new value
        ' even if the id is never used for an Insert, so gaps in the ids are expected.
        sqlSELECT.Append("SELECT NEXTVAL('account_layout_account_layout_id_seq')")   'Npgsql用に修正
        Return DataHandler.GetScalar(sqlSELECT.ToString)
    End Function


#Region " Implement Manager Business Methods Here "

    ''' <summary>
    ''' Returns account_layout by account_layout.layout_kbn
    ''' </summary>
    ''' <param name="layout_kbn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByAccountLayoutKbn(ByVal layout_kbn As FENDAZA.Common.Enums.AccountLayoutKbn) As Account_layout
        Dim sqlWhere As New StringBuilder
        ' The enum value is formatted by Utility.ToSqlValue, the same way as the other values
        ' compared or written in this class.
        sqlWhere.Append(String.Format("layout_kbn = {0}", Utility.ToSqlValue(layout_kbn)))
        ' The Deleted exclusion is added here by hand because GetByWhere applies no data_state
        ' filter of its own.
        sqlWhere.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim bizlist As List(Of Account_layout) = GetByWhere(sqlWhere.ToString)
        ' When several live rows share the same layout_kbn, only the first is returned. Without an
        ' ORDER BY, which row comes first is left to the database.
        If bizlist.Count > 0 Then
            Return bizlist(0)
        End If

        ' Nothing signals that no live row has this layout_kbn, so callers must test for it.
        Return Nothing
    End Function

#End Region

End Class
End Namespace
