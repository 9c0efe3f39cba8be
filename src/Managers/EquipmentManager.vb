Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers


''' <summary>
''' Gives shared read, write and count access to the equipment table by building SQL text and
''' passing it to DataHandler. Rows come back as Equipment objects, as Equipment lists or as a typed
''' EquipmentTable. Rows are keyed by equipment_code plus start_date, so one code can have several
''' rows covering different date ranges. Most reads skip rows whose data_state equals
''' DataState.Deleted. The Delete methods instead remove rows physically.
''' </summary>
Public NotInheritable Class EquipmentManager


#Region "Constructor"

    ''' <summary>
    ''' Every member is Shared, so an instance holds no state. The constructor only lets the type be
    ''' created, for example by tools that use the System.ComponentModel DataObjectMethod attributes
    ''' on the methods below.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Public Methods"

#Region "Select"

    ''' <summary>
    ''' Looks up one row by its full key, equipment_code and start_date. It returns Nothing when
    ''' that key does not exist or when the row is marked Deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal equipment_code As String, ByVal start_date As Date) As Equipment

        ' The key values and the Deleted marker become SQL text through Utility.ToSqlValue and are
        ' spliced into the statement. This applies to every method in the class; no parameter
        ' objects are used anywhere.
        Dim sqlSB As New StringBuilder
        sqlSB.Append("SELECT * FROM equipment WHERE ")
        sqlSB.Append(String.Format("equipment_code = {0}", Utility.ToSqlValue(equipment_code)))
        sqlSB.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
        ' Rows with data_state set to Deleted stay in the table but are treated as absent here. A
        ' key that Delete has not physically removed can therefore still return Nothing.
        sqlSB.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))


        ' DataHandler runs the text and hands back a plain DataTable. Column values are then read
        ' by name, so a renamed database column fails at the dr(...) lookup and not at query time.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSB.ToString)

        ' Return Nothing if no record is found
        If dt.Rows.Count = 0 Then Return Nothing

        ' The key should match at most one row, and only the first row is mapped. If duplicate
        ' keys existed, the others would be silently ignored.
        Dim dr As DataRow = dt.Rows(0)
        Dim t As New Equipment

        ' Each column goes through a Utility converter chosen to match the property's type on
        ' Equipment: string, integer, decimal, date or boolean. This same 45-column mapping is
        ' repeated in GetByWhere, GetTableByWhere, GetByEquipmentData and
        ' GetByEquipmentData_MaxEndDate. A new or changed column must be edited in every copy, and
        ' in Insert and Update as well.
        t.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
        t.Master_kind = Utility.NullToString(dr("Master_kind"))
        t.Equipment_code = Utility.NullToString(dr("Equipment_code"))
        t.Equipment_name_keta = Utility.NullToZero(dr("Equipment_name_keta"))
        t.Equipment_name = Utility.NullToString(dr("Equipment_name"))
        t.Equipment_kananame_keta = Utility.NullToZero(dr("Equipment_kananame_keta"))
        t.Equipment_kananame = Utility.NullToString(dr("Equipment_kananame"))
        t.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
        t.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
        t.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
        t.Amount_kind = Utility.NullToString(dr("Amount_kind"))
        t.Amount = Utility.NullToZeroD(dr("Amount"))
        t.Nameshiyou_kbn = Utility.NullToString(dr("Nameshiyou_kbn"))
        t.Age_kasan_kbn = Utility.NullToString(dr("Age_kasan_kbn"))
        t.Lower_age = Utility.NullToString(dr("Lower_age"))
        t.Upper_age = Utility.NullToString(dr("Upper_age"))
        t.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
        t.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
        t.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
        t.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
        t.Sanso_kbn = Utility.NullToString(dr("Sanso_kbn"))
        t.Material_kbn1 = Utility.NullToString(dr("Material_kbn1"))
        t.Upper_price = Utility.NullToString(dr("Upper_price"))
        t.Upper_point = Utility.NullToZero(dr("Upper_point"))
        t.Yobi1 = Utility.NullToString(dr("Yobi1"))
        t.Order_no = Utility.NullToZero(dr("Order_no"))
        t.Haishikanren = Utility.NullToZero(dr("Haishikanren"))
        t.Henkou_date = Utility.NullToString(dr("Henkou_date"))
        t.Keika_date = Utility.NullToString(dr("Keika_date"))
        t.Haishi_date = Utility.NullToString(dr("Haishi_date"))
        t.Kokuji_beppyou_no = Utility.NullToZero(dr("Kokuji_beppyou_no"))
        t.Kokuji_kubun_no = Utility.NullToZero(dr("Kokuji_kubun_no"))
        t.Dpc = Utility.NullToString(dr("Dpc"))
        t.Yobi2 = Utility.NullToString(dr("Yobi2"))
        t.Yobi3 = Utility.NullToString(dr("Yobi3"))
        t.Yobi4 = Utility.NullToString(dr("Yobi4"))
        t.Base_name = Utility.NullToString(dr("Base_name"))
        t.Start_date = Utility.NullToDate(dr("Start_date"))
        t.End_date = Utility.NullToDate(dr("End_date"))
        t.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
        t.Create_date = Utility.NullToDate(dr("Create_date"))
        t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        t.Update_date = Utility.NullToDate(dr("Update_date"))
        t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        t.Data_state = Utility.NullToZero(dr("Data_state"))


        Return t
    End Function

    ''' <summary>
    ''' Returns every row matching a caller-written SQL condition, mapped to Equipment objects. The
    ''' result is an empty list, never Nothing, when no row matches. No data_state filter is added,
    ''' so the caller must include one to hide deleted rows.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Equipment)

        Dim sqlSB As New StringBuilder
        sqlSB.Append("SELECT * FROM equipment")
        ' An empty string selects the whole table, including deleted rows. Passing Nothing throws
        ' a NullReferenceException at .Length. Because the text is appended after WHERE, it may
        ' also carry an ORDER BY clause; GetAll relies on this.
        If whereSQL.Length > 0 Then
            sqlSB.Append(" WHERE ")
            sqlSB.Append(whereSQL)
        End If

        ' The list follows the row order returned by the database. Without an ORDER BY in
        ' whereSQL, that order is not guaranteed.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSB.ToString)
        Dim al As New List(Of Equipment)

        ' Each DataRow gets a fresh Equipment object, so the returned list shares no instances
        ' with any later call.
        For Each dr As DataRow In dt.Rows

            Dim t As New Equipment

            t.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            t.Master_kind = Utility.NullToString(dr("Master_kind"))
            t.Equipment_code = Utility.NullToString(dr("Equipment_code"))
            t.Equipment_name_keta = Utility.NullToZero(dr("Equipment_name_keta"))
            t.Equipment_name = Utility.NullToString(dr("Equipment_name"))
            t.Equipment_kananame_keta = Utility.NullToZero(dr("Equipment_kananame_keta"))
            t.Equipment_kananame = Utility.NullToString(dr("Equipment_kananame"))
            t.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
            t.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
            t.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
            t.Amount_kind = Utility.NullToString(dr("Amount_kind"))
            t.Amount = Utility.NullToZeroD(dr("Amount"))
            t.Nameshiyou_kbn = Utility.NullToString(dr("Nameshiyou_kbn"))
            t.Age_kasan_kbn = Utility.NullToString(dr("Age_kasan_kbn"))
            t.Lower_age = Utility.NullToString(dr("Lower_age"))
            t.Upper_age = Utility.NullToString(dr("Upper_age"))
            t.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
            t.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
            t.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
            t.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
            t.Sanso_kbn = Utility.NullToString(dr("Sanso_kbn"))
            t.Material_kbn1 = Utility.NullToString(dr("Material_kbn1"))
            t.Upper_price = Utility.NullToString(dr("Upper_price"))
            t.Upper_point = Utility.NullToZero(dr("Upper_point"))
            t.Yobi1 = Utility.NullToString(dr("Yobi1"))
            t.Order_no = Utility.NullToZero(dr("Order_no"))
            t.Haishikanren = Utility.NullToZero(dr("Haishikanren"))
            t.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            t.Keika_date = Utility.NullToString(dr("Keika_date"))
            t.Haishi_date = Utility.NullToString(dr("Haishi_date"))
            t.Kokuji_beppyou_no = Utility.NullToZero(dr("Kokuji_beppyou_no"))
            t.Kokuji_kubun_no = Utility.NullToZero(dr("Kokuji_kubun_no"))
            t.Dpc = Utility.NullToString(dr("Dpc"))
            t.Yobi2 = Utility.NullToString(dr("Yobi2"))
            t.Yobi3 = Utility.NullToString(dr("Yobi3"))
            t.Yobi4 = Utility.NullToString(dr("Yobi4"))
            t.Base_name = Utility.NullToString(dr("Base_name"))
            t.Start_date = Utility.NullToDate(dr("Start_date"))
            t.End_date = Utility.NullToDate(dr("End_date"))
            t.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            t.Create_date = Utility.NullToDate(dr("Create_date"))
            t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            t.Update_date = Utility.NullToDate(dr("Update_date"))
            t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            t.Data_state = Utility.NullToZero(dr("Data_state"))

            al.Add(t)
        Next

        Return al
    End Function

    ''' <summary>
    ''' Gets all data as a typed DataTable. Useful for databinding.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As EquipmentTable
        ' All records that are not deleted
        Return GetTableByWhere(String.Format("data_state <> {0}", _
                                                      Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Gets matching rows as a typed DataTable. Useful for databinding.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As EquipmentTable

        ' This builds the same statement as GetByWhere, with the same empty-string and Nothing
        ' behaviour for whereSQL. The rows are then copied into a typed table for data binding.
        Dim sqlSB As New StringBuilder
        sqlSB.Append("SELECT * FROM equipment")
        If whereSQL.Length > 0 Then
            sqlSB.Append(" WHERE ")
            sqlSB.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sqlSB.ToString)
        ' A new EquipmentTable is filled here rather than returning dt. Binding code then sees the
        ' typed columns and properties instead of the untyped result set.
        Dim tbl As New EquipmentTable

        For Each dr As DataRow In dt.Rows
            ' NewEquipmentRow creates a row with the table's schema but leaves it detached. It is
            ' not part of tbl until AddEquipmentRow runs at the end of the loop.
            Dim t As EquipmentRow = tbl.NewEquipmentRow

            t.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            t.Master_kind = Utility.NullToString(dr("Master_kind"))
            t.Equipment_code = Utility.NullToString(dr("Equipment_code"))
            t.Equipment_name_keta = Utility.NullToZero(dr("Equipment_name_keta"))
            t.Equipment_name = Utility.NullToString(dr("Equipment_name"))
            t.Equipment_kananame_keta = Utility.NullToZero(dr("Equipment_kananame_keta"))
            t.Equipment_kananame = Utility.NullToString(dr("Equipment_kananame"))
            t.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
            t.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
            t.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
            t.Amount_kind = Utility.NullToString(dr("Amount_kind"))
            t.Amount = Utility.NullToZeroD(dr("Amount"))
            t.Nameshiyou_kbn = Utility.NullToString(dr("Nameshiyou_kbn"))
            t.Age_kasan_kbn = Utility.NullToString(dr("Age_kasan_kbn"))
            t.Lower_age = Utility.NullToString(dr("Lower_age"))
            t.Upper_age = Utility.NullToString(dr("Upper_age"))
            t.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
            t.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
            t.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
            t.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
            t.Sanso_kbn = Utility.NullToString(dr("Sanso_kbn"))
            t.Material_kbn1 = Utility.NullToString(dr("Material_kbn1"))
            t.Upper_price = Utility.NullToString(dr("Upper_price"))
            t.Upper_point = Utility.NullToZero(dr("Upper_point"))
            t.Yobi1 = Utility.NullToString(dr("Yobi1"))
            t.Order_no = Utility.NullToZero(dr("Order_no"))
            t.Haishikanren = Utility.NullToZero(dr("Haishikanren"))
            t.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            t.Keika_date = Utility.NullToString(dr("Keika_date"))
            t.Haishi_date = Utility.NullToString(dr("Haishi_date"))
            t.Kokuji_beppyou_no = Utility.NullToZero(dr("Kokuji_beppyou_no"))
            t.Kokuji_kubun_no = Utility.NullToZero(dr("Kokuji_kubun_no"))
            t.Dpc = Utility.NullToString(dr("Dpc"))
            t.Yobi2 = Utility.NullToString(dr("Yobi2"))
            t.Yobi3 = Utility.NullToString(dr("Yobi3"))
            t.Yobi4 = Utility.NullToString(dr("Yobi4"))
            t.Base_name = Utility.NullToString(dr("Base_name"))
            t.Start_date = Utility.NullToDate(dr("Start_date"))
            t.End_date = Utility.NullToDate(dr("End_date"))
            t.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            t.Create_date = Utility.NullToDate(dr("Create_date"))
            t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            t.Update_date = Utility.NullToDate(dr("Update_date"))
            t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            t.Data_state = Utility.NullToZero(dr("Data_state"))

            ' Without this call the filled row would be discarded, and the returned table would
            ' hold none of the query's rows.
            tbl.AddEquipmentRow(t)
        Next

        Return tbl
    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' Writes one new row from a business object. The object is validated first, so invalid data
    ''' never reaches the database.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Equipment)

        ' An invalid object raises InvalidBusinessObjectException carrying its broken-rules text,
        ' and no SQL is built or run.
        If Not biz.IsValid Then _
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sqlSB As New StringBuilder
        ' The 45 column names below are paired by position with the 45 values after VALUES.
        ' Adding, removing or reordering a column on one side without the other shifts every later
        ' value into the wrong column, or makes the counts differ.
        sqlSB.Append("INSERT INTO equipment (")
        sqlSB.Append("henkou_kbn")
        sqlSB.Append(",master_kind")
        sqlSB.Append(",equipment_code")
        sqlSB.Append(",equipment_name_keta")
        sqlSB.Append(",equipment_name")
        sqlSB.Append(",equipment_kananame_keta")
        sqlSB.Append(",equipment_kananame")
        sqlSB.Append(",kikaku_code")
        sqlSB.Append(",kikaku_name_keta")
        sqlSB.Append(",kikaku_name")
        sqlSB.Append(",amount_kind")
        sqlSB.Append(",amount")
        sqlSB.Append(",nameshiyou_kbn")
        sqlSB.Append(",age_kasan_kbn")
        sqlSB.Append(",lower_age")
        sqlSB.Append(",upper_age")
        sqlSB.Append(",old_amount_kind")
        sqlSB.Append(",old_amount")
        sqlSB.Append(",kanjihenkou_kbn")
        sqlSB.Append(",kanahenkou_kbn")
        sqlSB.Append(",sanso_kbn")
        sqlSB.Append(",material_kbn1")
        sqlSB.Append(",upper_price")
        sqlSB.Append(",upper_point")
        sqlSB.Append(",yobi1")
        sqlSB.Append(",order_no")
        sqlSB.Append(",haishikanren")
        sqlSB.Append(",henkou_date")
        sqlSB.Append(",keika_date")
        sqlSB.Append(",haishi_date")
        sqlSB.Append(",kokuji_beppyou_no")
        sqlSB.Append(",kokuji_kubun_no")
        sqlSB.Append(",dpc")
        sqlSB.Append(",yobi2")
        sqlSB.Append(",yobi3")
        sqlSB.Append(",yobi4")
        sqlSB.Append(",base_name")
        sqlSB.Append(",start_date")
        sqlSB.Append(",end_date")
        sqlSB.Append(",hidden_flag")
        sqlSB.Append(",create_date")
        sqlSB.Append(",create_user_id")
        sqlSB.Append(",update_date")
        sqlSB.Append(",update_user_id")
        sqlSB.Append(",data_state")
        sqlSB.Append(")")

        ' The first value has no leading separator and every later one starts with ", ". This
        ' keeps the list well formed without trimming a trailing comma.
        sqlSB.Append(" VALUES (")
        sqlSB.Append(Utility.ToSqlValue(biz.Henkou_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Master_kind))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Equipment_code))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Equipment_name_keta))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Equipment_name))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Equipment_kananame_keta))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Equipment_kananame))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kikaku_code))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kikaku_name_keta))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kikaku_name))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Amount_kind))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Amount))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Nameshiyou_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Age_kasan_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Lower_age))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Upper_age))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Old_amount_kind))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Old_amount))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kanjihenkou_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kanahenkou_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Sanso_kbn))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Material_kbn1))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Upper_price))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Upper_point))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Yobi1))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Order_no))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Haishikanren))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Keika_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kokuji_beppyou_no))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Kokuji_kubun_no))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Dpc))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Yobi2))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Yobi3))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Yobi4))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Base_name))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.End_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Hidden_flag))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sqlSB.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlSB.Append(")")

        ' The key (equipment_code, start_date) comes from the object as given. Whatever
        ' DataHandler does on a duplicate key decides the outcome, since nothing here checks for
        ' an existing row first.
        DataHandler.Insert(sqlSB.ToString)
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Overwrites every non-key column of the row identified by the object's equipment_code and
    ''' start_date. The object is validated first, exactly as in Insert.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Overloads Shared Sub Update(ByVal biz As FENDAZA.Models.Equipment)

        If Not biz.IsValid Then _
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sqlSB As New StringBuilder
        ' The SET list covers 43 columns: the 45 used by Insert minus equipment_code and
        ' start_date. Those two only appear in the WHERE clause, so this method cannot change a
        ' row's key. Changing Start_date on the object makes the statement target a different row,
        ' or none.
        sqlSB.Append("UPDATE equipment SET ")

        ' The first assignment has no leading comma and each later one starts with ", ".
        ' AppendLine only inserts line breaks, which the SQL treats as whitespace.
        sqlSB.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
        sqlSB.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
        sqlSB.AppendLine(String.Format(", equipment_name_keta = {0}", Utility.ToSqlValue(biz.Equipment_name_keta)))
        sqlSB.AppendLine(String.Format(", equipment_name = {0}", Utility.ToSqlValue(biz.Equipment_name)))
        sqlSB.AppendLine(String.Format(", equipment_kananame_keta = {0}", Utility.ToSqlValue(biz.Equipment_kananame_keta)))
        sqlSB.AppendLine(String.Format(", equipment_kananame = {0}", Utility.ToSqlValue(biz.Equipment_kananame)))
        sqlSB.AppendLine(String.Format(", kikaku_code = {0}", Utility.ToSqlValue(biz.Kikaku_code)))
        sqlSB.AppendLine(String.Format(", kikaku_name_keta = {0}", Utility.ToSqlValue(biz.Kikaku_name_keta)))
        sqlSB.AppendLine(String.Format(", kikaku_name = {0}", Utility.ToSqlValue(biz.Kikaku_name)))
        sqlSB.AppendLine(String.Format(", amount_kind = {0}", Utility.ToSqlValue(biz.Amount_kind)))
        sqlSB.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
        sqlSB.AppendLine(String.Format(", nameshiyou_kbn = {0}", Utility.ToSqlValue(biz.Nameshiyou_kbn)))
        sqlSB.AppendLine(String.Format(", age_kasan_kbn = {0}", Utility.ToSqlValue(biz.Age_kasan_kbn)))
        sqlSB.AppendLine(String.Format(", lower_age = {0}", Utility.ToSqlValue(biz.Lower_age)))
        sqlSB.AppendLine(String.Format(", upper_age = {0}", Utility.ToSqlValue(biz.Upper_age)))
        sqlSB.AppendLine(String.Format(", old_amount_kind = {0}", Utility.ToSqlValue(biz.Old_amount_kind)))
        sqlSB.AppendLine(String.Format(", old_amount = {0}", Utility.ToSqlValue(biz.Old_amount)))
        sqlSB.AppendLine(String.Format(", kanjihenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanjihenkou_kbn)))
        sqlSB.AppendLine(String.Format(", kanahenkou_kbn = {0}", Utility.ToSqlValue(biz.Kanahenkou_kbn)))
        sqlSB.AppendLine(String.Format(", sanso_kbn = {0}", Utility.ToSqlValue(biz.Sanso_kbn)))
        sqlSB.AppendLine(String.Format(", material_kbn1 = {0}", Utility.ToSqlValue(biz.Material_kbn1)))
        sqlSB.AppendLine(String.Format(", upper_price = {0}", Utility.ToSqlValue(biz.Upper_price)))
        sqlSB.AppendLine(String.Format(", upper_point = {0}", Utility.ToSqlValue(biz.Upper_point)))
        sqlSB.AppendLine(String.Format(", yobi1 = {0}", Utility.ToSqlValue(biz.Yobi1)))
        sqlSB.AppendLine(String.Format(", order_no = {0}", Utility.ToSqlValue(biz.Order_no)))
        sqlSB.AppendLine(String.Format(", haishikanren = {0}", Utility.ToSqlValue(biz.Haishikanren)))
        sqlSB.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
        sqlSB.AppendLine(String.Format(", keika_date = {0}", Utility.ToSqlValue(biz.Keika_date)))
        sqlSB.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
        sqlSB.AppendLine(String.Format(", kokuji_beppyou_no = {0}", Utility.ToSqlValue(biz.Kokuji_beppyou_no)))
        sqlSB.AppendLine(String.Format(", kokuji_kubun_no = {0}", Utility.ToSqlValue(biz.Kokuji_kubun_no)))
        sqlSB.AppendLine(String.Format(", dpc = {0}", Utility.ToSqlValue(biz.Dpc)))
        sqlSB.AppendLine(String.Format(", yobi2 = {0}", Utility.ToSqlValue(biz.Yobi2)))
        sqlSB.AppendLine(String.Format(", yobi3 = {0}", Utility.ToSqlValue(biz.Yobi3)))
        sqlSB.AppendLine(String.Format(", yobi4 = {0}", Utility.ToSqlValue(biz.Yobi4)))
        sqlSB.AppendLine(String.Format(", base_name = {0}", Utility.ToSqlValue(biz.Base_name)))
        sqlSB.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sqlSB.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
        sqlSB.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sqlSB.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sqlSB.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sqlSB.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sqlSB.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' The row is located by the same two-part key used by GetByPrimaryKey and Delete.
        sqlSB.Append(String.Format(" WHERE equipment_code = {0}", Utility.ToSqlValue(biz.Equipment_code)))
        sqlSB.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

        ' If no row has this key, the UPDATE simply affects nothing. No exception is raised here
        ' for a missing row.
        DataHandler.Update(sqlSB.ToString)
    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Physically removes the single row with this equipment_code and start_date, whatever its
    ''' data_state. The select methods, by contrast, only hide rows marked Deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal equipment_code As String, ByVal start_date As Date)

        Dim sqlSB As New StringBuilder
        ' Both key parts are required. Dropping the start_date condition would remove every period
        ' of the equipment code.
        sqlSB.Append("DELETE FROM equipment WHERE ")
        sqlSB.Append(String.Format("equipment_code = {0}", Utility.ToSqlValue(equipment_code)))
        sqlSB.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))


        DataHandler.Delete(sqlSB.ToString)
    End Sub

    ''' <summary>
    ''' Physically removes every row matching a caller-written SQL condition.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sqlSB As New StringBuilder
        sqlSB.Append("DELETE FROM equipment")
        ' Unlike the select and count methods, WHERE is always appended here. whereSQL must
        ' therefore hold a real condition, and an empty string does not mean "all rows".
        sqlSB.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sqlSB.ToString)
    End Sub

#End Region

#Region "Count"

    ''' <summary>
    ''' Returns the number of non-deleted records.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Delegates to CountByWhere with the same not-deleted condition that GetTable uses. The
        ' count thus matches the number of rows GetTable would return.
        Return CountByWhere(String.Format("data_state <> {0}", _
                                                  Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Counts rows matching a caller-written condition. An empty string counts the whole table,
    ''' deleted rows included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sqlSB As New StringBuilder
        sqlSB.Append("SELECT COUNT(*) FROM equipment ")
        ' The base text already ends with a space, so the result holds a double space before
        ' WHERE. SQL ignores this.
        If whereSQL.Length > 0 Then
            sqlSB.Append(" WHERE ")
            sqlSB.Append(whereSQL)
        End If

        ' COUNT(*) yields a single scalar, which CInt converts to Integer for the caller.
        Return CInt(DataHandler.GetScalar(sqlSB.ToString))
    End Function

#End Region

#End Region

    ''' <summary>
    ''' 有効な設備コードを取得する。
    ''' </summary>
    ''' <param name="code">検索する設備コード</param>
    ''' <param name="reference_date">有効期間を判断する基準日</param>
    ''' <remarks>引数で渡す代行機関情報モデルのために追加(2012.04.02)</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As Date) As Equipment

        ' Builds only the condition text. The SELECT prefix is added by GetByWhere, which this
        ' method calls.
        Dim sqlSB As New StringBuilder
        ' The reference date is also formatted as an eight-digit year-month-day string.
        ' haishi_date and keika_date hold strings (Equipment maps them with NullToString), so they
        ' are compared as text. Text comparison of equal-length year-month-day strings orders the
        ' same way as the dates.
        Dim yyyymmdd As String = reference_date.ToString("yyyyMMdd")
        sqlSB.Append(String.Format("equipment_code = {0}", _
                                   Utility.ToSqlValue(code)))
        ' A row is valid when the reference date lies inside its start_date to end_date range,
        ' both ends inclusive. A row ending exactly on the reference date still qualifies.
        sqlSB.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sqlSB.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        ' The row's haishi_date string must be the same as or later than the reference day. Rows
        ' whose haishi_date falls before it are excluded.
        sqlSB.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(yyyymmdd)))
        ' Rows with keika_date equal to the all-zero string pass regardless of the reference day.
        ' Any other keika_date must be on or after it. GetByValidCodeMs leaves out this condition.
        sqlSB.Append(String.Format(" AND (keika_date = '00000000' OR keika_date >= {0})", Utility.ToSqlValue(yyyymmdd)))
        sqlSB.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' GetByWhere maps the rows, so the mapping rules and the empty-list behaviour described
        ' there apply here.
        Dim al As List(Of Equipment) = EquipmentManager.GetByWhere(sqlSB.ToString)

        ' If several periods of the same code satisfy all conditions, only the first row returned
        ' is used. No ORDER BY is given, so the database decides which row that is.
        If al.Count > 0 Then
            Return al(0)
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' 有効な設備コードを取得する[マスタ作成用]。
    ''' </summary>
    ''' <param name="code">検索する設備コード[マスタ作成用]</param>
    ''' <param name="reference_date">有効期間を判断する基準日[マスタ作成用]</param>
    ''' <remarks>引数で渡す代行機関情報モデルのために追加[マスタ作成用](2012.04.02)</remarks>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByValidCodeMs(ByVal code As String, ByVal reference_date As Date) As Equipment

        ' Builds the same condition as GetByValidCode, except that keika_date is not checked. A
        ' row whose keika_date lies before the reference day can still be returned here.
        Dim sqlSB As New StringBuilder
        Dim yyyymmdd As String = reference_date.ToString("yyyyMMdd")
        sqlSB.Append(String.Format("equipment_code = {0}", _
                                   Utility.ToSqlValue(code)))
        sqlSB.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
        sqlSB.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        ' The same text comparison of haishi_date against the eight-digit day string as in
        ' GetByValidCode.
        sqlSB.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(yyyymmdd)))
        sqlSB.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' Returns the first row GetByWhere yields, or Nothing when the list is empty.
        Dim al As List(Of Equipment) = EquipmentManager.GetByWhere(sqlSB.ToString)

        If al.Count > 0 Then
            Return al(0)
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' 非表示フラグを更新する。
    ''' </summary>
    ''' <param name="hidden_flag">非表示フラグ</param>
    ''' <param name="equipment_code">設備コード</param>
    ''' <param name="update_date">更新日時</param>
    ''' <param name="update_user_id">更新利用者ID</param>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Overloads Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, _
                                                 ByVal equipment_code As String, _
                                                 ByVal update_date As Date, _
                                                 ByVal update_user_id As Integer)

        ' Sets the hidden flag and update stamps on every non-deleted row with this equipment
        ' code. This covers all of its start_date periods, unlike Update, which touches one key.
        Dim sqlSB As New StringBuilder
        sqlSB.Append("UPDATE equipment SET ")

        sqlSB.AppendLine(String.Format("hidden_flag = {0}", Utility.ToSqlValue(hidden_flag)))
        sqlSB.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
        sqlSB.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))

        ' Only equipment_code is in the WHERE clause. start_date is not, so the flag change
        ' spreads across every period of the code.
        sqlSB.Append(String.Format(" WHERE equipment_code = {0}", Utility.ToSqlValue(equipment_code)))
        sqlSB.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        DataHandler.Update(sqlSB.ToString)
    End Sub

    ''' <summary>
    ''' 全件取得する。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Overloads Shared Function GetAll() As List(Of Equipment)
        ' The ORDER BY is written into the string passed as whereSQL, because GetByWhere appends
        ' it directly after WHERE. The list is sorted by code and then by start_date within each
        ' code.
        Return EquipmentManager.GetByWhere(String.Format("data_state <> {0} ORDER BY equipment_code, start_date", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 設備コード、検診日をキーに有効な設備マスタを取得する。
    ''' </summary>
    ''' <param name="equipment_code">設備コード</param>
    ''' <param name="exam_date">検診日</param>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByEquipmentData(ByVal equipment_code As String, ByVal exam_date As Date) As Equipment


        ' Finds the non-deleted row whose date range covers exam_date. It checks only start_date
        ' and end_date, not haishi_date or keika_date as GetByValidCode does.
        Dim sqlSB As New StringBuilder
        sqlSB.Append("SELECT * FROM equipment WHERE ")
        sqlSB.Append(String.Format(" equipment_code = {0}", Utility.ToSqlValue(equipment_code)))
        ' Both range ends are inclusive. An exam_date equal to start_date or end_date matches.
        sqlSB.Append(String.Format(" AND start_date  <= {0}", Utility.ToSqlValue(exam_date)))
        sqlSB.Append(String.Format(" AND end_date  >= {0}", Utility.ToSqlValue(exam_date)))
        sqlSB.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))


        ' It queries DataHandler directly instead of going through GetByWhere, and maps the result
        ' with its own copy of the column mapping.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSB.ToString)

        ' Return Nothing if no record is found
        If dt.Rows.Count = 0 Then Return Nothing

        ' Overlapping periods for one code would yield several rows. Only the first, in database
        ' order, is mapped.
        Dim dr As DataRow = dt.Rows(0)
        Dim t As New Equipment

        t.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
        t.Master_kind = Utility.NullToString(dr("Master_kind"))
        t.Equipment_code = Utility.NullToString(dr("Equipment_code"))
        t.Equipment_name_keta = Utility.NullToZero(dr("Equipment_name_keta"))
        t.Equipment_name = Utility.NullToString(dr("Equipment_name"))
        t.Equipment_kananame_keta = Utility.NullToZero(dr("Equipment_kananame_keta"))
        t.Equipment_kananame = Utility.NullToString(dr("Equipment_kananame"))
        t.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
        t.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
        t.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
        t.Amount_kind = Utility.NullToString(dr("Amount_kind"))
        t.Amount = Utility.NullToZeroD(dr("Amount"))
        t.Nameshiyou_kbn = Utility.NullToString(dr("Nameshiyou_kbn"))
        t.Age_kasan_kbn = Utility.NullToString(dr("Age_kasan_kbn"))
        t.Lower_age = Utility.NullToString(dr("Lower_age"))
        t.Upper_age = Utility.NullToString(dr("Upper_age"))
        t.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
        t.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
        t.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
        t.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
        t.Sanso_kbn = Utility.NullToString(dr("Sanso_kbn"))
        t.Material_kbn1 = Utility.NullToString(dr("Material_kbn1"))
        t.Upper_price = Utility.NullToString(dr("Upper_price"))
        t.Upper_point = Utility.NullToZero(dr("Upper_point"))
        t.Yobi1 = Utility.NullToString(dr("Yobi1"))
        t.Order_no = Utility.NullToZero(dr("Order_no"))
        t.Haishikanren = Utility.NullToZero(dr("Haishikanren"))
        t.Henkou_date = Utility.NullToString(dr("Henkou_date"))
        t.Keika_date = Utility.NullToString(dr("Keika_date"))
        t.Haishi_date = Utility.NullToString(dr("Haishi_date"))
        t.Kokuji_beppyou_no = Utility.NullToZero(dr("Kokuji_beppyou_no"))
        t.Kokuji_kubun_no = Utility.NullToZero(dr("Kokuji_kubun_no"))
        t.Dpc = Utility.NullToString(dr("Dpc"))
        t.Yobi2 = Utility.NullToString(dr("Yobi2"))
        t.Yobi3 = Utility.NullToString(dr("Yobi3"))
        t.Yobi4 = Utility.NullToString(dr("Yobi4"))
        t.Base_name = Utility.NullToString(dr("Base_name"))
        t.Start_date = Utility.NullToDate(dr("Start_date"))
        t.End_date = Utility.NullToDate(dr("End_date"))
        t.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
        t.Create_date = Utility.NullToDate(dr("Create_date"))
        t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        t.Update_date = Utility.NullToDate(dr("Update_date"))
        t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        t.Data_state = Utility.NullToZero(dr("Data_state"))


        Return t
    End Function
    ''' <summary>
    ''' 洗浄器具については、同一設備コードが複数ある場合には、最大終了日のレコードを返却します。
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByEquipmentData_MaxEndDate() As List(Of Equipment)

        ' For each equipment code, returns the non-deleted row or rows with the latest end_date.
        ' Only rows whose sanso_kbn is one of the seven listed codes are considered.
        Dim sqlSB As New StringBuilder

        ' The outer query (alias a) keeps a row only if the EXISTS subquery finds its code paired
        ' with that code's maximum end_date.
        sqlSB.Append("select a.* from equipment a")
        sqlSB.Append(String.Format(" where a.sanso_kbn in ('2','3','4','5','6','7','8') and a.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Subquery b groups the same filtered rows by equipment_code and takes max(end_date) per
        ' code. For a code with rows ending on dates E1 and E2, where E1 is earlier, b holds only
        ' (code, E2), so only the E2 row survives.
        sqlSB.Append(" and exists (select b.* from (select c.equipment_code, max(c.end_date) end_date from equipment c")
        sqlSB.Append(String.Format(" where  c.sanso_kbn in ('2','3','4','5','6','7','8') and c.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        sqlSB.Append(" group by c.equipment_code) b")
        ' Matching on both code and end_date keeps ties. Two rows of one code sharing the maximum
        ' end_date are both returned.
        sqlSB.Append(" where  a.equipment_code = b.equipment_code and a.end_date = b.end_date)")

        ' The sanso_kbn and data_state filters appear in both the outer query and subquery b. A
        ' maximum taken from a deleted or excluded row therefore cannot hide the row that should
        ' be returned.
        Dim dt As DataTable = DataHandler.GetDataTable(sqlSB.ToString)
        Dim al As New List(Of Equipment)

        ' Each surviving row is mapped with the same column conversions as GetByWhere, into a
        ' fresh Equipment object.
        For Each dr As DataRow In dt.Rows

            Dim t As New Equipment

            t.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            t.Master_kind = Utility.NullToString(dr("Master_kind"))
            t.Equipment_code = Utility.NullToString(dr("Equipment_code"))
            t.Equipment_name_keta = Utility.NullToZero(dr("Equipment_name_keta"))
            t.Equipment_name = Utility.NullToString(dr("Equipment_name"))
            t.Equipment_kananame_keta = Utility.NullToZero(dr("Equipment_kananame_keta"))
            t.Equipment_kananame = Utility.NullToString(dr("Equipment_kananame"))
            t.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
            t.Kikaku_name_keta = Utility.NullToString(dr("Kikaku_name_keta"))
            t.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
            t.Amount_kind = Utility.NullToString(dr("Amount_kind"))
            t.Amount = Utility.NullToZeroD(dr("Amount"))
            t.Nameshiyou_kbn = Utility.NullToString(dr("Nameshiyou_kbn"))
            t.Age_kasan_kbn = Utility.NullToString(dr("Age_kasan_kbn"))
            t.Lower_age = Utility.NullToString(dr("Lower_age"))
            t.Upper_age = Utility.NullToString(dr("Upper_age"))
            t.Old_amount_kind = Utility.NullToString(dr("Old_amount_kind"))
            t.Old_amount = Utility.NullToZeroD(dr("Old_amount"))
            t.Kanjihenkou_kbn = Utility.NullToString(dr("Kanjihenkou_kbn"))
            t.Kanahenkou_kbn = Utility.NullToString(dr("Kanahenkou_kbn"))
            t.Sanso_kbn = Utility.NullToString(dr("Sanso_kbn"))
            t.Material_kbn1 = Utility.NullToString(dr("Material_kbn1"))
            t.Upper_price = Utility.NullToString(dr("Upper_price"))
            t.Upper_point = Utility.NullToZero(dr("Upper_point"))
            t.Yobi1 = Utility.NullToString(dr("Yobi1"))
            t.Order_no = Utility.NullToZero(dr("Order_no"))
            t.Haishikanren = Utility.NullToZero(dr("Haishikanren"))
            t.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            t.Keika_date = Utility.NullToString(dr("Keika_date"))
            t.Haishi_date = Utility.NullToString(dr("Haishi_date"))
            t.Kokuji_beppyou_no = Utility.NullToZero(dr("Kokuji_beppyou_no"))
            t.Kokuji_kubun_no = Utility.NullToZero(dr("Kokuji_kubun_no"))
            t.Dpc = Utility.NullToString(dr("Dpc"))
            t.Yobi2 = Utility.NullToString(dr("Yobi2"))
            t.Yobi3 = Utility.NullToString(dr("Yobi3"))
            t.Yobi4 = Utility.NullToString(dr("Yobi4"))
            t.Base_name = Utility.NullToString(dr("Base_name"))
            t.Start_date = Utility.NullToDate(dr("Start_date"))
            t.End_date = Utility.NullToDate(dr("End_date"))
            t.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            t.Create_date = Utility.NullToDate(dr("Create_date"))
            t.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            t.Update_date = Utility.NullToDate(dr("Update_date"))
            t.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            t.Data_state = Utility.NullToZero(dr("Data_state"))

            al.Add(t)
        Next

        ' The list is empty, not Nothing, when no row has one of the listed sanso_kbn codes. It
        ' follows database order, since no ORDER BY is applied.
        Return al
    End Function

End Class

End Namespace
