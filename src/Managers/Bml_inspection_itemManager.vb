Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Managers

''' <summary>
''' Shared-only data access for the bml_inspection_item table, with no instance state. Every member
''' builds SQL text in a StringBuilder, renders values through Utility.ToSqlValue and hands the
''' string to DataHandler to run. Reads return FENDAZA.Business objects or a typed schema table.
''' Insert and Update accept FENDAZA.Models objects. The column-to-property mapping is repeated in
''' GetByPrimaryKey, GetByWhere and GetTableByWhere, so a new column has to be added to all three
''' and to the Insert and Update lists.
''' </summary>
Public NotInheritable Class Bml_inspection_itemManager

    ''' <summary>
    ''' Small result type for GetInspectionCategory holding one distinct category code and its
    ''' display name. It exposes public fields rather than properties and has no validation or
    ''' behaviour.
    ''' </summary>
    Public Class InspectionCategory
        ''' <summary>
        ''' Category code as stored in item_category; GetInspectionCategory orders these codes after
        ''' left-padding them to nine characters.
        ''' </summary>
        Public Item_category As String
        ''' <summary>
        ''' Display name paired with the code. Grouping is on both columns, so a code stored with
        ''' two different names in the table yields two instances.
        ''' </summary>
        Public Item_category_name As String
    End Class


#Region "基本的なメソッド"

    ''' <summary>
    ''' Loads one row by key and returns Nothing when the id is unknown or the row is marked
    ''' Deleted. Because of that filter, a soft-deleted id looks absent here, although Update and
    ''' Delete still act on it since they match on the key alone.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal bml_inspection_item_id As Integer) As FENDAZA.Business.Bml_inspection_item
        Dim biz As FENDAZA.Business.Bml_inspection_item
        Dim db As DataTable
        Dim dr As DataRow
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM bml_inspection_item WHERE ")
        ' The key goes through the same ToSqlValue rendering as every other value this class
        ' writes into SQL text.
        sql.Append(String.Format("bml_inspection_item_id = {0}", Utility.ToSqlValue(bml_inspection_item_id)))
        ' Soft-delete filter: rows stay in the table with data_state set to Deleted. Each
        ' convenience read in this class repeats this condition, while the ByWhere methods apply
        ' only what the caller passes in.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' DataHandler returns the result as a plain DataTable; the typed properties are filled
        ' from it by column name below.
        db = DataHandler.GetDataTable(sql.ToString)
        ' An empty result means no live row has this id, so callers must check for Nothing before
        ' using the return value.
        If db.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is read. The key condition should match at most one row, and any
            ' further rows would be ignored.
            dr = db.Rows(0)
            biz = New FENDAZA.Business.Bml_inspection_item
            ' Columns are read through the DataRow indexer by name. DataTable column lookup falls
            ' back to a case-insensitive match, so these capitalised names find the lowercase
            ' database columns. A column missing from the result makes the indexer throw
            ' ArgumentException. Each value passes through a Utility Null-to conversion matched to
            ' the property's kind: NullToZero for ids, NullToString for text, NullToDate for dates
            ' and NullToBool for the flag.
            biz.Bml_inspection_item_id = Utility.NullToZero(dr("Bml_inspection_item_id"))
            biz.Lank = Utility.NullToString(dr("Lank"))
            biz.Guide_page = Utility.NullToString(dr("Guide_page"))
            biz.Parent_item_code = Utility.NullToString(dr("Parent_item_code"))
            biz.Item_code = Utility.NullToString(dr("Item_code"))
            biz.Child_rrn = Utility.NullToString(dr("Child_rrn"))
            biz.Item_name = Utility.NullToString(dr("Item_name"))
            biz.Item_name_half = Utility.NullToString(dr("Item_name_half"))
            biz.Item_name_full = Utility.NullToString(dr("Item_name_full"))
            biz.Item_name_kanji = Utility.NullToString(dr("Item_name_kanji"))
            biz.Guide_name = Utility.NullToString(dr("Guide_name"))
            biz.Fuka_kbn = Utility.NullToString(dr("Fuka_kbn"))
            biz.Item_category = Utility.NullToString(dr("Item_category"))
            biz.Item_category_name = Utility.NullToString(dr("Item_category_name"))
            biz.Bumon_code = Utility.NullToString(dr("Bumon_code"))
            biz.Bumon_name = Utility.NullToString(dr("Bumon_name"))
            biz.Gakkai_code = Utility.NullToString(dr("Gakkai_code"))
            biz.Requirement = Utility.NullToString(dr("Requirement"))
            biz.Extract_container = Utility.NullToString(dr("Extract_container"))
            biz.Submit_container = Utility.NullToString(dr("Submit_container"))
            biz.Save = Utility.NullToString(dr("Save"))
            biz.Zettai_touketsu = Utility.NullToString(dr("Zettai_touketsu"))
            biz.Besshi_item = Utility.NullToString(dr("Besshi_item"))
            ' Price, point and decimal-count fields such as this one, Tanka and Number_of_decimals
            ' are carried as strings. Any arithmetic on them has to convert the text first.
            biz.Receipt_tensu = Utility.NullToString(dr("Receipt_tensu"))
            biz.Sokuteihou = Utility.NullToString(dr("Sokuteihou"))
            biz.Number_of_decimals = Utility.NullToString(dr("Number_of_decimals"))
            biz.Material_code = Utility.NullToString(dr("Material_code"))
            biz.Material_name = Utility.NullToString(dr("Material_name"))
            biz.Tani = Utility.NullToString(dr("Tani"))
            biz.Tani_kanji = Utility.NullToString(dr("Tani_kanji"))
            biz.Man_standard_lower = Utility.NullToString(dr("Man_standard_lower"))
            biz.Man_standard_high = Utility.NullToString(dr("Man_standard_high"))
            biz.Man_standard_range = Utility.NullToString(dr("Man_standard_range"))
            biz.Man_standard_range_kanji = Utility.NullToString(dr("Man_standard_range_kanji"))
            biz.Woman_standard_lower = Utility.NullToString(dr("Woman_standard_lower"))
            biz.Woman_standard_high = Utility.NullToString(dr("Woman_standard_high"))
            biz.Woman_standard_range = Utility.NullToString(dr("Woman_standard_range"))
            biz.Woman_standard_range_kanji = Utility.NullToString(dr("Woman_standard_range_kanji"))
            biz.Material_code2 = Utility.NullToString(dr("Material_code2"))
            biz.Material_name2 = Utility.NullToString(dr("Material_name2"))
            biz.Tani2 = Utility.NullToString(dr("Tani2"))
            biz.Tani_kanji2 = Utility.NullToString(dr("Tani_kanji2"))
            biz.Man_standard_lower2 = Utility.NullToString(dr("Man_standard_lower2"))
            biz.Man_standard_high2 = Utility.NullToString(dr("Man_standard_high2"))
            biz.Man_standard_range2 = Utility.NullToString(dr("Man_standard_range2"))
            biz.Man_standard_range_kanji2 = Utility.NullToString(dr("Man_standard_range_kanji2"))
            biz.Woman_standard_lower2 = Utility.NullToString(dr("Woman_standard_lower2"))
            biz.Woman_standard_high2 = Utility.NullToString(dr("Woman_standard_high2"))
            biz.Woman_standard_range2 = Utility.NullToString(dr("Woman_standard_range2"))
            biz.Woman_standard_range_kanji2 = Utility.NullToString(dr("Woman_standard_range_kanji2"))
            biz.Group_type_kbn = Utility.NullToString(dr("Group_type_kbn"))
            biz.Tanka = Utility.NullToString(dr("Tanka"))
            biz.Handan_flag = Utility.NullToString(dr("Handan_flag"))
            biz.New_price_kbn = Utility.NullToString(dr("New_price_kbn"))
            biz.Price_kbn = Utility.NullToString(dr("Price_kbn"))
            biz.Medical_code1 = Utility.NullToString(dr("Medical_code1"))
            biz.Receipt_name1 = Utility.NullToString(dr("Receipt_name1"))
            biz.Receipt_kbn1 = Utility.NullToString(dr("Receipt_kbn1"))
            biz.Receipt_tensu1 = Utility.NullToString(dr("Receipt_tensu1"))
            biz.Kasan = Utility.NullToString(dr("Kasan"))
            biz.Medical_code2 = Utility.NullToString(dr("Medical_code2"))
            biz.Receipt_name2 = Utility.NullToString(dr("Receipt_name2"))
            biz.Receipt_kbn2 = Utility.NullToString(dr("Receipt_kbn2"))
            biz.Receipt_tensu2 = Utility.NullToString(dr("Receipt_tensu2"))
            biz.Report_days = Utility.NullToString(dr("Report_days"))
            biz.Standard = Utility.NullToString(dr("Standard"))
            biz.Tani_annai = Utility.NullToString(dr("Tani_annai"))
            biz.Kit = Utility.NullToString(dr("Kit"))
            biz.Kit_maker = Utility.NullToString(dr("Kit_maker"))
            biz.Kit_approval_no = Utility.NullToString(dr("Kit_approval_no"))
            biz.Sokuteikiki_name = Utility.NullToString(dr("Sokuteikiki_name"))
            biz.Sokuteikiki_katashiki = Utility.NullToString(dr("Sokuteikiki_katashiki"))
            biz.Sokuteikiki_maker = Utility.NullToString(dr("Sokuteikiki_maker"))
            biz.Report_range = Utility.NullToString(dr("Report_range"))
            biz.Minimum_requirement = Utility.NullToString(dr("Minimum_requirement"))
            biz.Subcontracting = Utility.NullToString(dr("Subcontracting"))
            ' Start_date and End_date bound the period in which the item is in force. The
            ' date-driven queries further down treat this as start inclusive and end exclusive.
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            ' Hidden_flag is loaded, but no query in this class filters on it, so hidden items
            ' come back from every read here.
            biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            ' Integer columns, including Base_id and the user ids below, use NullToZero, so a NULL
            ' in the database and a stored zero read back the same.
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state passes through NullToZero and then CType to the enum, so a NULL column
            ' becomes whichever enum member has the value 0.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            Return biz
        End If
    End Function

    ''' <summary>
    ''' Returns every row not marked Deleted, with no date window, so items past their End_date are
    ''' included. The work is delegated to GetByWhere.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Bml_inspection_item)
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Core list reader used by GetAll and by the custom queries below. whereSQL is placed after
    ''' WHERE exactly as given, so it may end with an ORDER BY clause, which GetByCategory relies
    ''' on. An empty string reads the whole table, soft-deleted rows included, and Nothing throws at
    ''' the Length check. An empty result gives an empty list, never Nothing.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Bml_inspection_item)
        Dim db As DataTable
        Dim biz As List(Of FENDAZA.Business.Bml_inspection_item)
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM bml_inspection_item")
        ' The WHERE keyword is added only for non-empty input, so "" produces a bare SELECT * with
        ' no filter.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The whole result is loaded into memory before mapping, so a broad filter materialises
        ' every matching row at once.
        db = DataHandler.GetDataTable(sql.ToString)
        biz = New List(Of FENDAZA.Business.Bml_inspection_item)
        ' Each DataRow becomes a new business object. This mapping must stay identical to the ones
        ' in GetByPrimaryKey and GetTableByWhere so that all three readers give the same values
        ' for the same row.
        For Each dr As DataRow In db.Rows
            Dim o As FENDAZA.Business.Bml_inspection_item = New FENDAZA.Business.Bml_inspection_item
            o.Bml_inspection_item_id = Utility.NullToZero(dr("Bml_inspection_item_id"))
            o.Lank = Utility.NullToString(dr("Lank"))
            o.Guide_page = Utility.NullToString(dr("Guide_page"))
            o.Parent_item_code = Utility.NullToString(dr("Parent_item_code"))
            o.Item_code = Utility.NullToString(dr("Item_code"))
            o.Child_rrn = Utility.NullToString(dr("Child_rrn"))
            o.Item_name = Utility.NullToString(dr("Item_name"))
            o.Item_name_half = Utility.NullToString(dr("Item_name_half"))
            o.Item_name_full = Utility.NullToString(dr("Item_name_full"))
            o.Item_name_kanji = Utility.NullToString(dr("Item_name_kanji"))
            o.Guide_name = Utility.NullToString(dr("Guide_name"))
            o.Fuka_kbn = Utility.NullToString(dr("Fuka_kbn"))
            o.Item_category = Utility.NullToString(dr("Item_category"))
            o.Item_category_name = Utility.NullToString(dr("Item_category_name"))
            o.Bumon_code = Utility.NullToString(dr("Bumon_code"))
            o.Bumon_name = Utility.NullToString(dr("Bumon_name"))
            o.Gakkai_code = Utility.NullToString(dr("Gakkai_code"))
            o.Requirement = Utility.NullToString(dr("Requirement"))
            o.Extract_container = Utility.NullToString(dr("Extract_container"))
            o.Submit_container = Utility.NullToString(dr("Submit_container"))
            o.Save = Utility.NullToString(dr("Save"))
            o.Zettai_touketsu = Utility.NullToString(dr("Zettai_touketsu"))
            o.Besshi_item = Utility.NullToString(dr("Besshi_item"))
            o.Receipt_tensu = Utility.NullToString(dr("Receipt_tensu"))
            o.Sokuteihou = Utility.NullToString(dr("Sokuteihou"))
            o.Number_of_decimals = Utility.NullToString(dr("Number_of_decimals"))
            o.Material_code = Utility.NullToString(dr("Material_code"))
            o.Material_name = Utility.NullToString(dr("Material_name"))
            o.Tani = Utility.NullToString(dr("Tani"))
            o.Tani_kanji = Utility.NullToString(dr("Tani_kanji"))
            o.Man_standard_lower = Utility.NullToString(dr("Man_standard_lower"))
            o.Man_standard_high = Utility.NullToString(dr("Man_standard_high"))
            o.Man_standard_range = Utility.NullToString(dr("Man_standard_range"))
            o.Man_standard_range_kanji = Utility.NullToString(dr("Man_standard_range_kanji"))
            o.Woman_standard_lower = Utility.NullToString(dr("Woman_standard_lower"))
            o.Woman_standard_high = Utility.NullToString(dr("Woman_standard_high"))
            o.Woman_standard_range = Utility.NullToString(dr("Woman_standard_range"))
            o.Woman_standard_range_kanji = Utility.NullToString(dr("Woman_standard_range_kanji"))
            o.Material_code2 = Utility.NullToString(dr("Material_code2"))
            o.Material_name2 = Utility.NullToString(dr("Material_name2"))
            o.Tani2 = Utility.NullToString(dr("Tani2"))
            o.Tani_kanji2 = Utility.NullToString(dr("Tani_kanji2"))
            o.Man_standard_lower2 = Utility.NullToString(dr("Man_standard_lower2"))
            o.Man_standard_high2 = Utility.NullToString(dr("Man_standard_high2"))
            o.Man_standard_range2 = Utility.NullToString(dr("Man_standard_range2"))
            o.Man_standard_range_kanji2 = Utility.NullToString(dr("Man_standard_range_kanji2"))
            o.Woman_standard_lower2 = Utility.NullToString(dr("Woman_standard_lower2"))
            o.Woman_standard_high2 = Utility.NullToString(dr("Woman_standard_high2"))
            o.Woman_standard_range2 = Utility.NullToString(dr("Woman_standard_range2"))
            o.Woman_standard_range_kanji2 = Utility.NullToString(dr("Woman_standard_range_kanji2"))
            o.Group_type_kbn = Utility.NullToString(dr("Group_type_kbn"))
            o.Tanka = Utility.NullToString(dr("Tanka"))
            o.Handan_flag = Utility.NullToString(dr("Handan_flag"))
            o.New_price_kbn = Utility.NullToString(dr("New_price_kbn"))
            o.Price_kbn = Utility.NullToString(dr("Price_kbn"))
            o.Medical_code1 = Utility.NullToString(dr("Medical_code1"))
            o.Receipt_name1 = Utility.NullToString(dr("Receipt_name1"))
            o.Receipt_kbn1 = Utility.NullToString(dr("Receipt_kbn1"))
            o.Receipt_tensu1 = Utility.NullToString(dr("Receipt_tensu1"))
            o.Kasan = Utility.NullToString(dr("Kasan"))
            o.Medical_code2 = Utility.NullToString(dr("Medical_code2"))
            o.Receipt_name2 = Utility.NullToString(dr("Receipt_name2"))
            o.Receipt_kbn2 = Utility.NullToString(dr("Receipt_kbn2"))
            o.Receipt_tensu2 = Utility.NullToString(dr("Receipt_tensu2"))
            o.Report_days = Utility.NullToString(dr("Report_days"))
            o.Standard = Utility.NullToString(dr("Standard"))
            o.Tani_annai = Utility.NullToString(dr("Tani_annai"))
            o.Kit = Utility.NullToString(dr("Kit"))
            o.Kit_maker = Utility.NullToString(dr("Kit_maker"))
            o.Kit_approval_no = Utility.NullToString(dr("Kit_approval_no"))
            o.Sokuteikiki_name = Utility.NullToString(dr("Sokuteikiki_name"))
            o.Sokuteikiki_katashiki = Utility.NullToString(dr("Sokuteikiki_katashiki"))
            o.Sokuteikiki_maker = Utility.NullToString(dr("Sokuteikiki_maker"))
            o.Report_range = Utility.NullToString(dr("Report_range"))
            o.Minimum_requirement = Utility.NullToString(dr("Minimum_requirement"))
            o.Subcontracting = Utility.NullToString(dr("Subcontracting"))
            o.Start_date = Utility.NullToDate(dr("Start_date"))
            o.End_date = Utility.NullToDate(dr("End_date"))
            o.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            o.Base_id = Utility.NullToZero(dr("Base_id"))
            o.Create_date = Utility.NullToDate(dr("Create_date"))
            o.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            o.Update_date = Utility.NullToDate(dr("Update_date"))
            o.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The same NULL-to-zero enum conversion as in GetByPrimaryKey applies here.
            o.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            ' Objects are appended in the order the database returned them. No sorting happens
            ' here, so the order depends entirely on any ORDER BY inside whereSQL.
            biz.Add(o)
        Next
        Return biz
    End Function

    ''' <summary>
    ''' Typed-table counterpart of GetAll, for callers that bind to a DataTable instead of a list.
    ''' The same non-deleted filter applies, and there is no date window.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Bml_inspection_itemTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Runs the same query shape as GetByWhere but copies the rows into a new
    ''' FENDAZA.Schema.Bml_inspection_itemTable, independent of the DataTable that DataHandler
    ''' produced. The same rules apply to whereSQL: empty reads everything, Nothing throws, and
    ''' trailing clauses pass straight through.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Bml_inspection_itemTable
        Dim db As DataTable
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM bml_inspection_item")
        Dim table As FENDAZA.Schema.Bml_inspection_itemTable
        ' As in GetByWhere, WHERE is added only when filter text is present.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        db = DataHandler.GetDataTable(sql.ToString)
        ' A fresh typed table is built on every call; nothing is cached between calls.
        table = New FENDAZA.Schema.Bml_inspection_itemTable
        For Each dr As DataRow In db.Rows
            ' The row is created by the typed table so its columns follow the schema. It is not
            ' part of the table until AddBml_inspection_itemRow runs after all fields are set.
            Dim row As FENDAZA.Schema.Bml_inspection_itemRow = table.NewBml_inspection_itemRow()
            row.Bml_inspection_item_id = Utility.NullToZero(dr("Bml_inspection_item_id"))
            row.Lank = Utility.NullToString(dr("Lank"))
            row.Guide_page = Utility.NullToString(dr("Guide_page"))
            row.Parent_item_code = Utility.NullToString(dr("Parent_item_code"))
            row.Item_code = Utility.NullToString(dr("Item_code"))
            row.Child_rrn = Utility.NullToString(dr("Child_rrn"))
            row.Item_name = Utility.NullToString(dr("Item_name"))
            row.Item_name_half = Utility.NullToString(dr("Item_name_half"))
            row.Item_name_full = Utility.NullToString(dr("Item_name_full"))
            row.Item_name_kanji = Utility.NullToString(dr("Item_name_kanji"))
            row.Guide_name = Utility.NullToString(dr("Guide_name"))
            row.Fuka_kbn = Utility.NullToString(dr("Fuka_kbn"))
            row.Item_category = Utility.NullToString(dr("Item_category"))
            row.Item_category_name = Utility.NullToString(dr("Item_category_name"))
            row.Bumon_code = Utility.NullToString(dr("Bumon_code"))
            row.Bumon_name = Utility.NullToString(dr("Bumon_name"))
            row.Gakkai_code = Utility.NullToString(dr("Gakkai_code"))
            row.Requirement = Utility.NullToString(dr("Requirement"))
            row.Extract_container = Utility.NullToString(dr("Extract_container"))
            row.Submit_container = Utility.NullToString(dr("Submit_container"))
            row.Save = Utility.NullToString(dr("Save"))
            row.Zettai_touketsu = Utility.NullToString(dr("Zettai_touketsu"))
            row.Besshi_item = Utility.NullToString(dr("Besshi_item"))
            row.Receipt_tensu = Utility.NullToString(dr("Receipt_tensu"))
            row.Sokuteihou = Utility.NullToString(dr("Sokuteihou"))
            row.Number_of_decimals = Utility.NullToString(dr("Number_of_decimals"))
            row.Material_code = Utility.NullToString(dr("Material_code"))
            row.Material_name = Utility.NullToString(dr("Material_name"))
            row.Tani = Utility.NullToString(dr("Tani"))
            row.Tani_kanji = Utility.NullToString(dr("Tani_kanji"))
            row.Man_standard_lower = Utility.NullToString(dr("Man_standard_lower"))
            row.Man_standard_high = Utility.NullToString(dr("Man_standard_high"))
            row.Man_standard_range = Utility.NullToString(dr("Man_standard_range"))
            row.Man_standard_range_kanji = Utility.NullToString(dr("Man_standard_range_kanji"))
            row.Woman_standard_lower = Utility.NullToString(dr("Woman_standard_lower"))
            row.Woman_standard_high = Utility.NullToString(dr("Woman_standard_high"))
            row.Woman_standard_range = Utility.NullToString(dr("Woman_standard_range"))
            row.Woman_standard_range_kanji = Utility.NullToString(dr("Woman_standard_range_kanji"))
            row.Material_code2 = Utility.NullToString(dr("Material_code2"))
            row.Material_name2 = Utility.NullToString(dr("Material_name2"))
            row.Tani2 = Utility.NullToString(dr("Tani2"))
            row.Tani_kanji2 = Utility.NullToString(dr("Tani_kanji2"))
            row.Man_standard_lower2 = Utility.NullToString(dr("Man_standard_lower2"))
            row.Man_standard_high2 = Utility.NullToString(dr("Man_standard_high2"))
            row.Man_standard_range2 = Utility.NullToString(dr("Man_standard_range2"))
            row.Man_standard_range_kanji2 = Utility.NullToString(dr("Man_standard_range_kanji2"))
            row.Woman_standard_lower2 = Utility.NullToString(dr("Woman_standard_lower2"))
            row.Woman_standard_high2 = Utility.NullToString(dr("Woman_standard_high2"))
            row.Woman_standard_range2 = Utility.NullToString(dr("Woman_standard_range2"))
            row.Woman_standard_range_kanji2 = Utility.NullToString(dr("Woman_standard_range_kanji2"))
            row.Group_type_kbn = Utility.NullToString(dr("Group_type_kbn"))
            row.Tanka = Utility.NullToString(dr("Tanka"))
            row.Handan_flag = Utility.NullToString(dr("Handan_flag"))
            row.New_price_kbn = Utility.NullToString(dr("New_price_kbn"))
            row.Price_kbn = Utility.NullToString(dr("Price_kbn"))
            row.Medical_code1 = Utility.NullToString(dr("Medical_code1"))
            row.Receipt_name1 = Utility.NullToString(dr("Receipt_name1"))
            row.Receipt_kbn1 = Utility.NullToString(dr("Receipt_kbn1"))
            row.Receipt_tensu1 = Utility.NullToString(dr("Receipt_tensu1"))
            row.Kasan = Utility.NullToString(dr("Kasan"))
            row.Medical_code2 = Utility.NullToString(dr("Medical_code2"))
            row.Receipt_name2 = Utility.NullToString(dr("Receipt_name2"))
            row.Receipt_kbn2 = Utility.NullToString(dr("Receipt_kbn2"))
            row.Receipt_tensu2 = Utility.NullToString(dr("Receipt_tensu2"))
            row.Report_days = Utility.NullToString(dr("Report_days"))
            row.Standard = Utility.NullToString(dr("Standard"))
            row.Tani_annai = Utility.NullToString(dr("Tani_annai"))
            row.Kit = Utility.NullToString(dr("Kit"))
            row.Kit_maker = Utility.NullToString(dr("Kit_maker"))
            row.Kit_approval_no = Utility.NullToString(dr("Kit_approval_no"))
            row.Sokuteikiki_name = Utility.NullToString(dr("Sokuteikiki_name"))
            row.Sokuteikiki_katashiki = Utility.NullToString(dr("Sokuteikiki_katashiki"))
            row.Sokuteikiki_maker = Utility.NullToString(dr("Sokuteikiki_maker"))
            row.Report_range = Utility.NullToString(dr("Report_range"))
            row.Minimum_requirement = Utility.NullToString(dr("Minimum_requirement"))
            row.Subcontracting = Utility.NullToString(dr("Subcontracting"))
            row.Start_date = Utility.NullToDate(dr("Start_date"))
            row.End_date = Utility.NullToDate(dr("End_date"))
            row.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            ' Rows are added in result order, so the table preserves whatever ordering whereSQL
            ' requested.
            table.AddBml_inspection_itemRow(row)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Adds one row from a Models object. Validation runs first and throws before any SQL is built,
    ''' so an object that fails its rules never reaches DataHandler. The id is written from biz as
    ''' it stands, not generated by the statement, so a fresh value has to be set on biz beforehand;
    ''' GetNewID supplies one from the table's sequence.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Bml_inspection_item)
        ' The text of BrokenRulesList becomes the exception message, so callers can report which
        ' rules failed.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        Dim sql As StringBuilder = New StringBuilder
        ' The column list and the VALUES list are positional. They must keep the same count and
        ' order, or values land in the wrong columns or the statement fails.
        sql.Append("INSERT INTO bml_inspection_item (")
        sql.Append("bml_inspection_item_id")
        sql.Append(",lank")
        sql.Append(",guide_page")
        sql.Append(",parent_item_code")
        sql.Append(",item_code")
        sql.Append(",child_rrn")
        sql.Append(",item_name")
        sql.Append(",item_name_half")
        sql.Append(",item_name_full")
        sql.Append(",item_name_kanji")
        sql.Append(",guide_name")
        sql.Append(",fuka_kbn")
        sql.Append(",item_category")
        sql.Append(",item_category_name")
        sql.Append(",bumon_code")
        sql.Append(",bumon_name")
        sql.Append(",gakkai_code")
        sql.Append(",requirement")
        sql.Append(",extract_container")
        sql.Append(",submit_container")
        sql.Append(",save")
        sql.Append(",zettai_touketsu")
        sql.Append(",besshi_item")
        sql.Append(",receipt_tensu")
        sql.Append(",sokuteihou")
        sql.Append(",number_of_decimals")
        sql.Append(",material_code")
        sql.Append(",material_name")
        sql.Append(",tani")
        sql.Append(",tani_kanji")
        sql.Append(",man_standard_lower")
        sql.Append(",man_standard_high")
        sql.Append(",man_standard_range")
        sql.Append(",man_standard_range_kanji")
        sql.Append(",woman_standard_lower")
        sql.Append(",woman_standard_high")
        sql.Append(",woman_standard_range")
        sql.Append(",woman_standard_range_kanji")
        sql.Append(",material_code2")
        sql.Append(",material_name2")
        sql.Append(",tani2")
        sql.Append(",tani_kanji2")
        sql.Append(",man_standard_lower2")
        sql.Append(",man_standard_high2")
        sql.Append(",man_standard_range2")
        sql.Append(",man_standard_range_kanji2")
        sql.Append(",woman_standard_lower2")
        sql.Append(",woman_standard_high2")
        sql.Append(",woman_standard_range2")
        sql.Append(",woman_standard_range_kanji2")
        sql.Append(",group_type_kbn")
        sql.Append(",tanka")
        sql.Append(",handan_flag")
        sql.Append(",new_price_kbn")
        sql.Append(",price_kbn")
        sql.Append(",medical_code1")
        sql.Append(",receipt_name1")
        sql.Append(",receipt_kbn1")
        sql.Append(",receipt_tensu1")
        sql.Append(",kasan")
        sql.Append(",medical_code2")
        sql.Append(",receipt_name2")
        sql.Append(",receipt_kbn2")
        sql.Append(",receipt_tensu2")
        sql.Append(",report_days")
        sql.Append(",standard")
        sql.Append(",tani_annai")
        sql.Append(",kit")
        sql.Append(",kit_maker")
        sql.Append(",kit_approval_no")
        sql.Append(",sokuteikiki_name")
        sql.Append(",sokuteikiki_katashiki")
        sql.Append(",sokuteikiki_maker")
        sql.Append(",report_range")
        sql.Append(",minimum_requirement")
        sql.Append(",subcontracting")
        ' The dates, audit fields and state below are written from biz as well. Nothing here
        ' stamps Create_date, Update_date or the user ids, so they must already hold the intended
        ' values.
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",hidden_flag")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        ' Each value is rendered by Utility.ToSqlValue according to its type. Every value except
        ' the first is prefixed with ", ", matching the leading commas in the column list.
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Bml_inspection_item_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Lank))
        sql.Append(", " & Utility.ToSqlValue(biz.Guide_page))
        sql.Append(", " & Utility.ToSqlValue(biz.Parent_item_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Child_rrn))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_name_half))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_name_full))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_name_kanji))
        sql.Append(", " & Utility.ToSqlValue(biz.Guide_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Fuka_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_category))
        sql.Append(", " & Utility.ToSqlValue(biz.Item_category_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Bumon_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Bumon_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Gakkai_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Requirement))
        sql.Append(", " & Utility.ToSqlValue(biz.Extract_container))
        sql.Append(", " & Utility.ToSqlValue(biz.Submit_container))
        sql.Append(", " & Utility.ToSqlValue(biz.Save))
        sql.Append(", " & Utility.ToSqlValue(biz.Zettai_touketsu))
        sql.Append(", " & Utility.ToSqlValue(biz.Besshi_item))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_tensu))
        sql.Append(", " & Utility.ToSqlValue(biz.Sokuteihou))
        sql.Append(", " & Utility.ToSqlValue(biz.Number_of_decimals))
        sql.Append(", " & Utility.ToSqlValue(biz.Material_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Material_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani_kanji))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_lower))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_high))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_range))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_range_kanji))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_lower))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_high))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_range))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_range_kanji))
        sql.Append(", " & Utility.ToSqlValue(biz.Material_code2))
        sql.Append(", " & Utility.ToSqlValue(biz.Material_name2))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani2))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani_kanji2))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_lower2))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_high2))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_range2))
        sql.Append(", " & Utility.ToSqlValue(biz.Man_standard_range_kanji2))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_lower2))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_high2))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_range2))
        sql.Append(", " & Utility.ToSqlValue(biz.Woman_standard_range_kanji2))
        sql.Append(", " & Utility.ToSqlValue(biz.Group_type_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Tanka))
        sql.Append(", " & Utility.ToSqlValue(biz.Handan_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.New_price_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Price_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Medical_code1))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_name1))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_kbn1))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_tensu1))
        sql.Append(", " & Utility.ToSqlValue(biz.Kasan))
        sql.Append(", " & Utility.ToSqlValue(biz.Medical_code2))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_name2))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_kbn2))
        sql.Append(", " & Utility.ToSqlValue(biz.Receipt_tensu2))
        sql.Append(", " & Utility.ToSqlValue(biz.Report_days))
        sql.Append(", " & Utility.ToSqlValue(biz.Standard))
        sql.Append(", " & Utility.ToSqlValue(biz.Tani_annai))
        sql.Append(", " & Utility.ToSqlValue(biz.Kit))
        sql.Append(", " & Utility.ToSqlValue(biz.Kit_maker))
        sql.Append(", " & Utility.ToSqlValue(biz.Kit_approval_no))
        sql.Append(", " & Utility.ToSqlValue(biz.Sokuteikiki_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Sokuteikiki_katashiki))
        sql.Append(", " & Utility.ToSqlValue(biz.Sokuteikiki_maker))
        sql.Append(", " & Utility.ToSqlValue(biz.Report_range))
        sql.Append(", " & Utility.ToSqlValue(biz.Minimum_requirement))
        sql.Append(", " & Utility.ToSqlValue(biz.Subcontracting))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Hidden_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        ' Data_state is stored as given. Inserting with the Deleted state makes the row invisible
        ' to the filtered reads from the start.
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        ' DataHandler.Insert runs the finished text. Nothing is returned, and the row's id is
        ' whatever biz carried.
        DataHandler.Insert(sql.ToString)
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose key equals biz.Bml_inspection_item_id, after the same
    ''' up-front validation as Insert. There is no data_state condition, so soft-deleted rows are
    ''' updated too, and this method does not check how many rows changed.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Bml_inspection_item)
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("UPDATE bml_inspection_item SET ")
        ' AppendLine puts each assignment on its own line, and SQL treats the line breaks as
        ' whitespace. The id is not in the SET list, so this method cannot change a row's key.
        sql.AppendLine(String.Format("lank = {0}", Utility.ToSqlValue(biz.Lank)))
        sql.AppendLine(String.Format(", guide_page = {0}", Utility.ToSqlValue(biz.Guide_page)))
        sql.AppendLine(String.Format(", parent_item_code = {0}", Utility.ToSqlValue(biz.Parent_item_code)))
        sql.AppendLine(String.Format(", item_code = {0}", Utility.ToSqlValue(biz.Item_code)))
        sql.AppendLine(String.Format(", child_rrn = {0}", Utility.ToSqlValue(biz.Child_rrn)))
        sql.AppendLine(String.Format(", item_name = {0}", Utility.ToSqlValue(biz.Item_name)))
        sql.AppendLine(String.Format(", item_name_half = {0}", Utility.ToSqlValue(biz.Item_name_half)))
        sql.AppendLine(String.Format(", item_name_full = {0}", Utility.ToSqlValue(biz.Item_name_full)))
        sql.AppendLine(String.Format(", item_name_kanji = {0}", Utility.ToSqlValue(biz.Item_name_kanji)))
        sql.AppendLine(String.Format(", guide_name = {0}", Utility.ToSqlValue(biz.Guide_name)))
        sql.AppendLine(String.Format(", fuka_kbn = {0}", Utility.ToSqlValue(biz.Fuka_kbn)))
        sql.AppendLine(String.Format(", item_category = {0}", Utility.ToSqlValue(biz.Item_category)))
        sql.AppendLine(String.Format(", item_category_name = {0}", Utility.ToSqlValue(biz.Item_category_name)))
        sql.AppendLine(String.Format(", bumon_code = {0}", Utility.ToSqlValue(biz.Bumon_code)))
        sql.AppendLine(String.Format(", bumon_name = {0}", Utility.ToSqlValue(biz.Bumon_name)))
        sql.AppendLine(String.Format(", gakkai_code = {0}", Utility.ToSqlValue(biz.Gakkai_code)))
        sql.AppendLine(String.Format(", requirement = {0}", Utility.ToSqlValue(biz.Requirement)))
        sql.AppendLine(String.Format(", extract_container = {0}", Utility.ToSqlValue(biz.Extract_container)))
        sql.AppendLine(String.Format(", submit_container = {0}", Utility.ToSqlValue(biz.Submit_container)))
        sql.AppendLine(String.Format(", save = {0}", Utility.ToSqlValue(biz.Save)))
        sql.AppendLine(String.Format(", zettai_touketsu = {0}", Utility.ToSqlValue(biz.Zettai_touketsu)))
        sql.AppendLine(String.Format(", besshi_item = {0}", Utility.ToSqlValue(biz.Besshi_item)))
        sql.AppendLine(String.Format(", receipt_tensu = {0}", Utility.ToSqlValue(biz.Receipt_tensu)))
        sql.AppendLine(String.Format(", sokuteihou = {0}", Utility.ToSqlValue(biz.Sokuteihou)))
        sql.AppendLine(String.Format(", number_of_decimals = {0}", Utility.ToSqlValue(biz.Number_of_decimals)))
        sql.AppendLine(String.Format(", material_code = {0}", Utility.ToSqlValue(biz.Material_code)))
        sql.AppendLine(String.Format(", material_name = {0}", Utility.ToSqlValue(biz.Material_name)))
        sql.AppendLine(String.Format(", tani = {0}", Utility.ToSqlValue(biz.Tani)))
        sql.AppendLine(String.Format(", tani_kanji = {0}", Utility.ToSqlValue(biz.Tani_kanji)))
        sql.AppendLine(String.Format(", man_standard_lower = {0}", Utility.ToSqlValue(biz.Man_standard_lower)))
        sql.AppendLine(String.Format(", man_standard_high = {0}", Utility.ToSqlValue(biz.Man_standard_high)))
        sql.AppendLine(String.Format(", man_standard_range = {0}", Utility.ToSqlValue(biz.Man_standard_range)))
        sql.AppendLine(String.Format(", man_standard_range_kanji = {0}", Utility.ToSqlValue(biz.Man_standard_range_kanji)))
        sql.AppendLine(String.Format(", woman_standard_lower = {0}", Utility.ToSqlValue(biz.Woman_standard_lower)))
        sql.AppendLine(String.Format(", woman_standard_high = {0}", Utility.ToSqlValue(biz.Woman_standard_high)))
        sql.AppendLine(String.Format(", woman_standard_range = {0}", Utility.ToSqlValue(biz.Woman_standard_range)))
        sql.AppendLine(String.Format(", woman_standard_range_kanji = {0}", Utility.ToSqlValue(biz.Woman_standard_range_kanji)))
        sql.AppendLine(String.Format(", material_code2 = {0}", Utility.ToSqlValue(biz.Material_code2)))
        sql.AppendLine(String.Format(", material_name2 = {0}", Utility.ToSqlValue(biz.Material_name2)))
        sql.AppendLine(String.Format(", tani2 = {0}", Utility.ToSqlValue(biz.Tani2)))
        sql.AppendLine(String.Format(", tani_kanji2 = {0}", Utility.ToSqlValue(biz.Tani_kanji2)))
        sql.AppendLine(String.Format(", man_standard_lower2 = {0}", Utility.ToSqlValue(biz.Man_standard_lower2)))
        sql.AppendLine(String.Format(", man_standard_high2 = {0}", Utility.ToSqlValue(biz.Man_standard_high2)))
        sql.AppendLine(String.Format(", man_standard_range2 = {0}", Utility.ToSqlValue(biz.Man_standard_range2)))
        sql.AppendLine(String.Format(", man_standard_range_kanji2 = {0}", Utility.ToSqlValue(biz.Man_standard_range_kanji2)))
        sql.AppendLine(String.Format(", woman_standard_lower2 = {0}", Utility.ToSqlValue(biz.Woman_standard_lower2)))
        sql.AppendLine(String.Format(", woman_standard_high2 = {0}", Utility.ToSqlValue(biz.Woman_standard_high2)))
        sql.AppendLine(String.Format(", woman_standard_range2 = {0}", Utility.ToSqlValue(biz.Woman_standard_range2)))
        sql.AppendLine(String.Format(", woman_standard_range_kanji2 = {0}", Utility.ToSqlValue(biz.Woman_standard_range_kanji2)))
        sql.AppendLine(String.Format(", group_type_kbn = {0}", Utility.ToSqlValue(biz.Group_type_kbn)))
        sql.AppendLine(String.Format(", tanka = {0}", Utility.ToSqlValue(biz.Tanka)))
        sql.AppendLine(String.Format(", handan_flag = {0}", Utility.ToSqlValue(biz.Handan_flag)))
        sql.AppendLine(String.Format(", new_price_kbn = {0}", Utility.ToSqlValue(biz.New_price_kbn)))
        sql.AppendLine(String.Format(", price_kbn = {0}", Utility.ToSqlValue(biz.Price_kbn)))
        sql.AppendLine(String.Format(", medical_code1 = {0}", Utility.ToSqlValue(biz.Medical_code1)))
        sql.AppendLine(String.Format(", receipt_name1 = {0}", Utility.ToSqlValue(biz.Receipt_name1)))
        sql.AppendLine(String.Format(", receipt_kbn1 = {0}", Utility.ToSqlValue(biz.Receipt_kbn1)))
        sql.AppendLine(String.Format(", receipt_tensu1 = {0}", Utility.ToSqlValue(biz.Receipt_tensu1)))
        sql.AppendLine(String.Format(", kasan = {0}", Utility.ToSqlValue(biz.Kasan)))
        sql.AppendLine(String.Format(", medical_code2 = {0}", Utility.ToSqlValue(biz.Medical_code2)))
        sql.AppendLine(String.Format(", receipt_name2 = {0}", Utility.ToSqlValue(biz.Receipt_name2)))
        sql.AppendLine(String.Format(", receipt_kbn2 = {0}", Utility.ToSqlValue(biz.Receipt_kbn2)))
        sql.AppendLine(String.Format(", receipt_tensu2 = {0}", Utility.ToSqlValue(biz.Receipt_tensu2)))
        sql.AppendLine(String.Format(", report_days = {0}", Utility.ToSqlValue(biz.Report_days)))
        sql.AppendLine(String.Format(", standard = {0}", Utility.ToSqlValue(biz.Standard)))
        sql.AppendLine(String.Format(", tani_annai = {0}", Utility.ToSqlValue(biz.Tani_annai)))
        sql.AppendLine(String.Format(", kit = {0}", Utility.ToSqlValue(biz.Kit)))
        sql.AppendLine(String.Format(", kit_maker = {0}", Utility.ToSqlValue(biz.Kit_maker)))
        sql.AppendLine(String.Format(", kit_approval_no = {0}", Utility.ToSqlValue(biz.Kit_approval_no)))
        sql.AppendLine(String.Format(", sokuteikiki_name = {0}", Utility.ToSqlValue(biz.Sokuteikiki_name)))
        sql.AppendLine(String.Format(", sokuteikiki_katashiki = {0}", Utility.ToSqlValue(biz.Sokuteikiki_katashiki)))
        sql.AppendLine(String.Format(", sokuteikiki_maker = {0}", Utility.ToSqlValue(biz.Sokuteikiki_maker)))
        sql.AppendLine(String.Format(", report_range = {0}", Utility.ToSqlValue(biz.Report_range)))
        sql.AppendLine(String.Format(", minimum_requirement = {0}", Utility.ToSqlValue(biz.Minimum_requirement)))
        sql.AppendLine(String.Format(", subcontracting = {0}", Utility.ToSqlValue(biz.Subcontracting)))
        sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Create_date and Create_user_id are overwritten from biz. An object built from scratch,
        ' rather than loaded first, would replace the row's original creation stamp.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        ' Update_date and Update_user_id are taken from biz too; the caller is responsible for
        ' setting them before the call.
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' Writing Data_state here is how a row can be switched to Deleted while staying in the
        ' table, after which the filtered reads stop returning it.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key is the only condition, appended directly after the last SET line with no comma.
        sql.Append(String.Format(" WHERE bml_inspection_item_id = {0}", Utility.ToSqlValue(biz.Bml_inspection_item_id)))
        DataHandler.Update(sql.ToString)
    End Sub

    ''' <summary>
    ''' Physically removes the row with this id whatever its data_state, unlike the soft-delete
    ''' convention followed by the reads.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal bml_inspection_item_id As Integer)
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM bml_inspection_item WHERE ")
        ' The id is rendered through ToSqlValue, as in GetByPrimaryKey.
        sql.Append(String.Format("bml_inspection_item_id = {0}", Utility.ToSqlValue(bml_inspection_item_id)))
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Removes every row matching whereSQL, with no data_state condition added. Unlike GetByWhere
    ''' and CountByWhere, the WHERE keyword is always prepended here, and the caller's text is
    ''' inserted unchanged.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM bml_inspection_item")
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Counts the rows not marked Deleted, across all dates, which equals the number of items
    ''' GetAll would return at that moment.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Runs COUNT(*) over the rows chosen by whereSQL; an empty string counts the whole table,
    ''' soft-deleted rows included. CInt narrows the scalar from DataHandler, and PostgreSQL returns
    ''' COUNT as bigint.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' The trailing space here plus the leading space of " WHERE " gives a double space, which
        ' SQL ignores.
        sql.Append("SELECT COUNT(*) FROM bml_inspection_item ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' A count above Integer.MaxValue would make CInt throw OverflowException rather than
        ' return a wrong number.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

    ''' <summary>
    ''' Draws the next value from the PostgreSQL sequence named below. Every call consumes a value
    ''' even if no insert follows, so ids can have gaps. Concurrent callers receive distinct values
    ''' because the sequence hands out each value once.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT NEXTVAL('bml_inspection_item_bml_inspection_item_id_seq')")
        ' CInt converts the sequence value and would throw OverflowException if the sequence
        ' passed Integer.MaxValue.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

#End Region

#Region "GetBy..."

#Region "custom"

    ''' <summary>
    ''' 検査分類一覧
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetInspectionCategory(ByVal [date] As Date) As List(Of InspectionCategory)
        ' Groups the items in force on [date] by category code and name, so each distinct pair
        ' appears once however many items share it.
        Dim sql As StringBuilder = New StringBuilder
        sql.AppendLine("SELECT item_category, item_category_name")
        sql.AppendLine("FROM bml_inspection_item")
        ' Start is inclusive and end is exclusive: an item whose end_date equals [date] is already
        ' left out, while one whose start_date equals [date] is included.
        sql.AppendLine(String.Format("WHERE start_date <= {0}", Utility.ToSqlValue([date])))
        sql.AppendLine(String.Format("AND end_date > {0}", Utility.ToSqlValue([date])))
        sql.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Both selected columns are in GROUP BY, so the query returns only distinct code and name
        ' pairs, with no item-level data.
        sql.AppendLine("GROUP BY item_category, item_category_name")
        ' lpad pads the code on the left with spaces to nine characters, so numeric codes sort by
        ' value. For example, '2' becomes eight spaces plus '2' and sorts before seven spaces plus
        ' '10', whereas plain text order would put '10' first. lpad cuts codes longer than nine
        ' characters to nine for the comparison, and equal padded codes fall back to the name.
        sql.AppendLine("ORDER BY lpad(item_category, 9), item_category_name")

        Dim db As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim biz As List(Of InspectionCategory) = New List(Of InspectionCategory)

        ' An empty result gives an empty list, never Nothing.
        For Each dr As DataRow In db.Rows
            Dim o As InspectionCategory = New InspectionCategory
            ' Only the two grouped columns exist in this result, so they are read by name here
            ' instead of through the full mapping in GetByWhere.
            Dim category As String = Utility.NullToString(dr("item_category"))
            Dim category_name As String = Utility.NullToString(dr("item_category_name"))
            o.Item_category = category
            o.Item_category_name = category_name
            biz.Add(o)
        Next

        Return biz

    End Function


    ''' <summary>
    ''' Returns items in force on [date], either in one category or in every category when
    ''' isAllCategory is True, in which case item_category is ignored. It applies the same date
    ''' window and soft-delete filter as the other custom reads and sorts by category, then parent
    ''' code, then item code.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByCategory(ByVal isAllCategory As Boolean, ByVal item_category As String, _
                                            ByVal [date] As Date) As List(Of FENDAZA.Business.Bml_inspection_item)

        Dim where As StringBuilder = New StringBuilder

        If Not isAllCategory Then
            ' The trailing AND joins this condition to the start_date line below. When this block
            ' is skipped, the WHERE clause begins directly with the date condition.
            where.AppendLine(String.Format("item_category = {0} AND ", Utility.ToSqlValue(item_category)))
        End If

        ' The date window matches GetInspectionCategory: start_date on or before [date], end_date
        ' strictly after it.
        where.AppendLine(String.Format("start_date <= {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND end_date > {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' ORDER BY travels inside the where text. GetByWhere appends it after WHERE, giving SELECT
        ' * ... WHERE conditions ORDER BY ..., so anything appended after this line would follow
        ' the ORDER BY. item_category is compared as plain text here, while the two codes are
        ' padded to nine characters so numeric codes sort by value.
        where.AppendLine("ORDER BY item_category, lpad(parent_item_code, 9), lpad(item_code, 9)")

        ' GetByWhere always adds WHERE here because the text is never empty.
        Dim biz As List(Of FENDAZA.Business.Bml_inspection_item) = GetByWhere(where.ToString)
        Return biz
    End Function

    ''' <summary>
    ''' Returns the item with this code in force on [date], or Nothing if there is none. There is no
    ''' ORDER BY, so if several live rows share the code and cover the date, the database decides
    ''' which one comes first.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByItem_code(ByVal item_code As String, _
                                        ByVal [date] As Date) As FENDAZA.Business.Bml_inspection_item

        Dim where As StringBuilder = New StringBuilder

        ' The first condition has no leading AND; each following line starts with one, so the
        ' fragments join into a single WHERE clause.
        where.AppendLine(String.Format("item_code = {0}", Utility.ToSqlValue(item_code)))
        where.AppendLine(String.Format("AND start_date <= {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND end_date > {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim biz As List(Of FENDAZA.Business.Bml_inspection_item) = GetByWhere(where.ToString)
        ' Only the first element is returned, and any further matches are discarded.
        If biz.Count > 0 Then
            Return biz(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the items referenced by one inspection order and in force on [date]. The order's
    ''' item codes come from inspection_order_item through an IN subquery, so a code listed twice in
    ''' the order still yields each matching master row once. The result has no ORDER BY.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByInspectionOrder(ByVal inspection_order_id As Integer, _
                                            ByVal [date] As Date) As List(Of FENDAZA.Business.Bml_inspection_item)

        ' 指示書の検査項目一覧の取得
        Dim where As StringBuilder = New StringBuilder

        ' The subquery closes at the end of the data_state line below, so link rows marked Deleted
        ' are excluded before the outer conditions apply.
        where.AppendLine("item_code IN (SELECT item_code")
        where.AppendLine("FROM inspection_order_item")
        ' inspection_order_id is an Integer and is formatted straight into the text as plain
        ' digits, without going through ToSqlValue.
        where.AppendLine(String.Format("WHERE inspection_order_id = {0}", inspection_order_id))
        where.AppendLine(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' These conditions apply to the outer bml_inspection_item rows, using the same date window
        ' and soft-delete filter as GetByCategory.
        where.AppendLine(String.Format("AND start_date <= {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND end_date > {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Because the outer filter is on item_code and date, an ordered item whose master row is
        ' not in force on [date] drops out, so the list can be shorter than the order's link rows.
        Dim biz As List(Of FENDAZA.Business.Bml_inspection_item) = GetByWhere(where.ToString)
        Return biz
    End Function

    ''' <summary>
    ''' Works like GetByInspectionOrder, but the item codes come from inspection_order_set_item for
    ''' one set id. The two methods differ only in the link table and its key column, and they build
    ''' identical outer conditions.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByInspectionOrderSet(ByVal inspection_order_set_id As Integer, _
                                            ByVal [date] As Date) As List(Of FENDAZA.Business.Bml_inspection_item)

        ' 指示書の検査項目一覧の取得
        Dim where As StringBuilder = New StringBuilder

        ' This IN subquery gives the same duplicate collapsing as in GetByInspectionOrder.
        where.AppendLine("item_code IN (SELECT item_code")
        where.AppendLine("FROM inspection_order_set_item")
        where.AppendLine(String.Format("WHERE inspection_order_set_id = {0}", inspection_order_set_id))
        ' This line excludes deleted set links and closes the subquery; the outer date and state
        ' conditions follow.
        where.AppendLine(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))

        where.AppendLine(String.Format("AND start_date <= {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND end_date > {0}", Utility.ToSqlValue([date])))
        where.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' No ORDER BY is given, so the list comes back in whatever order the database returns.
        Dim biz As List(Of FENDAZA.Business.Bml_inspection_item) = GetByWhere(where.ToString)
        Return biz
    End Function

#End Region

#End Region

End Class
End Namespace
