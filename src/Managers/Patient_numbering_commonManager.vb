Namespace Managers
Public NotInheritable Class Patient_numbering_commonManager
#Region "  Select Methods  "
		''' <summary>
		''' 主キーをもとにデータを取得します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal patient_id As Integer) As FENDAZA.Business.Patient_numbering_common
			' Fetches one row by key, skipping rows whose data_state marks them as Deleted, so a
			' logically deleted patient comes back as Nothing just like a missing one.
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM patient_numbering_common WHERE ")
			sql.Append(String.Format("patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

			Dim dt As DataTable = FENDAZA.Common.DataHandlerCommon.GetDataTable(sql.ToString)
			' An empty result means no live row exists for this patient_id; callers must check for
			' Nothing before using the result.
			If dt.Rows.Count = 0 Then Return Nothing

			' Only the first row is read; patient_id is the key used by Update and Delete, so at
			' most one row is expected.
			Dim dr As DataRow = dt.Rows(0)
			Dim biz As New FENDAZA.Business.Patient_numbering_common
			' Each column goes through the Utility conversion helpers rather than being cast
			' directly, so DBNull values in the row become plain values on the business object;
			' the same mapping is repeated in GetByWhere and GetTableByWhere and must be kept in
			' step when columns change.
			biz.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
			biz.Medical_no = FENDAZA.Common.Utility.NullToString(dr("Medical_no"))
			biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
			biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))

			Return biz
		End Function
		
		''' <summary>
		''' 全てのデータを取得します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Patient_numbering_common)
			' GetAll is GetByWhere with the standard filter that hides Deleted rows.
			Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' 指定された抽出条件に一致したデータを取得します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Patient_numbering_common)
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM patient_numbering_common")
			' An empty condition omits the WHERE clause, so every row is returned, including
			' Deleted ones. The caller supplies raw SQL text, which is appended as is, and must
			' add the data_state filter itself when deleted rows should be hidden.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = FENDAZA.Common.DataHandlerCommon.GetDataTable(sql.ToString)
			Dim ary As New List(Of FENDAZA.Business.Patient_numbering_common)
			' Each DataRow becomes a new business object; an empty result gives an empty list,
			' never Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz As New FENDAZA.Business.Patient_numbering_common
				biz.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
				biz.Medical_no = FENDAZA.Common.Utility.NullToString(dr("Medical_no"))
				biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
				biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
				ary.Add(biz)
			Next
			Return ary
		End Function
		
		''' <summary>
		''' ＤａｔａＴａｂｌｅ形式で全てのデータを取得します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As FENDAZA.Schema.Patient_numbering_commonTable
			' Same filter as GetAll, but the result is the typed schema table instead of a list of
			' business objects.
			Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' ＤａｔａＴａｂｌｅ形式で指定された抽出条件に一致したデータを取得します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Patient_numbering_commonTable
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM patient_numbering_common")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = FENDAZA.Common.DataHandlerCommon.GetDataTable(sql.ToString)
			' The rows are copied into a new typed table through NewPatient_numbering_commonRow
			' and AddPatient_numbering_commonRow, so the returned table carries the typed columns.
			Dim dtb As New FENDAZA.Schema.Patient_numbering_commonTable
			For Each dr As DataRow In dt.Rows
				Dim drow As FENDAZA.Schema.Patient_numbering_commonRow = dtb.NewPatient_numbering_commonRow
				drow.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
				drow.Medical_no = FENDAZA.Common.Utility.NullToString(dr("Medical_no"))
				drow.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
				drow.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
				drow.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
				drow.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
				drow.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
				drow.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
				dtb.AddPatient_numbering_commonRow(drow)
			Next

			Return dtb
		End Function
#End Region
		
#Region "  Insert Methods  "
		''' <summary>
		''' データを挿入します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Overloads Shared Sub Insert(ByVal biz As FENDAZA.Models.Patient_numbering_common)
			' Validation runs before any SQL is built; a failing object raises
			' InvalidBusinessObjectException carrying its broken rules, and nothing is written.
			If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

			Dim sql As New System.Text.StringBuilder
			' patient_id is written explicitly rather than left to the database, so the caller
			' must set it first, for example from GetNewID.
			sql.Append("INSERT INTO patient_numbering_common (")
			sql.Append("patient_id")
			sql.Append(",medical_no")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' The VALUES list must stay in the same order as the column list above; each value
			' passes through ToSqlValue to become SQL literal text.
			sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Patient_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Medical_no))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			FENDAZA.Common.DataHandlerCommon.Insert(sql.ToString)
		End Sub
#End Region

#Region "  Update Methods  "
		''' <summary>
		''' 既存のデータを更新します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Overloads Shared Sub Update(ByVal biz As FENDAZA.Models.Patient_numbering_common)
			' Same validation gate as Insert; an invalid object stops the update before the
			' database is touched.
			If Not biz.IsValid Then Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

			Dim sql As New System.Text.StringBuilder
			sql.Append("UPDATE patient_numbering_common SET ")
			' Every column except the key is overwritten, including create_date and
			' create_user_id, so the object passed in must still carry the original creation
			' values loaded from the row.
			sql.AppendLine(String.Format("medical_no = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Medical_no)))
			sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
			' patient_id is used only to pick the row and is never changed. If no row has this
			' key, the statement affects nothing.
			sql.Append(String.Format(" WHERE patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Patient_id)))

			FENDAZA.Common.DataHandlerCommon.Update(sql.ToString)
		End Sub
#End Region

#Region "  Delete Methods  "
		''' <summary>
		''' 主キーをもとにデータを削除します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal patient_id As Integer)
			Dim sql As New System.Text.StringBuilder
			' This is a physical delete that removes the row whatever its data_state. The Select
			' and Count methods instead hide rows whose data_state is Deleted.
			sql.Append("DELETE FROM patient_numbering_common WHERE ")
			sql.Append(String.Format("patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_id)))

			FENDAZA.Common.DataHandlerCommon.Delete(sql.ToString)
		End Sub
		
		''' <summary>
		''' 指定された抽出条件に一致したデータを削除します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New System.Text.StringBuilder
			sql.Append("DELETE FROM patient_numbering_common")
			' Unlike GetByWhere, WHERE is always added, so a non-empty condition is required here.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			FENDAZA.Common.DataHandlerCommon.Delete(sql.ToString)
		End Sub
#End Region

#Region "  Count Methods  "
		''' <summary>
		''' 全件数を取得します.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts only rows not marked Deleted, matching what GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' 指定された抽出条件に一致した件数を取得します.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT COUNT(*) FROM patient_numbering_common ")
			' An empty condition counts every row; the COUNT(*) scalar is converted to Integer.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			Return CType(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString), Integer)
		End Function
#End Region

#Region "  Utility Methods  "
		''' <summary>
		''' シーケンスから新しい番号を発行します.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sql As New System.Text.StringBuilder
			' NEXTVAL takes the next value from the database sequence named here; each call uses
			' up a number even if no row is later inserted with it.
			sql.Append("SELECT NEXTVAL('patient_numbering_common_patient_id_seq')")

			Return CType(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString), Integer)
		End Function

		''' <summary>
		''' 存在する（＝入力済みである）カルテNO(medical_no)の件数を返します.
		''' </summary>
		Public Shared Function CountByMedicalNo() As Integer
			' Counts live rows that have a non-blank medical_no, meaning patients whose number has
			' already been entered.
			Return CountByWhere(String.Format("medical_no IS NOT NULL AND medical_no <> '' AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' 指定されたカルテNO(medical_no)が存在するか確認します.
		''' </summary>
		Public Shared Function CountByMedicalNo(ByVal medical_no As String) As Integer
			' A result above zero means the given medical_no is already used by a live row.
			Return CountByWhere(String.Format("medical_no = {0} AND data_state <> '{1}'", FENDAZA.Common.Utility.ToSqlValue(medical_no), FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' 新しいカルテNO(medical_no)を返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetNewMedicalNo() As String
			Dim nextNO As Decimal
			Dim sql As New System.Text.StringBuilder
			' カルテNo採番：Detaベースではない場合の採番例
			sql.Append(String.Format("SELECT COALESCE(MAX(medical_no), '{0}')", FENDAZA.Common.Cache.Clinic.Initial_medical_no - 1))
			sql.Append(" FROM patient_numbering_common")
			sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
			sql.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			' The scalar is converted to Integer and then widened into the Decimal, so medical_no
			' values here must be purely numeric text within Integer range.
			nextNO = CType(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString), Integer)

			' The upper limit is Medical_no_digits nines as text, for example "999999" when the
			' clinic uses 6 digits; comparing the Decimal with this string converts the string to
			' a number.
			Dim maxValue As String = String.Empty.PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits,"9")
			If nextNO >= maxValue Then
				Throw New System.ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。{0}【現在の最大カルテNO：{1}】", vbNewLine, nextNO))
			Else
				nextNO = nextNO + 1
				' Worked example with 6 digits: current maximum "000123" gives 123, then 124, and
				' padding with zeros gives "000124". With no rows and Initial_medical_no 1000,
				' COALESCE gives 999, and the result is "001000".
				Return String.Format("{0}",nextNO).PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits,"0")
			End If
		End Function

		''' <summary>
		''' 新しいカルテNO(medical_no)を返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetNewMedicalNoYY() As String
			Dim nextNO As Decimal
			Dim sql as New System.Text.StringBuilder
			'カルテNo採番：年2桁を先頭に付ける場合の採番例（9204000001）
			Dim curentDate As String = Common.Cache.CurrentTimeStamp.ToString("yy")
			sql.Append("SELECT COALESCE(MAX(medical_no), '0')")
			sql.Append(" FROM patient_numbering_common")
			sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
			sql.Append(String.Format(" AND left(medical_no,2) = {0}",FENDAZA.Common.Utility.ToSqlValue(curentDate)))
			sql.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			' The maximum text is read as a Decimal, so the whole number, year prefix included, is
			' treated as one integer. With 10 digits, a maximum of "YY00000041" becomes YY00000041
			' as a number, and +1 gives YY00000042.
			nextNO = CDec(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString))

			' The limit is the year prefix followed by Medical_no_digits − 2 nines, which is the
			' last value that still fits the width for this year.
			Dim maxValue As String = String.Concat(curentDate, String.Empty.PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 2, "9"))
			If nextNO >= maxValue Then
				Throw New System.ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。{0}【現在の最大カルテNO：{1}】", vbNewLine, nextNO))
			ElseIf nextNO = 0 Then
				' With no number yet this year, the result is the year, Medical_no_digits − 3
				' zeros and a final 1, for a total of exactly Medical_no_digits characters; with
				' 10 digits that is YY followed by 0000000 and 1.
				Return String.Format("{0}{1}1", curentDate, New String("0", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 3))
			Else
				nextNO = nextNO + 1
				' Converting to Decimal drops any leading zero of the year; PadLeft to the full
				' width puts it back.
				Return String.Format("{0}", nextNO).PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits, "0")
			End If
		End Function

		''' <summary>
		''' 新しいカルテNO(medical_no)を返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetNewMedicalNoYYMMDD() As String
			Dim nextNO As Decimal
			Dim sql as New System.Text.StringBuilder
			'カルテNo採番：Detaベースではない場合の採番例（920400000001）
			Dim curentDate As String = Common.Cache.CurrentTimeStamp.ToString("yyMMdd")
			sql.Append("SELECT COALESCE(MAX(medical_no), '0')")
			sql.Append(" FROM patient_numbering_common")
			sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
			sql.Append(String.Format(" AND left(medical_no,6) = {0}",FENDAZA.Common.Utility.ToSqlValue(curentDate)))
			sql.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			nextNO = CDec(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString))

			' The limit is the six-character date followed by Medical_no_digits − 6 nines.
			Dim maxValue As String = String.Concat(curentDate, String.Empty.PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 6, "9"))
			If nextNO >= maxValue Then
				Throw New System.ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。{0}【現在の最大カルテNO：{1}】", vbNewLine, nextNO))
			ElseIf nextNO = 0 Then
				' The first number of the day is the date, Medical_no_digits − 7 zeros and a 1;
				' with 12 digits that gives the six date characters followed by 000001.
				Return String.Format("{0}{1}1", curentDate, New String("0", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 7))
			Else
				nextNO = nextNO + 1
				Return String.Format("{0}", nextNO).PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits, "0")
			End If
		End Function

		''' <summary>
		''' Issues numbers of the form header + two-digit year + zero-padded counter. The filter
		''' compares the first three characters with header plus year, so it only matches when
		''' header is one character long.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetNewMedicalNoCharYY(ByVal header As String) As String
			Dim nextNO As Decimal
			Dim sql As New System.Text.StringBuilder
			'カルテNo採番：先頭文字＋年2桁を付ける場合の採番例（K91000001）
			Dim currentYear As String = FENDAZA.Common.Cache.CurrentTimeStamp.ToString("yy")
			' Only the trailing Medical_no_digits − 3 characters, which hold the counter, are
			' taken before MAX, so the prefix does not enter the numeric value. The comparison is
			' done on text, which works because the counters are zero-padded to a fixed width.
			sql.Append(String.Format("SELECT COALESCE(MAX(RIGHT(medical_no,{0})), '0')", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 3))
			sql.Append(" FROM patient_numbering_common")
			sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
			sql.Append(String.Format(" AND left(medical_no,3) = {0}", FENDAZA.Common.Utility.ToSqlValue(header + currentYear)))
			sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
			nextNO = CType(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString), Decimal)

			Dim maxValue As String = String.Concat(header, currentYear, String.Empty.PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 3, "9"))
			' The limit check builds the prefix with the counter unpadded and compares it to the
			' prefix plus all nines as text.
			If header + currentYear + nextNO.ToString >= maxValue Then
				Throw New System.ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。{0}【現在の最大カルテNO：{1}】", vbNewLine, nextNO))
			ElseIf nextNO = 0 Then
				' With 9 digits and header "K", the first number of a year is K, the year, 00000
				' and 1, which is 9 characters.
				Return String.Format("{0}{1}1", header + currentYear, New String("0", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 4))
			Else
				nextNO = nextNO + 1
				' Otherwise the counter is incremented and zero-padded to Medical_no_digits − 3
				' characters, so an existing K + year + 000041 becomes K + year + 000042.
				Return String.Format("{0}{1}", header + currentYear, nextNO.ToString().PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 3, "0"))
			End If
		End Function

		''' <summary>
		''' 新しいカルテNO(medical_no)を返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetNewMedicalNoChar(ByVal header As String) As String
			Dim nextNO As Decimal
			Dim sql As New System.Text.StringBuilder
			'カルテNo採番：Detaベースに枝番をつけて発行している場合の採番例（I00000001）
			sql.Append(String.Format("SELECT COALESCE(MAX(RIGHT(medical_no,{0})), '0')", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 1))
			sql.Append(" FROM patient_numbering_common")
			sql.Append(" WHERE medical_no IS NOT NULL AND medical_no <> ''")
			sql.Append(String.Format(" AND left(medical_no,1) = {0}", FENDAZA.Common.Utility.ToSqlValue(header)))
			sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

			nextNO = CType(FENDAZA.Common.DataHandlerCommon.GetScalar(sql.ToString), Decimal)
			' The limit is the header followed by Medical_no_digits − 1 nines; like the year
			' variant, it is compared as text against the header plus the unpadded counter.
			Dim maxValue As String = String.Concat(header, String.Empty.PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 1, "9"))
			If header + nextNO.ToString >= maxValue Then
				Throw New System.ApplicationException(String.Format("カルテNOが最大値を超えたため採番できません。{0}【現在の最大カルテNO：{1}】", vbNewLine, nextNO))
			ElseIf nextNO = 0 Then
				' With 9 digits and header "I", the first number is I0000000 followed by 1, which
				' is "I00000001".
				Return String.Format("{0}{1}1", header, New String("0", FENDAZA.Common.Cache.Clinic.Medical_no_digits - 2))
			Else
				nextNO = nextNO + 1
				' Otherwise the counter is incremented and zero-padded to Medical_no_digits − 1
				' characters, so "I00000041" leads to "I00000042".
				Return String.Format("{0}{1}", header, nextNO.ToString().PadLeft(FENDAZA.Common.Cache.Clinic.Medical_no_digits - 1, "0"))
			End If
		End Function
#End Region
End Class
End Namespace
