Namespace Managers

''' <summary>
''' Data-access class for the datsumo_karte_v6 table. Every member is Shared, so there is no
''' instance state, and each call builds one SQL string and hands it to FENDAZA.Common.DataHandler.
''' The three reading shapes (single object, object list, typed table) copy columns with the same
''' helper per column. Adding or renaming a column means changing all three mapping blocks, the
''' INSERT column and value lists, and the UPDATE SET list together.
''' </summary>
Public NotInheritable Class Datsumo_karte_v6Manager

#Region "Select Methods"
	''' <summary>
	''' The DataObjectMethod attribute marks this as a Select method for design-time data binding
	''' such as ObjectDataSource. The False flag means it is not the default Select; Insert, Update
	''' and Delete below pass True.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal patient_no As Int32, ByVal bui As Int32, ByVal seq As Int32) As FENDAZA.Business.Datsumo_karte_v6
	
		' Result slot: it stays Nothing unless a matching row is found, so callers must test the
		' return for Nothing before using it.
		Dim Datsumo_karte_v6 As FENDAZA.Business.Datsumo_karte_v6
		Dim dt As DataTable
		Dim dr As DataRow
		
		' The row is identified by the composite key patient_no, bui and seq. Each value goes
		' through ToSqlValue, so the query text is built by concatenation rather than with command
		' parameters.
		Dim sql As New System.Text.StringBuilder
		sql.Append("SELECT * FROM datsumo_karte_v6 WHERE ")
		sql.Append(String.Format("patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_no)))
		sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(bui)))
		sql.Append(String.Format(" AND seq = {0}", FENDAZA.Common.Utility.ToSqlValue(seq)))
		' Rows whose data_state equals DataState.Deleted are treated as absent, so a soft-deleted
		' key returns Nothing exactly like a key that was never inserted.
		sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		
		' The whole result set is loaded into memory as a DataTable before any mapping starts; for
		' a key lookup this is zero or one row.
		dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
		
		' Zero rows falls through to the Else branch. If the database ever held duplicates of the
		' key, only the first row returned would be mapped and the rest ignored.
		If dt.Rows.Count <> 0 Then
			
			' Only the first row is read, since the key columns are expected to pick out at most
			' one live record.
			dr = dt.Rows(0)
		
			Datsumo_karte_v6 = New FENDAZA.Business.Datsumo_karte_v6
			
			' Column names are looked up with leading capitals while the SQL uses lowercase.
			' DataColumnCollection falls back to a case-insensitive match when there is no exact
			' one, which is why this still resolves. Integer-like columns go through NullToZero,
			' text columns through NullToString and date columns through NullToDate, so a database
			' NULL is turned into a non-null value of the property's kind.
			Datsumo_karte_v6.Patient_no = Common.Utility.NullToZero(dr("Patient_no"))
			Datsumo_karte_v6.Bui = Common.Utility.NullToZero(dr("Bui"))
			Datsumo_karte_v6.Seq = Common.Utility.NullToZero(dr("Seq"))
			Datsumo_karte_v6.Plan = Common.Utility.NullToString(dr("Plan"))
			' Examination_date, Jikaihiduke, Create_date and Update_date are the only columns
			' mapped through NullToDate. Keep the helper in step with the column type if the
			' schema changes, or the conversion will not match the property.
			Datsumo_karte_v6.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
			Datsumo_karte_v6.Count = Common.Utility.NullToString(dr("Count"))
			Datsumo_karte_v6.Shiyopoint = Common.Utility.NullToZero(dr("Shiyopoint"))
			Datsumo_karte_v6.Zanpoint = Common.Utility.NullToZero(dr("Zanpoint"))
			Datsumo_karte_v6.Shosyakankaku = Common.Utility.NullToString(dr("Shosyakankaku"))
			Datsumo_karte_v6.Hatsumohutosa = Common.Utility.NullToString(dr("Hatsumohutosa"))
			Datsumo_karte_v6.Hatsumomitsudo = Common.Utility.NullToString(dr("Hatsumomitsudo"))
			Datsumo_karte_v6.Hosseki = Common.Utility.NullToString(dr("Hosseki"))
			Datsumo_karte_v6.Mounouen = Common.Utility.NullToString(dr("Mounouen"))
			Datsumo_karte_v6.Hihuiro = Common.Utility.NullToString(dr("Hihuiro"))
			Datsumo_karte_v6.Hiyake = Common.Utility.NullToString(dr("Hiyake"))
			Datsumo_karte_v6.Test1 = Common.Utility.NullToString(dr("Test1"))
			Datsumo_karte_v6.Keanahosseki1 = Common.Utility.NullToString(dr("Keanahosseki1"))
			Datsumo_karte_v6.Hihuhosseki1 = Common.Utility.NullToString(dr("Hihuhosseki1"))
			Datsumo_karte_v6.Test2 = Common.Utility.NullToString(dr("Test2"))
			Datsumo_karte_v6.Keanahosseki2 = Common.Utility.NullToString(dr("Keanahosseki2"))
			Datsumo_karte_v6.Hihuhosseki2 = Common.Utility.NullToString(dr("Hihuhosseki2"))
			Datsumo_karte_v6.Test3 = Common.Utility.NullToString(dr("Test3"))
			Datsumo_karte_v6.Keanahosseki3 = Common.Utility.NullToString(dr("Keanahosseki3"))
			Datsumo_karte_v6.Hihuhosseki3 = Common.Utility.NullToString(dr("Hihuhosseki3"))
			Datsumo_karte_v6.Honshosya = Common.Utility.NullToString(dr("Honshosya"))
			Datsumo_karte_v6.Hosseki2 = Common.Utility.NullToString(dr("Hosseki2"))
			Datsumo_karte_v6.Boushin = Common.Utility.NullToString(dr("Boushin"))
			Datsumo_karte_v6.Totsu = Common.Utility.NullToString(dr("Totsu"))
			Datsumo_karte_v6.Biko = Common.Utility.NullToString(dr("Biko"))
			Datsumo_karte_v6.Shosyajikan = Common.Utility.NullToString(dr("Shosyajikan"))
			Datsumo_karte_v6.Jikaishosya = Common.Utility.NullToString(dr("Jikaishosya"))
			' Same date conversion as above, applied to this column; the order of these
			' assignments carries no meaning beyond following the table's column order.
			Datsumo_karte_v6.Jikaihiduke = Common.Utility.NullToDate(dr("Jikaihiduke"))
			Datsumo_karte_v6.Doctor = Common.Utility.NullToZero(dr("Doctor"))
			Datsumo_karte_v6.Nurse1 = Common.Utility.NullToZero(dr("Nurse1"))
			Datsumo_karte_v6.Nurse2 = Common.Utility.NullToZero(dr("Nurse2"))
			Datsumo_karte_v6.Kusuri = Common.Utility.NullToString(dr("Kusuri"))
			Datsumo_karte_v6.Kusuriryou = Common.Utility.NullToString(dr("Kusuriryou"))
			Datsumo_karte_v6.Karteari = Common.Utility.NullToString(dr("Karteari"))
			Datsumo_karte_v6.Ml_ope_code = Common.Utility.NullToZero(dr("Ml_ope_code"))
			Datsumo_karte_v6.Ml_part_code = Common.Utility.NullToZero(dr("Ml_part_code"))
			Datsumo_karte_v6.Ml_biko = Common.Utility.NullToString(dr("Ml_biko"))
			Datsumo_karte_v6.Base_id = Common.Utility.NullToZero(dr("Base_id"))
			Datsumo_karte_v6.Create_date = Common.Utility.NullToDate(dr("Create_date"))
			Datsumo_karte_v6.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
			Datsumo_karte_v6.Update_date = Common.Utility.NullToDate(dr("Update_date"))
			Datsumo_karte_v6.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
			Datsumo_karte_v6.Data_state = Common.Utility.NullToZero(dr("Data_state"))
			
		Else
			' An explicit Nothing makes the not-found result visible here instead of relying on
			' the default value of the declared variable.
			Datsumo_karte_v6 = Nothing
		End If
		
		Return Datsumo_karte_v6
		
	End Function
	
	''' <summary>
	''' Convenience Select that returns every row not marked Deleted, by passing that filter on to
	''' GetByWhere.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of FENDAZA.Business.Datsumo_karte_v6)
		
		' The filter text is the only difference from calling GetByWhere directly; callers who use
		' GetByWhere themselves must add this condition if they want deleted rows excluded.
		Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		
	End Function
	
	''' <summary>
	''' Builds a list of business objects from an arbitrary condition. whereSQL is inserted verbatim
	''' after WHERE, so it must be valid SQL for this table and uses its lowercase column names.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Datsumo_karte_v6)
		
		Dim Datsumo_karte_v6 As FENDAZA.Business.Datsumo_karte_v6
		Dim dt As DataTable
		Dim dr As DataRow
		' A new list is created on every call, so the caller owns the result and an empty query
		' yields an empty list rather than Nothing.
		Dim l As List(Of FENDAZA.Business.Datsumo_karte_v6)
		
		Dim sql As New System.Text.StringBuilder
		sql.Append("SELECT * FROM datsumo_karte_v6")
		
		' An empty string omits the WHERE clause entirely. For example, "" yields "SELECT * FROM
		' datsumo_karte_v6", which returns all rows including deleted ones, while "bui = 2" yields
		' "SELECT * FROM datsumo_karte_v6 WHERE bui = 2". Because .Length is read directly,
		' whereSQL must not be Nothing.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		
		' Rows are returned in whatever order the database produces, since no ORDER BY is added;
		' callers that need an order must sort the list or include it in their own SQL.
		dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
		l = New List(Of FENDAZA.Business.Datsumo_karte_v6)
			
		' One new object is created per DataRow, using the same column-to-property mapping as
		' GetByPrimaryKey.
		For Each dr In dt.Rows
			
			Datsumo_karte_v6 = New FENDAZA.Business.Datsumo_karte_v6
			With Datsumo_karte_v6
				.Patient_no = Common.Utility.NullToZero(dr("Patient_no"))
				.Bui = Common.Utility.NullToZero(dr("Bui"))
				.Seq = Common.Utility.NullToZero(dr("Seq"))
				.Plan = Common.Utility.NullToString(dr("Plan"))
				.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
				.Count = Common.Utility.NullToString(dr("Count"))
				.Shiyopoint = Common.Utility.NullToZero(dr("Shiyopoint"))
				.Zanpoint = Common.Utility.NullToZero(dr("Zanpoint"))
				.Shosyakankaku = Common.Utility.NullToString(dr("Shosyakankaku"))
				.Hatsumohutosa = Common.Utility.NullToString(dr("Hatsumohutosa"))
				.Hatsumomitsudo = Common.Utility.NullToString(dr("Hatsumomitsudo"))
				.Hosseki = Common.Utility.NullToString(dr("Hosseki"))
				.Mounouen = Common.Utility.NullToString(dr("Mounouen"))
				.Hihuiro = Common.Utility.NullToString(dr("Hihuiro"))
				.Hiyake = Common.Utility.NullToString(dr("Hiyake"))
				.Test1 = Common.Utility.NullToString(dr("Test1"))
				.Keanahosseki1 = Common.Utility.NullToString(dr("Keanahosseki1"))
				.Hihuhosseki1 = Common.Utility.NullToString(dr("Hihuhosseki1"))
				.Test2 = Common.Utility.NullToString(dr("Test2"))
				.Keanahosseki2 = Common.Utility.NullToString(dr("Keanahosseki2"))
				.Hihuhosseki2 = Common.Utility.NullToString(dr("Hihuhosseki2"))
				.Test3 = Common.Utility.NullToString(dr("Test3"))
				.Keanahosseki3 = Common.Utility.NullToString(dr("Keanahosseki3"))
				.Hihuhosseki3 = Common.Utility.NullToString(dr("Hihuhosseki3"))
				.Honshosya = Common.Utility.NullToString(dr("Honshosya"))
				.Hosseki2 = Common.Utility.NullToString(dr("Hosseki2"))
				.Boushin = Common.Utility.NullToString(dr("Boushin"))
				.Totsu = Common.Utility.NullToString(dr("Totsu"))
				.Biko = Common.Utility.NullToString(dr("Biko"))
				.Shosyajikan = Common.Utility.NullToString(dr("Shosyajikan"))
				.Jikaishosya = Common.Utility.NullToString(dr("Jikaishosya"))
				.Jikaihiduke = Common.Utility.NullToDate(dr("Jikaihiduke"))
				.Doctor = Common.Utility.NullToZero(dr("Doctor"))
				.Nurse1 = Common.Utility.NullToZero(dr("Nurse1"))
				.Nurse2 = Common.Utility.NullToZero(dr("Nurse2"))
				.Kusuri = Common.Utility.NullToString(dr("Kusuri"))
				.Kusuriryou = Common.Utility.NullToString(dr("Kusuriryou"))
				.Karteari = Common.Utility.NullToString(dr("Karteari"))
				.Ml_ope_code = Common.Utility.NullToZero(dr("Ml_ope_code"))
				.Ml_part_code = Common.Utility.NullToZero(dr("Ml_part_code"))
				.Ml_biko = Common.Utility.NullToString(dr("Ml_biko"))
				.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				.Data_state = Common.Utility.NullToZero(dr("Data_state"))
			End With
				 
			' Objects are appended in the same order as the rows in dt.
			l.Add(Datsumo_karte_v6)
			
		Next
		
		Return l
		
	End Function
	
	''' <summary>
	''' Typed-table counterpart of GetAll, with the same non-deleted filter.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As FENDAZA.Schema.Datsumo_karte_v6Table
		
		' Delegates to GetTableByWhere so the deleted filter is written in one form for both
		' result shapes.
		Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	
	End Function

	''' <summary>
	''' Same query building as GetByWhere, but fills a FENDAZA.Schema typed table instead of a list,
	''' which suits binding to grids. The same rules about empty and Nothing whereSQL apply.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Datsumo_karte_v6Table
		
		Dim dt As DataTable
		Dim dr As DataRow
		Dim t As FENDAZA.Schema.Datsumo_karte_v6Table
		Dim nr As FENDAZA.Schema.Datsumo_karte_v6Row
		
		Dim sql As New System.Text.StringBuilder
		sql.Append("SELECT * FROM datsumo_karte_v6")
		
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		
		dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)
		' A fresh typed table is created per call, so successive calls never share rows.
		t = New FENDAZA.Schema.Datsumo_karte_v6Table
			
		For Each dr In dt.Rows
			
			' NewDatsumo_karte_v6Row only creates a row with the table's schema. The row stays
			' detached and invisible in t until AddDatsumo_karte_v6Row is called below.
			nr = t.NewDatsumo_karte_v6Row()
			With nr
				.Patient_no = Common.Utility.NullToZero(dr("Patient_no"))
				.Bui = Common.Utility.NullToZero(dr("Bui"))
				.Seq = Common.Utility.NullToZero(dr("Seq"))
				.Plan = Common.Utility.NullToString(dr("Plan"))
				.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
				.Count = Common.Utility.NullToString(dr("Count"))
				.Shiyopoint = Common.Utility.NullToZero(dr("Shiyopoint"))
				.Zanpoint = Common.Utility.NullToZero(dr("Zanpoint"))
				.Shosyakankaku = Common.Utility.NullToString(dr("Shosyakankaku"))
				.Hatsumohutosa = Common.Utility.NullToString(dr("Hatsumohutosa"))
				.Hatsumomitsudo = Common.Utility.NullToString(dr("Hatsumomitsudo"))
				.Hosseki = Common.Utility.NullToString(dr("Hosseki"))
				.Mounouen = Common.Utility.NullToString(dr("Mounouen"))
				.Hihuiro = Common.Utility.NullToString(dr("Hihuiro"))
				.Hiyake = Common.Utility.NullToString(dr("Hiyake"))
				.Test1 = Common.Utility.NullToString(dr("Test1"))
				.Keanahosseki1 = Common.Utility.NullToString(dr("Keanahosseki1"))
				.Hihuhosseki1 = Common.Utility.NullToString(dr("Hihuhosseki1"))
				.Test2 = Common.Utility.NullToString(dr("Test2"))
				.Keanahosseki2 = Common.Utility.NullToString(dr("Keanahosseki2"))
				.Hihuhosseki2 = Common.Utility.NullToString(dr("Hihuhosseki2"))
				.Test3 = Common.Utility.NullToString(dr("Test3"))
				.Keanahosseki3 = Common.Utility.NullToString(dr("Keanahosseki3"))
				.Hihuhosseki3 = Common.Utility.NullToString(dr("Hihuhosseki3"))
				.Honshosya = Common.Utility.NullToString(dr("Honshosya"))
				.Hosseki2 = Common.Utility.NullToString(dr("Hosseki2"))
				.Boushin = Common.Utility.NullToString(dr("Boushin"))
				.Totsu = Common.Utility.NullToString(dr("Totsu"))
				.Biko = Common.Utility.NullToString(dr("Biko"))
				.Shosyajikan = Common.Utility.NullToString(dr("Shosyajikan"))
				.Jikaishosya = Common.Utility.NullToString(dr("Jikaishosya"))
				.Jikaihiduke = Common.Utility.NullToDate(dr("Jikaihiduke"))
				.Doctor = Common.Utility.NullToZero(dr("Doctor"))
				.Nurse1 = Common.Utility.NullToZero(dr("Nurse1"))
				.Nurse2 = Common.Utility.NullToZero(dr("Nurse2"))
				.Kusuri = Common.Utility.NullToString(dr("Kusuri"))
				.Kusuriryou = Common.Utility.NullToString(dr("Kusuriryou"))
				.Karteari = Common.Utility.NullToString(dr("Karteari"))
				.Ml_ope_code = Common.Utility.NullToZero(dr("Ml_ope_code"))
				.Ml_part_code = Common.Utility.NullToZero(dr("Ml_part_code"))
				.Ml_biko = Common.Utility.NullToString(dr("Ml_biko"))
				.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				.Data_state = Common.Utility.NullToZero(dr("Data_state"))
			End With
				 
			' Attaching the filled row here is what makes it part of the returned table. If this
			' step is skipped, the row is silently discarded.
			t.AddDatsumo_karte_v6Row(nr)
			
		Next
		
		Return t
		
	End Function

		
#End Region

#Region "Insert Method"
	''' <summary>
	''' Default Insert method for data binding. It takes FENDAZA.Models.Datsumo_karte_v6, a
	''' different type from the FENDAZA.Business objects the Select methods return.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Datsumo_karte_v6)
		
		' Validation runs before any SQL is built, so an object with broken rules never reaches
		' the database. The exception message carries the text of BrokenRulesList.
		If Not biz.IsValid Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If
		
		Dim sql As New System.Text.StringBuilder
		' The column list and the VALUES list are matched purely by position. Each of the 47
		' columns here must keep the same place as its value starting at the VALUES clause below,
		' or data lands in the wrong column.
		sql.Append("INSERT INTO datsumo_karte_v6 (")
		sql.Append("patient_no")
		sql.Append(",bui")
		sql.Append(",seq")
		sql.Append(",plan")
		sql.Append(",examination_date")
		sql.Append(",count")
		sql.Append(",shiyopoint")
		sql.Append(",zanpoint")
		sql.Append(",shosyakankaku")
		sql.Append(",hatsumohutosa")
		sql.Append(",hatsumomitsudo")
		sql.Append(",hosseki")
		sql.Append(",mounouen")
		sql.Append(",hihuiro")
		sql.Append(",hiyake")
		sql.Append(",test1")
		sql.Append(",keanahosseki1")
		sql.Append(",hihuhosseki1")
		sql.Append(",test2")
		sql.Append(",keanahosseki2")
		sql.Append(",hihuhosseki2")
		sql.Append(",test3")
		sql.Append(",keanahosseki3")
		sql.Append(",hihuhosseki3")
		sql.Append(",honshosya")
		sql.Append(",hosseki2")
		sql.Append(",boushin")
		sql.Append(",totsu")
		sql.Append(",biko")
		sql.Append(",shosyajikan")
		sql.Append(",jikaishosya")
		sql.Append(",jikaihiduke")
		sql.Append(",doctor")
		sql.Append(",nurse1")
		sql.Append(",nurse2")
		sql.Append(",kusuri")
		sql.Append(",kusuriryou")
		sql.Append(",karteari")
		sql.Append(",ml_ope_code")
		sql.Append(",ml_part_code")
		sql.Append(",ml_biko")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		' Every value, including the three key columns, is taken from biz. This method does not
		' generate patient_no itself; GetNewID is the member that reads the sequence.
		sql.Append(" VALUES (")
		sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Patient_no))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Bui))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Seq))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Plan))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Examination_date))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Count))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shiyopoint))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Zanpoint))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shosyakankaku))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hatsumohutosa))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hatsumomitsudo))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hosseki))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Mounouen))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihuiro))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hiyake))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Test1))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki1))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki1))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Test2))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki2))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki2))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Test3))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki3))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki3))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Honshosya))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hosseki2))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Boushin))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Totsu))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Biko))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shosyajikan))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Jikaishosya))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Jikaihiduke))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Doctor))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Nurse1))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Nurse2))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kusuri))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kusuriryou))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Karteari))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ml_ope_code))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ml_part_code))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ml_biko))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")
		
		' DataHandler.Insert executes the finished statement. Whatever it does on a duplicate key
		' or a database error is what the caller sees, since nothing here catches exceptions.
		FENDAZA.Common.DataHandler.Insert(sql.ToString)
					
	End Sub

#End Region
	
#Region "Update Method"
	''' <summary>
	''' Default Update method for data binding. It rewrites every non-key column of the row
	''' identified by biz's patient_no, bui and seq.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Datsumo_karte_v6)
		
		' Same validation gate as Insert: invalid objects throw before any statement is sent.
		If Not biz.IsValid Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If
		
		
		Dim sql As New System.Text.StringBuilder
		' The key columns are deliberately absent from SET, so this method cannot move a record to
		' a different key. AppendLine only adds line breaks between assignments, which SQL treats
		' as whitespace.
		sql.Append("UPDATE datsumo_karte_v6 SET ")
		sql.AppendLine(String.Format("plan = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Plan)))
		sql.AppendLine(String.Format(", examination_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Examination_date)))
		sql.AppendLine(String.Format(", count = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Count)))
		sql.AppendLine(String.Format(", shiyopoint = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shiyopoint)))
		sql.AppendLine(String.Format(", zanpoint = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Zanpoint)))
		sql.AppendLine(String.Format(", shosyakankaku = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shosyakankaku)))
		sql.AppendLine(String.Format(", hatsumohutosa = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hatsumohutosa)))
		sql.AppendLine(String.Format(", hatsumomitsudo = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hatsumomitsudo)))
		sql.AppendLine(String.Format(", hosseki = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hosseki)))
		sql.AppendLine(String.Format(", mounouen = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Mounouen)))
		sql.AppendLine(String.Format(", hihuiro = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihuiro)))
		sql.AppendLine(String.Format(", hiyake = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hiyake)))
		sql.AppendLine(String.Format(", test1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Test1)))
		sql.AppendLine(String.Format(", keanahosseki1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki1)))
		sql.AppendLine(String.Format(", hihuhosseki1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki1)))
		sql.AppendLine(String.Format(", test2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Test2)))
		sql.AppendLine(String.Format(", keanahosseki2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki2)))
		sql.AppendLine(String.Format(", hihuhosseki2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki2)))
		sql.AppendLine(String.Format(", test3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Test3)))
		sql.AppendLine(String.Format(", keanahosseki3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Keanahosseki3)))
		sql.AppendLine(String.Format(", hihuhosseki3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hihuhosseki3)))
		sql.AppendLine(String.Format(", honshosya = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Honshosya)))
		sql.AppendLine(String.Format(", hosseki2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hosseki2)))
		sql.AppendLine(String.Format(", boushin = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Boushin)))
		sql.AppendLine(String.Format(", totsu = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Totsu)))
		sql.AppendLine(String.Format(", biko = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Biko)))
		sql.AppendLine(String.Format(", shosyajikan = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shosyajikan)))
		sql.AppendLine(String.Format(", jikaishosya = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Jikaishosya)))
		sql.AppendLine(String.Format(", jikaihiduke = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Jikaihiduke)))
		sql.AppendLine(String.Format(", doctor = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Doctor)))
		sql.AppendLine(String.Format(", nurse1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nurse1)))
		sql.AppendLine(String.Format(", nurse2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nurse2)))
		sql.AppendLine(String.Format(", kusuri = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kusuri)))
		sql.AppendLine(String.Format(", kusuriryou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kusuriryou)))
		sql.AppendLine(String.Format(", karteari = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Karteari)))
		sql.AppendLine(String.Format(", ml_ope_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ml_ope_code)))
		sql.AppendLine(String.Format(", ml_part_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ml_part_code)))
		sql.AppendLine(String.Format(", ml_biko = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ml_biko)))
		sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
		' create_date and create_user_id are overwritten from biz like any other column, so the
		' object must still carry the values originally read, or the stored creation data changes.
		sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
		' The WHERE clause matches on the key alone, without the data_state filter the reads use,
		' so a soft-deleted row with this key is updated too. No matching row means nothing is
		' changed and no error is raised here.
		sql.Append(String.Format(" WHERE patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Patient_no)))
		sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Bui)))
		sql.Append(String.Format(" AND seq = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Seq)))
		
		FENDAZA.Common.DataHandler.Update(sql.ToString)
		
	End Sub
		
#End Region

#Region "Delete Methods"
	''' <summary>
	''' Removes the row with this composite key outright. This is a physical delete, unlike the
	''' data_state Deleted marker that the read methods filter on.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal patient_no As Int32, ByVal bui As Int32, ByVal seq As Int32)
		
		Dim sql As New System.Text.StringBuilder
		' No data_state condition is added, so soft-deleted and live rows with this key are
		' removed alike.
		sql.Append("DELETE FROM datsumo_karte_v6 WHERE ")
		sql.Append(String.Format("patient_no = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_no)))
		sql.Append(String.Format(" AND bui = {0}", FENDAZA.Common.Utility.ToSqlValue(bui)))
		sql.Append(String.Format(" AND seq = {0}", FENDAZA.Common.Utility.ToSqlValue(seq)))
		
		' Zero matching rows is not checked for here; the outcome depends on DataHandler.Delete.
		FENDAZA.Common.DataHandler.Delete(sql.ToString)
		
	End Sub
	
	''' <summary>
	''' Deletes every row matching a caller-supplied condition, which is inserted verbatim.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		
		Dim sql As New System.Text.StringBuilder
		sql.Append("DELETE FROM datsumo_karte_v6")
		' Unlike the Select and Count methods, WHERE is always appended here, so whereSQL is
		' expected to be a non-empty condition.
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		
		FENDAZA.Common.DataHandler.Delete(sql.ToString)
		
	End Sub
	
#End Region

#Region "Utility Methods"
	''' <summary>
	''' Number of rows not marked Deleted, using the same filter text as GetAll and GetTable, so it
	''' agrees with GetAll().Count for the same data.
	''' </summary>
	Public Shared Function CountAll() As Int32
		
		' Passes through CountByWhere so the deleted filter has one textual form across all the
		' "All" methods.
		Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	
	End Function

	''' <summary>
	''' Counts rows matching an optional condition. The empty and Nothing rules for whereSQL are the
	''' same as in GetByWhere.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

		Dim sql As New System.Text.StringBuilder

		' The trailing space before the optional " WHERE " only produces a double space, which SQL
		' ignores.
		sql.Append("SELECT COUNT(*) FROM datsumo_karte_v6 ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The scalar result of COUNT(*) is returned as Int32 through GetScalar. An empty string
		' for whereSQL counts every row, deleted ones included.
		Return FENDAZA.Common.DataHandler.GetScalar(sql.ToString)
		
	End Function

	''' <summary>
	''' Returns the next value of the database sequence named after this table's patient_no column,
	''' for use as a new patient_no before calling Insert.
	''' </summary>
	Public Shared Function GetNewID() As Int32
		
		Dim sql As New System.Text.StringBuilder
		' NEXTVAL is PostgreSQL sequence syntax. Each call advances the sequence even if the
		' number is never used, so values obtained here may leave gaps in patient_no.
		sql.Append("SELECT NEXTVAL('datsumo_karte_v6_patient_no_seq')")
		
		Return FENDAZA.Common.DataHandler.GetScalar(sql.ToString)
		
	End Function
	
#End Region

End Class

End Namespace
