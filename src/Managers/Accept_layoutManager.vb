Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Models


Namespace Managers
''' <summary>
''' Reads and writes rows of the accept_layout table by building SQL text and handing it to
''' DataHandler, converting between database rows and Accept_layout objects or a typed
''' Accept_layoutTable. Reads come in three shapes that share one column mapping: a single object by
''' id, a list of objects, and a typed table. The variants without a caller-supplied where clause
''' add a filter that hides rows whose data_state is Deleted. Writes validate the object first, then
''' issue INSERT, UPDATE or DELETE, and invalidate the Accept_layout cache domain after the
''' statement returns. Helper functions supply a new id from a database sequence, the next display
''' seq, and row counts.
''' </summary>
Public NotInheritable Class Accept_layoutManager

    ''' <summary>
    ''' Returns the single non-deleted row with the given id as a Business.Accept_layout, or Nothing
    ''' when no such row exists, including when the row exists but is marked Deleted. The
    ''' DataObjectMethod attribute lets designer data sources list this as a select method, and
    ''' False marks it as not the default one.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByPrimaryKey(ByVal accept_layout_id As Integer) As FENDAZA.Business.Accept_layout

        Dim sb As New StringBuilder

        sb.Append("SELECT * FROM accept_layout WHERE ")
        sb.Append( String.Format("accept_layout_id = {0}", FENDAZA.Common.Utility.ToSqlValue(accept_layout_id)) )
        ' Because of this filter, rows whose data_state is Deleted are invisible to this lookup.
        ' Delete below removes rows physically instead, so a row marked Deleted through Update can
        ' only be fetched with GetByWhere.
        sb.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' The full result is fetched into a DataTable before any mapping happens, so the row count
        ' check below sees the complete result.
        Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sb.ToString())

        ' An empty result returns Nothing rather than throwing, so every caller must check for
        ' Nothing before using the object.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, and any further rows the query returns are ignored.
        Dim dr As DataRow = dt.Rows(0)

        Dim result As New FENDAZA.Business.Accept_layout
        ' Columns are looked up by capitalised names while the SQL uses lowercase ones. This works
        ' because DataRow lookup by column name falls back to a case-insensitive match. The Null
        ' helpers turn database NULLs into plain values, so once loaded, a NULL cannot be told
        ' apart from the helper's result for it. This mapping is repeated in GetByWhere and
        ' GetTableByWhere, and the same column list appears in Insert and Update, so a schema
        ' change must be made in all five places.
        result.Accept_layout_id = FENDAZA.Common.Utility.NullToZero(dr("Accept_layout_id"))
        result.Accept_layout_name = FENDAZA.Common.Utility.NullToString(dr("Accept_layout_name"))
        result.Item_show_flag1 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag1"))
        result.Item_show_flag2 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag2"))
        result.Item_show_flag3 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag3"))
        result.Item_show_flag4 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag4"))
        result.Item_show_flag5 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag5"))
        result.Item_show_flag6 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag6"))
        result.Item_show_flag7 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag7"))
        result.Item_show_flag8 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag8"))
        result.Item_show_flag9 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag9"))
        result.Item_show_flag10 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag10"))
        result.Item_show_flag11 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag11"))
        result.Item_show_flag12 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag12"))
        result.Item_show_flag13 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag13"))
        result.Item_show_flag14 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag14"))
        result.Item_show_flag15 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag15"))
        result.Item_show_flag16 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag16"))
        result.Item_show_flag17 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag17"))
        result.Item_show_flag18 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag18"))
        result.Item_show_flag19 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag19"))
        result.Item_show_flag20 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag20"))
        result.Item_seq1 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq1"))
        result.Item_seq2 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq2"))
        result.Item_seq3 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq3"))
        result.Item_seq4 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq4"))
        result.Item_seq5 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq5"))
        result.Item_seq6 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq6"))
        result.Item_seq7 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq7"))
        result.Item_seq8 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq8"))
        result.Item_seq9 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq9"))
        result.Item_seq10 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq10"))
        result.Item_seq11 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq11"))
        result.Item_seq12 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq12"))
        result.Item_seq13 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq13"))
        result.Item_seq14 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq14"))
        result.Item_seq15 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq15"))
        result.Item_seq16 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq16"))
        result.Item_seq17 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq17"))
        result.Item_seq18 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq18"))
        result.Item_seq19 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq19"))
        result.Item_seq20 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq20"))
        result.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
        ' GetValidAll treats a NULL expire_date as never expiring. Here, though, a NULL becomes
        ' whatever NullToDate returns, so code that tests expiry on a loaded object must compare
        ' against that value, not Nothing.
        result.Expire_date = FENDAZA.Common.Utility.NullToDate(dr("Expire_date"))
        result.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
        result.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
        result.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
        result.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
        result.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
        ' CType to the enum does not check the number, so an integer in data_state that matches no
        ' DataState member still loads without error.
        result.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return result

    End Function

    ''' <summary>
    ''' Returns every row matching whereSQL as Business objects. Unlike GetByPrimaryKey it adds no
    ''' data_state filter, so deleted rows are included unless whereSQL excludes them. An empty
    ''' string selects the whole table, while Nothing fails on the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Accept_layout)

        Dim result As New List(Of FENDAZA.Business.Accept_layout)

        Dim sb As New StringBuilder

        sb.Append("SELECT * FROM accept_layout")

        ' whereSQL is appended verbatim after WHERE, so it may carry a trailing ORDER BY, which
        ' GetAll and GetValidAll rely on. A string holding only an ORDER BY would produce WHERE
        ' ORDER BY and be rejected by the database.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        ' When nothing matches, the loop does not run and the result is an empty list, never
        ' Nothing.
        For Each dr As DataRow In dt.Rows

            Dim biz As New FENDAZA.Business.Accept_layout

            biz.Accept_layout_id = FENDAZA.Common.Utility.NullToZero(dr("Accept_layout_id"))
            biz.Accept_layout_name = FENDAZA.Common.Utility.NullToString(dr("Accept_layout_name"))
            biz.Item_show_flag1 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag1"))
            biz.Item_show_flag2 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag2"))
            biz.Item_show_flag3 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag3"))
            biz.Item_show_flag4 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag4"))
            biz.Item_show_flag5 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag5"))
            biz.Item_show_flag6 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag6"))
            biz.Item_show_flag7 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag7"))
            biz.Item_show_flag8 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag8"))
            biz.Item_show_flag9 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag9"))
            biz.Item_show_flag10 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag10"))
            biz.Item_show_flag11 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag11"))
            biz.Item_show_flag12 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag12"))
            biz.Item_show_flag13 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag13"))
            biz.Item_show_flag14 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag14"))
            biz.Item_show_flag15 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag15"))
            biz.Item_show_flag16 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag16"))
            biz.Item_show_flag17 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag17"))
            biz.Item_show_flag18 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag18"))
            biz.Item_show_flag19 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag19"))
            biz.Item_show_flag20 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag20"))
            biz.Item_seq1 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq1"))
            biz.Item_seq2 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq2"))
            biz.Item_seq3 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq3"))
            biz.Item_seq4 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq4"))
            biz.Item_seq5 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq5"))
            biz.Item_seq6 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq6"))
            biz.Item_seq7 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq7"))
            biz.Item_seq8 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq8"))
            biz.Item_seq9 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq9"))
            biz.Item_seq10 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq10"))
            biz.Item_seq11 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq11"))
            biz.Item_seq12 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq12"))
            biz.Item_seq13 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq13"))
            biz.Item_seq14 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq14"))
            biz.Item_seq15 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq15"))
            biz.Item_seq16 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq16"))
            biz.Item_seq17 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq17"))
            biz.Item_seq18 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq18"))
            biz.Item_seq19 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq19"))
            biz.Item_seq20 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq20"))
            biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
            biz.Expire_date = FENDAZA.Common.Utility.NullToDate(dr("Expire_date"))
            biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)

            ' The list keeps the row order the query returned.
            result.Add(biz)

        Next

        Return result

    End Function

    ''' <summary>
    ''' Returns all non-deleted rows as a typed Accept_layoutTable. Unlike GetAll, it applies no
    ''' ORDER BY.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTable() As FENDAZA.Schema.Accept_layoutTable
        ' ToSqlValue renders the enum member as SQL text. The same data_state filter is rebuilt in
        ' GetByPrimaryKey, CountAll, GetNewSEQ, GetAll and GetValidAll, so a change to how deleted
        ' rows are marked must touch all of them.
        Return GetTableByWhere( String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Builds the query and handles whereSQL exactly as GetByWhere does, but copies each row into a
    ''' new typed table instead of building objects.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Accept_layoutTable

        Dim sb As New StringBuilder

        sb.Append("SELECT * FROM accept_layout")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        ' The typed table starts empty and is filled row by row, so with no matches it is returned
        ' empty, never Nothing.
        Dim result As New FENDAZA.Schema.Accept_layoutTable

        For Each dr As DataRow In dt.Rows

            ' NewAccept_layoutRow creates a detached row with the table's schema, which only joins
            ' result when AddAccept_layoutRow runs below. AcceptChanges is never called, so every
            ' returned row is in the Added state.
            Dim row As FENDAZA.Schema.Accept_layoutRow = result.NewAccept_layoutRow()

            row.Accept_layout_id = FENDAZA.Common.Utility.NullToZero(dr("Accept_layout_id"))
            row.Accept_layout_name = FENDAZA.Common.Utility.NullToString(dr("Accept_layout_name"))
            row.Item_show_flag1 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag1"))
            row.Item_show_flag2 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag2"))
            row.Item_show_flag3 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag3"))
            row.Item_show_flag4 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag4"))
            row.Item_show_flag5 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag5"))
            row.Item_show_flag6 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag6"))
            row.Item_show_flag7 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag7"))
            row.Item_show_flag8 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag8"))
            row.Item_show_flag9 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag9"))
            row.Item_show_flag10 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag10"))
            row.Item_show_flag11 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag11"))
            row.Item_show_flag12 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag12"))
            row.Item_show_flag13 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag13"))
            row.Item_show_flag14 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag14"))
            row.Item_show_flag15 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag15"))
            row.Item_show_flag16 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag16"))
            row.Item_show_flag17 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag17"))
            row.Item_show_flag18 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag18"))
            row.Item_show_flag19 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag19"))
            row.Item_show_flag20 = FENDAZA.Common.Utility.NullToBool(dr("Item_show_flag20"))
            row.Item_seq1 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq1"))
            row.Item_seq2 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq2"))
            row.Item_seq3 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq3"))
            row.Item_seq4 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq4"))
            row.Item_seq5 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq5"))
            row.Item_seq6 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq6"))
            row.Item_seq7 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq7"))
            row.Item_seq8 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq8"))
            row.Item_seq9 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq9"))
            row.Item_seq10 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq10"))
            row.Item_seq11 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq11"))
            row.Item_seq12 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq12"))
            row.Item_seq13 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq13"))
            row.Item_seq14 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq14"))
            row.Item_seq15 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq15"))
            row.Item_seq16 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq16"))
            row.Item_seq17 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq17"))
            row.Item_seq18 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq18"))
            row.Item_seq19 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq19"))
            row.Item_seq20 = FENDAZA.Common.Utility.NullToZero(dr("Item_seq20"))
            row.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
            row.Expire_date = FENDAZA.Common.Utility.NullToDate(dr("Expire_date"))
            row.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)

            result.AddAccept_layoutRow(row)

        Next

        Return result

    End Function

    ''' <summary>
    ''' Validates biz and inserts it as a new row, writing all 50 columns including
    ''' accept_layout_id. The caller must therefore set the id beforehand, for example from
    ''' GetNewID, because the sequence is not consulted here. It takes a Models.Accept_layout, while
    ''' the read methods return Business.Accept_layout.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)>
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Accept_layout)

        ' Validation runs before any SQL is built. An invalid object throws
        ' InvalidBusinessObjectException carrying the broken-rule text, and nothing reaches the
        ' database or the cache.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As New StringBuilder

        ' The column list and the VALUES list are two separate sequences that must stay in the
        ' same order and length. Adding or moving a column in only one of them shifts every later
        ' value into the wrong column.
        sb.Append("INSERT INTO accept_layout (")
        sb.Append("accept_layout_id")
        sb.Append(",accept_layout_name")
        sb.Append(",item_show_flag1")
        sb.Append(",item_show_flag2")
        sb.Append(",item_show_flag3")
        sb.Append(",item_show_flag4")
        sb.Append(",item_show_flag5")
        sb.Append(",item_show_flag6")
        sb.Append(",item_show_flag7")
        sb.Append(",item_show_flag8")
        sb.Append(",item_show_flag9")
        sb.Append(",item_show_flag10")
        sb.Append(",item_show_flag11")
        sb.Append(",item_show_flag12")
        sb.Append(",item_show_flag13")
        sb.Append(",item_show_flag14")
        sb.Append(",item_show_flag15")
        sb.Append(",item_show_flag16")
        sb.Append(",item_show_flag17")
        sb.Append(",item_show_flag18")
        sb.Append(",item_show_flag19")
        sb.Append(",item_show_flag20")
        sb.Append(",item_seq1")
        sb.Append(",item_seq2")
        sb.Append(",item_seq3")
        sb.Append(",item_seq4")
        sb.Append(",item_seq5")
        sb.Append(",item_seq6")
        sb.Append(",item_seq7")
        sb.Append(",item_seq8")
        sb.Append(",item_seq9")
        sb.Append(",item_seq10")
        sb.Append(",item_seq11")
        sb.Append(",item_seq12")
        sb.Append(",item_seq13")
        sb.Append(",item_seq14")
        sb.Append(",item_seq15")
        sb.Append(",item_seq16")
        sb.Append(",item_seq17")
        sb.Append(",item_seq18")
        sb.Append(",item_seq19")
        sb.Append(",item_seq20")
        sb.Append(",seq")
        sb.Append(",expire_date")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")

        ' ToSqlValue renders each value as SQL literal text and decides quoting and the form of
        ' booleans, dates and enums. The first value has no leading comma, and each later one
        ' does.
        sb.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Accept_layout_id))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Accept_layout_name))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag1))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag2))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag3))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag4))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag5))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag6))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag7))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag8))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag9))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag10))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag11))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag12))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag13))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag14))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag15))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag16))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag17))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag18))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag19))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag20))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq1))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq2))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq3))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq4))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq5))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq6))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq7))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq8))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq9))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq10))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq11))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq12))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq13))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq14))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq15))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq16))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq17))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq18))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq19))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq20))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Seq))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Expire_date))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " + FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        FENDAZA.Common.DataHandler.Insert(sb.ToString())

        ' Invalidation runs only after DataHandler.Insert returns. If the statement throws, the
        ' exception propagates and the cache is left as it was. Invalidating after the write means
        ' any reload the invalidation triggers already sees the new row.
        Cache.Invalidate(FENDAZA.Common.Domains.Accept_layout)

    End Sub

    ''' <summary>
    ''' Validates biz, then overwrites every column except the id of the row whose accept_layout_id
    ''' matches. create_date and create_user_id are written too, so biz must carry their stored
    ''' values, for example by being loaded through GetByPrimaryKey first. Otherwise those columns
    ''' are replaced with whatever biz holds.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)>
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Accept_layout)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As New StringBuilder

        ' AppendLine puts each assignment on its own line, and SQL treats the line breaks as
        ' whitespace. The leading comma on every clause after the first keeps the SET list well
        ' formed.
        sb.Append("UPDATE accept_layout SET ")
        sb.AppendLine(String.Format("accept_layout_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Accept_layout_name)))
        sb.AppendLine(String.Format(", item_show_flag1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag1)))
        sb.AppendLine(String.Format(", item_show_flag2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag2)))
        sb.AppendLine(String.Format(", item_show_flag3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag3)))
        sb.AppendLine(String.Format(", item_show_flag4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag4)))
        sb.AppendLine(String.Format(", item_show_flag5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag5)))
        sb.AppendLine(String.Format(", item_show_flag6 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag6)))
        sb.AppendLine(String.Format(", item_show_flag7 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag7)))
        sb.AppendLine(String.Format(", item_show_flag8 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag8)))
        sb.AppendLine(String.Format(", item_show_flag9 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag9)))
        sb.AppendLine(String.Format(", item_show_flag10 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag10)))
        sb.AppendLine(String.Format(", item_show_flag11 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag11)))
        sb.AppendLine(String.Format(", item_show_flag12 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag12)))
        sb.AppendLine(String.Format(", item_show_flag13 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag13)))
        sb.AppendLine(String.Format(", item_show_flag14 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag14)))
        sb.AppendLine(String.Format(", item_show_flag15 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag15)))
        sb.AppendLine(String.Format(", item_show_flag16 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag16)))
        sb.AppendLine(String.Format(", item_show_flag17 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag17)))
        sb.AppendLine(String.Format(", item_show_flag18 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag18)))
        sb.AppendLine(String.Format(", item_show_flag19 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag19)))
        sb.AppendLine(String.Format(", item_show_flag20 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_show_flag20)))
        sb.AppendLine(String.Format(", item_seq1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq1)))
        sb.AppendLine(String.Format(", item_seq2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq2)))
        sb.AppendLine(String.Format(", item_seq3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq3)))
        sb.AppendLine(String.Format(", item_seq4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq4)))
        sb.AppendLine(String.Format(", item_seq5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq5)))
        sb.AppendLine(String.Format(", item_seq6 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq6)))
        sb.AppendLine(String.Format(", item_seq7 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq7)))
        sb.AppendLine(String.Format(", item_seq8 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq8)))
        sb.AppendLine(String.Format(", item_seq9 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq9)))
        sb.AppendLine(String.Format(", item_seq10 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq10)))
        sb.AppendLine(String.Format(", item_seq11 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq11)))
        sb.AppendLine(String.Format(", item_seq12 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq12)))
        sb.AppendLine(String.Format(", item_seq13 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq13)))
        sb.AppendLine(String.Format(", item_seq14 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq14)))
        sb.AppendLine(String.Format(", item_seq15 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq15)))
        sb.AppendLine(String.Format(", item_seq16 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq16)))
        sb.AppendLine(String.Format(", item_seq17 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq17)))
        sb.AppendLine(String.Format(", item_seq18 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq18)))
        sb.AppendLine(String.Format(", item_seq19 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq19)))
        sb.AppendLine(String.Format(", item_seq20 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Item_seq20)))
        sb.AppendLine(String.Format(", seq = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Seq)))
        sb.AppendLine(String.Format(", expire_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Expire_date)))
        sb.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
        ' data_state is written from biz like any other column. Setting it to Deleted and calling
        ' Update therefore marks a row deleted without removing it, which is the state the read
        ' filters hide.
        sb.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
        ' The WHERE clause takes the id from biz. Changing Accept_layout_id on the object makes
        ' the statement target a different row, or none; it never changes a row's key.
        sb.Append(String.Format(" WHERE accept_layout_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Accept_layout_id)))

        FENDAZA.Common.DataHandler.Update(sb.ToString())

        Cache.Invalidate(FENDAZA.Common.Domains.Accept_layout)

    End Sub

    ''' <summary>
    ''' Physically removes the row with the given id, whatever its data_state, then invalidates the
    ''' cache. This differs from the data_state marking that the read filters assume.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub Delete(ByVal accept_layout_id As Integer)

        Dim sb As New StringBuilder

        sb.Append( "DELETE FROM accept_layout WHERE ")
        sb.Append( String.Format("accept_layout_id = {0}", FENDAZA.Common.Utility.ToSqlValue(accept_layout_id)) )

        ' DataHandler.Delete is called even when no row has this id, and the cache is invalidated
        ' in either case once the call returns.
        FENDAZA.Common.DataHandler.Delete(sb.ToString())

        Cache.Invalidate(FENDAZA.Common.Domains.Accept_layout)

    End Sub

    ''' <summary>
    ''' Removes every row matching whereSQL. Unlike in the select methods, WHERE is always appended
    ''' here, so whereSQL must be a non-empty condition.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)>
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sb As New StringBuilder

        sb.Append("DELETE FROM accept_layout")
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        FENDAZA.Common.DataHandler.Delete(sb.ToString())

        Cache.Invalidate(FENDAZA.Common.Domains.Accept_layout)

    End Sub

    ''' <summary>
    ''' Counts non-deleted rows by passing CountByWhere the same data_state filter that GetTable
    ''' uses.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere( String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Counts rows matching whereSQL, or all rows including deleted ones when whereSQL is empty.
    ''' whereSQL must not carry an ORDER BY such as the ones GetAll builds, because PostgreSQL
    ''' rejects ordering an ungrouped aggregate by a plain column.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sb As New StringBuilder

        sb.Append("SELECT COUNT(*) FROM accept_layout ")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' CType narrows the scalar to Integer, so a count beyond the Integer range would throw
        ' OverflowException.
        Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

    End Function

    ''' <summary>
    ''' Draws the next accept_layout_id value from the PostgreSQL sequence through NEXTVAL. Each
    ''' call consumes a value whether or not a row is later inserted, so ids can have gaps. The
    ''' result is meant to be placed in biz.Accept_layout_id before calling Insert.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sb As New StringBuilder

        sb.Append("SELECT NEXTVAL('accept_layout_accept_layout_id_seq')")

        Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

    End Function

    ''' <summary>
    ''' Computes the next display order as one more than the highest seq among non-deleted rows.
    ''' With no live rows, COALESCE turns the NULL maximum into 0, so the result is 1. With live seq
    ''' values 3 and 7 the result is 8. A deleted row holding seq 9 is ignored and does not push the
    ''' result to 10. The value is only computed and not stored anywhere.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer

        Dim sb As New StringBuilder

        sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM accept_layout")
        sb.AppendFormat(" WHERE data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted))

        Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

    End Function

    ''' <summary>
    ''' Returns all non-deleted rows as objects ordered by seq. The ORDER BY rides inside the where
    ''' text and works because GetByWhere appends nothing after it.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Accept_layout)
        Return GetByWhere( String.Format("data_state <> {0} ORDER BY seq",  FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted) ))
    End Function

    ''' <summary>
    ''' Returns non-deleted rows that have not expired as of reference_date, ordered by seq. A NULL
    ''' expire_date counts as never expiring. The comparison is inclusive, so a row whose
    ''' expire_date equals reference_date is still returned.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)>
    Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of FENDAZA.Business.Accept_layout)

        Dim sb As New StringBuilder

        ' The OR is wrapped in parentheses so that the AND added next applies to both branches.
        ' Without them, rows with a NULL expire_date would bypass the deleted filter.
        sb.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", FENDAZA.Common.Utility.ToSqlValue(reference_date)))
        sb.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue( Enums.DataState.Deleted)))
        sb.Append(String.Format(" ORDER BY seq"))

        ' The assembled text, ORDER BY included, goes to GetByWhere, which places it after WHERE.
        Return GetByWhere(sb.ToString())

    End Function

End Class
End Namespace
