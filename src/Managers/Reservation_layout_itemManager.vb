' Reads and writes rows of the reservation_layout_item table by building SQL text and passing it
' to DataHandler. Each result row is mapped into a Reservation_layout_item object or a typed
' Schema table row. GetByPrimaryKey and the parameterless reads skip rows whose data_state is
' Deleted. The ByWhere methods pass the caller's condition through as raw text, and both Delete
' methods remove rows physically. During mapping, NULL columns become 0, False or the NullToDate
' value. The two layout queries at the end build their lists from exam rooms or staff rather than
' from this table, so they return one object per room or staff member even where no layout row
' exists, and the first object may take its sequence settings from another row.
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports DS = FENDAZA.Common.Enums.DataState

Namespace Managers

''' <summary>
''' All members are Shared and the class has no fields, so no state carries between calls. Each call
''' builds its own SQL string and makes its own DataHandler call.
''' </summary>
Public NotInheritable Class Reservation_layout_itemManager

#Region " GetByPrimaryKey()の定義 "
    ''' <summary>
    ''' DataObjectMethod marks this as a select method for data-source binding. False means it is
    ''' not the default select method.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal reservation_layout_item_id As Integer) As Reservation_layout_item

        Dim TBL As DataTable
        Dim ROW As DataRow

        ' The id and the Deleted state go through ToSqlValue, so the finished SQL contains literal
        ' values rather than parameters.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM reservation_layout_item WHERE ")
        sql.Append(String.Format("reservation_layout_item_id = {0}", ToSqlValue(reservation_layout_item_id)))
        ' A soft-deleted row counts as absent here, so an id that still exists physically in the
        ' table can still return Nothing.
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DS.Deleted)))

        TBL = DataHandler.GetDataTable(sql.ToString())
        ' No match returns Nothing rather than throwing, so callers must check the result before
        ' using it.
        If TBL.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is read; a key that matched more than one row would silently use
            ' whichever the database returned first.
            ROW = TBL.Rows(0)
        End If

        ' Columns are read by name, so these names must match the table. NullToZero, NullToBool
        ' and NullToDate turn a NULL into 0, False or the NullToDate default.
        Dim biz As New Reservation_layout_item

        biz.Reservation_layout_item_id = NullToZero(ROW.Item("Reservation_layout_item_id"))
        biz.Reservation_layout_id = NullToZero(ROW.Item("Reservation_layout_id"))
        biz.Exam_room_id = NullToZero(ROW.Item("Exam_room_id"))
        biz.Item_show_flag1 = NullToBool(ROW.Item("Item_show_flag1"))
        biz.Item_show_flag2 = NullToBool(ROW.Item("Item_show_flag2"))
        biz.Item_show_flag3 = NullToBool(ROW.Item("Item_show_flag3"))
        biz.Item_show_flag4 = NullToBool(ROW.Item("Item_show_flag4"))
        biz.Item_show_flag5 = NullToBool(ROW.Item("Item_show_flag5"))
        biz.Item_show_flag6 = NullToBool(ROW.Item("Item_show_flag6"))
        biz.Item_show_flag7 = NullToBool(ROW.Item("Item_show_flag7"))
        biz.Item_show_flag8 = NullToBool(ROW.Item("Item_show_flag8"))
        biz.Item_show_flag9 = NullToBool(ROW.Item("Item_show_flag9"))
        biz.Item_show_flag10 = NullToBool(ROW.Item("Item_show_flag10"))
        biz.Item_show_flag11 = NullToBool(ROW.Item("Item_show_flag11"))
        biz.Item_show_flag12 = NullToBool(ROW.Item("Item_show_flag12"))
        biz.Item_show_flag13 = NullToBool(ROW.Item("Item_show_flag13"))
        biz.Item_show_flag14 = NullToBool(ROW.Item("Item_show_flag14"))
        biz.Item_show_flag15 = NullToBool(ROW.Item("Item_show_flag15"))
        biz.Item_show_flag16 = NullToBool(ROW.Item("Item_show_flag16"))
        biz.Item_show_flag17 = NullToBool(ROW.Item("Item_show_flag17"))
        biz.Item_show_flag18 = NullToBool(ROW.Item("Item_show_flag18"))
        biz.Item_show_flag19 = NullToBool(ROW.Item("Item_show_flag19"))
        biz.Item_show_flag20 = NullToBool(ROW.Item("Item_show_flag20"))
        biz.View_mode = NullToZero(ROW.Item("View_mode"))
        biz.Zero_suppression_flg = NullToBool(ROW.Item("Zero_suppression_flg"))
        biz.Item_seq1 = NullToZero(ROW.Item("Item_seq1"))
        biz.Item_seq2 = NullToZero(ROW.Item("Item_seq2"))
        biz.Item_seq3 = NullToZero(ROW.Item("Item_seq3"))
        biz.Item_seq4 = NullToZero(ROW.Item("Item_seq4"))
        biz.Item_seq5 = NullToZero(ROW.Item("Item_seq5"))
        biz.Item_seq6 = NullToZero(ROW.Item("Item_seq6"))
        biz.Item_seq7 = NullToZero(ROW.Item("Item_seq7"))
        biz.Item_seq8 = NullToZero(ROW.Item("Item_seq8"))
        biz.Item_seq9 = NullToZero(ROW.Item("Item_seq9"))
        biz.Item_seq10 = NullToZero(ROW.Item("Item_seq10"))
        biz.Item_seq11 = NullToZero(ROW.Item("Item_seq11"))
        biz.Item_seq12 = NullToZero(ROW.Item("Item_seq12"))
        biz.Item_seq13 = NullToZero(ROW.Item("Item_seq13"))
        biz.Item_seq14 = NullToZero(ROW.Item("Item_seq14"))
        biz.Item_seq15 = NullToZero(ROW.Item("Item_seq15"))
        biz.Item_seq16 = NullToZero(ROW.Item("Item_seq16"))
        biz.Item_seq17 = NullToZero(ROW.Item("Item_seq17"))
        biz.Item_seq18 = NullToZero(ROW.Item("Item_seq18"))
        biz.Item_seq19 = NullToZero(ROW.Item("Item_seq19"))
        biz.Item_seq20 = NullToZero(ROW.Item("Item_seq20"))
        biz.Base_id = NullToZero(ROW.Item("Base_id"))
        biz.Create_date = NullToDate(ROW.Item("Create_date"))
        biz.Create_user_id = NullToZero(ROW.Item("Create_user_id"))
        biz.Update_date = NullToDate(ROW.Item("Update_date"))
        biz.Update_user_id = NullToZero(ROW.Item("Update_user_id"))
        ' Data_state is read as a number and cast to the DataState enum; a NULL state becomes the
        ' enum member whose value is 0.
        biz.Data_state = CType(NullToZero(ROW.Item("Data_state")), DS)

        Return biz

    End Function
#End Region

#Region " GetAll()の定義 "
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Reservation_layout_item)

        ' This is GetByWhere with the standard not-deleted condition. There is no ORDER BY, so
        ' rows come back in whatever order the database returns.
        Return GetByWhere(String.Format("data_state <> {0}", _
        ToSqlValue(DS.Deleted)))

    End Function
#End Region

#Region " GetByWhere()の定義 "
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reservation_layout_item)

        ' whereSQL is appended as raw SQL text with no escaping, so any literal inside it must
        ' already be formatted, for example with ToSqlValue as GetAll does.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM reservation_layout_item")
        ' An empty string selects every row, including soft-deleted ones. A Nothing argument fails
        ' here on Length, so pass an empty string instead.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim TBL As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizArray As New List(Of Reservation_layout_item)

        ' This mapping repeats the one in GetByPrimaryKey. A column added to the table has to be
        ' added to every copy, including GetTableByWhere, Insert and Update.
        For Each row As DataRow In TBL.Rows
            Dim biz As New Reservation_layout_item

            biz.Reservation_layout_item_id = NullToZero(row.Item("Reservation_layout_item_id"))
            biz.Reservation_layout_id = NullToZero(row.Item("Reservation_layout_id"))
            biz.Exam_room_id = NullToZero(row.Item("Exam_room_id"))
            biz.Item_show_flag1 = NullToBool(row.Item("Item_show_flag1"))
            biz.Item_show_flag2 = NullToBool(row.Item("Item_show_flag2"))
            biz.Item_show_flag3 = NullToBool(row.Item("Item_show_flag3"))
            biz.Item_show_flag4 = NullToBool(row.Item("Item_show_flag4"))
            biz.Item_show_flag5 = NullToBool(row.Item("Item_show_flag5"))
            biz.Item_show_flag6 = NullToBool(row.Item("Item_show_flag6"))
            biz.Item_show_flag7 = NullToBool(row.Item("Item_show_flag7"))
            biz.Item_show_flag8 = NullToBool(row.Item("Item_show_flag8"))
            biz.Item_show_flag9 = NullToBool(row.Item("Item_show_flag9"))
            biz.Item_show_flag10 = NullToBool(row.Item("Item_show_flag10"))
            biz.Item_show_flag11 = NullToBool(row.Item("Item_show_flag11"))
            biz.Item_show_flag12 = NullToBool(row.Item("Item_show_flag12"))
            biz.Item_show_flag13 = NullToBool(row.Item("Item_show_flag13"))
            biz.Item_show_flag14 = NullToBool(row.Item("Item_show_flag14"))
            biz.Item_show_flag15 = NullToBool(row.Item("Item_show_flag15"))
            biz.Item_show_flag16 = NullToBool(row.Item("Item_show_flag16"))
            biz.Item_show_flag17 = NullToBool(row.Item("Item_show_flag17"))
            biz.Item_show_flag18 = NullToBool(row.Item("Item_show_flag18"))
            biz.Item_show_flag19 = NullToBool(row.Item("Item_show_flag19"))
            biz.Item_show_flag20 = NullToBool(row.Item("Item_show_flag20"))
            biz.View_mode = NullToZero(row.Item("View_mode"))
            biz.Zero_suppression_flg = NullToBool(row.Item("Zero_suppression_flg"))
            biz.Item_seq1 = NullToZero(row.Item("Item_seq1"))
            biz.Item_seq2 = NullToZero(row.Item("Item_seq2"))
            biz.Item_seq3 = NullToZero(row.Item("Item_seq3"))
            biz.Item_seq4 = NullToZero(row.Item("Item_seq4"))
            biz.Item_seq5 = NullToZero(row.Item("Item_seq5"))
            biz.Item_seq6 = NullToZero(row.Item("Item_seq6"))
            biz.Item_seq7 = NullToZero(row.Item("Item_seq7"))
            biz.Item_seq8 = NullToZero(row.Item("Item_seq8"))
            biz.Item_seq9 = NullToZero(row.Item("Item_seq9"))
            biz.Item_seq10 = NullToZero(row.Item("Item_seq10"))
            biz.Item_seq11 = NullToZero(row.Item("Item_seq11"))
            biz.Item_seq12 = NullToZero(row.Item("Item_seq12"))
            biz.Item_seq13 = NullToZero(row.Item("Item_seq13"))
            biz.Item_seq14 = NullToZero(row.Item("Item_seq14"))
            biz.Item_seq15 = NullToZero(row.Item("Item_seq15"))
            biz.Item_seq16 = NullToZero(row.Item("Item_seq16"))
            biz.Item_seq17 = NullToZero(row.Item("Item_seq17"))
            biz.Item_seq18 = NullToZero(row.Item("Item_seq18"))
            biz.Item_seq19 = NullToZero(row.Item("Item_seq19"))
            biz.Item_seq20 = NullToZero(row.Item("Item_seq20"))
            biz.Base_id = NullToZero(row.Item("Base_id"))
            biz.Create_date = NullToDate(row.Item("Create_date"))
            biz.Create_user_id = NullToZero(row.Item("Create_user_id"))
            biz.Update_date = NullToDate(row.Item("Update_date"))
            biz.Update_user_id = NullToZero(row.Item("Update_user_id"))
            biz.Data_state = CType(NullToZero(row.Item("Data_state")), DS)

            bizArray.Add(biz)

        Next

        ' When nothing matches, the result is an empty list, not Nothing.
        Return bizArray

    End Function
#End Region

#Region " GetTable()の定義 "
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Reservation_layout_itemTable

        ' Uses the same not-deleted filter as GetAll, but returns the typed table used for data
        ' binding instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", _
        ToSqlValue(DS.Deleted)))

    End Function
#End Region

#Region " GetTableByWhere()の定義 "
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Reservation_layout_itemTable

        ' The whereSQL handling matches GetByWhere: it is raw text, an empty string means no WHERE
        ' clause, and Nothing fails at the Length check.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM reservation_layout_item")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim TBL As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim retTable As New Schema.Reservation_layout_itemTable

        For Each row As DataRow In TBL.Rows
            ' NewReservation_layout_itemRow creates a row with retTable's schema. The row only
            ' joins the table when AddReservation_layout_itemRow runs at the end of the iteration.
            Dim newRow As Schema.Reservation_layout_itemRow = retTable.NewReservation_layout_itemRow()

            newRow.Reservation_layout_item_id = NullToZero(row.Item("Reservation_layout_item_id"))
            newRow.Reservation_layout_id = NullToZero(row.Item("Reservation_layout_id"))
            newRow.Exam_room_id = NullToZero(row.Item("Exam_room_id"))
            newRow.Item_show_flag1 = NullToBool(row.Item("Item_show_flag1"))
            newRow.Item_show_flag2 = NullToBool(row.Item("Item_show_flag2"))
            newRow.Item_show_flag3 = NullToBool(row.Item("Item_show_flag3"))
            newRow.Item_show_flag4 = NullToBool(row.Item("Item_show_flag4"))
            newRow.Item_show_flag5 = NullToBool(row.Item("Item_show_flag5"))
            newRow.Item_show_flag6 = NullToBool(row.Item("Item_show_flag6"))
            newRow.Item_show_flag7 = NullToBool(row.Item("Item_show_flag7"))
            newRow.Item_show_flag8 = NullToBool(row.Item("Item_show_flag8"))
            newRow.Item_show_flag9 = NullToBool(row.Item("Item_show_flag9"))
            newRow.Item_show_flag10 = NullToBool(row.Item("Item_show_flag10"))
            newRow.Item_show_flag11 = NullToBool(row.Item("Item_show_flag11"))
            newRow.Item_show_flag12 = NullToBool(row.Item("Item_show_flag12"))
            newRow.Item_show_flag13 = NullToBool(row.Item("Item_show_flag13"))
            newRow.Item_show_flag14 = NullToBool(row.Item("Item_show_flag14"))
            newRow.Item_show_flag15 = NullToBool(row.Item("Item_show_flag15"))
            newRow.Item_show_flag16 = NullToBool(row.Item("Item_show_flag16"))
            newRow.Item_show_flag17 = NullToBool(row.Item("Item_show_flag17"))
            newRow.Item_show_flag18 = NullToBool(row.Item("Item_show_flag18"))
            newRow.Item_show_flag19 = NullToBool(row.Item("Item_show_flag19"))
            newRow.Item_show_flag20 = NullToBool(row.Item("Item_show_flag20"))
            newRow.View_mode = NullToZero(row.Item("View_mode"))
            newRow.Zero_suppression_flg = NullToBool(row.Item("Zero_suppression_flg"))
            newRow.Item_seq1 = NullToZero(row.Item("Item_seq1"))
            newRow.Item_seq2 = NullToZero(row.Item("Item_seq2"))
            newRow.Item_seq3 = NullToZero(row.Item("Item_seq3"))
            newRow.Item_seq4 = NullToZero(row.Item("Item_seq4"))
            newRow.Item_seq5 = NullToZero(row.Item("Item_seq5"))
            newRow.Item_seq6 = NullToZero(row.Item("Item_seq6"))
            newRow.Item_seq7 = NullToZero(row.Item("Item_seq7"))
            newRow.Item_seq8 = NullToZero(row.Item("Item_seq8"))
            newRow.Item_seq9 = NullToZero(row.Item("Item_seq9"))
            newRow.Item_seq10 = NullToZero(row.Item("Item_seq10"))
            newRow.Item_seq11 = NullToZero(row.Item("Item_seq11"))
            newRow.Item_seq12 = NullToZero(row.Item("Item_seq12"))
            newRow.Item_seq13 = NullToZero(row.Item("Item_seq13"))
            newRow.Item_seq14 = NullToZero(row.Item("Item_seq14"))
            newRow.Item_seq15 = NullToZero(row.Item("Item_seq15"))
            newRow.Item_seq16 = NullToZero(row.Item("Item_seq16"))
            newRow.Item_seq17 = NullToZero(row.Item("Item_seq17"))
            newRow.Item_seq18 = NullToZero(row.Item("Item_seq18"))
            newRow.Item_seq19 = NullToZero(row.Item("Item_seq19"))
            newRow.Item_seq20 = NullToZero(row.Item("Item_seq20"))
            newRow.Base_id = NullToZero(row.Item("Base_id"))
            newRow.Create_date = NullToDate(row.Item("Create_date"))
            newRow.Create_user_id = NullToZero(row.Item("Create_user_id"))
            newRow.Update_date = NullToDate(row.Item("Update_date"))
            newRow.Update_user_id = NullToZero(row.Item("Update_user_id"))
            ' Data_state is cast to the DataState enum the same way as in the object mappings, so
            ' a NULL becomes the member with value 0.
            newRow.Data_state = CType(NullToZero(row.Item("Data_state")), DS)

            retTable.AddReservation_layout_itemRow(newRow)

        Next

        ' With no matches, the table comes back with no rows.
        Return retTable

    End Function
#End Region

#Region " Insert()の定義 "
    ''' <summary>
    ''' True marks Insert as the default insert method for data binding.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Reservation_layout_item)

        ' Validation runs before any SQL is built. When a rule fails, nothing reaches the database
        ' and the exception message is the text of BrokenRulesList.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list below are positional. Their orders must stay
        ' identical, and a new column must be added to both at the same position.
        sql.Append("INSERT INTO reservation_layout_item (")
        ' The primary key is written exactly as given, so the caller must set
        ' Reservation_layout_item_id first, for example from GetNewID.
        sql.Append("reservation_layout_item_id")
        sql.Append(",reservation_layout_id")
        sql.Append(",exam_room_id")
        sql.Append(",item_show_flag1")
        sql.Append(",item_show_flag2")
        sql.Append(",item_show_flag3")
        sql.Append(",item_show_flag4")
        sql.Append(",item_show_flag5")
        sql.Append(",item_show_flag6")
        sql.Append(",item_show_flag7")
        sql.Append(",item_show_flag8")
        sql.Append(",item_show_flag9")
        sql.Append(",item_show_flag10")
        sql.Append(",item_show_flag11")
        sql.Append(",item_show_flag12")
        sql.Append(",item_show_flag13")
        sql.Append(",item_show_flag14")
        sql.Append(",item_show_flag15")
        sql.Append(",item_show_flag16")
        sql.Append(",item_show_flag17")
        sql.Append(",item_show_flag18")
        sql.Append(",item_show_flag19")
        sql.Append(",item_show_flag20")
        sql.Append(",view_mode")
        sql.Append(",zero_suppression_flg")
        sql.Append(",item_seq1")
        sql.Append(",item_seq2")
        sql.Append(",item_seq3")
        sql.Append(",item_seq4")
        sql.Append(",item_seq5")
        sql.Append(",item_seq6")
        sql.Append(",item_seq7")
        sql.Append(",item_seq8")
        sql.Append(",item_seq9")
        sql.Append(",item_seq10")
        sql.Append(",item_seq11")
        sql.Append(",item_seq12")
        sql.Append(",item_seq13")
        sql.Append(",item_seq14")
        sql.Append(",item_seq15")
        sql.Append(",item_seq16")
        sql.Append(",item_seq17")
        sql.Append(",item_seq18")
        sql.Append(",item_seq19")
        sql.Append(",item_seq20")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        sql.Append(ToSqlValue(biz.Reservation_layout_item_id))
        sql.Append(", " + ToSqlValue(biz.Reservation_layout_id))
        sql.Append(", " + ToSqlValue(biz.Exam_room_id))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag1))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag2))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag3))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag4))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag5))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag6))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag7))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag8))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag9))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag10))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag11))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag12))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag13))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag14))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag15))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag16))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag17))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag18))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag19))
        sql.Append(", " + ToSqlValue(biz.Item_show_flag20))
        sql.Append(", " + ToSqlValue(biz.View_mode))
        sql.Append(", " + ToSqlValue(biz.Zero_suppression_flg))
        sql.Append(", " + ToSqlValue(biz.Item_seq1))
        sql.Append(", " + ToSqlValue(biz.Item_seq2))
        sql.Append(", " + ToSqlValue(biz.Item_seq3))
        sql.Append(", " + ToSqlValue(biz.Item_seq4))
        sql.Append(", " + ToSqlValue(biz.Item_seq5))
        sql.Append(", " + ToSqlValue(biz.Item_seq6))
        sql.Append(", " + ToSqlValue(biz.Item_seq7))
        sql.Append(", " + ToSqlValue(biz.Item_seq8))
        sql.Append(", " + ToSqlValue(biz.Item_seq9))
        sql.Append(", " + ToSqlValue(biz.Item_seq10))
        sql.Append(", " + ToSqlValue(biz.Item_seq11))
        sql.Append(", " + ToSqlValue(biz.Item_seq12))
        sql.Append(", " + ToSqlValue(biz.Item_seq13))
        sql.Append(", " + ToSqlValue(biz.Item_seq14))
        sql.Append(", " + ToSqlValue(biz.Item_seq15))
        sql.Append(", " + ToSqlValue(biz.Item_seq16))
        sql.Append(", " + ToSqlValue(biz.Item_seq17))
        sql.Append(", " + ToSqlValue(biz.Item_seq18))
        sql.Append(", " + ToSqlValue(biz.Item_seq19))
        sql.Append(", " + ToSqlValue(biz.Item_seq20))
        sql.Append(", " + ToSqlValue(biz.Base_id))
        ' Create and update audit values are taken from the object as they are; nothing here
        ' stamps the current time or user.
        sql.Append(", " + ToSqlValue(biz.Create_date))
        sql.Append(", " + ToSqlValue(biz.Create_user_id))
        sql.Append(", " + ToSqlValue(biz.Update_date))
        sql.Append(", " + ToSqlValue(biz.Update_user_id))
        ' Data_state comes from the object, so the new row's state is whatever the caller set.
        sql.Append(", " + ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())

    End Sub
#End Region

#Region " Update()の定義 "
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Reservation_layout_item)

        ' The same validation as Insert: an invalid object throws before the UPDATE is built.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder

        ' Every column except the key is overwritten, including create_date and create_user_id.
        ' The object must therefore carry the values it was read with, or those columns get
        ' replaced.
        sql.Append("UPDATE reservation_layout_item SET ")
        ' AppendLine puts each assignment on its own line. The leading comma on every later
        ' assignment keeps the SET list valid SQL.
        sql.AppendLine(String.Format("reservation_layout_id = {0}", ToSqlValue(biz.Reservation_layout_id)))
        sql.AppendLine(String.Format(", exam_room_id = {0}", ToSqlValue(biz.Exam_room_id)))
        sql.AppendLine(String.Format(", item_show_flag1 = {0}", ToSqlValue(biz.Item_show_flag1)))
        sql.AppendLine(String.Format(", item_show_flag2 = {0}", ToSqlValue(biz.Item_show_flag2)))
        sql.AppendLine(String.Format(", item_show_flag3 = {0}", ToSqlValue(biz.Item_show_flag3)))
        sql.AppendLine(String.Format(", item_show_flag4 = {0}", ToSqlValue(biz.Item_show_flag4)))
        sql.AppendLine(String.Format(", item_show_flag5 = {0}", ToSqlValue(biz.Item_show_flag5)))
        sql.AppendLine(String.Format(", item_show_flag6 = {0}", ToSqlValue(biz.Item_show_flag6)))
        sql.AppendLine(String.Format(", item_show_flag7 = {0}", ToSqlValue(biz.Item_show_flag7)))
        sql.AppendLine(String.Format(", item_show_flag8 = {0}", ToSqlValue(biz.Item_show_flag8)))
        sql.AppendLine(String.Format(", item_show_flag9 = {0}", ToSqlValue(biz.Item_show_flag9)))
        sql.AppendLine(String.Format(", item_show_flag10 = {0}", ToSqlValue(biz.Item_show_flag10)))
        sql.AppendLine(String.Format(", item_show_flag11 = {0}", ToSqlValue(biz.Item_show_flag11)))
        sql.AppendLine(String.Format(", item_show_flag12 = {0}", ToSqlValue(biz.Item_show_flag12)))
        sql.AppendLine(String.Format(", item_show_flag13 = {0}", ToSqlValue(biz.Item_show_flag13)))
        sql.AppendLine(String.Format(", item_show_flag14 = {0}", ToSqlValue(biz.Item_show_flag14)))
        sql.AppendLine(String.Format(", item_show_flag15 = {0}", ToSqlValue(biz.Item_show_flag15)))
        sql.AppendLine(String.Format(", item_show_flag16 = {0}", ToSqlValue(biz.Item_show_flag16)))
        sql.AppendLine(String.Format(", item_show_flag17 = {0}", ToSqlValue(biz.Item_show_flag17)))
        sql.AppendLine(String.Format(", item_show_flag18 = {0}", ToSqlValue(biz.Item_show_flag18)))
        sql.AppendLine(String.Format(", item_show_flag19 = {0}", ToSqlValue(biz.Item_show_flag19)))
        sql.AppendLine(String.Format(", item_show_flag20 = {0}", ToSqlValue(biz.Item_show_flag20)))
        sql.AppendLine(String.Format(", view_mode = {0}", ToSqlValue(biz.View_mode)))
        sql.AppendLine(String.Format(", zero_suppression_flg = {0}", ToSqlValue(biz.Zero_suppression_flg)))
        sql.AppendLine(String.Format(", item_seq1 = {0}", ToSqlValue(biz.Item_seq1)))
        sql.AppendLine(String.Format(", item_seq2 = {0}", ToSqlValue(biz.Item_seq2)))
        sql.AppendLine(String.Format(", item_seq3 = {0}", ToSqlValue(biz.Item_seq3)))
        sql.AppendLine(String.Format(", item_seq4 = {0}", ToSqlValue(biz.Item_seq4)))
        sql.AppendLine(String.Format(", item_seq5 = {0}", ToSqlValue(biz.Item_seq5)))
        sql.AppendLine(String.Format(", item_seq6 = {0}", ToSqlValue(biz.Item_seq6)))
        sql.AppendLine(String.Format(", item_seq7 = {0}", ToSqlValue(biz.Item_seq7)))
        sql.AppendLine(String.Format(", item_seq8 = {0}", ToSqlValue(biz.Item_seq8)))
        sql.AppendLine(String.Format(", item_seq9 = {0}", ToSqlValue(biz.Item_seq9)))
        sql.AppendLine(String.Format(", item_seq10 = {0}", ToSqlValue(biz.Item_seq10)))
        sql.AppendLine(String.Format(", item_seq11 = {0}", ToSqlValue(biz.Item_seq11)))
        sql.AppendLine(String.Format(", item_seq12 = {0}", ToSqlValue(biz.Item_seq12)))
        sql.AppendLine(String.Format(", item_seq13 = {0}", ToSqlValue(biz.Item_seq13)))
        sql.AppendLine(String.Format(", item_seq14 = {0}", ToSqlValue(biz.Item_seq14)))
        sql.AppendLine(String.Format(", item_seq15 = {0}", ToSqlValue(biz.Item_seq15)))
        sql.AppendLine(String.Format(", item_seq16 = {0}", ToSqlValue(biz.Item_seq16)))
        sql.AppendLine(String.Format(", item_seq17 = {0}", ToSqlValue(biz.Item_seq17)))
        sql.AppendLine(String.Format(", item_seq18 = {0}", ToSqlValue(biz.Item_seq18)))
        sql.AppendLine(String.Format(", item_seq19 = {0}", ToSqlValue(biz.Item_seq19)))
        sql.AppendLine(String.Format(", item_seq20 = {0}", ToSqlValue(biz.Item_seq20)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The WHERE clause matches only the key and has no data_state condition, so a soft-deleted
        ' row is updated too. An id with no row makes the UPDATE match nothing.
        sql.Append(String.Format(" WHERE reservation_layout_item_id = {0}", ToSqlValue(biz.Reservation_layout_item_id)))

        DataHandler.Update(sql.ToString())

    End Sub
#End Region

#Region " Delete()の定義 "
    ''' <summary>
    ''' Removes the row physically, unlike the read methods, which only hide rows whose data_state
    ''' is Deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal reservation_layout_item_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM reservation_layout_item WHERE ")
        sql.Append(String.Format("reservation_layout_item_id = {0}", ToSqlValue(reservation_layout_item_id)))

        DataHandler.Delete(sql.ToString())

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM reservation_layout_item")
        ' Unlike GetByWhere, there is no empty-string branch and WHERE is always written. whereSQL
        ' must therefore hold a real condition, and it is inserted as raw SQL text.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub
#End Region

#Region "CountAllの定義"
    Public Shared Function CountAll() As Integer

        ' Counts the same rows that GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", _
        ToSqlValue(DS.Deleted)))

    End Function
#End Region

#Region "CountByWhereの定義"
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM reservation_layout_item ")
        ' An empty whereSQL counts every row, including soft-deleted ones. As with the other
        ' ByWhere methods, the text is inserted unescaped.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return DataHandler.GetScalar(sql.ToString())

    End Function
#End Region

#Region "GetNewID"
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL advances the id sequence and returns the new value. Each call uses up a number
        ' even if no insert follows, so ids can have gaps, but two calls never get the same value.
        sql.Append("SELECT NEXTVAL('reservation_layout_item_reservation_layout_item_id_seq')")

        Return DataHandler.GetScalar(sql.ToString())

    End Function
#End Region

#Region " Custamize part "

#Region " 部屋検診・婦人検診共通 "
    ''' <summary>
    ''' 使用されているレイアウトを取得します。
    ''' </summary>
    ''' <param name="reservation_layout_id">Reservation_layout_id</param>
    ''' <param name="reference_date">Reference date</param>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByExamRoomReservationLayout(ByVal reservation_layout_id As Integer, Optional ByVal view_mode As Common.Enums.CalendarViewMode = Common.Enums.CalendarViewMode.Day1 _
                                          , Optional ByVal reference_date As Date? = Nothing _
                                           , Optional ByVal sStartDay_verite As String = Nothing _
                                          , Optional ByVal sEndDay_verite As String = Nothing) As List(Of Reservation_layout_item)

        Dim sql As New StringBuilder

        ' The shift-filtered query is used only when both date strings are given. If either one is
        ' Nothing, the plain room list is built and the other string is ignored.
        If sStartDay_verite Is Nothing OrElse sEndDay_verite Is Nothing Then
            sql.Append("SELECT r.*")
            sql.Append(", e.gpcode_id as Room_id")
            ' The LEFT JOIN from gpcode keeps every room that passes the WHERE clause. A room with
            ' no layout item for this layout and view mode still yields a row, with its r columns
            ' NULL.
            sql.Append(" FROM gpcode e LEFT JOIN reservation_layout_item r")
            ' The layout id is formatted in directly; it is an Integer, so it needs no quoting.
            sql.Append(String.Format(" ON r.reservation_layout_id = {0}", reservation_layout_id))
            ' The view-mode, not-deleted and room conditions sit in ON rather than WHERE. A
            ' non-matching item therefore only blanks the r columns instead of removing the room.
            sql.Append(String.Format(" AND r.view_mode = {0}", ToSqlValue(view_mode)))
            sql.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(DS.Deleted)))
            sql.Append(" AND r.exam_room_id = e.gpcode_id")
            sql.Append(String.Format(" WHERE e.category_id = {0}", ToSqlValue(Common.Enums.GPCodeCategory.ExamRoom)))
            ' Without a reference date there is no expiry check, so expired rooms are listed too.
            ' With one, a room stays while its expire_date is NULL or on or after that date.
            If reference_date.HasValue Then
                sql.Append(String.Format(" AND (e.expire_date IS NULL OR e.expire_date >= {0})", ToSqlValue(reference_date)))
            End If
            sql.Append(String.Format(" AND e.data_state <> {0}", ToSqlValue(DS.Deleted)))
            ' Rows come back in the rooms' seq order, and that becomes the order of the returned
            ' list.
            sql.Append(" ORDER BY e.seq")
        Else
            sql.Append("SELECT r.*")
            ' e.seq is also selected in this branch so the ORDER BY after the UNION ALL can refer
            ' to it as seq.
            sql.Append(", e.gpcode_id as Room_id, e.seq")
            sql.Append(" FROM gpcode e LEFT JOIN reservation_layout_item r")
            sql.Append(String.Format(" ON r.reservation_layout_id = {0}", reservation_layout_id))
            sql.Append(String.Format(" AND r.view_mode = {0}", ToSqlValue(view_mode)))
            sql.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(DS.Deleted)))
            sql.Append(" AND r.exam_room_id = e.gpcode_id")
            sql.Append(String.Format(" WHERE e.category_id = {0}", ToSqlValue(Common.Enums.GPCodeCategory.ExamRoom)))
            If reference_date.HasValue Then
                sql.Append(String.Format(" AND (e.expire_date IS NULL OR e.expire_date >= {0})", ToSqlValue(reference_date)))
            End If
            sql.Append(String.Format(" AND e.data_state <> {0}", ToSqlValue(DS.Deleted)))
            ' This first half keeps only rooms where ex_item1 equals the text form of a
            ' staff_shift_view data_id with a shift dated inside the range. The shift's
            ' accounting_unit_id, as text, must also equal ex_item2.
            sql.Append(" AND exists (select a.* from staff_shift_view a LEFT JOIN shift sft ON a.shift_id = sft.shift_id ")
            ' The date strings are spliced in as quoted literals with single quotes doubled. Both
            ' ends of the range are inclusive, and the strings must be in a form the database
            ' accepts when compared with a.date.
            sql.Append(" WHERE  a.date >= '" & sStartDay_verite.Replace("'", "''") & "' and a.date <= '" & sEndDay_verite.Replace("'", "''") & "' and e.ex_item1 = a.data_id::text AND e.ex_item2 = sft.accounting_unit_id::text )")
            ' UNION ALL keeps any duplicates. The second half adds the rooms that have no ex_item1
            ' and skips the shift check for them.
            sql.Append(" UNION ALL")

            sql.Append(" SELECT r.*")
            sql.Append(", e.gpcode_id as Room_id, e.seq")
            sql.Append(" FROM gpcode e LEFT JOIN reservation_layout_item r")
            sql.Append(String.Format(" ON r.reservation_layout_id = {0}", reservation_layout_id))
            sql.Append(String.Format(" AND r.view_mode = {0}", ToSqlValue(view_mode)))
            sql.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(DS.Deleted)))
            sql.Append(" AND r.exam_room_id = e.gpcode_id")
            sql.Append(String.Format(" WHERE e.category_id = {0}", ToSqlValue(Common.Enums.GPCodeCategory.ExamRoom)))
            If reference_date.HasValue Then
                sql.Append(String.Format(" AND (e.expire_date IS NULL OR e.expire_date >= {0})", ToSqlValue(reference_date)))
            End If
            sql.Append(String.Format(" AND e.data_state <> {0}", ToSqlValue(DS.Deleted)))
            ' coalesce treats a NULL ex_item1 and an empty one alike, so rooms without that link
            ' are kept whatever the date range.
            sql.Append(" AND coalesce(e.ex_item1, '') = ''")
            ' The ORDER BY applies to the combined result, so rooms from both halves are
            ' interleaved by seq.
            sql.Append(" ORDER BY seq")

        End If


        Dim TBL As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizArray As New List(Of Reservation_layout_item)
        ' firstitemrow ends up as the last row in list order whose Item_seq1 or Item_seq2 is above
        ' zero, because each match overwrites the one before.
        Dim firstitemrow As DataRow = Nothing

        For Each row As DataRow In TBL.Rows
            Dim biz As New Reservation_layout_item

            ' The ids come from r, so they are 0 for a room without a layout item. Exam_room_id
            ' comes from Room_id and is therefore set on every object.
            biz.Reservation_layout_id = NullToZero(row.Item("Reservation_layout_id"))
            biz.Reservation_layout_item_id = NullToZero(row.Item("Reservation_layout_item_id"))
            biz.Exam_room_id = NullToZero(row.Item("Room_id"))
            biz.Item_show_flag1 = NullToBool(row.Item("Item_show_flag1"))
            biz.Item_show_flag2 = NullToBool(row.Item("Item_show_flag2"))
            biz.Item_show_flag3 = NullToBool(row.Item("Item_show_flag3"))
            biz.Item_show_flag4 = NullToBool(row.Item("Item_show_flag4"))
            biz.Item_show_flag5 = NullToBool(row.Item("Item_show_flag5"))
            biz.Item_show_flag6 = NullToBool(row.Item("Item_show_flag6"))
            biz.Item_show_flag7 = NullToBool(row.Item("Item_show_flag7"))
            biz.Item_show_flag8 = NullToBool(row.Item("Item_show_flag8"))
            biz.Item_show_flag9 = NullToBool(row.Item("Item_show_flag9"))
            biz.Item_show_flag10 = NullToBool(row.Item("Item_show_flag10"))
            biz.Item_show_flag11 = NullToBool(row.Item("Item_show_flag11"))
            biz.Item_show_flag12 = NullToBool(row.Item("Item_show_flag12"))
            biz.Item_show_flag13 = NullToBool(row.Item("Item_show_flag13"))
            biz.Item_show_flag14 = NullToBool(row.Item("Item_show_flag14"))
            biz.Item_show_flag15 = NullToBool(row.Item("Item_show_flag15"))
            biz.Item_show_flag16 = NullToBool(row.Item("Item_show_flag16"))
            biz.Item_show_flag17 = NullToBool(row.Item("Item_show_flag17"))
            biz.Item_show_flag18 = NullToBool(row.Item("Item_show_flag18"))
            biz.Item_show_flag19 = NullToBool(row.Item("Item_show_flag19"))
            biz.Item_show_flag20 = NullToBool(row.Item("Item_show_flag20"))

            ' The view mode, zero-suppression flag and the twenty Item_seq values are read through
            ' RowToBizCommon. That way the same set can later be copied from another row onto the
            ' first object.
            RowToBizCommon(biz, row)

            ' For a room without a layout item these fields come from NULL r columns, so they
            ' become 0 or the NullToDate default.
            biz.Base_id = NullToZero(row.Item("Base_id"))
            biz.Create_date = NullToDate(row.Item("Create_date"))
            biz.Create_user_id = NullToZero(row.Item("Create_user_id"))
            biz.Update_date = NullToDate(row.Item("Update_date"))
            biz.Update_user_id = NullToZero(row.Item("Update_user_id"))
            biz.Data_state = CType(NullToZero(row.Item("Data_state")), DS)

            bizArray.Add(biz)

            ' The test passes when either Item_seq1 or Item_seq2 is positive. Rows with both at
            ' zero or below, including every room without a layout item, are skipped.
            If Not (biz.Item_seq1 <= 0 AndAlso biz.Item_seq2 <= 0) Then
                firstitemrow = row
            End If

        Next

        ' If some row had positive sequence values and the first object has Item_seq1 and
        ' Item_seq2 both 0, the first object takes that row's common settings. Example: rooms A, B
        ' and C in seq order, where only B has an item, with seq1 3 and seq2 1. firstitemrow is B,
        ' so A receives B's View_mode, Zero_suppression_flg and Item_seq1 to 20, and keeps its own
        ' ids and show flags. A set firstitemrow means the list has at least one element.
        If firstitemrow IsNot Nothing AndAlso bizArray(0).Item_seq1 = 0 AndAlso bizArray(0).Item_seq2 = 0 Then
            RowToBizCommon(bizArray(0), firstitemrow)
        End If

        ' The list holds one object per qualifying room, in seq order, and is empty when no room
        ' qualifies.
        Return bizArray

    End Function

    ''' <summary>
    ''' Overwrites biz's View_mode, Zero_suppression_flg and Item_seq1 to 20 with the values in row,
    ''' and leaves ids, show flags and audit fields alone. The row must contain these columns; a
    ''' NULL becomes 0 or False.
    ''' </summary>
    Private Shared Sub RowToBizCommon(ByVal biz As Reservation_layout_item, ByVal row As DataRow)

        biz.View_mode = NullToZero(row.Item("View_mode"))
        biz.Zero_suppression_flg = NullToBool(row.Item("Zero_suppression_flg"))
        biz.Item_seq1 = NullToZero(row.Item("Item_seq1"))
        biz.Item_seq2 = NullToZero(row.Item("Item_seq2"))
        biz.Item_seq3 = NullToZero(row.Item("Item_seq3"))
        biz.Item_seq4 = NullToZero(row.Item("Item_seq4"))
        biz.Item_seq5 = NullToZero(row.Item("Item_seq5"))
        biz.Item_seq6 = NullToZero(row.Item("Item_seq6"))
        biz.Item_seq7 = NullToZero(row.Item("Item_seq7"))
        biz.Item_seq8 = NullToZero(row.Item("Item_seq8"))
        biz.Item_seq9 = NullToZero(row.Item("Item_seq9"))
        biz.Item_seq10 = NullToZero(row.Item("Item_seq10"))
        biz.Item_seq11 = NullToZero(row.Item("Item_seq11"))
        biz.Item_seq12 = NullToZero(row.Item("Item_seq12"))
        biz.Item_seq13 = NullToZero(row.Item("Item_seq13"))
        biz.Item_seq14 = NullToZero(row.Item("Item_seq14"))
        biz.Item_seq15 = NullToZero(row.Item("Item_seq15"))
        biz.Item_seq16 = NullToZero(row.Item("Item_seq16"))
        biz.Item_seq17 = NullToZero(row.Item("Item_seq17"))
        biz.Item_seq18 = NullToZero(row.Item("Item_seq18"))
        biz.Item_seq19 = NullToZero(row.Item("Item_seq19"))
        biz.Item_seq20 = NullToZero(row.Item("Item_seq20"))

    End Sub
#End Region

#Region " 総合診療・OB診療共通 "
    ''' <summary>
    ''' 使用されているレイアウトを取得します。
    ''' </summary>
    ''' <param name="reservation_layout_id">Reservation_layout_id</param>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByStaffReservationLayout(ByVal reservation_layout_id As Integer, Optional ByVal view_mode As Common.Enums.CalendarViewMode = Common.Enums.CalendarViewMode.Day1) As List(Of Reservation_layout_item)

        Dim sql As New StringBuilder

        ' The list is built from staff rather than from gpcode. Each staff member whose job
        ' qualifies yields one row, left-joined to this layout's items for the view mode.
        sql.Append("SELECT r.*,")
        ' Room_id is 900000000 plus staff_id, so staff_id 15 gives 900000015. The join below
        ' matches r.exam_room_id against the same sum, so the two constants must stay equal for
        ' items to be found.
        sql.Append(String.Format(" {0} + s.staff_id AS Room_id", 900000000))
        ' The INNER JOIN drops staff whose position has no staff_job row with display_flag2 = 1,
        ' or whose job row is soft-deleted.
        sql.Append(" FROM staff s INNER JOIN staff_job j")
        sql.Append(String.Format(" ON j.display_flag2 = {0}", 1))
        sql.Append(" AND j.staff_job_id = s.position_id")
        sql.Append(String.Format(" AND j.data_state <> {0}", ToSqlValue(DS.Deleted)))
        sql.Append(" LEFT JOIN reservation_layout_item r")
        ' As in the exam-room query, the item conditions sit in ON, so staff without a matching
        ' item still appear with NULL r columns.
        sql.Append(String.Format(" ON r.reservation_layout_id = {0}", reservation_layout_id))
        sql.Append(String.Format(" AND r.view_mode = {0}", ToSqlValue(view_mode)))
        sql.Append(String.Format(" AND r.data_state <> {0}", ToSqlValue(DS.Deleted)))
        sql.Append(String.Format(" AND r.exam_room_id = {0} + s.staff_id", 900000000))
        ' Only the staff row's own data_state is checked; unlike the exam-room query, there is no
        ' expiry or date filter.
        sql.Append(String.Format(" WHERE s.data_state <> {0}", ToSqlValue(DS.Deleted)))
        ' The result follows staff seq order, and that becomes the order of the returned list.
        sql.Append(" ORDER BY s.seq")

        Dim TBL As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizArray As New List(Of Reservation_layout_item)
        Dim firstitemrow As DataRow = Nothing

        For Each row As DataRow In TBL.Rows
            Dim biz As New Reservation_layout_item

            biz.Reservation_layout_id = NullToZero(row.Item("Reservation_layout_id"))
            biz.Reservation_layout_item_id = NullToZero(row.Item("Reservation_layout_item_id"))
            ' Exam_room_id gets the computed Room_id, so an object exists for every listed staff
            ' member even without a layout item, while its ids stay 0.
            biz.Exam_room_id = NullToZero(row.Item("Room_id"))
            biz.Item_show_flag1 = NullToBool(row.Item("Item_show_flag1"))
            biz.Item_show_flag2 = NullToBool(row.Item("Item_show_flag2"))
            biz.Item_show_flag3 = NullToBool(row.Item("Item_show_flag3"))
            biz.Item_show_flag4 = NullToBool(row.Item("Item_show_flag4"))
            biz.Item_show_flag5 = NullToBool(row.Item("Item_show_flag5"))
            biz.Item_show_flag6 = NullToBool(row.Item("Item_show_flag6"))
            biz.Item_show_flag7 = NullToBool(row.Item("Item_show_flag7"))
            biz.Item_show_flag8 = NullToBool(row.Item("Item_show_flag8"))
            biz.Item_show_flag9 = NullToBool(row.Item("Item_show_flag9"))
            biz.Item_show_flag10 = NullToBool(row.Item("Item_show_flag10"))
            biz.Item_show_flag11 = NullToBool(row.Item("Item_show_flag11"))
            biz.Item_show_flag12 = NullToBool(row.Item("Item_show_flag12"))
            biz.Item_show_flag13 = NullToBool(row.Item("Item_show_flag13"))
            biz.Item_show_flag14 = NullToBool(row.Item("Item_show_flag14"))
            biz.Item_show_flag15 = NullToBool(row.Item("Item_show_flag15"))
            biz.Item_show_flag16 = NullToBool(row.Item("Item_show_flag16"))
            biz.Item_show_flag17 = NullToBool(row.Item("Item_show_flag17"))
            biz.Item_show_flag18 = NullToBool(row.Item("Item_show_flag18"))
            biz.Item_show_flag19 = NullToBool(row.Item("Item_show_flag19"))
            biz.Item_show_flag20 = NullToBool(row.Item("Item_show_flag20"))

            ' Reads the shared settings through the same helper, so they can be copied onto the
            ' first object afterwards.
            RowToBizCommon(biz, row)

            biz.Base_id = NullToZero(row.Item("Base_id"))
            biz.Create_date = NullToDate(row.Item("Create_date"))
            biz.Create_user_id = NullToZero(row.Item("Create_user_id"))
            biz.Update_date = NullToDate(row.Item("Update_date"))
            biz.Update_user_id = NullToZero(row.Item("Update_user_id"))
            biz.Data_state = CType(NullToZero(row.Item("Data_state")), DS)

            bizArray.Add(biz)

            ' The same rule as in GetByExamRoomReservationLayout applies: the last row with a
            ' positive Item_seq1 or Item_seq2 becomes the source row.
            If Not (biz.Item_seq1 <= 0 AndAlso biz.Item_seq2 <= 0) Then
                firstitemrow = row
            End If

        Next

        ' The first staff member's object takes that row's view mode, zero suppression and
        ' sequence values only when its own Item_seq1 and Item_seq2 are both exactly 0.
        If firstitemrow IsNot Nothing AndAlso bizArray(0).Item_seq1 = 0 AndAlso bizArray(0).Item_seq2 = 0 Then
            RowToBizCommon(bizArray(0), firstitemrow)
        End If

        ' Returns an empty list when no staff member qualifies.
        Return bizArray

    End Function
#End Region

#End Region

End Class

End Namespace
