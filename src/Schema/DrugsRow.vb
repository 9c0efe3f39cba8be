Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' テーブル Drugs の行。
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DrugsRow : Inherits System.Data.DataRow
	''' <summary>
	''' This is assigned only in the constructor. Every column reference below therefore belongs to
	''' the table this row was created for.
	''' </summary>
	Private m_DrugsTable As DrugsTable

	''' <summary>
	''' This is Friend, so code outside this assembly cannot construct a row. Rows come through the
	''' table's row builder instead, as with NewRow or a fill.
	''' </summary>
	Friend Sub New(ByVal rb As DataRowBuilder)
		MyBase.New(rb)
		' The table is cast once here so every accessor can reach its column objects directly.
		' CType throws InvalidCastException if the row was built for a table that is not a
		' DrugsTable.
		m_DrugsTable = CType(Table, DrugsTable)
	End Sub


	''' <summary>
	''' 変更区分 。
	''' </summary>
	Public Property Henkou_kbn() As String
		Get
			' CStr throws InvalidCastException when the column holds DBNull. Callers check
			' IsHenkou_kbnColumnNull first, and every getter in this class follows the same rule.
			Return CStr(Me.Item(m_DrugsTable.Henkou_kbnColumn))
		End Get
		Set
			' Writing through the indexer raises the table's column change events and turns an
			' unchanged row into a modified one. A value the column's data type cannot take throws
			' an ArgumentException.
			Me(m_DrugsTable.Henkou_kbnColumn) = Value
		End Set
	End Property

	''' <summary>
	''' マスター種類 。
	''' </summary>
	Public Property Master_kind() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Master_kindColumn))
		End Get
		Set
			Me(m_DrugsTable.Master_kindColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬品コード 。
	''' </summary>
	Public Property Drug_code() As String
		Get
			' This class adds no uniqueness check on the code. One applies only if the table
			' itself defines a constraint, and it is then checked when the value is assigned.
			Return CStr(Me.Item(m_DrugsTable.Drug_codeColumn))
		End Get
		Set
			Me(m_DrugsTable.Drug_codeColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬品名称桁数 。
	''' </summary>
	Public Property Drug_name_keta() As Integer
		Get
			' This throws on DBNull like the string getters. A missing length is never read as
			' zero.
			Return CInt(Me.Item(m_DrugsTable.Drug_name_ketaColumn))
		End Get
		Set
			Me(m_DrugsTable.Drug_name_ketaColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬品名称 。
	''' </summary>
	Public Property Drug_name() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Drug_nameColumn))
		End Get
		Set
			Me(m_DrugsTable.Drug_nameColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬品カナ名称桁数 。
	''' </summary>
	Public Property Drug_kananame_keta() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Drug_kananame_ketaColumn))
		End Get
		Set
			Me(m_DrugsTable.Drug_kananame_ketaColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬品カナ名称 。
	''' </summary>
	Public Property Drug_kananame() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Drug_kananameColumn))
		End Get
		Set
			Me(m_DrugsTable.Drug_kananameColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 規格コード 。
	''' </summary>
	Public Property Kikaku_code() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Kikaku_codeColumn))
		End Get
		Set
			Me(m_DrugsTable.Kikaku_codeColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 規格・単位名称桁数 。
	''' </summary>
	Public Property Kikaku_name_keta() As String
		Get
			' This length is returned as a String, unlike Drug_name_keta and Drug_kananame_keta.
			' Callers parse it themselves before doing arithmetic with it.
			Return CStr(Me.Item(m_DrugsTable.Kikaku_name_ketaColumn))
		End Get
		Set
			Me(m_DrugsTable.Kikaku_name_ketaColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 規格・単位名称 。
	''' </summary>
	Public Property Kikaku_name() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Kikaku_nameColumn))
		End Get
		Set
			Me(m_DrugsTable.Kikaku_nameColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 量区分 。
	''' </summary>
	Public Property Amount_kind() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Amount_kindColumn))
		End Get
		Set
			Me(m_DrugsTable.Amount_kindColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 量 。
	''' </summary>
	Public Property Amount() As Decimal
		Get
			' Decimal keeps the stored amount without floating-point rounding. CDec throws on
			' DBNull rather than returning zero.
			Return CDec(Me.Item(m_DrugsTable.AmountColumn))
		End Get
		Set
			Me(m_DrugsTable.AmountColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 予備１ 。
	''' </summary>
	Public Property Yobi1() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Yobi1Column))
		End Get
		Set
			Me(m_DrugsTable.Yobi1Column) = Value
		End Set
	End Property

	''' <summary>
	''' 麻薬毒薬 。
	''' </summary>
	Public Property Mayakudokuyaku() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.MayakudokuyakuColumn))
		End Get
		Set
			Me(m_DrugsTable.MayakudokuyakuColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 神経破壊剤 。
	''' </summary>
	Public Property Shinkeihakai() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.ShinkeihakaiColumn))
		End Get
		Set
			Me(m_DrugsTable.ShinkeihakaiColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 生物学的製剤 。
	''' </summary>
	Public Property Seibutugaku() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.SeibutugakuColumn))
		End Get
		Set
			Me(m_DrugsTable.SeibutugakuColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 後発品 。
	''' </summary>
	Public Property Kouhatu() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.KouhatuColumn))
		End Get
		Set
			Me(m_DrugsTable.KouhatuColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 予備２ 。
	''' </summary>
	Public Property Yobi2() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Yobi2Column))
		End Get
		Set
			Me(m_DrugsTable.Yobi2Column) = Value
		End Set
	End Property

	''' <summary>
	''' 歯科用薬 。
	''' </summary>
	Public Property Dental_drugs() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Dental_drugsColumn))
		End Get
		Set
			Me(m_DrugsTable.Dental_drugsColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 造影剤 。
	''' </summary>
	Public Property Contrast_medium() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Contrast_mediumColumn))
		End Get
		Set
			Me(m_DrugsTable.Contrast_mediumColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 注入容量 。
	''' </summary>
	Public Property Injection_capacity() As Integer
		Get
			' This throws on DBNull. A missing capacity is never read as zero.
			Return CInt(Me.Item(m_DrugsTable.Injection_capacityColumn))
		End Get
		Set
			Me(m_DrugsTable.Injection_capacityColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 主剤判別 。
	''' </summary>
	Public Property Syusai_discrimination() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Syusai_discriminationColumn))
		End Get
		Set
			Me(m_DrugsTable.Syusai_discriminationColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 商品名 。
	''' </summary>
	Public Property Syohin_name() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Syohin_nameColumn))
		End Get
		Set
			Me(m_DrugsTable.Syohin_nameColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 分量区分（変更前） 。
	''' </summary>
	Public Property Old_amount_kind() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Old_amount_kindColumn))
		End Get
		Set
			Me(m_DrugsTable.Old_amount_kindColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 分量(単位変更前) 。
	''' </summary>
	Public Property Old_amount() As Decimal
		Get
			' This reads the old amount with the same conversion as Amount, so the two can be
			' compared without any rounding step.
			Return CDec(Me.Item(m_DrugsTable.Old_amountColumn))
		End Get
		Set
			Me(m_DrugsTable.Old_amountColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 漢字変更区分 。
	''' </summary>
	Public Property Kanjihenkou_kbn() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Kanjihenkou_kbnColumn))
		End Get
		Set
			Me(m_DrugsTable.Kanjihenkou_kbnColumn) = Value
		End Set
	End Property

	''' <summary>
	''' カナ変更区分 。
	''' </summary>
	Public Property Kanahenkou_kbn() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Kanahenkou_kbnColumn))
		End Get
		Set
			Me(m_DrugsTable.Kanahenkou_kbnColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 剤形コード 。
	''' </summary>
	Public Property Zaikei() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.ZaikeiColumn))
		End Get
		Set
			Me(m_DrugsTable.ZaikeiColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 予備 3 。
	''' </summary>
	Public Property Yobi3() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Yobi3Column))
		End Get
		Set
			Me(m_DrugsTable.Yobi3Column) = Value
		End Set
	End Property

	''' <summary>
	''' 薬価基準収録／変更年月 。
	''' </summary>
	Public Property Henkou_date() As String
		Get
			' The value is kept as text. Nothing here parses it or checks its format, so any
			' string the column accepts comes back unchanged.
			Return CStr(Me.Item(m_DrugsTable.Henkou_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Henkou_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 廃止年月 。
	''' </summary>
	Public Property Haishi_date() As String
		Get
			' Like Henkou_date, this is plain text with no parsing here. An empty string and
			' DBNull are different states, and only DBNull makes the getter throw.
			Return CStr(Me.Item(m_DrugsTable.Haishi_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Haishi_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 薬価基準収載医薬品コード 。
	''' </summary>
	Public Property Yakkakizyun_code() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Yakkakizyun_codeColumn))
		End Get
		Set
			Me(m_DrugsTable.Yakkakizyun_codeColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 処理順 。
	''' </summary>
	Public Property Order_no() As Integer
		Get
			' This throws on DBNull. A missing processing order is never treated as zero.
			Return CInt(Me.Item(m_DrugsTable.Order_noColumn))
		End Get
		Set
			Me(m_DrugsTable.Order_noColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 経過措置年月日 。
	''' </summary>
	Public Property Keika_date() As String
		Get
			' This is stored and returned as a string, not a Date. Any comparison with Start_date
			' or End_date has to convert it first.
			Return CStr(Me.Item(m_DrugsTable.Keika_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Keika_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 基本名称 。
	''' </summary>
	Public Property Base_name() As String
		Get
			Return CStr(Me.Item(m_DrugsTable.Base_nameColumn))
		End Get
		Set
			Me(m_DrugsTable.Base_nameColumn) = Value
		End Set
	End Property

	''' <summary>
	''' ユーザーフラグ 。
	''' </summary>
	Public Property User_flg() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.User_flgColumn))
		End Get
		Set
			Me(m_DrugsTable.User_flgColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 有効期間(開始) 。
	''' </summary>
	Public Property Start_date() As Date
		Get
			' CDate throws on DBNull. An open start must be detected with IsStart_dateColumnNull,
			' not by comparing against a default date.
			Return CDate(Me.Item(m_DrugsTable.Start_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Start_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 有効期間(終了) 。
	''' </summary>
	Public Property End_date() As Date
		Get
			' This follows the same rule as Start_date. A missing end date throws here instead of
			' returning a default value.
			Return CDate(Me.Item(m_DrugsTable.End_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.End_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 非表示フラグ 。
	''' </summary>
	Public Property Hidden_flag() As Boolean
		Get
			' CBool throws on DBNull, so a missing flag is never read as False. Check
			' IsHidden_flagColumnNull first.
			Return CBool(Me.Item(m_DrugsTable.Hidden_flagColumn))
		End Get
		Set
			Me(m_DrugsTable.Hidden_flagColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 登録者日時 。
	''' </summary>
	Public Property Create_date() As Date
		Get
			' The audit fields are plain columns. Nothing in this row fills them on insert or
			' change, so callers set Create_date and Create_user_id themselves.
			Return CDate(Me.Item(m_DrugsTable.Create_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Create_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 登録者ID 。
	''' </summary>
	Public Property Create_user_id() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Create_user_idColumn))
		End Get
		Set
			Me(m_DrugsTable.Create_user_idColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 更新者日時 。
	''' </summary>
	Public Property Update_date() As Date
		Get
			' Update_date and Update_user_id also change only by explicit assignment. Changing
			' another column does not touch them.
			Return CDate(Me.Item(m_DrugsTable.Update_dateColumn))
		End Get
		Set
			Me(m_DrugsTable.Update_dateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' 更新者ID 。
	''' </summary>
	Public Property Update_user_id() As Integer
		Get
			Return CInt(Me.Item(m_DrugsTable.Update_user_idColumn))
		End Get
		Set
			Me(m_DrugsTable.Update_user_idColumn) = Value
		End Set
	End Property

	''' <summary>
	''' データ状態 。
	''' </summary>
	Public Property Data_state() As Enums.DataState
		Get
			' CType turns the stored value into Enums.DataState without checking that it names a
			' defined member. An unexpected stored number comes back as an undeclared enum value
			' rather than failing.
			Return CType(Me.Item(m_DrugsTable.Data_stateColumn), Enums.DataState)
		End Get
		Set
			' Nothing here limits the value to the defined members of Enums.DataState.
			Me(m_DrugsTable.Data_stateColumn) = Value
		End Set
	End Property

	''' <summary>
	''' この行の Henkou_kbn カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsHenkou_kbnColumnNull() As Boolean
		' IsNull reads the current version of the row. On a deleted row this throws instead of
		' answering, and so do all the getters.
		Return IsNull(m_DrugsTable.Henkou_kbnColumn)
	End Function

	''' <summary>
	''' この行の Master_kind カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsMaster_kindColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Master_kindColumn)
	End Function

	''' <summary>
	''' この行の Drug_code カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDrug_codeColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Drug_codeColumn)
	End Function

	''' <summary>
	''' この行の Drug_name_keta カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDrug_name_ketaColumnNull() As Boolean
		' This is True only for DBNull. A stored length of 0 counts as present, so this is the
		' check to make before reading Drug_name_keta.
		Return IsNull(m_DrugsTable.Drug_name_ketaColumn)
	End Function

	''' <summary>
	''' この行の Drug_name カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDrug_nameColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Drug_nameColumn)
	End Function

	''' <summary>
	''' この行の Drug_kananame_keta カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDrug_kananame_ketaColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Drug_kananame_ketaColumn)
	End Function

	''' <summary>
	''' この行の Drug_kananame カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDrug_kananameColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Drug_kananameColumn)
	End Function

	''' <summary>
	''' この行の Kikaku_code カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKikaku_codeColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Kikaku_codeColumn)
	End Function

	''' <summary>
	''' この行の Kikaku_name_keta カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKikaku_name_ketaColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Kikaku_name_ketaColumn)
	End Function

	''' <summary>
	''' この行の Kikaku_name カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKikaku_nameColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Kikaku_nameColumn)
	End Function

	''' <summary>
	''' この行の Amount_kind カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsAmount_kindColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Amount_kindColumn)
	End Function

	''' <summary>
	''' この行の Amount カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsAmountColumnNull() As Boolean
		Return IsNull(m_DrugsTable.AmountColumn)
	End Function

	''' <summary>
	''' この行の Yobi1 カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsYobi1ColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Yobi1Column)
	End Function

	''' <summary>
	''' この行の Mayakudokuyaku カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsMayakudokuyakuColumnNull() As Boolean
		Return IsNull(m_DrugsTable.MayakudokuyakuColumn)
	End Function

	''' <summary>
	''' この行の Shinkeihakai カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsShinkeihakaiColumnNull() As Boolean
		Return IsNull(m_DrugsTable.ShinkeihakaiColumn)
	End Function

	''' <summary>
	''' この行の Seibutugaku カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsSeibutugakuColumnNull() As Boolean
		Return IsNull(m_DrugsTable.SeibutugakuColumn)
	End Function

	''' <summary>
	''' この行の Kouhatu カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKouhatuColumnNull() As Boolean
		Return IsNull(m_DrugsTable.KouhatuColumn)
	End Function

	''' <summary>
	''' この行の Yobi2 カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsYobi2ColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Yobi2Column)
	End Function

	''' <summary>
	''' この行の Dental_drugs カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsDental_drugsColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Dental_drugsColumn)
	End Function

	''' <summary>
	''' この行の Contrast_medium カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsContrast_mediumColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Contrast_mediumColumn)
	End Function

	''' <summary>
	''' この行の Injection_capacity カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsInjection_capacityColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Injection_capacityColumn)
	End Function

	''' <summary>
	''' この行の Syusai_discrimination カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsSyusai_discriminationColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Syusai_discriminationColumn)
	End Function

	''' <summary>
	''' この行の Syohin_name カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsSyohin_nameColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Syohin_nameColumn)
	End Function

	''' <summary>
	''' この行の Old_amount_kind カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsOld_amount_kindColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Old_amount_kindColumn)
	End Function

	''' <summary>
	''' この行の Old_amount カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsOld_amountColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Old_amountColumn)
	End Function

	''' <summary>
	''' この行の Kanjihenkou_kbn カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKanjihenkou_kbnColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Kanjihenkou_kbnColumn)
	End Function

	''' <summary>
	''' この行の Kanahenkou_kbn カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKanahenkou_kbnColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Kanahenkou_kbnColumn)
	End Function

	''' <summary>
	''' この行の Zaikei カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsZaikeiColumnNull() As Boolean
		Return IsNull(m_DrugsTable.ZaikeiColumn)
	End Function

	''' <summary>
	''' この行の Yobi3 カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsYobi3ColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Yobi3Column)
	End Function

	''' <summary>
	''' この行の Henkou_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsHenkou_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Henkou_dateColumn)
	End Function

	''' <summary>
	''' この行の Haishi_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsHaishi_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Haishi_dateColumn)
	End Function

	''' <summary>
	''' この行の Yakkakizyun_code カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsYakkakizyun_codeColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Yakkakizyun_codeColumn)
	End Function

	''' <summary>
	''' この行の Order_no カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsOrder_noColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Order_noColumn)
	End Function

	''' <summary>
	''' この行の Keika_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsKeika_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Keika_dateColumn)
	End Function

	''' <summary>
	''' この行の Base_name カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsBase_nameColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Base_nameColumn)
	End Function

	''' <summary>
	''' この行の User_flg カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsUser_flgColumnNull() As Boolean
		Return IsNull(m_DrugsTable.User_flgColumn)
	End Function

	''' <summary>
	''' この行の Start_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsStart_dateColumnNull() As Boolean
		' This is True only for DBNull. Checking it first is the only way to read an optional
		' start date without an exception.
		Return IsNull(m_DrugsTable.Start_dateColumn)
	End Function

	''' <summary>
	''' この行の End_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsEnd_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.End_dateColumn)
	End Function

	''' <summary>
	''' この行の Hidden_flag カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsHidden_flagColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Hidden_flagColumn)
	End Function

	''' <summary>
	''' この行の Create_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsCreate_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Create_dateColumn)
	End Function

	''' <summary>
	''' この行の Create_user_id カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsCreate_user_idColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Create_user_idColumn)
	End Function

	''' <summary>
	''' この行の Update_date カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsUpdate_dateColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Update_dateColumn)
	End Function

	''' <summary>
	''' この行の Update_user_id カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return IsNull(m_DrugsTable.Update_user_idColumn)
	End Function

	''' <summary>
	''' この行の Data_state カラムに null 値が含まれているかどうかを表します。
	''' </summary>
	Public Function IsData_stateColumnNull() As Boolean
		' This is True only for DBNull. A stored enum value whose number is zero still counts as
		' present.
		Return IsNull(m_DrugsTable.Data_stateColumn)
	End Function

	''' <summary>
	''' この行の Henkou_kbn カラムを null 値に設定します。
	''' </summary>
	Public Sub SetHenkou_kbnColumnNull()
		' Assigning DBNull throws NoNullAllowedException if the column does not allow nulls. Once
		' cleared, the matching getter throws until a value is written again.
		Me(m_DrugsTable.Henkou_kbnColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Master_kind カラムを null 値に設定します。
	''' </summary>
	Public Sub SetMaster_kindColumnNull()
		Me(m_DrugsTable.Master_kindColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Drug_code カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDrug_codeColumnNull()
		Me(m_DrugsTable.Drug_codeColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Drug_name_keta カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDrug_name_ketaColumnNull()
		Me(m_DrugsTable.Drug_name_ketaColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Drug_name カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDrug_nameColumnNull()
		Me(m_DrugsTable.Drug_nameColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Drug_kananame_keta カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDrug_kananame_ketaColumnNull()
		Me(m_DrugsTable.Drug_kananame_ketaColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Drug_kananame カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDrug_kananameColumnNull()
		Me(m_DrugsTable.Drug_kananameColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kikaku_code カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKikaku_codeColumnNull()
		Me(m_DrugsTable.Kikaku_codeColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kikaku_name_keta カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKikaku_name_ketaColumnNull()
		Me(m_DrugsTable.Kikaku_name_ketaColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kikaku_name カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKikaku_nameColumnNull()
		Me(m_DrugsTable.Kikaku_nameColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Amount_kind カラムを null 値に設定します。
	''' </summary>
	Public Sub SetAmount_kindColumnNull()
		Me(m_DrugsTable.Amount_kindColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Amount カラムを null 値に設定します。
	''' </summary>
	Public Sub SetAmountColumnNull()
		' After clearing, Amount throws rather than returning zero. Readers that total amounts
		' need to test IsAmountColumnNull for each row.
		Me(m_DrugsTable.AmountColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Yobi1 カラムを null 値に設定します。
	''' </summary>
	Public Sub SetYobi1ColumnNull()
		Me(m_DrugsTable.Yobi1Column) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Mayakudokuyaku カラムを null 値に設定します。
	''' </summary>
	Public Sub SetMayakudokuyakuColumnNull()
		Me(m_DrugsTable.MayakudokuyakuColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Shinkeihakai カラムを null 値に設定します。
	''' </summary>
	Public Sub SetShinkeihakaiColumnNull()
		Me(m_DrugsTable.ShinkeihakaiColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Seibutugaku カラムを null 値に設定します。
	''' </summary>
	Public Sub SetSeibutugakuColumnNull()
		Me(m_DrugsTable.SeibutugakuColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kouhatu カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKouhatuColumnNull()
		Me(m_DrugsTable.KouhatuColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Yobi2 カラムを null 値に設定します。
	''' </summary>
	Public Sub SetYobi2ColumnNull()
		Me(m_DrugsTable.Yobi2Column) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Dental_drugs カラムを null 値に設定します。
	''' </summary>
	Public Sub SetDental_drugsColumnNull()
		Me(m_DrugsTable.Dental_drugsColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Contrast_medium カラムを null 値に設定します。
	''' </summary>
	Public Sub SetContrast_mediumColumnNull()
		Me(m_DrugsTable.Contrast_mediumColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Injection_capacity カラムを null 値に設定します。
	''' </summary>
	Public Sub SetInjection_capacityColumnNull()
		Me(m_DrugsTable.Injection_capacityColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Syusai_discrimination カラムを null 値に設定します。
	''' </summary>
	Public Sub SetSyusai_discriminationColumnNull()
		Me(m_DrugsTable.Syusai_discriminationColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Syohin_name カラムを null 値に設定します。
	''' </summary>
	Public Sub SetSyohin_nameColumnNull()
		Me(m_DrugsTable.Syohin_nameColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Old_amount_kind カラムを null 値に設定します。
	''' </summary>
	Public Sub SetOld_amount_kindColumnNull()
		Me(m_DrugsTable.Old_amount_kindColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Old_amount カラムを null 値に設定します。
	''' </summary>
	Public Sub SetOld_amountColumnNull()
		Me(m_DrugsTable.Old_amountColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kanjihenkou_kbn カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKanjihenkou_kbnColumnNull()
		Me(m_DrugsTable.Kanjihenkou_kbnColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Kanahenkou_kbn カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKanahenkou_kbnColumnNull()
		Me(m_DrugsTable.Kanahenkou_kbnColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Zaikei カラムを null 値に設定します。
	''' </summary>
	Public Sub SetZaikeiColumnNull()
		Me(m_DrugsTable.ZaikeiColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Yobi3 カラムを null 値に設定します。
	''' </summary>
	Public Sub SetYobi3ColumnNull()
		Me(m_DrugsTable.Yobi3Column) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Henkou_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetHenkou_dateColumnNull()
		Me(m_DrugsTable.Henkou_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Haishi_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetHaishi_dateColumnNull()
		Me(m_DrugsTable.Haishi_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Yakkakizyun_code カラムを null 値に設定します。
	''' </summary>
	Public Sub SetYakkakizyun_codeColumnNull()
		Me(m_DrugsTable.Yakkakizyun_codeColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Order_no カラムを null 値に設定します。
	''' </summary>
	Public Sub SetOrder_noColumnNull()
		Me(m_DrugsTable.Order_noColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Keika_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetKeika_dateColumnNull()
		Me(m_DrugsTable.Keika_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Base_name カラムを null 値に設定します。
	''' </summary>
	Public Sub SetBase_nameColumnNull()
		Me(m_DrugsTable.Base_nameColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の User_flg カラムを null 値に設定します。
	''' </summary>
	Public Sub SetUser_flgColumnNull()
		Me(m_DrugsTable.User_flgColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Start_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetStart_dateColumnNull()
		' After this call, Start_date throws until a new date is assigned.
		Me(m_DrugsTable.Start_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の End_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetEnd_dateColumnNull()
		Me(m_DrugsTable.End_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Hidden_flag カラムを null 値に設定します。
	''' </summary>
	Public Sub SetHidden_flagColumnNull()
		' After clearing, Hidden_flag throws rather than reporting False, so readers must check
		' IsHidden_flagColumnNull.
		Me(m_DrugsTable.Hidden_flagColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Create_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetCreate_dateColumnNull()
		Me(m_DrugsTable.Create_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Create_user_id カラムを null 値に設定します。
	''' </summary>
	Public Sub SetCreate_user_idColumnNull()
		Me(m_DrugsTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Update_date カラムを null 値に設定します。
	''' </summary>
	Public Sub SetUpdate_dateColumnNull()
		Me(m_DrugsTable.Update_dateColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Update_user_id カラムを null 値に設定します。
	''' </summary>
	Public Sub SetUpdate_user_idColumnNull()
		Me(m_DrugsTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub

	''' <summary>
	''' この行の Data_state カラムを null 値に設定します。
	''' </summary>
	Public Sub SetData_stateColumnNull()
		' After clearing, the Data_state getter throws, because CType cannot turn DBNull into the
		' enum.
		Me(m_DrugsTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class
End Namespace
