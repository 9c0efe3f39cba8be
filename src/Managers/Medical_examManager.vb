Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' Every member is Shared and the class cannot be inherited, so no state is kept between calls.
''' Each method builds one SQL statement as text and passes it to DataHandler. Rows are normally
''' retired by setting data_state to DataState.Deleted. GetTable, GetAll, CountAll, GetByValidCode
''' and the lookups by date leave such rows out, but the ByWhere methods return, count or delete
''' them unless the caller's condition excludes them. The DataObjectMethod attributes let designer
''' tools such as ObjectDataSource list these methods, and True marks the default method of its
''' kind.
''' </summary>
Public NotInheritable Class Medical_examManager

#Region "code generator"

	''' <summary>
	''' Loads the record for one code and start date, or returns Nothing when no row matches.
	''' Callers must test for Nothing before using the result.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal medical_code As String, ByVal start_date As DateTime) As Business.Medical_exam
		' The lookup is one SELECT with three ANDed tests: the code, the start date, and a test
		' that leaves out rows marked Deleted. Each value goes through Utility.ToSqlValue, which
		' turns it into the literal text placed in the statement. The SQL string therefore already
		' holds the values when DataHandler receives it.
		Dim sql As New StringBuilder
		' SELECT * brings back every column, and the mapping below reads each one by name. The
		' order of columns in the table does not matter here. Only their names do.
		sql.Append("SELECT * FROM medical_exam WHERE ")
		sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(medical_code)))
		' This is an equality test, so the DateTime passed in must equal the stored start_date
		' once ToSqlValue has rendered it. A nearby value matches nothing, and the method then
		' returns Nothing.
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

		' Delete uses the same two key tests without this line. A row marked Deleted can therefore
		' still be removed by key, although this lookup will not load it.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		' The whole result is placed in a DataTable before any field is read. For a lookup by the
		' code and start-date pair, that is normally a single row.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' Zero rows covers two cases, a key pair that was never inserted and a row marked Deleted.
		' Both give the caller the same Nothing.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read. The code and start date together are the lookup key, so more
		' than one match is not expected.
		Dim dr As DataRow = dt.Rows(0)
		' A new object is filled one property at a time. Any property not assigned below keeps the
		' default its type gives it.
		Dim biz As New Business.Medical_exam

		' Every column is looked up by name, so a renamed or dropped column throws when the row is
		' read, not when the query runs. The same mapping is repeated in GetByWhere,
		' GetTableByWhere, GetAllDataReader and GetByWhereDataReader. All five copies must be
		' changed together when the table changes.
		biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
		' These assignments follow the same order as Insert's column list, from henkou_kbn through
		' data_state. That shared order lets the copies be compared line by line when a column is
		' added.
		biz.Master_kind = Utility.NullToString(dr("Master_kind"))
		' Medical_code is read back as text even though it is half of the key. GetByValidCode,
		' UpdateHiddenFlag and checkAdditionalMedExam all take the code as a String as well.
		biz.Medical_code = Utility.NullToString(dr("Medical_code"))
		biz.Medical_name_keta = Utility.NullToZero(dr("Medical_name_keta"))
		biz.Medical_name = Utility.NullToString(dr("Medical_name"))
		biz.Medical_kananame_keta = Utility.NullToZero(dr("Medical_kananame_keta"))
		biz.Medical_kananame = Utility.NullToString(dr("Medical_kananame"))
		' Kikaku_code goes through NullToZero, while its neighbour Kikaku_keta goes through
		' NullToString. The two are held as different kinds, and Insert and Update pass each
		' property to ToSqlValue as it is typed. A change of kind for either must reach all the
		' readers and both writers.
		biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
		biz.Kikaku_keta = Utility.NullToString(dr("Kikaku_keta"))
		biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
		' Tensu_discrimination is also the one column GetTensuDiscrimination selects and reads on
		' its own. A rename or a change of conversion here must be repeated in that method.
		biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
		' Tensu, Kizami_tensu and Old_tensu are read with NullToZeroD, while the other numeric
		' columns use NullToZero. Keep that split in all five mapping copies and in the property
		' types.
		biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
		biz.Nyugaitekiyo_kbn = Utility.NullToString(dr("Nyugaitekiyo_kbn"))
		biz.Oldtekiyo_kbn = Utility.NullToString(dr("Oldtekiyo_kbn"))
		' Tensuransyukei is read as a number. checkAdditionalMedExam compares this column in SQL
		' with the unquoted numbers 300 and 331, so that count depends on the column staying
		' numeric.
		biz.Tensuransyukei = Utility.NullToZero(dr("Tensuransyukei"))
		biz.Houkatutaisyo_kensa = Utility.NullToZero(dr("Houkatutaisyo_kensa"))
		biz.Yobi1 = Utility.NullToString(dr("Yobi1"))
		biz.DPC = Utility.NullToString(dr("DPC"))
		biz.Byoshintekiyo_kbn = Utility.NullToString(dr("Byoshintekiyo_kbn"))
		biz.Image_operation_kbn = Utility.NullToString(dr("Image_operation_kbn"))
		biz.Medical_observe_kbn = Utility.NullToString(dr("Medical_observe_kbn"))
		biz.Kango_kasan = Utility.NullToZero(dr("Kango_kasan"))
		biz.Anesthesia_kbn = Utility.NullToString(dr("Anesthesia_kbn"))
		biz.Nyuinkihon = Utility.NullToZero(dr("Nyuinkihon"))
		biz.Byomeikanren_kbn = Utility.NullToZero(dr("Byomeikanren_kbn"))
		biz.Shidoukanri = Utility.NullToZero(dr("Shidoukanri"))
		biz.Zitunissu = Utility.NullToString(dr("Zitunissu"))
		biz.Zitukaisu = Utility.NullToString(dr("Zitukaisu"))
		biz.Iyauhinkanren_kbn = Utility.NullToString(dr("Iyauhinkanren_kbn"))
		biz.Kizami_discrimination = Utility.NullToString(dr("Kizami_discrimination"))
		biz.Lower_limit = Utility.NullToZero(dr("Lower_limit"))
		biz.Upper_limit = Utility.NullToZero(dr("Upper_limit"))
		biz.Kizami = Utility.NullToZero(dr("Kizami"))
		biz.Kizami_tensu = Utility.NullToZeroD(dr("Kizami_tensu"))
		biz.Err_syori = Utility.NullToString(dr("Err_syori"))
		biz.Upper_limit_kaisu = Utility.NullToZero(dr("Upper_limit_kaisu"))
		biz.Err_syori_kbn = Utility.NullToString(dr("Err_syori_kbn"))
		' Kasan_code is one of the numeric columns, mapped with NullToZero like the other
		' code-like integers, such as Kikaku_code.
		biz.Kasan_code = Utility.NullToZero(dr("Kasan_code"))
		biz.Tuban = Utility.NullToString(dr("Tuban"))
		biz.Tusoku_age = Utility.NullToString(dr("Tusoku_age"))
		biz.Lower_age = Utility.NullToString(dr("Lower_age"))
		biz.Upper_age = Utility.NullToString(dr("Upper_age"))
		biz.Timekasan_kbn = Utility.NullToString(dr("Timekasan_kbn"))
		biz.Kizyunhutekigou_kbn = Utility.NullToString(dr("Kizyunhutekigou_kbn"))
		biz.Kizyunhutekigou_kizyun = Utility.NullToZero(dr("Kizyunhutekigou_kizyun"))
		biz.Syochi_nyuyouji_kbn = Utility.NullToString(dr("Syochi_nyuyouji_kbn"))
		biz.Kyoku_tei_kbn = Utility.NullToString(dr("Kyoku_tei_kbn"))
		biz.Hospitalization_kbn = Utility.NullToString(dr("Hospitalization_kbn"))
		biz.Donor_kbn = Utility.NullToString(dr("Donor_kbn"))
		biz.Kensa_kbn = Utility.NullToString(dr("Kensa_kbn"))
		biz.Kensagroup_kbn = Utility.NullToString(dr("Kensagroup_kbn"))
		biz.Teigentaisyo_kbn = Utility.NullToString(dr("Teigentaisyo_kbn"))
		biz.Sekizuiyuhatu = Utility.NullToString(dr("Sekizuiyuhatu"))
		biz.Keibu = Utility.NullToString(dr("Keibu"))
		biz.Zidouhougou = Utility.NullToString(dr("Zidouhougou"))
		biz.Gairaikanrikasan_kbn = Utility.NullToString(dr("Gairaikanrikasan_kbn"))
		biz.Old_tensu_discrimination = Utility.NullToString(dr("Old_tensu_discrimination"))
		biz.Old_tensu = Utility.NullToZeroD(dr("Old_tensu"))
		biz.Kanjinamehenkou_kb = Utility.NullToString(dr("Kanjinamehenkou_kb"))
		biz.Kananamehenkou_kb = Utility.NullToString(dr("Kananamehenkou_kb"))
		biz.Kentaikensa_komento = Utility.NullToString(dr("Kentaikensa_komento"))
		biz.Tusokukasantaisyogai_kb = Utility.NullToString(dr("Tusokukasantaisyogai_kb"))
		biz.Houkatu_kb = Utility.NullToZero(dr("Houkatu_kb"))
		biz.Tyoonpakasan_kb = Utility.NullToString(dr("Tyoonpakasan_kb"))
		biz.Nyuinkihon_kb = Utility.NullToZero(dr("Nyuinkihon_kb"))
		biz.Tensuransyukei_nyuin = Utility.NullToZero(dr("Tensuransyukei_nyuin"))
		biz.Zidou = Utility.NullToString(dr("Zidou"))
		' Kokuzi_kbn1 and Kokuzi_kbn2 are read as strings. This matches checkAdditionalMedExam,
		' which compares kokuzi_kbn2 with quoted single-character values.
		biz.Kokuzi_kbn1 = Utility.NullToString(dr("Kokuzi_kbn1"))
		biz.Kokuzi_kbn2 = Utility.NullToString(dr("Kokuzi_kbn2"))
		biz.Area_kasan = Utility.NullToString(dr("Area_kasan"))
		biz.Sickbed_kbn = Utility.NullToString(dr("Sickbed_kbn"))
		biz.Shisetu1 = Utility.NullToZero(dr("Shisetu1"))
		biz.Shisetu2 = Utility.NullToZero(dr("Shisetu2"))
		biz.Shisetu3 = Utility.NullToZero(dr("Shisetu3"))
		biz.Shisetu4 = Utility.NullToZero(dr("Shisetu4"))
		biz.Shisetu5 = Utility.NullToZero(dr("Shisetu5"))
		biz.Shisetu6 = Utility.NullToZero(dr("Shisetu6"))
		biz.Shisetu7 = Utility.NullToZero(dr("Shisetu7"))
		biz.Shisetu8 = Utility.NullToZero(dr("Shisetu8"))
		biz.Shisetu9 = Utility.NullToZero(dr("Shisetu9"))
		biz.Shisetu10 = Utility.NullToZero(dr("Shisetu10"))
		biz.Tyoonpagyokosekai = Utility.NullToString(dr("Tyoonpagyokosekai"))
		biz.Tankitaizai_ope = Utility.NullToString(dr("Tankitaizai_ope"))
		biz.Dental_kbn = Utility.NullToString(dr("Dental_kbn"))
		biz.Code_kigou = Utility.NullToString(dr("Code_kigou"))
		biz.Kokuzi_kigou = Utility.NullToString(dr("Kokuzi_kigou"))
		' Henkou_date and Haishi_date are held as strings, not dates. This is why GetByValidCode
		' and GetTensuDiscrimination compare haishi_date against yyyyMMdd text rather than a
		' DateTime.
		biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
		biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
		biz.Order_no = Utility.NullToZero(dr("Order_no"))
		biz.Code_syou = Utility.NullToString(dr("Code_syou"))
		biz.Code_bu = Utility.NullToZero(dr("Code_bu"))
		' Kubun_bango is numeric. checkAdditionalMedExam tests it against the unquoted value 4
		' inside its tensuransyukei group.
		biz.Kubun_bango = Utility.NullToZero(dr("Kubun_bango"))
		biz.Kubun_edaban = Utility.NullToZero(dr("Kubun_edaban"))
		biz.Page_bango = Utility.NullToZero(dr("Page_bango"))
		biz.Kokuzi_syou = Utility.NullToString(dr("Kokuzi_syou"))
		biz.Kokuzi_bu = Utility.NullToZero(dr("Kokuzi_bu"))
		biz.Kubun_bango2 = Utility.NullToZero(dr("Kubun_bango2"))
		biz.Kubun_edaban2 = Utility.NullToZero(dr("Kubun_edaban2"))
		biz.Page_bango2 = Utility.NullToZero(dr("Page_bango2"))
		biz.Lower_age_kasan1 = Utility.NullToString(dr("Lower_age_kasan1"))
		biz.Upper_age_kasan1 = Utility.NullToString(dr("Upper_age_kasan1"))
		biz.Agekasan_code_kasan1 = Utility.NullToZero(dr("Agekasan_code_kasan1"))
		biz.Lower_age_kasan2 = Utility.NullToString(dr("Lower_age_kasan2"))
		biz.Upper_age_kasan2 = Utility.NullToString(dr("Upper_age_kasan2"))
		biz.Agekasan_code_kasan2 = Utility.NullToZero(dr("Agekasan_code_kasan2"))
		biz.Lower_age_kasan3 = Utility.NullToString(dr("Lower_age_kasan3"))
		biz.Upper_age_kasan3 = Utility.NullToString(dr("Upper_age_kasan3"))
		biz.Agekasan_code_kasan3 = Utility.NullToZero(dr("Agekasan_code_kasan3"))
		biz.Lower_age_kasan4 = Utility.NullToString(dr("Lower_age_kasan4"))
		biz.Upper_age_kasan4 = Utility.NullToString(dr("Upper_age_kasan4"))
		biz.Agekasan_code_kasan4 = Utility.NullToZero(dr("Agekasan_code_kasan4"))
		biz.Idoukanren = Utility.NullToZero(dr("Idoukanren"))
		biz.Medical_name_standard = Utility.NullToString(dr("Medical_name_standard"))
		biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
		biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
		biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
		biz.Yobi5 = Utility.NullToString(dr("Yobi5"))
		biz.Yobi6 = Utility.NullToString(dr("Yobi6"))
		biz.Yobi7 = Utility.NullToString(dr("Yobi7"))
		biz.Yobi8 = Utility.NullToZero(dr("Yobi8"))
		biz.Yobi9 = Utility.NullToZero(dr("Yobi9"))
		biz.Yobi10 = Utility.NullToZero(dr("Yobi10"))
		' Start_date and End_date are real dates. They form the range that GetByValidCode and
		' GetTensuDiscrimination test, with both ends inclusive.
		biz.Start_date = Utility.NullToDate(dr("Start_date"))
		biz.End_date = Utility.NullToDate(dr("End_date"))
		' Hidden_flag is read with NullToBool. UpdateHiddenFlag rewrites this single column,
		' together with the update stamp, on every live version of a code at once.
		biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
		biz.Ikou_flag = Utility.NullToBool(dr("Ikou_flag"))
		' The Create_date and Create_user_id read here are the values Update later writes back. A
		' record loaded through one of these readers and then passed to Update keeps its creation
		' stamp unchanged.
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		' Update_date and Update_user_id show the stamp written by the most recent Update or
		' UpdateHiddenFlag call that reached this row.
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' The stored integer is cast to DataState without a range check. A number outside the enum
		' still converts without error and simply matches no named member, so it is not treated as
		' Deleted.
		biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

		' Because of the data_state test in the query, the Data_state of the returned object never
		' equals DataState.Deleted.
		Return biz
	End Function

	''' <summary>
	''' Returns every matching row as a list. The list is empty, never Nothing, when nothing
	''' matches.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Medical_exam)
		' Apart from the SELECT and the WHERE keyword, the caller writes the entire filter. This
		' differs from GetByPrimaryKey, which builds its own key and data_state tests.
		Dim sql As New StringBuilder
		' No trailing space is needed after the table name, because the " WHERE " fragment below
		' starts with one.
		sql.Append("SELECT * FROM medical_exam")
		' whereSQL must not be Nothing, because Length is read on it and that throws. An empty
		' string drops the WHERE and returns the whole table, deleted rows included.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			' whereSQL is appended exactly as written, so it may end with an ORDER BY, as GetAll
			' and GetByValidCode rely on. No data_state filter is added here.
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable
		' The query runs once, and every matching row is held in the DataTable before mapping
		' starts. A broad condition therefore costs memory in step with the number of rows it
		' matches.
		dt = DataHandler.GetDataTable(sql.ToString())

		' The list is created before the loop, so a query that returns no rows still yields this
		' empty list.
		Dim beans As New List(Of Business.Medical_exam)
		' Rows are added in the order the DataTable holds them. That is the order set by an ORDER
		' BY carried in whereSQL, or otherwise whatever order the database returns.
		' GetByValidCode's choice of the first element depends on this order being kept.
		For Each dr As DataRow In dt.Rows
			' A fresh object is made for each row, so no two entries in the list share fields.
			Dim biz As New Business.Medical_exam

			' Same column mapping as GetByPrimaryKey. Keep the copies in step.
			biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
			biz.Master_kind = Utility.NullToString(dr("Master_kind"))
			biz.Medical_code = Utility.NullToString(dr("Medical_code"))
			biz.Medical_name_keta = Utility.NullToZero(dr("Medical_name_keta"))
			biz.Medical_name = Utility.NullToString(dr("Medical_name"))
			biz.Medical_kananame_keta = Utility.NullToZero(dr("Medical_kananame_keta"))
			biz.Medical_kananame = Utility.NullToString(dr("Medical_kananame"))
			biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
			biz.Kikaku_keta = Utility.NullToString(dr("Kikaku_keta"))
			biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
			biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
			' Tensu keeps the NullToZeroD conversion in this copy as well. A value read here with
			' NullToZero instead would no longer match what GetByPrimaryKey returns for the same
			' row.
			biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
			biz.Nyugaitekiyo_kbn = Utility.NullToString(dr("Nyugaitekiyo_kbn"))
			biz.Oldtekiyo_kbn = Utility.NullToString(dr("Oldtekiyo_kbn"))
			biz.Tensuransyukei = Utility.NullToZero(dr("Tensuransyukei"))
			biz.Houkatutaisyo_kensa = Utility.NullToZero(dr("Houkatutaisyo_kensa"))
			biz.Yobi1 = Utility.NullToString(dr("Yobi1"))
			biz.DPC = Utility.NullToString(dr("DPC"))
			biz.Byoshintekiyo_kbn = Utility.NullToString(dr("Byoshintekiyo_kbn"))
			biz.Image_operation_kbn = Utility.NullToString(dr("Image_operation_kbn"))
			biz.Medical_observe_kbn = Utility.NullToString(dr("Medical_observe_kbn"))
			biz.Kango_kasan = Utility.NullToZero(dr("Kango_kasan"))
			biz.Anesthesia_kbn = Utility.NullToString(dr("Anesthesia_kbn"))
			biz.Nyuinkihon = Utility.NullToZero(dr("Nyuinkihon"))
			biz.Byomeikanren_kbn = Utility.NullToZero(dr("Byomeikanren_kbn"))
			biz.Shidoukanri = Utility.NullToZero(dr("Shidoukanri"))
			biz.Zitunissu = Utility.NullToString(dr("Zitunissu"))
			biz.Zitukaisu = Utility.NullToString(dr("Zitukaisu"))
			biz.Iyauhinkanren_kbn = Utility.NullToString(dr("Iyauhinkanren_kbn"))
			biz.Kizami_discrimination = Utility.NullToString(dr("Kizami_discrimination"))
			biz.Lower_limit = Utility.NullToZero(dr("Lower_limit"))
			biz.Upper_limit = Utility.NullToZero(dr("Upper_limit"))
			biz.Kizami = Utility.NullToZero(dr("Kizami"))
			biz.Kizami_tensu = Utility.NullToZeroD(dr("Kizami_tensu"))
			biz.Err_syori = Utility.NullToString(dr("Err_syori"))
			biz.Upper_limit_kaisu = Utility.NullToZero(dr("Upper_limit_kaisu"))
			biz.Err_syori_kbn = Utility.NullToString(dr("Err_syori_kbn"))
			biz.Kasan_code = Utility.NullToZero(dr("Kasan_code"))
			biz.Tuban = Utility.NullToString(dr("Tuban"))
			biz.Tusoku_age = Utility.NullToString(dr("Tusoku_age"))
			biz.Lower_age = Utility.NullToString(dr("Lower_age"))
			biz.Upper_age = Utility.NullToString(dr("Upper_age"))
			biz.Timekasan_kbn = Utility.NullToString(dr("Timekasan_kbn"))
			biz.Kizyunhutekigou_kbn = Utility.NullToString(dr("Kizyunhutekigou_kbn"))
			biz.Kizyunhutekigou_kizyun = Utility.NullToZero(dr("Kizyunhutekigou_kizyun"))
			biz.Syochi_nyuyouji_kbn = Utility.NullToString(dr("Syochi_nyuyouji_kbn"))
			biz.Kyoku_tei_kbn = Utility.NullToString(dr("Kyoku_tei_kbn"))
			biz.Hospitalization_kbn = Utility.NullToString(dr("Hospitalization_kbn"))
			biz.Donor_kbn = Utility.NullToString(dr("Donor_kbn"))
			biz.Kensa_kbn = Utility.NullToString(dr("Kensa_kbn"))
			biz.Kensagroup_kbn = Utility.NullToString(dr("Kensagroup_kbn"))
			biz.Teigentaisyo_kbn = Utility.NullToString(dr("Teigentaisyo_kbn"))
			biz.Sekizuiyuhatu = Utility.NullToString(dr("Sekizuiyuhatu"))
			biz.Keibu = Utility.NullToString(dr("Keibu"))
			biz.Zidouhougou = Utility.NullToString(dr("Zidouhougou"))
			biz.Gairaikanrikasan_kbn = Utility.NullToString(dr("Gairaikanrikasan_kbn"))
			biz.Old_tensu_discrimination = Utility.NullToString(dr("Old_tensu_discrimination"))
			biz.Old_tensu = Utility.NullToZeroD(dr("Old_tensu"))
			biz.Kanjinamehenkou_kb = Utility.NullToString(dr("Kanjinamehenkou_kb"))
			biz.Kananamehenkou_kb = Utility.NullToString(dr("Kananamehenkou_kb"))
			biz.Kentaikensa_komento = Utility.NullToString(dr("Kentaikensa_komento"))
			biz.Tusokukasantaisyogai_kb = Utility.NullToString(dr("Tusokukasantaisyogai_kb"))
			biz.Houkatu_kb = Utility.NullToZero(dr("Houkatu_kb"))
			biz.Tyoonpakasan_kb = Utility.NullToString(dr("Tyoonpakasan_kb"))
			biz.Nyuinkihon_kb = Utility.NullToZero(dr("Nyuinkihon_kb"))
			biz.Tensuransyukei_nyuin = Utility.NullToZero(dr("Tensuransyukei_nyuin"))
			biz.Zidou = Utility.NullToString(dr("Zidou"))
			biz.Kokuzi_kbn1 = Utility.NullToString(dr("Kokuzi_kbn1"))
			biz.Kokuzi_kbn2 = Utility.NullToString(dr("Kokuzi_kbn2"))
			biz.Area_kasan = Utility.NullToString(dr("Area_kasan"))
			biz.Sickbed_kbn = Utility.NullToString(dr("Sickbed_kbn"))
			biz.Shisetu1 = Utility.NullToZero(dr("Shisetu1"))
			biz.Shisetu2 = Utility.NullToZero(dr("Shisetu2"))
			biz.Shisetu3 = Utility.NullToZero(dr("Shisetu3"))
			biz.Shisetu4 = Utility.NullToZero(dr("Shisetu4"))
			biz.Shisetu5 = Utility.NullToZero(dr("Shisetu5"))
			biz.Shisetu6 = Utility.NullToZero(dr("Shisetu6"))
			biz.Shisetu7 = Utility.NullToZero(dr("Shisetu7"))
			biz.Shisetu8 = Utility.NullToZero(dr("Shisetu8"))
			biz.Shisetu9 = Utility.NullToZero(dr("Shisetu9"))
			biz.Shisetu10 = Utility.NullToZero(dr("Shisetu10"))
			biz.Tyoonpagyokosekai = Utility.NullToString(dr("Tyoonpagyokosekai"))
			biz.Tankitaizai_ope = Utility.NullToString(dr("Tankitaizai_ope"))
			biz.Dental_kbn = Utility.NullToString(dr("Dental_kbn"))
			biz.Code_kigou = Utility.NullToString(dr("Code_kigou"))
			biz.Kokuzi_kigou = Utility.NullToString(dr("Kokuzi_kigou"))
			biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
			biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
			biz.Order_no = Utility.NullToZero(dr("Order_no"))
			biz.Code_syou = Utility.NullToString(dr("Code_syou"))
			biz.Code_bu = Utility.NullToZero(dr("Code_bu"))
			biz.Kubun_bango = Utility.NullToZero(dr("Kubun_bango"))
			biz.Kubun_edaban = Utility.NullToZero(dr("Kubun_edaban"))
			biz.Page_bango = Utility.NullToZero(dr("Page_bango"))
			biz.Kokuzi_syou = Utility.NullToString(dr("Kokuzi_syou"))
			biz.Kokuzi_bu = Utility.NullToZero(dr("Kokuzi_bu"))
			biz.Kubun_bango2 = Utility.NullToZero(dr("Kubun_bango2"))
			biz.Kubun_edaban2 = Utility.NullToZero(dr("Kubun_edaban2"))
			biz.Page_bango2 = Utility.NullToZero(dr("Page_bango2"))
			biz.Lower_age_kasan1 = Utility.NullToString(dr("Lower_age_kasan1"))
			biz.Upper_age_kasan1 = Utility.NullToString(dr("Upper_age_kasan1"))
			biz.Agekasan_code_kasan1 = Utility.NullToZero(dr("Agekasan_code_kasan1"))
			biz.Lower_age_kasan2 = Utility.NullToString(dr("Lower_age_kasan2"))
			biz.Upper_age_kasan2 = Utility.NullToString(dr("Upper_age_kasan2"))
			biz.Agekasan_code_kasan2 = Utility.NullToZero(dr("Agekasan_code_kasan2"))
			biz.Lower_age_kasan3 = Utility.NullToString(dr("Lower_age_kasan3"))
			biz.Upper_age_kasan3 = Utility.NullToString(dr("Upper_age_kasan3"))
			biz.Agekasan_code_kasan3 = Utility.NullToZero(dr("Agekasan_code_kasan3"))
			biz.Lower_age_kasan4 = Utility.NullToString(dr("Lower_age_kasan4"))
			biz.Upper_age_kasan4 = Utility.NullToString(dr("Upper_age_kasan4"))
			biz.Agekasan_code_kasan4 = Utility.NullToZero(dr("Agekasan_code_kasan4"))
			biz.Idoukanren = Utility.NullToZero(dr("Idoukanren"))
			biz.Medical_name_standard = Utility.NullToString(dr("Medical_name_standard"))
			biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
			biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
			biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
			biz.Yobi5 = Utility.NullToString(dr("Yobi5"))
			biz.Yobi6 = Utility.NullToString(dr("Yobi6"))
			biz.Yobi7 = Utility.NullToString(dr("Yobi7"))
			biz.Yobi8 = Utility.NullToZero(dr("Yobi8"))
			biz.Yobi9 = Utility.NullToZero(dr("Yobi9"))
			biz.Yobi10 = Utility.NullToZero(dr("Yobi10"))
			biz.Start_date = Utility.NullToDate(dr("Start_date"))
			biz.End_date = Utility.NullToDate(dr("End_date"))
			biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			biz.Ikou_flag = Utility.NullToBool(dr("Ikou_flag"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored Data_state is converted the same way as in GetByPrimaryKey. A row marked
			' Deleted that this method's condition lets through therefore shows DataState.Deleted
			' on its object.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

			' An object is added only after all of its fields are set. If a column lookup throws
			' part way through, no partly filled object is added, and the exception leaves the
			' method without returning a list.
			beans.Add(biz)
		Next

		Return beans
	End Function

	''' <summary>
	''' Typed table of every row not marked Deleted, in whatever order the database returns them.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Medical_examTable
		' GetTable passes only the deleted-row test, with no ORDER BY, so its rows come in
		' database order. GetAll passes the same test and also sorts by code and start date.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' Same rules as GetByWhere: whereSQL must not be Nothing, an empty string selects every row,
	''' and no data_state filter is added. The result fills a Medical_examTable instead of a list.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medical_examTable
		' GetTableByWhere builds exactly the same query text as GetByWhere. The two methods differ
		' only in the container they fill.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM medical_exam")
		' As in GetByWhere, a whereSQL of Nothing throws when Length is read, and an empty string
		' leaves out the WHERE entirely.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable
		dt = DataHandler.GetDataTable(sql.ToString())

		' The typed table starts with no rows. It receives one row per result row through
		' AddMedical_examRow below.
		Dim beans As New Medical_examTable
		For Each dr As DataRow In dt.Rows
			' NewMedical_examRow gives a detached row that has the table's schema but does not yet
			' belong to its Rows collection.
			Dim biz As Medical_examRow = beans.NewMedical_examRow

			' Same column mapping as GetByPrimaryKey. Keep the copies in step.
			biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
			biz.Master_kind = Utility.NullToString(dr("Master_kind"))
			biz.Medical_code = Utility.NullToString(dr("Medical_code"))
			biz.Medical_name_keta = Utility.NullToZero(dr("Medical_name_keta"))
			biz.Medical_name = Utility.NullToString(dr("Medical_name"))
			biz.Medical_kananame_keta = Utility.NullToZero(dr("Medical_kananame_keta"))
			biz.Medical_kananame = Utility.NullToString(dr("Medical_kananame"))
			biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
			biz.Kikaku_keta = Utility.NullToString(dr("Kikaku_keta"))
			biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
			biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
			' The typed row's Tensu column has to accept the NullToZeroD result, just as the
			' property on the list objects does. A change of type must be made in the table
			' definition as well as in this mapping.
			biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
			biz.Nyugaitekiyo_kbn = Utility.NullToString(dr("Nyugaitekiyo_kbn"))
			biz.Oldtekiyo_kbn = Utility.NullToString(dr("Oldtekiyo_kbn"))
			biz.Tensuransyukei = Utility.NullToZero(dr("Tensuransyukei"))
			biz.Houkatutaisyo_kensa = Utility.NullToZero(dr("Houkatutaisyo_kensa"))
			biz.Yobi1 = Utility.NullToString(dr("Yobi1"))
			biz.DPC = Utility.NullToString(dr("DPC"))
			biz.Byoshintekiyo_kbn = Utility.NullToString(dr("Byoshintekiyo_kbn"))
			biz.Image_operation_kbn = Utility.NullToString(dr("Image_operation_kbn"))
			biz.Medical_observe_kbn = Utility.NullToString(dr("Medical_observe_kbn"))
			biz.Kango_kasan = Utility.NullToZero(dr("Kango_kasan"))
			biz.Anesthesia_kbn = Utility.NullToString(dr("Anesthesia_kbn"))
			biz.Nyuinkihon = Utility.NullToZero(dr("Nyuinkihon"))
			biz.Byomeikanren_kbn = Utility.NullToZero(dr("Byomeikanren_kbn"))
			biz.Shidoukanri = Utility.NullToZero(dr("Shidoukanri"))
			biz.Zitunissu = Utility.NullToString(dr("Zitunissu"))
			biz.Zitukaisu = Utility.NullToString(dr("Zitukaisu"))
			biz.Iyauhinkanren_kbn = Utility.NullToString(dr("Iyauhinkanren_kbn"))
			biz.Kizami_discrimination = Utility.NullToString(dr("Kizami_discrimination"))
			biz.Lower_limit = Utility.NullToZero(dr("Lower_limit"))
			biz.Upper_limit = Utility.NullToZero(dr("Upper_limit"))
			biz.Kizami = Utility.NullToZero(dr("Kizami"))
			biz.Kizami_tensu = Utility.NullToZeroD(dr("Kizami_tensu"))
			biz.Err_syori = Utility.NullToString(dr("Err_syori"))
			biz.Upper_limit_kaisu = Utility.NullToZero(dr("Upper_limit_kaisu"))
			biz.Err_syori_kbn = Utility.NullToString(dr("Err_syori_kbn"))
			biz.Kasan_code = Utility.NullToZero(dr("Kasan_code"))
			biz.Tuban = Utility.NullToString(dr("Tuban"))
			biz.Tusoku_age = Utility.NullToString(dr("Tusoku_age"))
			biz.Lower_age = Utility.NullToString(dr("Lower_age"))
			biz.Upper_age = Utility.NullToString(dr("Upper_age"))
			biz.Timekasan_kbn = Utility.NullToString(dr("Timekasan_kbn"))
			biz.Kizyunhutekigou_kbn = Utility.NullToString(dr("Kizyunhutekigou_kbn"))
			biz.Kizyunhutekigou_kizyun = Utility.NullToZero(dr("Kizyunhutekigou_kizyun"))
			biz.Syochi_nyuyouji_kbn = Utility.NullToString(dr("Syochi_nyuyouji_kbn"))
			biz.Kyoku_tei_kbn = Utility.NullToString(dr("Kyoku_tei_kbn"))
			biz.Hospitalization_kbn = Utility.NullToString(dr("Hospitalization_kbn"))
			biz.Donor_kbn = Utility.NullToString(dr("Donor_kbn"))
			biz.Kensa_kbn = Utility.NullToString(dr("Kensa_kbn"))
			biz.Kensagroup_kbn = Utility.NullToString(dr("Kensagroup_kbn"))
			biz.Teigentaisyo_kbn = Utility.NullToString(dr("Teigentaisyo_kbn"))
			biz.Sekizuiyuhatu = Utility.NullToString(dr("Sekizuiyuhatu"))
			biz.Keibu = Utility.NullToString(dr("Keibu"))
			biz.Zidouhougou = Utility.NullToString(dr("Zidouhougou"))
			biz.Gairaikanrikasan_kbn = Utility.NullToString(dr("Gairaikanrikasan_kbn"))
			biz.Old_tensu_discrimination = Utility.NullToString(dr("Old_tensu_discrimination"))
			biz.Old_tensu = Utility.NullToZeroD(dr("Old_tensu"))
			biz.Kanjinamehenkou_kb = Utility.NullToString(dr("Kanjinamehenkou_kb"))
			biz.Kananamehenkou_kb = Utility.NullToString(dr("Kananamehenkou_kb"))
			biz.Kentaikensa_komento = Utility.NullToString(dr("Kentaikensa_komento"))
			biz.Tusokukasantaisyogai_kb = Utility.NullToString(dr("Tusokukasantaisyogai_kb"))
			biz.Houkatu_kb = Utility.NullToZero(dr("Houkatu_kb"))
			biz.Tyoonpakasan_kb = Utility.NullToString(dr("Tyoonpakasan_kb"))
			biz.Nyuinkihon_kb = Utility.NullToZero(dr("Nyuinkihon_kb"))
			biz.Tensuransyukei_nyuin = Utility.NullToZero(dr("Tensuransyukei_nyuin"))
			biz.Zidou = Utility.NullToString(dr("Zidou"))
			biz.Kokuzi_kbn1 = Utility.NullToString(dr("Kokuzi_kbn1"))
			biz.Kokuzi_kbn2 = Utility.NullToString(dr("Kokuzi_kbn2"))
			biz.Area_kasan = Utility.NullToString(dr("Area_kasan"))
			biz.Sickbed_kbn = Utility.NullToString(dr("Sickbed_kbn"))
			biz.Shisetu1 = Utility.NullToZero(dr("Shisetu1"))
			biz.Shisetu2 = Utility.NullToZero(dr("Shisetu2"))
			biz.Shisetu3 = Utility.NullToZero(dr("Shisetu3"))
			biz.Shisetu4 = Utility.NullToZero(dr("Shisetu4"))
			biz.Shisetu5 = Utility.NullToZero(dr("Shisetu5"))
			biz.Shisetu6 = Utility.NullToZero(dr("Shisetu6"))
			biz.Shisetu7 = Utility.NullToZero(dr("Shisetu7"))
			biz.Shisetu8 = Utility.NullToZero(dr("Shisetu8"))
			biz.Shisetu9 = Utility.NullToZero(dr("Shisetu9"))
			biz.Shisetu10 = Utility.NullToZero(dr("Shisetu10"))
			biz.Tyoonpagyokosekai = Utility.NullToString(dr("Tyoonpagyokosekai"))
			biz.Tankitaizai_ope = Utility.NullToString(dr("Tankitaizai_ope"))
			biz.Dental_kbn = Utility.NullToString(dr("Dental_kbn"))
			biz.Code_kigou = Utility.NullToString(dr("Code_kigou"))
			biz.Kokuzi_kigou = Utility.NullToString(dr("Kokuzi_kigou"))
			biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
			biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
			biz.Order_no = Utility.NullToZero(dr("Order_no"))
			biz.Code_syou = Utility.NullToString(dr("Code_syou"))
			biz.Code_bu = Utility.NullToZero(dr("Code_bu"))
			biz.Kubun_bango = Utility.NullToZero(dr("Kubun_bango"))
			biz.Kubun_edaban = Utility.NullToZero(dr("Kubun_edaban"))
			biz.Page_bango = Utility.NullToZero(dr("Page_bango"))
			biz.Kokuzi_syou = Utility.NullToString(dr("Kokuzi_syou"))
			biz.Kokuzi_bu = Utility.NullToZero(dr("Kokuzi_bu"))
			biz.Kubun_bango2 = Utility.NullToZero(dr("Kubun_bango2"))
			biz.Kubun_edaban2 = Utility.NullToZero(dr("Kubun_edaban2"))
			biz.Page_bango2 = Utility.NullToZero(dr("Page_bango2"))
			biz.Lower_age_kasan1 = Utility.NullToString(dr("Lower_age_kasan1"))
			biz.Upper_age_kasan1 = Utility.NullToString(dr("Upper_age_kasan1"))
			biz.Agekasan_code_kasan1 = Utility.NullToZero(dr("Agekasan_code_kasan1"))
			biz.Lower_age_kasan2 = Utility.NullToString(dr("Lower_age_kasan2"))
			biz.Upper_age_kasan2 = Utility.NullToString(dr("Upper_age_kasan2"))
			biz.Agekasan_code_kasan2 = Utility.NullToZero(dr("Agekasan_code_kasan2"))
			biz.Lower_age_kasan3 = Utility.NullToString(dr("Lower_age_kasan3"))
			biz.Upper_age_kasan3 = Utility.NullToString(dr("Upper_age_kasan3"))
			biz.Agekasan_code_kasan3 = Utility.NullToZero(dr("Agekasan_code_kasan3"))
			biz.Lower_age_kasan4 = Utility.NullToString(dr("Lower_age_kasan4"))
			biz.Upper_age_kasan4 = Utility.NullToString(dr("Upper_age_kasan4"))
			biz.Agekasan_code_kasan4 = Utility.NullToZero(dr("Agekasan_code_kasan4"))
			biz.Idoukanren = Utility.NullToZero(dr("Idoukanren"))
			biz.Medical_name_standard = Utility.NullToString(dr("Medical_name_standard"))
			biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
			biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
			biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
			biz.Yobi5 = Utility.NullToString(dr("Yobi5"))
			biz.Yobi6 = Utility.NullToString(dr("Yobi6"))
			biz.Yobi7 = Utility.NullToString(dr("Yobi7"))
			biz.Yobi8 = Utility.NullToZero(dr("Yobi8"))
			biz.Yobi9 = Utility.NullToZero(dr("Yobi9"))
			biz.Yobi10 = Utility.NullToZero(dr("Yobi10"))
			biz.Start_date = Utility.NullToDate(dr("Start_date"))
			biz.End_date = Utility.NullToDate(dr("End_date"))
			biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			biz.Ikou_flag = Utility.NullToBool(dr("Ikou_flag"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' Data_state is stored in the typed row as the DataState value, the same as on the
			' list objects. A caller can therefore filter the table by enum member without
			' converting.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

			' The row joins beans only here, after every field has been set.
			beans.AddMedical_examRow(biz)
		Next

		' The table holds exactly one row for each database row the query returned, in the order
		' they arrived.
		Return beans
	End Function

	''' <summary>
	''' Insert writes one new row from biz, key included, and returns nothing. It does not read the
	''' row back and does not look for an existing row with the same code and start date. Whether a
	''' duplicate key pair is accepted or rejected is left to the database. Any failure surfaces
	''' from DataHandler.Insert.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Medical_exam)
		' IsValid is checked before any SQL is built. A failing object raises
		' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is
		' written.
		If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

		Dim sql As New StringBuilder
		' This column list and the VALUES list below are matched by position only. A column added,
		' removed or moved in one list must change at the same place in the other. Otherwise
		' values land in the wrong columns, or the statement fails on a count mismatch.
		sql.Append("INSERT INTO medical_exam (")
		' Only the first column name lacks a leading comma. Every later name starts with one, so a
		' new column is added as a ",name" line anywhere after this one.
		sql.Append("henkou_kbn")
		sql.Append(",master_kind")
		sql.Append(",medical_code")
		sql.Append(",medical_name_keta")
		sql.Append(",medical_name")
		sql.Append(",medical_kananame_keta")
		sql.Append(",medical_kananame")
		sql.Append(",kikaku_code")
		sql.Append(",kikaku_keta")
		sql.Append(",kikaku_name")
		sql.Append(",tensu_discrimination")
		sql.Append(",tensu")
		sql.Append(",nyugaitekiyo_kbn")
		sql.Append(",oldtekiyo_kbn")
		sql.Append(",tensuransyukei")
		sql.Append(",houkatutaisyo_kensa")
		sql.Append(",yobi1")
		' DPC is written in capitals while its neighbours are in lower case. It is the same column
		' the readers fetch as "DPC".
		sql.Append(",DPC")
		sql.Append(",byoshintekiyo_kbn")
		sql.Append(",image_operation_kbn")
		sql.Append(",medical_observe_kbn")
		sql.Append(",kango_kasan")
		sql.Append(",anesthesia_kbn")
		sql.Append(",nyuinkihon")
		sql.Append(",byomeikanren_kbn")
		sql.Append(",shidoukanri")
		sql.Append(",zitunissu")
		sql.Append(",zitukaisu")
		sql.Append(",iyauhinkanren_kbn")
		sql.Append(",kizami_discrimination")
		sql.Append(",lower_limit")
		sql.Append(",upper_limit")
		sql.Append(",kizami")
		sql.Append(",kizami_tensu")
		sql.Append(",err_syori")
		sql.Append(",upper_limit_kaisu")
		sql.Append(",err_syori_kbn")
		sql.Append(",kasan_code")
		sql.Append(",tuban")
		sql.Append(",tusoku_age")
		sql.Append(",lower_age")
		sql.Append(",upper_age")
		sql.Append(",timekasan_kbn")
		sql.Append(",kizyunhutekigou_kbn")
		sql.Append(",kizyunhutekigou_kizyun")
		sql.Append(",syochi_nyuyouji_kbn")
		sql.Append(",kyoku_tei_kbn")
		' Hospitalization_kbn is capitalised here, while the other names in this list are lower
		' case. It names the column the readers fetch as "Hospitalization_kbn".
		sql.Append(",Hospitalization_kbn")
		sql.Append(",donor_kbn")
		sql.Append(",kensa_kbn")
		sql.Append(",kensagroup_kbn")
		sql.Append(",teigentaisyo_kbn")
		sql.Append(",sekizuiyuhatu")
		sql.Append(",keibu")
		sql.Append(",zidouhougou")
		sql.Append(",gairaikanrikasan_kbn")
		sql.Append(",old_tensu_discrimination")
		sql.Append(",old_tensu")
		sql.Append(",kanjinamehenkou_kb")
		sql.Append(",kananamehenkou_kb")
		sql.Append(",kentaikensa_komento")
		sql.Append(",tusokukasantaisyogai_kb")
		sql.Append(",houkatu_kb")
		sql.Append(",tyoonpakasan_kb")
		sql.Append(",nyuinkihon_kb")
		sql.Append(",tensuransyukei_nyuin")
		sql.Append(",zidou")
		sql.Append(",kokuzi_kbn1")
		sql.Append(",kokuzi_kbn2")
		sql.Append(",area_kasan")
		sql.Append(",sickbed_kbn")
		sql.Append(",shisetu1")
		sql.Append(",shisetu2")
		sql.Append(",shisetu3")
		sql.Append(",shisetu4")
		sql.Append(",shisetu5")
		sql.Append(",shisetu6")
		sql.Append(",shisetu7")
		sql.Append(",shisetu8")
		sql.Append(",shisetu9")
		sql.Append(",shisetu10")
		sql.Append(",tyoonpagyokosekai")
		sql.Append(",tankitaizai_ope")
		sql.Append(",dental_kbn")
		sql.Append(",code_kigou")
		sql.Append(",kokuzi_kigou")
		sql.Append(",henkou_date")
		sql.Append(",haishi_date")
		sql.Append(",order_no")
		sql.Append(",code_syou")
		sql.Append(",code_bu")
		sql.Append(",kubun_bango")
		sql.Append(",kubun_edaban")
		sql.Append(",page_bango")
		sql.Append(",kokuzi_syou")
		sql.Append(",kokuzi_bu")
		sql.Append(",kubun_bango2")
		sql.Append(",kubun_edaban2")
		sql.Append(",page_bango2")
		sql.Append(",lower_age_kasan1")
		sql.Append(",upper_age_kasan1")
		sql.Append(",agekasan_code_kasan1")
		sql.Append(",lower_age_kasan2")
		sql.Append(",upper_age_kasan2")
		sql.Append(",agekasan_code_kasan2")
		sql.Append(",lower_age_kasan3")
		sql.Append(",upper_age_kasan3")
		sql.Append(",agekasan_code_kasan3")
		sql.Append(",lower_age_kasan4")
		sql.Append(",upper_age_kasan4")
		sql.Append(",agekasan_code_kasan4")
		sql.Append(",idoukanren")
		sql.Append(",medical_name_standard")
		sql.Append(",yobi2")
		sql.Append(",yobi3")
		sql.Append(",yobi4")
		sql.Append(",yobi5")
		sql.Append(",yobi6")
		sql.Append(",yobi7")
		sql.Append(",yobi8")
		sql.Append(",yobi9")
		sql.Append(",yobi10")
		' medical_code together with start_date is the pair that GetByPrimaryKey, Update and
		' Delete match on. A code can hold several rows as long as their start dates differ.
		sql.Append(",start_date")
		' end_date is written exactly as given, and nothing here checks it against start_date. A
		' row whose end_date is earlier than its start_date can never meet GetByValidCode's
		' inclusive range test.
		sql.Append(",end_date")
		sql.Append(",hidden_flag")
		sql.Append(",ikou_flag")
		' create_date and update_date are both taken from biz. Insert does not stamp the current
		' time or user, so the caller must fill Create_date, Create_user_id, Update_date and
		' Update_user_id before calling.
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		' The column list closes here. The VALUES list that follows must hold the same number of
		' items, in the same order.
		sql.Append(")")

		' ToSqlValue renders each value as literal text for its type. The first value has no
		' leading comma, and every later one is prefixed with ", ".
		sql.Append(" VALUES (")
		sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Master_kind))
		' The positions must line up. medical_code is the third name in the column list, so
		' biz.Medical_code must be the third value here. Moving this line down one place would
		' write the code into medical_name_keta, and the name-length value into medical_code.
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_code))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_name_keta))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_name))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_kananame_keta))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_kananame))
		sql.Append(", " + Utility.ToSqlValue(biz.Kikaku_code))
		sql.Append(", " + Utility.ToSqlValue(biz.Kikaku_keta))
		sql.Append(", " + Utility.ToSqlValue(biz.Kikaku_name))
		sql.Append(", " + Utility.ToSqlValue(biz.Tensu_discrimination))
		' Tensu is the twelfth name and the twelfth value. It is written from the property that
		' the readers fill with NullToZeroD, so it reaches the table as that numeric kind.
		sql.Append(", " + Utility.ToSqlValue(biz.Tensu))
		sql.Append(", " + Utility.ToSqlValue(biz.Nyugaitekiyo_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Oldtekiyo_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Tensuransyukei))
		sql.Append(", " + Utility.ToSqlValue(biz.Houkatutaisyo_kensa))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi1))
		sql.Append(", " + Utility.ToSqlValue(biz.DPC))
		sql.Append(", " + Utility.ToSqlValue(biz.Byoshintekiyo_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Image_operation_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_observe_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kango_kasan))
		sql.Append(", " + Utility.ToSqlValue(biz.Anesthesia_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Nyuinkihon))
		sql.Append(", " + Utility.ToSqlValue(biz.Byomeikanren_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Shidoukanri))
		sql.Append(", " + Utility.ToSqlValue(biz.Zitunissu))
		sql.Append(", " + Utility.ToSqlValue(biz.Zitukaisu))
		sql.Append(", " + Utility.ToSqlValue(biz.Iyauhinkanren_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kizami_discrimination))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_limit))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_limit))
		sql.Append(", " + Utility.ToSqlValue(biz.Kizami))
		sql.Append(", " + Utility.ToSqlValue(biz.Kizami_tensu))
		sql.Append(", " + Utility.ToSqlValue(biz.Err_syori))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_limit_kaisu))
		sql.Append(", " + Utility.ToSqlValue(biz.Err_syori_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kasan_code))
		sql.Append(", " + Utility.ToSqlValue(biz.Tuban))
		sql.Append(", " + Utility.ToSqlValue(biz.Tusoku_age))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_age))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_age))
		sql.Append(", " + Utility.ToSqlValue(biz.Timekasan_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kizyunhutekigou_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kizyunhutekigou_kizyun))
		sql.Append(", " + Utility.ToSqlValue(biz.Syochi_nyuyouji_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kyoku_tei_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Hospitalization_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Donor_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kensa_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Kensagroup_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Teigentaisyo_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Sekizuiyuhatu))
		sql.Append(", " + Utility.ToSqlValue(biz.Keibu))
		sql.Append(", " + Utility.ToSqlValue(biz.Zidouhougou))
		sql.Append(", " + Utility.ToSqlValue(biz.Gairaikanrikasan_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Old_tensu_discrimination))
		sql.Append(", " + Utility.ToSqlValue(biz.Old_tensu))
		sql.Append(", " + Utility.ToSqlValue(biz.Kanjinamehenkou_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Kananamehenkou_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Kentaikensa_komento))
		sql.Append(", " + Utility.ToSqlValue(biz.Tusokukasantaisyogai_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Houkatu_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Tyoonpakasan_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Nyuinkihon_kb))
		sql.Append(", " + Utility.ToSqlValue(biz.Tensuransyukei_nyuin))
		sql.Append(", " + Utility.ToSqlValue(biz.Zidou))
		sql.Append(", " + Utility.ToSqlValue(biz.Kokuzi_kbn1))
		sql.Append(", " + Utility.ToSqlValue(biz.Kokuzi_kbn2))
		sql.Append(", " + Utility.ToSqlValue(biz.Area_kasan))
		sql.Append(", " + Utility.ToSqlValue(biz.Sickbed_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu1))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu2))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu3))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu4))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu5))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu6))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu7))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu8))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu9))
		sql.Append(", " + Utility.ToSqlValue(biz.Shisetu10))
		sql.Append(", " + Utility.ToSqlValue(biz.Tyoonpagyokosekai))
		sql.Append(", " + Utility.ToSqlValue(biz.Tankitaizai_ope))
		sql.Append(", " + Utility.ToSqlValue(biz.Dental_kbn))
		sql.Append(", " + Utility.ToSqlValue(biz.Code_kigou))
		sql.Append(", " + Utility.ToSqlValue(biz.Kokuzi_kigou))
		sql.Append(", " + Utility.ToSqlValue(biz.Henkou_date))
		' Haishi_date is passed as the String property. Whatever text is stored here is what
		' GetByValidCode and GetTensuDiscrimination later compare with the yyyyMMdd form of their
		' reference date.
		sql.Append(", " + Utility.ToSqlValue(biz.Haishi_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Order_no))
		sql.Append(", " + Utility.ToSqlValue(biz.Code_syou))
		sql.Append(", " + Utility.ToSqlValue(biz.Code_bu))
		sql.Append(", " + Utility.ToSqlValue(biz.Kubun_bango))
		sql.Append(", " + Utility.ToSqlValue(biz.Kubun_edaban))
		sql.Append(", " + Utility.ToSqlValue(biz.Page_bango))
		sql.Append(", " + Utility.ToSqlValue(biz.Kokuzi_syou))
		sql.Append(", " + Utility.ToSqlValue(biz.Kokuzi_bu))
		sql.Append(", " + Utility.ToSqlValue(biz.Kubun_bango2))
		sql.Append(", " + Utility.ToSqlValue(biz.Kubun_edaban2))
		sql.Append(", " + Utility.ToSqlValue(biz.Page_bango2))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_age_kasan1))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_age_kasan1))
		sql.Append(", " + Utility.ToSqlValue(biz.Agekasan_code_kasan1))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_age_kasan2))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_age_kasan2))
		sql.Append(", " + Utility.ToSqlValue(biz.Agekasan_code_kasan2))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_age_kasan3))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_age_kasan3))
		sql.Append(", " + Utility.ToSqlValue(biz.Agekasan_code_kasan3))
		sql.Append(", " + Utility.ToSqlValue(biz.Lower_age_kasan4))
		sql.Append(", " + Utility.ToSqlValue(biz.Upper_age_kasan4))
		sql.Append(", " + Utility.ToSqlValue(biz.Agekasan_code_kasan4))
		sql.Append(", " + Utility.ToSqlValue(biz.Idoukanren))
		sql.Append(", " + Utility.ToSqlValue(biz.Medical_name_standard))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi2))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi3))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi4))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi5))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi6))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi7))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi8))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi9))
		sql.Append(", " + Utility.ToSqlValue(biz.Yobi10))
		' The stored start_date is the value that must later be given to GetByPrimaryKey, Update
		' or Delete to reach this row again. It is matched by equality in all three.
		sql.Append(", " + Utility.ToSqlValue(biz.Start_date))
		sql.Append(", " + Utility.ToSqlValue(biz.End_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Hidden_flag))
		sql.Append(", " + Utility.ToSqlValue(biz.Ikou_flag))
		sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		' Data_state is written exactly as biz holds it. Insert sets no default, so a row inserted
		' as Deleted is hidden from the filtered readers at once.
		sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
		' This parenthesis closes the VALUES list. The statement is now complete and is sent as
		' one string.
		sql.Append(")")

		' DataHandler.Insert runs the statement. Nothing is caught here, so a database error
		' reaches the caller after the validity check has already passed.
		DataHandler.Insert(sql.ToString())
	End Sub

	''' <summary>
	''' Update overwrites every non-key column of the row whose code and start date match biz, using
	''' biz's values. Columns that biz never had set are written with whatever biz holds for them.
	''' The readers return Business.Medical_exam, while this parameter is typed Models.Medical_exam.
	''' The method does not check how many rows the statement changed, so a key pair with no row
	''' simply changes nothing here.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Medical_exam)
		' Same guard as Insert. An invalid object raises InvalidBusinessObjectException and no row
		' is touched.
		If biz.IsValid = False Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

		Dim sql As New StringBuilder

		' The trailing space after SET keeps the first assignment apart from the keyword.
		sql.Append("UPDATE medical_exam SET ")
		' Only this first assignment lacks a leading comma. A new column must be added after it
		' with its own comma, or the SET list breaks.
		sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
		' AppendLine puts each assignment on its own line. SQL reads the line breaks as
		' whitespace, so they change only how the statement looks, not what it does.
		sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
		' The SET list is Insert's column list without medical_code and start_date. That gap falls
		' here, between master_kind and medical_name_keta.
		sql.AppendLine(String.Format(", medical_name_keta = {0}", Utility.ToSqlValue(biz.Medical_name_keta)))
		sql.AppendLine(String.Format(", medical_name = {0}", Utility.ToSqlValue(biz.Medical_name)))
		sql.AppendLine(String.Format(", medical_kananame_keta = {0}", Utility.ToSqlValue(biz.Medical_kananame_keta)))
		sql.AppendLine(String.Format(", medical_kananame = {0}", Utility.ToSqlValue(biz.Medical_kananame)))
		sql.AppendLine(String.Format(", kikaku_code = {0}", Utility.ToSqlValue(biz.Kikaku_code)))
		sql.AppendLine(String.Format(", kikaku_keta = {0}", Utility.ToSqlValue(biz.Kikaku_keta)))
		sql.AppendLine(String.Format(", kikaku_name = {0}", Utility.ToSqlValue(biz.Kikaku_name)))
		sql.AppendLine(String.Format(", tensu_discrimination = {0}", Utility.ToSqlValue(biz.Tensu_discrimination)))
		' Tensu is written from the NullToZeroD-read property. A record loaded and updated
		' unchanged writes back the same numeric value.
		sql.AppendLine(String.Format(", tensu = {0}", Utility.ToSqlValue(biz.Tensu)))
		sql.AppendLine(String.Format(", nyugaitekiyo_kbn = {0}", Utility.ToSqlValue(biz.Nyugaitekiyo_kbn)))
		sql.AppendLine(String.Format(", oldtekiyo_kbn = {0}", Utility.ToSqlValue(biz.Oldtekiyo_kbn)))
		sql.AppendLine(String.Format(", tensuransyukei = {0}", Utility.ToSqlValue(biz.Tensuransyukei)))
		sql.AppendLine(String.Format(", houkatutaisyo_kensa = {0}", Utility.ToSqlValue(biz.Houkatutaisyo_kensa)))
		sql.AppendLine(String.Format(", yobi1 = {0}", Utility.ToSqlValue(biz.Yobi1)))
		sql.AppendLine(String.Format(", DPC = {0}", Utility.ToSqlValue(biz.DPC)))
		sql.AppendLine(String.Format(", byoshintekiyo_kbn = {0}", Utility.ToSqlValue(biz.Byoshintekiyo_kbn)))
		sql.AppendLine(String.Format(", image_operation_kbn = {0}", Utility.ToSqlValue(biz.Image_operation_kbn)))
		sql.AppendLine(String.Format(", medical_observe_kbn = {0}", Utility.ToSqlValue(biz.Medical_observe_kbn)))
		sql.AppendLine(String.Format(", kango_kasan = {0}", Utility.ToSqlValue(biz.Kango_kasan)))
		sql.AppendLine(String.Format(", anesthesia_kbn = {0}", Utility.ToSqlValue(biz.Anesthesia_kbn)))
		sql.AppendLine(String.Format(", nyuinkihon = {0}", Utility.ToSqlValue(biz.Nyuinkihon)))
		sql.AppendLine(String.Format(", byomeikanren_kbn = {0}", Utility.ToSqlValue(biz.Byomeikanren_kbn)))
		sql.AppendLine(String.Format(", shidoukanri = {0}", Utility.ToSqlValue(biz.Shidoukanri)))
		sql.AppendLine(String.Format(", zitunissu = {0}", Utility.ToSqlValue(biz.Zitunissu)))
		sql.AppendLine(String.Format(", zitukaisu = {0}", Utility.ToSqlValue(biz.Zitukaisu)))
		sql.AppendLine(String.Format(", iyauhinkanren_kbn = {0}", Utility.ToSqlValue(biz.Iyauhinkanren_kbn)))
		sql.AppendLine(String.Format(", kizami_discrimination = {0}", Utility.ToSqlValue(biz.Kizami_discrimination)))
		sql.AppendLine(String.Format(", lower_limit = {0}", Utility.ToSqlValue(biz.Lower_limit)))
		sql.AppendLine(String.Format(", upper_limit = {0}", Utility.ToSqlValue(biz.Upper_limit)))
		sql.AppendLine(String.Format(", kizami = {0}", Utility.ToSqlValue(biz.Kizami)))
		sql.AppendLine(String.Format(", kizami_tensu = {0}", Utility.ToSqlValue(biz.Kizami_tensu)))
		sql.AppendLine(String.Format(", err_syori = {0}", Utility.ToSqlValue(biz.Err_syori)))
		sql.AppendLine(String.Format(", upper_limit_kaisu = {0}", Utility.ToSqlValue(biz.Upper_limit_kaisu)))
		sql.AppendLine(String.Format(", err_syori_kbn = {0}", Utility.ToSqlValue(biz.Err_syori_kbn)))
		sql.AppendLine(String.Format(", kasan_code = {0}", Utility.ToSqlValue(biz.Kasan_code)))
		sql.AppendLine(String.Format(", tuban = {0}", Utility.ToSqlValue(biz.Tuban)))
		sql.AppendLine(String.Format(", tusoku_age = {0}", Utility.ToSqlValue(biz.Tusoku_age)))
		sql.AppendLine(String.Format(", lower_age = {0}", Utility.ToSqlValue(biz.Lower_age)))
		sql.AppendLine(String.Format(", upper_age = {0}", Utility.ToSqlValue(biz.Upper_age)))
		sql.AppendLine(String.Format(", timekasan_kbn = {0}", Utility.ToSqlValue(biz.Timekasan_kbn)))
		sql.AppendLine(String.Format(", kizyunhutekigou_kbn = {0}", Utility.ToSqlValue(biz.Kizyunhutekigou_kbn)))
		sql.AppendLine(String.Format(", kizyunhutekigou_kizyun = {0}", Utility.ToSqlValue(biz.Kizyunhutekigou_kizyun)))
		sql.AppendLine(String.Format(", syochi_nyuyouji_kbn = {0}", Utility.ToSqlValue(biz.Syochi_nyuyouji_kbn)))
		sql.AppendLine(String.Format(", kyoku_tei_kbn = {0}", Utility.ToSqlValue(biz.Kyoku_tei_kbn)))
		sql.AppendLine(String.Format(", Hospitalization_kbn = {0}", Utility.ToSqlValue(biz.Hospitalization_kbn)))
		sql.AppendLine(String.Format(", donor_kbn = {0}", Utility.ToSqlValue(biz.Donor_kbn)))
		sql.AppendLine(String.Format(", kensa_kbn = {0}", Utility.ToSqlValue(biz.Kensa_kbn)))
		sql.AppendLine(String.Format(", kensagroup_kbn = {0}", Utility.ToSqlValue(biz.Kensagroup_kbn)))
		sql.AppendLine(String.Format(", teigentaisyo_kbn = {0}", Utility.ToSqlValue(biz.Teigentaisyo_kbn)))
		sql.AppendLine(String.Format(", sekizuiyuhatu = {0}", Utility.ToSqlValue(biz.Sekizuiyuhatu)))
		sql.AppendLine(String.Format(", keibu = {0}", Utility.ToSqlValue(biz.Keibu)))
		sql.AppendLine(String.Format(", zidouhougou = {0}", Utility.ToSqlValue(biz.Zidouhougou)))
		sql.AppendLine(String.Format(", gairaikanrikasan_kbn = {0}", Utility.ToSqlValue(biz.Gairaikanrikasan_kbn)))
		sql.AppendLine(String.Format(", old_tensu_discrimination = {0}", Utility.ToSqlValue(biz.Old_tensu_discrimination)))
		sql.AppendLine(String.Format(", old_tensu = {0}", Utility.ToSqlValue(biz.Old_tensu)))
		sql.AppendLine(String.Format(", kanjinamehenkou_kb = {0}", Utility.ToSqlValue(biz.Kanjinamehenkou_kb)))
		sql.AppendLine(String.Format(", kananamehenkou_kb = {0}", Utility.ToSqlValue(biz.Kananamehenkou_kb)))
		sql.AppendLine(String.Format(", kentaikensa_komento = {0}", Utility.ToSqlValue(biz.Kentaikensa_komento)))
		sql.AppendLine(String.Format(", tusokukasantaisyogai_kb = {0}", Utility.ToSqlValue(biz.Tusokukasantaisyogai_kb)))
		sql.AppendLine(String.Format(", houkatu_kb = {0}", Utility.ToSqlValue(biz.Houkatu_kb)))
		sql.AppendLine(String.Format(", tyoonpakasan_kb = {0}", Utility.ToSqlValue(biz.Tyoonpakasan_kb)))
		sql.AppendLine(String.Format(", nyuinkihon_kb = {0}", Utility.ToSqlValue(biz.Nyuinkihon_kb)))
		sql.AppendLine(String.Format(", tensuransyukei_nyuin = {0}", Utility.ToSqlValue(biz.Tensuransyukei_nyuin)))
		sql.AppendLine(String.Format(", zidou = {0}", Utility.ToSqlValue(biz.Zidou)))
		sql.AppendLine(String.Format(", kokuzi_kbn1 = {0}", Utility.ToSqlValue(biz.Kokuzi_kbn1)))
		sql.AppendLine(String.Format(", kokuzi_kbn2 = {0}", Utility.ToSqlValue(biz.Kokuzi_kbn2)))
		sql.AppendLine(String.Format(", area_kasan = {0}", Utility.ToSqlValue(biz.Area_kasan)))
		sql.AppendLine(String.Format(", sickbed_kbn = {0}", Utility.ToSqlValue(biz.Sickbed_kbn)))
		sql.AppendLine(String.Format(", shisetu1 = {0}", Utility.ToSqlValue(biz.Shisetu1)))
		sql.AppendLine(String.Format(", shisetu2 = {0}", Utility.ToSqlValue(biz.Shisetu2)))
		sql.AppendLine(String.Format(", shisetu3 = {0}", Utility.ToSqlValue(biz.Shisetu3)))
		sql.AppendLine(String.Format(", shisetu4 = {0}", Utility.ToSqlValue(biz.Shisetu4)))
		sql.AppendLine(String.Format(", shisetu5 = {0}", Utility.ToSqlValue(biz.Shisetu5)))
		sql.AppendLine(String.Format(", shisetu6 = {0}", Utility.ToSqlValue(biz.Shisetu6)))
		sql.AppendLine(String.Format(", shisetu7 = {0}", Utility.ToSqlValue(biz.Shisetu7)))
		sql.AppendLine(String.Format(", shisetu8 = {0}", Utility.ToSqlValue(biz.Shisetu8)))
		sql.AppendLine(String.Format(", shisetu9 = {0}", Utility.ToSqlValue(biz.Shisetu9)))
		sql.AppendLine(String.Format(", shisetu10 = {0}", Utility.ToSqlValue(biz.Shisetu10)))
		sql.AppendLine(String.Format(", tyoonpagyokosekai = {0}", Utility.ToSqlValue(biz.Tyoonpagyokosekai)))
		sql.AppendLine(String.Format(", tankitaizai_ope = {0}", Utility.ToSqlValue(biz.Tankitaizai_ope)))
		sql.AppendLine(String.Format(", dental_kbn = {0}", Utility.ToSqlValue(biz.Dental_kbn)))
		sql.AppendLine(String.Format(", code_kigou = {0}", Utility.ToSqlValue(biz.Code_kigou)))
		sql.AppendLine(String.Format(", kokuzi_kigou = {0}", Utility.ToSqlValue(biz.Kokuzi_kigou)))
		sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
		' haishi_date is rewritten from the string property. Changing the layout of the text
		' stored here changes which versions pass the text comparison in GetByValidCode and
		' GetTensuDiscrimination.
		sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
		sql.AppendLine(String.Format(", order_no = {0}", Utility.ToSqlValue(biz.Order_no)))
		sql.AppendLine(String.Format(", code_syou = {0}", Utility.ToSqlValue(biz.Code_syou)))
		sql.AppendLine(String.Format(", code_bu = {0}", Utility.ToSqlValue(biz.Code_bu)))
		sql.AppendLine(String.Format(", kubun_bango = {0}", Utility.ToSqlValue(biz.Kubun_bango)))
		sql.AppendLine(String.Format(", kubun_edaban = {0}", Utility.ToSqlValue(biz.Kubun_edaban)))
		sql.AppendLine(String.Format(", page_bango = {0}", Utility.ToSqlValue(biz.Page_bango)))
		sql.AppendLine(String.Format(", kokuzi_syou = {0}", Utility.ToSqlValue(biz.Kokuzi_syou)))
		sql.AppendLine(String.Format(", kokuzi_bu = {0}", Utility.ToSqlValue(biz.Kokuzi_bu)))
		sql.AppendLine(String.Format(", kubun_bango2 = {0}", Utility.ToSqlValue(biz.Kubun_bango2)))
		sql.AppendLine(String.Format(", kubun_edaban2 = {0}", Utility.ToSqlValue(biz.Kubun_edaban2)))
		sql.AppendLine(String.Format(", page_bango2 = {0}", Utility.ToSqlValue(biz.Page_bango2)))
		sql.AppendLine(String.Format(", lower_age_kasan1 = {0}", Utility.ToSqlValue(biz.Lower_age_kasan1)))
		sql.AppendLine(String.Format(", upper_age_kasan1 = {0}", Utility.ToSqlValue(biz.Upper_age_kasan1)))
		sql.AppendLine(String.Format(", agekasan_code_kasan1 = {0}", Utility.ToSqlValue(biz.Agekasan_code_kasan1)))
		sql.AppendLine(String.Format(", lower_age_kasan2 = {0}", Utility.ToSqlValue(biz.Lower_age_kasan2)))
		sql.AppendLine(String.Format(", upper_age_kasan2 = {0}", Utility.ToSqlValue(biz.Upper_age_kasan2)))
		sql.AppendLine(String.Format(", agekasan_code_kasan2 = {0}", Utility.ToSqlValue(biz.Agekasan_code_kasan2)))
		sql.AppendLine(String.Format(", lower_age_kasan3 = {0}", Utility.ToSqlValue(biz.Lower_age_kasan3)))
		sql.AppendLine(String.Format(", upper_age_kasan3 = {0}", Utility.ToSqlValue(biz.Upper_age_kasan3)))
		sql.AppendLine(String.Format(", agekasan_code_kasan3 = {0}", Utility.ToSqlValue(biz.Agekasan_code_kasan3)))
		sql.AppendLine(String.Format(", lower_age_kasan4 = {0}", Utility.ToSqlValue(biz.Lower_age_kasan4)))
		sql.AppendLine(String.Format(", upper_age_kasan4 = {0}", Utility.ToSqlValue(biz.Upper_age_kasan4)))
		sql.AppendLine(String.Format(", agekasan_code_kasan4 = {0}", Utility.ToSqlValue(biz.Agekasan_code_kasan4)))
		sql.AppendLine(String.Format(", idoukanren = {0}", Utility.ToSqlValue(biz.Idoukanren)))
		sql.AppendLine(String.Format(", medical_name_standard = {0}", Utility.ToSqlValue(biz.Medical_name_standard)))
		sql.AppendLine(String.Format(", yobi2 = {0}", Utility.ToSqlValue(biz.Yobi2)))
		sql.AppendLine(String.Format(", yobi3 = {0}", Utility.ToSqlValue(biz.Yobi3)))
		sql.AppendLine(String.Format(", yobi4 = {0}", Utility.ToSqlValue(biz.Yobi4)))
		sql.AppendLine(String.Format(", yobi5 = {0}", Utility.ToSqlValue(biz.Yobi5)))
		sql.AppendLine(String.Format(", yobi6 = {0}", Utility.ToSqlValue(biz.Yobi6)))
		sql.AppendLine(String.Format(", yobi7 = {0}", Utility.ToSqlValue(biz.Yobi7)))
		sql.AppendLine(String.Format(", yobi8 = {0}", Utility.ToSqlValue(biz.Yobi8)))
		sql.AppendLine(String.Format(", yobi9 = {0}", Utility.ToSqlValue(biz.Yobi9)))
		sql.AppendLine(String.Format(", yobi10 = {0}", Utility.ToSqlValue(biz.Yobi10)))
		' end_date can be changed. Update can therefore close a version by moving its end_date
		' earlier. For example, if end_date is set to the day before some reference day,
		' GetByValidCode no longer returns this version for that day or any later one.
		sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
		sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
		sql.AppendLine(String.Format(", ikou_flag = {0}", Utility.ToSqlValue(biz.Ikou_flag)))
		' create_date and create_user_id are rewritten from biz like every other column. biz must
		' therefore carry the values loaded from the table, or the creation stamp is replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		' update_date and update_user_id come from biz, exactly like every other column. Update
		' stamps no time or user itself, so the caller must set them before calling.
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		' data_state is rewritten from biz like every other column, so the stored value becomes
		' whatever biz holds.
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' medical_code and start_date appear only in this WHERE and never in the SET list, so
		' Update cannot change a record's key. Giving a record another code or start date needs a
		' new row through Insert.
		sql.Append(String.Format(" WHERE medical_code = {0}", Utility.ToSqlValue(biz.Medical_code)))
		' No data_state test is made, so a row already marked Deleted is updated too. Because
		' data_state is set from biz, this is also the call that marks a row Deleted or sets it
		' back.
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

		' DataHandler.Update runs the statement. The SET values and the WHERE key both come from
		' the same biz object.
		DataHandler.Update(sql.ToString())
	End Sub

	''' <summary>
	''' Delete removes the row for the key pair outright, without the data_state test that
	''' GetByPrimaryKey applies. It removes a live row and a row already marked Deleted alike. Both
	''' values go through ToSqlValue, as in GetByPrimaryKey, so the code and DateTime that load a
	''' record also delete it.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal medical_code As String, ByVal start_date As DateTime)
		Dim sql As New StringBuilder

		sql.Append("DELETE FROM medical_exam WHERE ")
		sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(medical_code)))
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

		DataHandler.Delete(sql.ToString())
	End Sub

	''' <summary>
	''' DeleteByWhere places the caller's text straight after WHERE and runs it as one statement. A
	''' condition that matches many rows removes all of them in that single call.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder

		sql.Append("DELETE FROM medical_exam")
		' whereSQL is the whole condition and no data_state test is added. Every matching row is
		' removed outright, whether live or already marked Deleted.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		' DataHandler.Delete runs the finished statement. This method returns nothing and reports
		' no row count.
		DataHandler.Delete(sql.ToString)
	End Sub

#End Region

	''' <summary>
	''' Counts rows not marked Deleted, the same set that GetTable and GetAll return.
	''' </summary>
	Public Shared Function CountAll() As Int32
		' CountAll builds the same deleted-row test as GetTable. The two must change together, or
		' the count will stop matching the number of rows GetTable returns.
		Return Medical_examManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' whereSQL must not be Nothing. An empty string counts every row, deleted ones included.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32
		' CountByWhere follows the GetByWhere pattern but selects COUNT(*). It returns one number
		' and maps no rows.
		Dim sql As StringBuilder = New StringBuilder
		' This fragment ends in a space, and " WHERE " starts with one, which leaves two spaces
		' between them. SQL ignores the extra one.
		sql.Append("SELECT COUNT(*) FROM medical_exam ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The single value from DataHandler.GetScalar is the result. CountAll and
		' checkAdditionalMedExam both depend on it.
		Return DataHandler.GetScalar(sql.ToString)
	End Function

	''' <summary>
	''' Returns the one record for code that is valid on reference_date, or Nothing when none is. Of
	''' several overlapping versions, the one with the latest start_date wins.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As DateTime) As Business.Medical_exam
		' This method builds only the condition text. GetByWhere adds SELECT * FROM medical_exam
		' and the WHERE keyword, then maps full rows.
		Dim sql As New StringBuilder
		' ymd is used only for the haishi_date test. The start_date and end_date tests pass the
		' DateTime itself.
		Dim ymd As String = reference_date.ToString("yyyyMMdd")

		' The condition starts without WHERE because GetByWhere inserts that keyword before
		' whereSQL.
		sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(code)))
		' Both bounds are inclusive, so a record counts as valid on its own start day and on its
		' end day.
		sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
		' As a worked case, a version that starts on day S and ends on day E is found for
		' reference_date S, for E and for any day between them. It is not found for the day before
		' S or the day after E.
		sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
		' haishi_date comes back as a string, not a date, so this is a text comparison. It orders
		' correctly only because yyyyMMdd puts the year first and pads every part to a fixed
		' width. Changing the format string, for example dropping the padding or reordering the
		' parts, would make the test pass or fail on the wrong records.
		sql.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(ymd)))
		' Versions marked Deleted are left out here, so a deleted version can never be chosen,
		' even if its date range covers reference_date.
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
		' The ORDER BY is carried inside the where text. That works only because GetByWhere
		' appends whereSQL after WHERE exactly as written. Descending start_date puts the most
		' recently started version first, so when several ranges cover reference_date, beans(0)
		' below is the newest one.
		sql.Append(String.Format(" ORDER BY start_date desc ", Utility.ToSqlValue(DataState.Deleted)))

		' GetByWhere maps every column, so each candidate in beans is a full record. The partial
		' objects in GetTensuDiscrimination carry only one field.
		Dim beans As List(Of Business.Medical_exam) = Medical_examManager.GetByWhere(sql.ToString)
		' An empty list means no version covers the date, so Nothing is returned rather than an
		' exception. Callers must test for Nothing before reading fields.
		If beans.Count > 0 Then
			' Only the first candidate is returned, and the rest of the list is dropped. A caller
			' that needs every version covering the date should use GetByWhere with the same
			' condition.
			Return beans(0)
		Else
			Return Nothing
		End If

	End Function

	''' <summary>
	''' Sets hidden_flag on every non-deleted row for medical_code across all of its start dates,
	''' not on a single version. Rows marked Deleted keep their old flag, update_date and
	''' update_user_id.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, ByVal medical_code As String, ByVal update_date As DateTime, ByVal update_user_id As Integer)
		' UpdateHiddenFlag takes its values as separate arguments instead of a business object. No
		' IsValid check runs, unlike in Update.
		Dim sql As New StringBuilder

		sql.Append("UPDATE medical_exam SET ")
		' Only hidden_flag and the two update stamp columns appear in SET. Every other column,
		' including create_date, keeps its stored value.
		sql.AppendLine(String.Format("hidden_flag = {0}", Utility.ToSqlValue(hidden_flag)))
		' update_date is written as the caller passes it. The method does not read the clock.
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
		' The WHERE is added with Append, and the data_state test that follows with AppendLine.
		' The mix changes only the line breaks, not the meaning of the statement.
		sql.Append(String.Format(" WHERE medical_code = {0}", Utility.ToSqlValue(medical_code)))
		sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		' A code with no live rows matches nothing, so the statement changes no row. This method
		' does not check the number of rows changed.
		DataHandler.Update(sql.ToString())
	End Sub

	''' <summary>
	''' All rows not marked Deleted, grouped by code with the earliest start date first within each
	''' code.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Business.Medical_exam)
		' The ORDER BY rides in the where text, which GetByWhere appends after WHERE as written.
		Return GetByWhere(String.Format("data_state <> {0} ORDER BY medical_code, start_date", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' Returns Tensu_discrimination of a record valid on reference_date, using the same code, date,
	''' haishi_date and data_state tests as GetByValidCode. It returns String.Empty when no record
	''' matches, so an empty result cannot tell a missing record from a record whose value is empty.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTensuDiscrimination(ByVal code As String, ByVal reference_date As DateTime) As String
		' GetTensuDiscrimination queries DataHandler directly instead of using GetByWhere.
		' GetByWhere always selects every column and maps them all, which does not fit this
		' one-column query.
		Dim sql As New StringBuilder
		' ymd has the same yyyyMMdd layout as in GetByValidCode, so both methods run the same text
		' comparison on haishi_date.
		Dim ymd As String = reference_date.ToString("yyyyMMdd")

		' Only this one column is selected. The Medical_exam objects built below therefore carry
		' nothing but Tensu_discrimination and must not be passed on as full records.
		sql.Append("SELECT Tensu_discrimination FROM medical_exam")
		sql.Append(" WHERE ")
		' These five tests repeat GetByValidCode's condition word for word. A change to the rule
		' for when a version is valid must be made in both methods.
		sql.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(code)))
		sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND haishi_date >= {0}", Utility.ToSqlValue(ymd)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

		Dim dt As DataTable
		' The DataTable holds only the Tensu_discrimination column. Reading any other column name
		' from dr would throw.
		dt = DataHandler.GetDataTable(sql.ToString())

		' Only the first element of this list is ever used. The list just keeps the rows in the
		' order they arrived.
		Dim beans As New List(Of Business.Medical_exam)
		For Each dr As DataRow In dt.Rows
			Dim biz As New Business.Medical_exam
			biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
			beans.Add(biz)
		Next

		' This query has no ORDER BY, so when several versions match, the first row is whichever
		' the database returns first. GetByValidCode is the lookup that orders by start_date and
		' takes the latest.
		If beans.Count > 0 Then
			' Item(0) is the first row the database returned. That row is the one whose value the
			' caller receives.
			Return beans.Item(0).Tensu_discrimination
		Else
			' String.Empty is returned for the no-match case instead of Nothing. Callers can
			' therefore use the result without a null test.
			Return String.Empty
		End If
	End Function

#Region "DataReader"

	''' <summary>
	''' Returns the same rows, in the same order, as GetAll. The rows are read through a
	''' DbDataReader and mapped as they arrive instead of first filling a DataTable.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAllDataReader() As List(Of Business.Medical_exam)
		' GetAllDataReader writes its whole query instead of calling GetByWhereDataReader. The
		' condition and ORDER BY text below are copied from GetAll.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM medical_exam")
		sql.Append(" WHERE ")
		' This text must stay identical to GetAll's argument, so that both return the same rows in
		' the same order, by code and then by start date.
		sql.Append(String.Format("data_state <> {0} ORDER BY medical_code, start_date", Utility.ToSqlValue(DataState.Deleted)))

		Dim dr As DbDataReader
		' The reader is fetched once. Each pass through the loop below takes one row from it.
		dr = DataHandler.GetDataReader(sql.ToString)

		' The list is created before the Nothing test, so both the Nothing case and the empty case
		' return this empty list.
		Dim beans As New List(Of Business.Medical_exam)
		' A Nothing reader gives back an empty list. That looks the same as a table with no live
		' rows, so callers cannot tell the two apart.
		If dr Is Nothing Then
			Return beans
		End If

		Dim biz As Business.Medical_exam
		' When HasRows is False the loop is skipped, and the code still reaches the Close call
		' below with an empty list.
		If dr.HasRows Then
			' Read moves to the next row and returns False after the last one. Each pass maps the
			' current row into a new object.
			While dr.Read()
				biz = New Business.Medical_exam

				' Same column mapping as GetByPrimaryKey. The reader also looks columns up by
				' name, so a missing column throws here.
				biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				biz.Master_kind = Utility.NullToString(dr("Master_kind"))
				biz.Medical_code = Utility.NullToString(dr("Medical_code"))
				biz.Medical_name_keta = Utility.NullToZero(dr("Medical_name_keta"))
				biz.Medical_name = Utility.NullToString(dr("Medical_name"))
				biz.Medical_kananame_keta = Utility.NullToZero(dr("Medical_kananame_keta"))
				biz.Medical_kananame = Utility.NullToString(dr("Medical_kananame"))
				biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
				biz.Kikaku_keta = Utility.NullToString(dr("Kikaku_keta"))
				biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
				biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
				biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
				biz.Nyugaitekiyo_kbn = Utility.NullToString(dr("Nyugaitekiyo_kbn"))
				biz.Oldtekiyo_kbn = Utility.NullToString(dr("Oldtekiyo_kbn"))
				biz.Tensuransyukei = Utility.NullToZero(dr("Tensuransyukei"))
				biz.Houkatutaisyo_kensa = Utility.NullToZero(dr("Houkatutaisyo_kensa"))
				biz.Yobi1 = Utility.NullToString(dr("Yobi1"))
				biz.DPC = Utility.NullToString(dr("DPC"))
				biz.Byoshintekiyo_kbn = Utility.NullToString(dr("Byoshintekiyo_kbn"))
				biz.Image_operation_kbn = Utility.NullToString(dr("Image_operation_kbn"))
				biz.Medical_observe_kbn = Utility.NullToString(dr("Medical_observe_kbn"))
				biz.Kango_kasan = Utility.NullToZero(dr("Kango_kasan"))
				biz.Anesthesia_kbn = Utility.NullToString(dr("Anesthesia_kbn"))
				biz.Nyuinkihon = Utility.NullToZero(dr("Nyuinkihon"))
				biz.Byomeikanren_kbn = Utility.NullToZero(dr("Byomeikanren_kbn"))
				biz.Shidoukanri = Utility.NullToZero(dr("Shidoukanri"))
				biz.Zitunissu = Utility.NullToString(dr("Zitunissu"))
				biz.Zitukaisu = Utility.NullToString(dr("Zitukaisu"))
				biz.Iyauhinkanren_kbn = Utility.NullToString(dr("Iyauhinkanren_kbn"))
				biz.Kizami_discrimination = Utility.NullToString(dr("Kizami_discrimination"))
				biz.Lower_limit = Utility.NullToZero(dr("Lower_limit"))
				biz.Upper_limit = Utility.NullToZero(dr("Upper_limit"))
				biz.Kizami = Utility.NullToZero(dr("Kizami"))
				biz.Kizami_tensu = Utility.NullToZeroD(dr("Kizami_tensu"))
				biz.Err_syori = Utility.NullToString(dr("Err_syori"))
				biz.Upper_limit_kaisu = Utility.NullToZero(dr("Upper_limit_kaisu"))
				biz.Err_syori_kbn = Utility.NullToString(dr("Err_syori_kbn"))
				biz.Kasan_code = Utility.NullToZero(dr("Kasan_code"))
				biz.Tuban = Utility.NullToString(dr("Tuban"))
				biz.Tusoku_age = Utility.NullToString(dr("Tusoku_age"))
				biz.Lower_age = Utility.NullToString(dr("Lower_age"))
				biz.Upper_age = Utility.NullToString(dr("Upper_age"))
				biz.Timekasan_kbn = Utility.NullToString(dr("Timekasan_kbn"))
				biz.Kizyunhutekigou_kbn = Utility.NullToString(dr("Kizyunhutekigou_kbn"))
				biz.Kizyunhutekigou_kizyun = Utility.NullToZero(dr("Kizyunhutekigou_kizyun"))
				biz.Syochi_nyuyouji_kbn = Utility.NullToString(dr("Syochi_nyuyouji_kbn"))
				biz.Kyoku_tei_kbn = Utility.NullToString(dr("Kyoku_tei_kbn"))
				biz.Hospitalization_kbn = Utility.NullToString(dr("Hospitalization_kbn"))
				biz.Donor_kbn = Utility.NullToString(dr("Donor_kbn"))
				biz.Kensa_kbn = Utility.NullToString(dr("Kensa_kbn"))
				biz.Kensagroup_kbn = Utility.NullToString(dr("Kensagroup_kbn"))
				biz.Teigentaisyo_kbn = Utility.NullToString(dr("Teigentaisyo_kbn"))
				biz.Sekizuiyuhatu = Utility.NullToString(dr("Sekizuiyuhatu"))
				biz.Keibu = Utility.NullToString(dr("Keibu"))
				biz.Zidouhougou = Utility.NullToString(dr("Zidouhougou"))
				biz.Gairaikanrikasan_kbn = Utility.NullToString(dr("Gairaikanrikasan_kbn"))
				biz.Old_tensu_discrimination = Utility.NullToString(dr("Old_tensu_discrimination"))
				biz.Old_tensu = Utility.NullToZeroD(dr("Old_tensu"))
				biz.Kanjinamehenkou_kb = Utility.NullToString(dr("Kanjinamehenkou_kb"))
				biz.Kananamehenkou_kb = Utility.NullToString(dr("Kananamehenkou_kb"))
				biz.Kentaikensa_komento = Utility.NullToString(dr("Kentaikensa_komento"))
				biz.Tusokukasantaisyogai_kb = Utility.NullToString(dr("Tusokukasantaisyogai_kb"))
				biz.Houkatu_kb = Utility.NullToZero(dr("Houkatu_kb"))
				biz.Tyoonpakasan_kb = Utility.NullToString(dr("Tyoonpakasan_kb"))
				biz.Nyuinkihon_kb = Utility.NullToZero(dr("Nyuinkihon_kb"))
				biz.Tensuransyukei_nyuin = Utility.NullToZero(dr("Tensuransyukei_nyuin"))
				biz.Zidou = Utility.NullToString(dr("Zidou"))
				biz.Kokuzi_kbn1 = Utility.NullToString(dr("Kokuzi_kbn1"))
				biz.Kokuzi_kbn2 = Utility.NullToString(dr("Kokuzi_kbn2"))
				biz.Area_kasan = Utility.NullToString(dr("Area_kasan"))
				biz.Sickbed_kbn = Utility.NullToString(dr("Sickbed_kbn"))
				biz.Shisetu1 = Utility.NullToZero(dr("Shisetu1"))
				biz.Shisetu2 = Utility.NullToZero(dr("Shisetu2"))
				biz.Shisetu3 = Utility.NullToZero(dr("Shisetu3"))
				biz.Shisetu4 = Utility.NullToZero(dr("Shisetu4"))
				biz.Shisetu5 = Utility.NullToZero(dr("Shisetu5"))
				biz.Shisetu6 = Utility.NullToZero(dr("Shisetu6"))
				biz.Shisetu7 = Utility.NullToZero(dr("Shisetu7"))
				biz.Shisetu8 = Utility.NullToZero(dr("Shisetu8"))
				biz.Shisetu9 = Utility.NullToZero(dr("Shisetu9"))
				biz.Shisetu10 = Utility.NullToZero(dr("Shisetu10"))
				biz.Tyoonpagyokosekai = Utility.NullToString(dr("Tyoonpagyokosekai"))
				biz.Tankitaizai_ope = Utility.NullToString(dr("Tankitaizai_ope"))
				biz.Dental_kbn = Utility.NullToString(dr("Dental_kbn"))
				biz.Code_kigou = Utility.NullToString(dr("Code_kigou"))
				biz.Kokuzi_kigou = Utility.NullToString(dr("Kokuzi_kigou"))
				biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				biz.Order_no = Utility.NullToZero(dr("Order_no"))
				biz.Code_syou = Utility.NullToString(dr("Code_syou"))
				biz.Code_bu = Utility.NullToZero(dr("Code_bu"))
				biz.Kubun_bango = Utility.NullToZero(dr("Kubun_bango"))
				biz.Kubun_edaban = Utility.NullToZero(dr("Kubun_edaban"))
				biz.Page_bango = Utility.NullToZero(dr("Page_bango"))
				biz.Kokuzi_syou = Utility.NullToString(dr("Kokuzi_syou"))
				biz.Kokuzi_bu = Utility.NullToZero(dr("Kokuzi_bu"))
				biz.Kubun_bango2 = Utility.NullToZero(dr("Kubun_bango2"))
				biz.Kubun_edaban2 = Utility.NullToZero(dr("Kubun_edaban2"))
				biz.Page_bango2 = Utility.NullToZero(dr("Page_bango2"))
				biz.Lower_age_kasan1 = Utility.NullToString(dr("Lower_age_kasan1"))
				biz.Upper_age_kasan1 = Utility.NullToString(dr("Upper_age_kasan1"))
				biz.Agekasan_code_kasan1 = Utility.NullToZero(dr("Agekasan_code_kasan1"))
				biz.Lower_age_kasan2 = Utility.NullToString(dr("Lower_age_kasan2"))
				biz.Upper_age_kasan2 = Utility.NullToString(dr("Upper_age_kasan2"))
				biz.Agekasan_code_kasan2 = Utility.NullToZero(dr("Agekasan_code_kasan2"))
				biz.Lower_age_kasan3 = Utility.NullToString(dr("Lower_age_kasan3"))
				biz.Upper_age_kasan3 = Utility.NullToString(dr("Upper_age_kasan3"))
				biz.Agekasan_code_kasan3 = Utility.NullToZero(dr("Agekasan_code_kasan3"))
				biz.Lower_age_kasan4 = Utility.NullToString(dr("Lower_age_kasan4"))
				biz.Upper_age_kasan4 = Utility.NullToString(dr("Upper_age_kasan4"))
				biz.Agekasan_code_kasan4 = Utility.NullToZero(dr("Agekasan_code_kasan4"))
				biz.Idoukanren = Utility.NullToZero(dr("Idoukanren"))
				biz.Medical_name_standard = Utility.NullToString(dr("Medical_name_standard"))
				biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
				biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
				biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
				biz.Yobi5 = Utility.NullToString(dr("Yobi5"))
				biz.Yobi6 = Utility.NullToString(dr("Yobi6"))
				biz.Yobi7 = Utility.NullToString(dr("Yobi7"))
				biz.Yobi8 = Utility.NullToZero(dr("Yobi8"))
				biz.Yobi9 = Utility.NullToZero(dr("Yobi9"))
				biz.Yobi10 = Utility.NullToZero(dr("Yobi10"))
				biz.Start_date = Utility.NullToDate(dr("Start_date"))
				biz.End_date = Utility.NullToDate(dr("End_date"))
				biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				biz.Ikou_flag = Utility.NullToBool(dr("Ikou_flag"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' Data_state is converted as in every other copy. The query's deleted-row test
				' means no object here carries DataState.Deleted.
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				' Objects are added in reader order, which follows the query's ORDER BY, so equal
				' codes sit together with start dates rising.
				beans.Add(biz)
			End While
		End If
		' The reader is closed once every row has been read and mapped, before the list is
		' returned.
		dr.Close()

		If Not dr Is Nothing Then
			dr = Nothing
		End If

		' The list holds fully mapped objects that stay in memory after the reader is closed.
		Return beans
	End Function

	''' <summary>
	''' Same rules as GetByWhere: whereSQL must not be Nothing, an empty string selects every row,
	''' and no data_state filter is added.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhereDataReader(ByVal whereSQL As String) As List(Of Business.Medical_exam)
		' GetByWhereDataReader builds the same query text as GetByWhere and returns the same kind
		' of list. The only difference is that rows come from a DbDataReader instead of a
		' DataTable.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM medical_exam")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dr As DbDataReader
		' The reader comes from DataHandler.GetDataReader, which is also the call GetAllDataReader
		' uses.
		dr = DataHandler.GetDataReader(sql.ToString)

		Dim beans As New List(Of Business.Medical_exam)
		' As in GetAllDataReader, a Nothing reader yields an empty list rather than an error.
		If dr Is Nothing Then
			Return beans
		End If

		Dim biz As Business.Medical_exam

		' As in GetAllDataReader, when HasRows is False the loop is skipped, and the empty list is
		' returned after the reader is closed.
		If dr.HasRows Then
			While dr.Read()
				biz = New Business.Medical_exam

				' Same column mapping as GetByPrimaryKey. Keep all five copies in step.
				biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				biz.Master_kind = Utility.NullToString(dr("Master_kind"))
				' The reader's indexer returns the raw column value for the current row, and
				' NullToString converts it exactly as the DataRow copies do.
				biz.Medical_code = Utility.NullToString(dr("Medical_code"))
				biz.Medical_name_keta = Utility.NullToZero(dr("Medical_name_keta"))
				biz.Medical_name = Utility.NullToString(dr("Medical_name"))
				biz.Medical_kananame_keta = Utility.NullToZero(dr("Medical_kananame_keta"))
				biz.Medical_kananame = Utility.NullToString(dr("Medical_kananame"))
				biz.Kikaku_code = Utility.NullToZero(dr("Kikaku_code"))
				biz.Kikaku_keta = Utility.NullToString(dr("Kikaku_keta"))
				biz.Kikaku_name = Utility.NullToString(dr("Kikaku_name"))
				biz.Tensu_discrimination = Utility.NullToString(dr("Tensu_discrimination"))
				biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
				biz.Nyugaitekiyo_kbn = Utility.NullToString(dr("Nyugaitekiyo_kbn"))
				biz.Oldtekiyo_kbn = Utility.NullToString(dr("Oldtekiyo_kbn"))
				biz.Tensuransyukei = Utility.NullToZero(dr("Tensuransyukei"))
				biz.Houkatutaisyo_kensa = Utility.NullToZero(dr("Houkatutaisyo_kensa"))
				biz.Yobi1 = Utility.NullToString(dr("Yobi1"))
				biz.DPC = Utility.NullToString(dr("DPC"))
				biz.Byoshintekiyo_kbn = Utility.NullToString(dr("Byoshintekiyo_kbn"))
				biz.Image_operation_kbn = Utility.NullToString(dr("Image_operation_kbn"))
				biz.Medical_observe_kbn = Utility.NullToString(dr("Medical_observe_kbn"))
				biz.Kango_kasan = Utility.NullToZero(dr("Kango_kasan"))
				biz.Anesthesia_kbn = Utility.NullToString(dr("Anesthesia_kbn"))
				biz.Nyuinkihon = Utility.NullToZero(dr("Nyuinkihon"))
				biz.Byomeikanren_kbn = Utility.NullToZero(dr("Byomeikanren_kbn"))
				biz.Shidoukanri = Utility.NullToZero(dr("Shidoukanri"))
				biz.Zitunissu = Utility.NullToString(dr("Zitunissu"))
				biz.Zitukaisu = Utility.NullToString(dr("Zitukaisu"))
				biz.Iyauhinkanren_kbn = Utility.NullToString(dr("Iyauhinkanren_kbn"))
				biz.Kizami_discrimination = Utility.NullToString(dr("Kizami_discrimination"))
				biz.Lower_limit = Utility.NullToZero(dr("Lower_limit"))
				biz.Upper_limit = Utility.NullToZero(dr("Upper_limit"))
				biz.Kizami = Utility.NullToZero(dr("Kizami"))
				biz.Kizami_tensu = Utility.NullToZeroD(dr("Kizami_tensu"))
				biz.Err_syori = Utility.NullToString(dr("Err_syori"))
				biz.Upper_limit_kaisu = Utility.NullToZero(dr("Upper_limit_kaisu"))
				biz.Err_syori_kbn = Utility.NullToString(dr("Err_syori_kbn"))
				biz.Kasan_code = Utility.NullToZero(dr("Kasan_code"))
				biz.Tuban = Utility.NullToString(dr("Tuban"))
				biz.Tusoku_age = Utility.NullToString(dr("Tusoku_age"))
				biz.Lower_age = Utility.NullToString(dr("Lower_age"))
				biz.Upper_age = Utility.NullToString(dr("Upper_age"))
				biz.Timekasan_kbn = Utility.NullToString(dr("Timekasan_kbn"))
				biz.Kizyunhutekigou_kbn = Utility.NullToString(dr("Kizyunhutekigou_kbn"))
				biz.Kizyunhutekigou_kizyun = Utility.NullToZero(dr("Kizyunhutekigou_kizyun"))
				biz.Syochi_nyuyouji_kbn = Utility.NullToString(dr("Syochi_nyuyouji_kbn"))
				biz.Kyoku_tei_kbn = Utility.NullToString(dr("Kyoku_tei_kbn"))
				biz.Hospitalization_kbn = Utility.NullToString(dr("Hospitalization_kbn"))
				biz.Donor_kbn = Utility.NullToString(dr("Donor_kbn"))
				biz.Kensa_kbn = Utility.NullToString(dr("Kensa_kbn"))
				biz.Kensagroup_kbn = Utility.NullToString(dr("Kensagroup_kbn"))
				biz.Teigentaisyo_kbn = Utility.NullToString(dr("Teigentaisyo_kbn"))
				biz.Sekizuiyuhatu = Utility.NullToString(dr("Sekizuiyuhatu"))
				biz.Keibu = Utility.NullToString(dr("Keibu"))
				biz.Zidouhougou = Utility.NullToString(dr("Zidouhougou"))
				biz.Gairaikanrikasan_kbn = Utility.NullToString(dr("Gairaikanrikasan_kbn"))
				biz.Old_tensu_discrimination = Utility.NullToString(dr("Old_tensu_discrimination"))
				biz.Old_tensu = Utility.NullToZeroD(dr("Old_tensu"))
				biz.Kanjinamehenkou_kb = Utility.NullToString(dr("Kanjinamehenkou_kb"))
				biz.Kananamehenkou_kb = Utility.NullToString(dr("Kananamehenkou_kb"))
				biz.Kentaikensa_komento = Utility.NullToString(dr("Kentaikensa_komento"))
				biz.Tusokukasantaisyogai_kb = Utility.NullToString(dr("Tusokukasantaisyogai_kb"))
				biz.Houkatu_kb = Utility.NullToZero(dr("Houkatu_kb"))
				biz.Tyoonpakasan_kb = Utility.NullToString(dr("Tyoonpakasan_kb"))
				biz.Nyuinkihon_kb = Utility.NullToZero(dr("Nyuinkihon_kb"))
				biz.Tensuransyukei_nyuin = Utility.NullToZero(dr("Tensuransyukei_nyuin"))
				biz.Zidou = Utility.NullToString(dr("Zidou"))
				biz.Kokuzi_kbn1 = Utility.NullToString(dr("Kokuzi_kbn1"))
				biz.Kokuzi_kbn2 = Utility.NullToString(dr("Kokuzi_kbn2"))
				biz.Area_kasan = Utility.NullToString(dr("Area_kasan"))
				biz.Sickbed_kbn = Utility.NullToString(dr("Sickbed_kbn"))
				biz.Shisetu1 = Utility.NullToZero(dr("Shisetu1"))
				biz.Shisetu2 = Utility.NullToZero(dr("Shisetu2"))
				biz.Shisetu3 = Utility.NullToZero(dr("Shisetu3"))
				biz.Shisetu4 = Utility.NullToZero(dr("Shisetu4"))
				biz.Shisetu5 = Utility.NullToZero(dr("Shisetu5"))
				biz.Shisetu6 = Utility.NullToZero(dr("Shisetu6"))
				biz.Shisetu7 = Utility.NullToZero(dr("Shisetu7"))
				biz.Shisetu8 = Utility.NullToZero(dr("Shisetu8"))
				biz.Shisetu9 = Utility.NullToZero(dr("Shisetu9"))
				biz.Shisetu10 = Utility.NullToZero(dr("Shisetu10"))
				biz.Tyoonpagyokosekai = Utility.NullToString(dr("Tyoonpagyokosekai"))
				biz.Tankitaizai_ope = Utility.NullToString(dr("Tankitaizai_ope"))
				biz.Dental_kbn = Utility.NullToString(dr("Dental_kbn"))
				biz.Code_kigou = Utility.NullToString(dr("Code_kigou"))
				biz.Kokuzi_kigou = Utility.NullToString(dr("Kokuzi_kigou"))
				biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				biz.Order_no = Utility.NullToZero(dr("Order_no"))
				biz.Code_syou = Utility.NullToString(dr("Code_syou"))
				biz.Code_bu = Utility.NullToZero(dr("Code_bu"))
				biz.Kubun_bango = Utility.NullToZero(dr("Kubun_bango"))
				biz.Kubun_edaban = Utility.NullToZero(dr("Kubun_edaban"))
				biz.Page_bango = Utility.NullToZero(dr("Page_bango"))
				biz.Kokuzi_syou = Utility.NullToString(dr("Kokuzi_syou"))
				biz.Kokuzi_bu = Utility.NullToZero(dr("Kokuzi_bu"))
				biz.Kubun_bango2 = Utility.NullToZero(dr("Kubun_bango2"))
				biz.Kubun_edaban2 = Utility.NullToZero(dr("Kubun_edaban2"))
				biz.Page_bango2 = Utility.NullToZero(dr("Page_bango2"))
				biz.Lower_age_kasan1 = Utility.NullToString(dr("Lower_age_kasan1"))
				biz.Upper_age_kasan1 = Utility.NullToString(dr("Upper_age_kasan1"))
				biz.Agekasan_code_kasan1 = Utility.NullToZero(dr("Agekasan_code_kasan1"))
				biz.Lower_age_kasan2 = Utility.NullToString(dr("Lower_age_kasan2"))
				biz.Upper_age_kasan2 = Utility.NullToString(dr("Upper_age_kasan2"))
				biz.Agekasan_code_kasan2 = Utility.NullToZero(dr("Agekasan_code_kasan2"))
				biz.Lower_age_kasan3 = Utility.NullToString(dr("Lower_age_kasan3"))
				biz.Upper_age_kasan3 = Utility.NullToString(dr("Upper_age_kasan3"))
				biz.Agekasan_code_kasan3 = Utility.NullToZero(dr("Agekasan_code_kasan3"))
				biz.Lower_age_kasan4 = Utility.NullToString(dr("Lower_age_kasan4"))
				biz.Upper_age_kasan4 = Utility.NullToString(dr("Upper_age_kasan4"))
				biz.Agekasan_code_kasan4 = Utility.NullToZero(dr("Agekasan_code_kasan4"))
				biz.Idoukanren = Utility.NullToZero(dr("Idoukanren"))
				biz.Medical_name_standard = Utility.NullToString(dr("Medical_name_standard"))
				biz.Yobi2 = Utility.NullToString(dr("Yobi2"))
				biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
				biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
				biz.Yobi5 = Utility.NullToString(dr("Yobi5"))
				biz.Yobi6 = Utility.NullToString(dr("Yobi6"))
				biz.Yobi7 = Utility.NullToString(dr("Yobi7"))
				biz.Yobi8 = Utility.NullToZero(dr("Yobi8"))
				biz.Yobi9 = Utility.NullToZero(dr("Yobi9"))
				biz.Yobi10 = Utility.NullToZero(dr("Yobi10"))
				biz.Start_date = Utility.NullToDate(dr("Start_date"))
				biz.End_date = Utility.NullToDate(dr("End_date"))
				biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				biz.Ikou_flag = Utility.NullToBool(dr("Ikou_flag"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' Data_state is converted without a filter here. Unless whereSQL excludes deleted
				' rows, some objects may carry DataState.Deleted.
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				' Each object is added only after all of its fields are set, so the list never
				' holds a partly mapped row.
				beans.Add(biz)
			End While
		End If
		' The reader is closed after the last row, whether the loop ran or was skipped.
		dr.Close()

		If Not dr Is Nothing Then
			dr = Nothing
		End If

		' The caller receives the objects in reader order, which is the order set by an ORDER BY
		' inside whereSQL, or database order otherwise.
		Return beans
	End Function

#End Region

	''' <summary>
	''' 加算コードが追加されているか？
	''' </summary>
	''' <param name="medicalCode">算定コード</param>
	''' <param name="examDate">基準日</param>
	''' <returns>0以外の時あり</returns>
	Public Shared Function checkAdditionalMedExam(ByVal medicalCode As String, ByVal examDate As DateTime) As Integer
		' checkAdditionalMedExam builds its condition in one StringBuilder and hands it to
		' CountByWhere. Its rules are a live row for the code, a date range covering examDate, one
		' of two kokuzi_kbn2 values, and a grouped tensuransyukei and kubun_bango test.
		Dim wk As String
		Dim whereSQL As StringBuilder
		' wk is the yyyyMMdd text of examDate. The range test below is inclusive at both ends, as
		' in GetByValidCode, but no haishi_date test is made here.
		wk = examDate.ToString("yyyyMMdd")
		' whereSQL holds condition text only. CountByWhere adds the SELECT COUNT(*) and the WHERE
		' keyword.
		whereSQL = New StringBuilder
		' The padding inside these strings is layout only, because the database ignores the extra
		' spaces. Each later fragment begins with a space, so the pieces join into one valid
		' condition.
		whereSQL.Append(String.Format("     medical_code =  {0}                           ", Utility.ToSqlValue(medicalCode)))
		' All of these fragments are joined with AND, so their order does not change which rows
		' are counted. The data_state test can sit second without effect.
		whereSQL.Append(String.Format(" and data_state   <> {0}                           ", Utility.ToSqlValue(DataState.Deleted)))
		whereSQL.Append(String.Format(" and start_date   <= {0}                           ", Utility.ToSqlValue(wk)))
		whereSQL.Append(String.Format(" and end_date     >= {0}                           ", Utility.ToSqlValue(wk)))
		' A row is counted only when kokuzi_kbn2 holds one of these two values and the grouped
		' tensuransyukei test below also holds. The values are quoted, so kokuzi_kbn2 is compared
		' as text.
		whereSQL.Append(String.Format(" and (kokuzi_kbn2 = '7' or kokuzi_kbn2 = '9')      "))
		' These parentheses keep the OR inside this group. Without them the OR would split the
		' whole condition, and any row with tensuransyukei 331 and kubun_bango other than 4 would
		' be counted whatever its code, dates or data_state.
		whereSQL.Append(String.Format(" and (                                             "))
		' As a worked case, take a live row for the code whose range covers examDate. With
		' kokuzi_kbn2 '9', tensuransyukei 331 and kubun_bango 2, it is counted. With kokuzi_kbn2
		' '7' and tensuransyukei 300, it is counted whatever its kubun_bango. With kokuzi_kbn2
		' '8', it is never counted, whatever its other values.
		whereSQL.Append(String.Format("         tensuransyukei = 300                      "))
		' This OR sits inside the parentheses opened above, so it joins only the two
		' tensuransyukei alternatives.
		whereSQL.Append(String.Format("     or                                            "))
		' AND binds tighter than OR, so this line reads as (tensuransyukei = 331 AND kubun_bango
		' <> 4). A row with 331 and kubun_bango 4 is not counted, while a row with 300 is counted
		' whatever its kubun_bango.
		whereSQL.Append(String.Format("         tensuransyukei = 331 and kubun_bango <> 4 "))
		' This closes the group opened by " and (". The kokuzi_kbn2 group above closes on its own
		' line, so the parentheses in the condition balance.
		whereSQL.Append(String.Format("     )                                             "))
		' The result is a row count, not a flag. The summary's rule is that anything other than 0
		' means present, so callers should test for nonzero rather than for 1.
		Return CountByWhere(whereSQL.ToString)
	End Function

End Class

End Namespace
