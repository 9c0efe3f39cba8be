' Shared helpers that turn database values into .NET values and back into SQL literal text, map
' Domains values to table and display names, and look up forms, enum and property descriptions,
' and manager types. The NullTo* converters replace Nothing, DBNull and values that cannot be
' converted with fixed defaults. ToSqlValue, and GetWhereDataSts which builds on it, produce SQL
' fragments by text concatenation. GetDispPointExpireDate combines the point settings from
' PointsManager with the earliest or latest history date and an account lookup to build the expiry
' text shown to users. The class keeps no state between calls, so the methods can be called in any
' order.
Option Strict On

Imports System.Windows.Forms
Imports FENDAZA.Business
Imports FENDAZA.Managers
Imports FENDAZA.Common

Namespace Common
''' <summary>
''' 全オブジェクト共通に使われるメソッド群.
''' </summary>
''' <remarks></remarks>
Public Class Utility
#Region "NullToZero,NullToString,NullToDate,NullToDateTime,NullToBool,NullToGuid"
    ''' <summary>
    ''' Nullを0に変換する.
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns>Nullの場合0,0以外の数字/数字に変換できる文字列の場合数値</returns>
    Public Shared Function NullToZero(ByVal o As Object) As Integer

        ' Nothing and DBNull also fail IsNumeric, so each check alone would give 0. Together they
        ' send every non-numeric input, for example "abc", to 0 instead of letting the conversion
        ' throw.
        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True
        If Not IsNumeric(o) Then flag = True

        If flag Then
            Return 0
        Else
            ' CInt rounds halves to the even number, so 2.5 gives 2 and 3.5 gives 4. A numeric
            ' value outside the Integer range still passes IsNumeric and then throws
            ' OverflowException here.
            Return CInt(o)
        End If

    End Function

    ''' <summary>
    ''' Nullを0に変換する
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns>Nullの場合0,0以外の数字/数字に変換できる文字列の場合数値</returns>
    Public Shared Function NullToZeroD(ByVal o As Object) As Decimal

        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True
        If Not IsNumeric(o) Then flag = True

        If flag Then
            Return 0
        Else
            ' Decimal keeps fractions, so "2.5" returns 2.5 where NullToZero would return 2.
            Return Convert.ToDecimal(o)
        End If

    End Function

    ''' <summary>
    ''' Nullを空文字列に変換する.
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns></returns>
    Public Shared Function NullToString(ByVal o As Object) As String

        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True

        If flag Then
            Return ""
        Else
            ' Any other object is returned as its ToString text, so a number 5 becomes "5".
            Return Convert.ToString(o)
        End If

    End Function


    ''' <summary>
    ''' Nullを日付の最小値に変換する.
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns></returns>
    Public Shared Function NullToDate(ByVal o As Object) As Date

        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True
        ' IsDate also rejects text that does not parse as a date, so a bad string returns the
        ' default instead of throwing.
        If Not IsDate(o) Then flag = True

        If flag Then
            ' Nothing for a Date is Date.MinValue (year 1, month 1, day 1). ToSqlValue writes that
            ' value back as NULL, so an empty date survives a round trip.
            Return Nothing
        Else
            Return Convert.ToDateTime(o)
        End If

    End Function

    ''' <summary>
    ''' Unlike NullToDate there is no IsDate check. Only Nothing and DBNull give Date.MinValue, and
    ''' any other value that cannot convert makes CDate throw.
    ''' </summary>
    Public Shared Function NullToDateTime(obj As Object) As Date
        If IsNull(obj) Then
            Return Nothing
        End If
        Return CDate(obj)
    End Function

    ''' <summary>
    ''' Nullをfalseに変換する.
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns></returns>
    Public Shared Function NullToBool(ByVal o As Object) As Boolean

        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True

        If flag Then
            Return False
        Else
            ' Convert.ToBoolean accepts "True" and "False" text and any nonzero number as True.
            ' Text such as "1" throws FormatException.
            Return Convert.ToBoolean(o)
        End If

    End Function

    ''' <summary>
    ''' Nullを新しいGuidに変換する.
    ''' </summary>
    ''' <param name="o"></param>
    ''' <returns></returns>
    Public Shared Function NullToGuid(ByVal o As Object) As Guid

        Dim flag As Boolean = False
        If o Is Nothing Then flag = True
        If Convert.IsDBNull(o) Then flag = True

        If flag Then
            ' Each null input gets a different random Guid, so two null rows never compare equal.
            Return Guid.NewGuid
        Else
            ' This is an unboxing cast, so the object must already be a Guid. Guid text is not
            ' parsed and throws InvalidCastException.
            Return CType(o, Guid)
        End If

    End Function
#End Region

    ''' <summary>
    ''' Builds the SQL literal for a value by its runtime type, and the result is pasted straight
    ''' into SQL text. Nothing and DBNull become NULL without quotes.
    ''' </summary>
    Public Shared Function ToSqlValue(ByVal objValue As Object) As String

        If IsNull(objValue) Then
            Return "NULL"

        ElseIf TypeOf objValue Is Boolean Then
            Dim blnValue As Boolean = CBool(objValue)
            If blnValue = True Then
                ' Booleans are written as 1 and 0 rather than TRUE and FALSE.
                Return "1"
            Else
                Return "0"
            End If

        ElseIf TypeOf objValue Is Char Then
            Dim charValue As Char = CChar(objValue)
            If charValue.Equals("'"c) Then
                ' A lone apostrophe becomes a quoted, doubled apostrophe. Any other char is quoted
                ' with a backslash doubled.
                Return "''''"
            Else
                Return "'" & charValue.ToString.Replace("\", "\\") & "'"
            End If

        ElseIf TypeOf objValue Is Date Then
            Dim dateValue As DateTime = CType(objValue, DateTime)

            ' Any value on day 1 of month 1 of year 1 is treated as an empty date and written as
            ' NULL, whatever its time part.
            If dateValue.Day = 1 And dateValue.Month = 1 And dateValue.Year = 1 Then
                Return "NULL"
            End If

            ' Only the year is padded. Month 3 and day 5 give "/3/5", not "/03/05".
            Dim Value As String = dateValue.Year.ToString("0000") & "/" & dateValue.Month & "/" & dateValue.Day
            ' The time is appended only when hour, minute or second is nonzero, so a value with
            ' only milliseconds is written as a plain date. Time parts are unpadded: 9 h 7 m 0 s
            ' 12 ms gives "9:7:0.012".
            If (dateValue.Hour <> 0 Or dateValue.Minute <> 0 Or dateValue.Second <> 0) Then
                Value = Value & " " & dateValue.Hour & ":" & dateValue.Minute & ":" & dateValue.Second & "." & dateValue.Millisecond.ToString("000")
            End If
            Return "'" & Value & "'"

        ElseIf TypeOf objValue Is String Then
            ' Apostrophes are doubled for SQL and backslashes are doubled, the same as for Char.
            Return "'" & CStr(objValue).Replace("'", "''").Replace("\", "\\") & "'"
        ElseIf TypeOf objValue Is [Enum] Then
            ' Enums are stored as their integer value, so a DataState member is written as its
            ' number.
            Return CInt(objValue).ToString

        Else
            Return CStr(objValue)

        End If

    End Function

    ''' <summary>
    ''' Treats both Nothing and DBNull.Value as null. NullToDateTime and ToSqlValue depend on it.
    ''' </summary>
    Private Shared Function IsNull(ByVal objValue As Object) As Boolean
        If objValue Is Nothing Then
            Return True
        End If
        If objValue Is DBNull.Value Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Maps each Domains value to a fixed name string. Values not listed return an empty string, so
    ''' callers should check for "" when a new member is added.
    ''' </summary>
    Public Shared Function GetDomainName(ByVal domain As Domains) As String

        Select Case domain

            Case Domains.staff
                Return "staff"

            Case Domains.actions
                Return "actions"

            Case Domains.saler
                Return "saler"

            Case Domains.institution
                Return "institution"

            Case Domains.shift
                Return "shift"

            Case Domains.treatment
                Return "treatment"

            Case Domains.goods
                Return "goods"

            Case Domains.reservation_status
                Return "reservation_status"

            Case Domains.staff_job
                Return "staff_job"

            Case Domains.infection
                Return "infection"

            Case Domains.allergy
                Return "allergy"

            Case Domains.medical_record_category
                Return "medical_record_category"

            Case Domains.special_note
                Return "special_note"

            Case Domains.reservation_layout
                Return "reservation_layout"

            Case Domains.accounting_unit
                Return "accounting_unit"

            Case Domains.gpcode
                Return "gpcode"

            ' The three ExInfo members map to lowercase names with underscores, not to their enum
            ' member names.
            Case Domains.ExInfoItems
                Return "exinfo_items"

            Case Domains.ExInfoOptions
                Return "exinfo_options"

            Case Domains.ExInfoValues
                Return "exinfo_values"

            Case Domains.treatment_user
                Return "treatment_user"
            Case Domains.division_set
                Return "division_set"
            Case Domains.SymptomTemplate
                Return "SymptomTemplate"
            Case Domains.OwnExpenseItem
                Return "OwnExpenseItem"
            Case Domains.DosageUser
                Return "DosageUser"
            Case Domains.DiseaseUser
                Return "DiseaseUser"
            Case Domains.accept_status
                Return "accept_status"
            Case Domains.accept_layout
                Return "accept_layout"
            Case Domains.discount
                Return "discount"
            Case Domains.DiseaseNameUser
                Return "DiseaseNameUser"
            Case Domains.ModifierUser
                Return "ModifierUser"
            Case Domains.DrugsUser
                Return "DrugsUser"
            Case Domains.Prescription_check
                Return "Prescription_check"
            Case Domains.Treatment_category
                Return "Treatment_category"
            Case Domains.inspection_order_set
                Return "inspection_order_set"
            Case Domains.introduce_kbn
                Return "introduce_kbn"
            Case Domains.JyukyuNo_City
                Return "JyukyuNo_City"

            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Gives the Japanese display name for each domain. ExInfoItems, ExInfoOptions and ExInfoValues
    ''' have no case here, so they fall to Case Else and return "".
    ''' </summary>
    Public Shared Function GetDomainJpName(ByVal domain As Domains) As String

        Select Case domain

            Case Domains.staff
                Return "スタッフ"

            Case Domains.actions
                Return "対応"

            Case Domains.saler
                Return "販売元"

            Case Domains.institution
                Return "医療機関"

            Case Domains.shift
                Return "シフト"

            Case Domains.treatment
                Return "施術"

            Case Domains.goods
                Return "物品"

            Case Domains.reservation_status
                Return "予約ステータス"

            Case Domains.staff_job
                Return "スタッフ職種"

            Case Domains.infection
                Return "感染症"

            Case Domains.allergy
                Return "アレルギー"

            Case Domains.medical_record_category
                Return "カルテ種類"

            Case Domains.special_note
                Return "特記"

            Case Domains.reservation_layout
                Return "予約表レイアウト"

            Case Domains.accounting_unit
                Return "会計単位"

            Case Domains.gpcode
                Return "汎用コード"
            Case Domains.treatment_user
                Return "診療科"
            Case Domains.division_set
                Return "診療行為セット"
            Case Domains.SymptomTemplate
                Return "症状詳記マスタ"
            Case Domains.OwnExpenseItem
                Return "自費項目マスタ"
            Case Domains.DosageUser
                Return "用法用量マスタ"
            Case Domains.DiseaseUser
                Return "病名セットマスタ"
            Case Domains.accept_status
                Return "受付患者ステータス"
            Case Domains.accept_layout
                Return "受付患者レイアウト"
            Case Domains.discount
                Return "割引き"
            Case Domains.DiseaseNameUser
                Return "傷病名ユーザーマスタ"
            Case Domains.ModifierUser
                Return "修飾語ユーザーマスタ"
            Case Domains.DrugsUser
                Return "医薬品ユーザーマスタ"
            Case Domains.Prescription_check
                Return "処方チェックマスタ"
            Case Domains.Treatment_category
                Return "施術分類"
            Case Domains.inspection_order_set
                Return "検査オーダーセット"
            Case Domains.introduce_kbn
                Return "紹介区分マスタ"
            Case Domains.JyukyuNo_City
                Return "受給者番号マスタ"

            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' 実行ファイルのあるデイレクトリパスを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetAppPath() As String
        ' GetExecutingAssembly is the assembly that contains this code, so this is its folder.
        ' That folder can differ from the started executable's folder if this code lives in a
        ' separate library.
        Return IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    Public Shared Function FormatStringDateTime() As String
        ' These strings are .NET custom formats. HH is the 24-hour clock, and "/" and ":" are
        ' replaced by the current culture's date and time separators.
        Return "yyyy/MM/dd HH:mm:ss"
    End Function

    Public Shared Function FormatStringDate() As String
        Return "yyyy/MM/dd"
    End Function
    Public Shared Function FormatStringTime() As String
        Return "HH:mm"
    End Function
    ''' <summary>
    ''' データの状態を指定する単一または複数の内容を選択するSQLのWHERE句文字列を返します.
    ''' </summary>
    ''' <param name="dataStss">null 指定可能です。nullの指定は削除データ以外の抽出を意味します.</param>
    ''' <returns>データの状態を指定するSQLのWHERE句文字列を返します。</returns>
    Public Shared Function GetWhereDataSts(ByVal dataStss As Enums.DataState?) As String
        ' Returns a condition fragment that starts with a space and has no WHERE keyword, so
        ' callers append it after their own WHERE or AND.
        Dim sql As New System.Text.StringBuilder
        ' With no value, every row except deleted ones is selected. The enum is passed through
        ' ToSqlValue, which writes its integer value.
        If Not dataStss.HasValue Then
            sql.Append(" data_sts != " & ToSqlValue(Enums.DataState.Deleted))
            Return sql.ToString
        End If

        If dataStss = 1 OrElse dataStss = 0 OrElse dataStss = 9 Then '単一の状態を表す場合.
            sql.Append(" data_sts = " & ToSqlValue(dataStss))
            Return sql.ToString
        ElseIf dataStss = 1 Then '未確定,確定済を表す場合.
            sql.Append(" data_sts IN (" & ToSqlValue(Enums.DataState.Unfixed) & "," & ToSqlValue(Enums.DataState.Fixed) & ")")
            Return sql.ToString
        ElseIf dataStss = 1 Then '未確定,削除を表す場合.
            sql.Append(" data_sts IN (" & ToSqlValue(Enums.DataState.Unfixed) & "," & ToSqlValue(Enums.DataState.Deleted) & ")")
            Return sql.ToString
        ElseIf dataStss = 10 Then '確定済,削除を表す場合.
            sql.Append(" data_sts IN (" & ToSqlValue(Enums.DataState.Fixed) & "," & ToSqlValue(Enums.DataState.Deleted) & ")")
            Return sql.ToString
        ElseIf dataStss <> 10 Then
            Throw New ArgumentOutOfRangeException("MedicalInstitutionSerch.DataStss", dataStss, "値の指定が不正です。")
        End If
        Return sql.ToString
    End Function

    ''' <summary>
    ''' The message is set as both text and tooltip, so a long message cut off in the strip can
    ''' still be read on hover.
    ''' </summary>
    Public Shared Sub SetStatusStrip(ByRef st As ToolStripStatusLabel, ByVal msg As String, Optional isNoBeep As Boolean = False)
        st.Text = msg
        st.ToolTipText = msg
        ' A blank or whitespace-only message clears the label silently, and isNoBeep suppresses
        ' the sound for real messages. A Nothing message is assigned first and then throws here on
        ' Trim.
        If msg.Trim = "" OrElse isNoBeep Then Return
        Beep()
    End Sub

    Public Shared Function IsSelectedOption(ByVal panel As Panel) As Boolean
        Dim flag As Boolean = False
        ' Only direct children of the panel are checked, so radio buttons inside a nested
        ' container are not found.
        For Each ctrl As Control In panel.Controls
            If TypeOf ctrl Is RadioButton Then
                If DirectCast(ctrl, RadioButton).Checked Then
                    flag = True
                    Exit For
                End If
            End If
        Next
        Return flag
    End Function

    ''' <summary>
    ''' 標準的ではないEnable、Diabled制御の為のプロパティ制御
    ''' </summary>
    ''' <param name="aButton"></param>
    ''' <param name="enabled"></param>
    ''' <remarks></remarks>
    Public Shared Sub SetButtonEnabledProp(ByVal aButton As Button, ByVal enabled As Boolean)
        ' 上書き処理の為、既に存在する場合は設定しない 
        If (aButton.Enabled = enabled) Then Return
        ' The assignment happens only when the state actually changes.
        aButton.Enabled = enabled
    End Sub

    ''' <summary>
    ''' Enum値のを取得するユーティリティ関数
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetEnumDescription(ByVal value As [Enum]) As String

        ' The field is found by the enum's ToString name. A combined flags value or an undefined
        ' number has no field of that name, so fieldInfo is Nothing and the next call throws.
        Dim fieldInfo As Reflection.FieldInfo = value.GetType().GetField(value.ToString())

        Try
            Dim attributes() As System.ComponentModel.DescriptionAttribute = _
            CType(fieldInfo.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False), System.ComponentModel.DescriptionAttribute())

            If attributes.Length > 0 Then
                Return attributes(0).Description
            Else
                ' With no Description attribute the member name is used, so a plain enum still
                ' gets readable text.
                Return value.ToString()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' プロパティ名からDescription属性の値を取得します.
    ''' </summary>
    ''' <param name="source">プロパティを持つオブジェクトを指定します.</param>
    ''' <param name="propertyName">プロパティ名を指定します.</param>
    ''' <returns>対象プロパティのDescription属性の値を返します.</returns>
    Public Shared Function GetPropertyDescription(ByVal source As Object, ByVal propertyName As String) As String
        ' GetProperty returns Nothing for an unknown name, which then throws
        ' NullReferenceException on the next line. Names are matched case-sensitively.
        Dim pi As Reflection.PropertyInfo = source.GetType.GetProperty(propertyName)
        Dim descs As Object() = DirectCast(pi.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False), Object())
        If (0 = descs.Length) Then
            Return String.Empty
        End If
        ' Only the first Description attribute is used.
        Return DirectCast(descs(0), System.ComponentModel.DescriptionAttribute).Description
    End Function

    ''' <summary>
    ''' タイプからTypeを返す
    ''' </summary>
    ''' <param name="ty"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ManagerType(ByVal ty As Type) As Type
        ' The name is built from the type name: Points gives FENDAZA.Managers.PointsManager.
        ' Type.GetType with a name that is not assembly-qualified searches only the calling
        ' assembly and mscorlib, and returns Nothing when nothing is found.
        Return Type.GetType(String.Format("FENDAZA.Managers.{0}Manager", ty.Name))
    End Function

    ''' <summary>
    ''' The table name is inserted as given, and Type.GetType matches case-sensitively by default,
    ''' so the casing must match the manager class name exactly.
    ''' </summary>
    Public Shared Function ManagerType(ByVal tableName As String) As Type
        Return Type.GetType(String.Format("FENDAZA.Managers.{0}Manager", tableName))
    End Function


    ''' <summary>
    ''' 表示用ポイント有効期限取得
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <param name="date"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDispPointExpireDate(ByVal patient_id As Integer, ByVal [date] As Date, isCommonDB As Boolean) As String

        Dim sPoint As Business.Points

        ' The point settings in effect on the reference date decide which rule below is used.
        ' Expire_month is the number of months added to the start date.
        sPoint = Managers.PointsManager.GetByReferenceDate([date])

        Select Case sPoint.Expire_kbn

            Case Enums.ExpireKbn.Unlimited   '無期限


                ' The literal text "無期限" is returned for unlimited points instead of a date.
                Return "無期限"


            Case Enums.ExpireKbn.LastPointMonth     '最終ポイント経過月数

                Dim date_from As Date

                If isCommonDB Then
                    ' The earliest point history date up to the reference date starts the expiry
                    ' period. isCommonDB only chooses which history manager is queried.
                    date_from = Managers.Point_history_commonManager.GetMinDateByPatientId(patient_id, [date])
                Else
                    date_from = Managers.Point_historyManager.GetMinDateByPatientId(patient_id, [date])
                End If


                ' A Date compared with Nothing is compared with Date.MinValue, so a patient with
                ' no history gets "" rather than a year-1 date.
                If date_from = Nothing Then

                    Return ""

                Else
                    ' AddMonths clamps to the end of the month. Day 31 plus one month into a
                    ' 30-day month gives day 30.
                    Dim result_date As Date = date_from.AddMonths(sPoint.Expire_month)

                    Return result_date.ToString("yyyy/MM/dd")

                End If

            Case Enums.ExpireKbn.FinalVisitMonth    '最終来院月数

                Dim date_from As Date

                If isCommonDB Then
                    ' This rule uses the latest history date instead of the earliest, so each new
                    ' record pushes the expiry forward.
                    date_from = Managers.Point_history_commonManager.GetMaxDateByPatientId(patient_id, [date])
                Else
                    date_from = Managers.Point_historyManager.GetMaxDateByPatientId(patient_id, [date])
                End If

                If date_from = Nothing Then

                    Return ""

                Else
                    Dim result_date As Date = date_from.AddMonths(sPoint.Expire_month)

                    Return result_date.ToString("yyyy/MM/dd")
                End If

            Case Enums.ExpireKbn.AccountDateMonth   '会計日数

                Dim d As Date

                If isCommonDB Then
                    ' For the common database the latest visit date stands in for the last payment
                    ' date.
                    d = Managers.Visit_history_commonManager.GetMaxDateByPatientId(patient_id, [date])
                Else
                    Dim dd As Date = [date]
                    ' The reference date is moved one day later so that accounts on that day are
                    ' included. The empty date is left as it is.
                    If dd <> Nothing Then
                        ' Date.MaxValue has no following day and AddDays would throw
                        ' ArgumentOutOfRangeException, so it becomes the empty date instead.
                        If dd.Date = Date.MaxValue.Date Then
                            dd = Nothing
                        Else
                            dd = dd.AddDays(1)
                        End If
                    End If
                    Dim prevAccount As Account = Managers.AccountManager.GetByPreviousData(0, patient_id, 0, dd, "")
                    ' An Account_id of 0 means no earlier account was found, and the empty date
                    ' then leads to "".
                    If prevAccount.Account_id <> 0 Then
                        d = prevAccount.Pay_date
                    Else
                        d = Nothing
                    End If
                End If

                If d = Nothing Then

                    Return ""

                Else
                    Dim result_date As Date = d.AddMonths(sPoint.Expire_month)

                    Return result_date.ToString("yyyy/MM/dd")
                End If

            Case Else
                ' An unknown Expire_kbn shows no expiry text.
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' 年齢
    ''' </summary>
    ''' <param name="birth_date"></param>
    ''' <param name="date"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetAge(ByVal birth_date As Date, ByVal [date] As Date) As Integer
        Dim result As Integer

        Dim current_date As Date

        ' An empty date (Date.MinValue) means the age is taken as of today.
        If [date] = Nothing Then
            current_date = Today
        Else
            current_date = [date]
        End If

        ' DateDiff with years counts calendar-year boundaries crossed, not full years. A birth
        ' date in December with a current date in the next January gives 1.
        result = CInt(DateDiff(DateInterval.Year, birth_date, current_date))

        '誕生日を迎えていない場合
        If birth_date.AddYears(result) > current_date Then
            ' A birthday that has not arrived yet removes the extra year, so the January example
            ' above ends at 0. For a birth date of February 29, AddYears lands on February 28 in
            ' non-leap years, so the birthday counts as reached on that day.
            result -= 1
        End If

        ' The result is kept between 0 and 999, so a birth date after the current date gives 0,
        ' not a negative age.
        If result < 0 Then  '負数なら
            result = 0
        ElseIf result > 999 Then    '999歳より大きい場合
            result = 999
        End If

        Return result

    End Function

    Public Shared Function GetFormInstance(frm As Form) As Form
        ' Open forms are matched only by Name, so the first open form with the same Name is
        ' returned, even if it is a different instance than frm. If none is open, Nothing is
        ' returned.
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                Return f
            End If
        Next
        Return Nothing
    End Function

End Class
End Namespace
