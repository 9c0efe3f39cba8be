' Shared helpers for receipt processing. They look up insurance combination and patient records
' through the manager classes and report whether several of them are combined. They test age
' thresholds by comparing formatted year and month-day strings, and they round values, compute a
' check digit, convert and check text width through Shift_JIS byte counts, and work out step-type
' points for Medical_exam rows. Fixed codes map to enum descriptions or are matched against fixed
' lists, and one helper queries a city table. Each function stands alone with no shared state,
' except that GetTaisyoTensu relies on GetKizamiCalculation, ToHalfAdjust and ToRoundUp.
Imports System.Text
Imports System.Math
Namespace Common
''' <summary>
''' Holds no fields or instance state, and every member is Shared, so callers never create an
''' instance and calls can be made in any order.
''' </summary>
Public Class UtilityReceipt

#Region "共通"
#Region "保険組み合わせマスタより 組合せの表示名を取得する"
    ''' <summary>
    ''' Returns the description of Insurance_kind and appends "併用" when at least two of the three id
    ''' slots (primary insurance, public money 1, public money 2) are positive. For example, primary
    ''' 5, public1 3 and public2 0 give a count of 2, so the suffix is added; a count of 1 leaves
    ''' the bare description.
    ''' </summary>
    Public Shared Function GetInsuranceCombiName(ByVal insurance_combi_id As Integer) As String
        Dim biz As Business.Insurance_combi = Managers.Insurance_combiManager.GetByPrimaryKey(insurance_combi_id)
        ' A record that is not found, or one whose id is 0, gives an empty string rather than a
        ' description.
        If biz Is Nothing OrElse biz.Insurance_combi_id = 0 Then
            Return String.Empty
        End If

        Dim cnt As Integer
        Dim sb As New System.Text.StringBuilder()
        sb.Append(Utility.GetEnumDescription(biz.Insurance_kind))
        ' Only ids above zero count, so a slot holding 0 or a negative id is treated as empty.
        If biz.Primary_patient_insurance_id > 0 Then cnt += 1
        If biz.Patient_public_money_id1 > 0 Then cnt += 1
        If biz.Patient_public_money_id2 > 0 Then cnt += 1
        If cnt > 1 Then
            sb.Append("併用")
        End If

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' For PrefectureCode "20" the view record is used, and a public-money slot counts only when
    ''' its public number is "199". Any other code uses the same two-or-more rule as GetInsuranceCombiName.
    ''' A missing record gives False in both branches. The code is compared as an exact string, so a
    ''' padded "20" falls to the general rule.
    ''' </summary>
    Public Shared Function GetInsuranceTogether(ByVal insurance_combi_id As Integer, ByVal PrefectureCode As String) As Boolean
        Dim bln As Boolean = False
        If PrefectureCode = "20" Then
            ' This branch reads the view record, because only it supplies Public_no1 and
            ' Public_no2 for the extra number test below.
            Dim biz As Business.Insurance_combi_view = Managers.Insurance_combi_viewManager.GetByPrimaryKey(insurance_combi_id)
            If biz Is Nothing OrElse biz.Insurance_combi_id = 0 Then
                bln = False
            Else
                Dim cnt As Integer
                Dim sb As New System.Text.StringBuilder()
                sb.Append(Utility.GetEnumDescription(biz.Insurance_kind))
                If biz.Primary_patient_insurance_id > 0 Then cnt += 1
                ' A public-money slot needs both a positive id and a number equal to "199". For
                ' example, a primary id of 7 plus slot 1 with Public_no1 "199" gives a count of 2
                ' and True; the same slot with any other number gives a count of 1 and False.
                If biz.Patient_public_money_id1 > 0 Then
                    If biz.Public_no1 = "199" Then
                        cnt += 1
                    End If
                End If
                If biz.Patient_public_money_id2 > 0 Then
                    If biz.Public_no2 = "199" Then
                        cnt += 1
                    End If
                End If
                If cnt > 1 Then
                    bln = True
                End If
                ' Each found-record branch returns from inside, so the final Return is reached
                ' only when no record was found and bln is still False.
                Return bln
            End If
        Else
            Dim biz As Business.Insurance_combi = Managers.Insurance_combiManager.GetByPrimaryKey(insurance_combi_id)
            If biz Is Nothing OrElse biz.Insurance_combi_id = 0 Then
                bln = False
            Else
                Dim cnt As Integer
                Dim sb As New System.Text.StringBuilder()
                sb.Append(Utility.GetEnumDescription(biz.Insurance_kind))
                If biz.Primary_patient_insurance_id > 0 Then cnt += 1
                If biz.Patient_public_money_id1 > 0 Then cnt += 1
                If biz.Patient_public_money_id2 > 0 Then cnt += 1
                If cnt > 1 Then
                    bln = True
                End If
                Return bln
            End If
        End If
        Return bln
    End Function

#End Region
#Region "6歳"

    ''' <summary>
    ''' 6才受診日　診療年月日   pFDate
    ''' Birthday 生年月日
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetAge6(ByVal pFDate As Object, ByVal Birthday As Date) As Boolean
        ' Works only from the year difference d (visit year minus birth year) and from zero-padded
        ' "MMdd" strings. A d of 5 or less gives True and 8 or more gives False. For d of 6 or 7
        ' the answer depends on whether the visit falls in April to December or January to March,
        ' and whether the birthday is on or before April 1 or after it.
        Dim bd As Date = Birthday
        Dim bret As Boolean
        Dim dt As String
        ' Zero-padded "MMdd" text sorts in the same order as dates within a year, which is why the
        ' plain string comparisons below work.
        dt = Format(Birthday, "MMdd")

        Dim BirthYear As Long
        BirthYear = CInt(Format(Birthday, "yyyy"))

        ' CDate is applied to pFDate each time, so a value it cannot convert raises an exception
        ' instead of returning False.
        If CInt(Format(CDate(pFDate), "yyyy")) - BirthYear <= 5 Then
            bret = True
        ElseIf CInt(Format(CDate(pFDate), "yyyy")) - BirthYear >= 8 Then
            bret = False
        ElseIf Format(CDate(pFDate), "MMdd") >= "0401" And Format(CDate(pFDate), "MMdd") <= "1231" Then
            If dt >= "0402" And dt <= "1231" Then
                If CInt(Format(CDate(pFDate), "yyyy")) - BirthYear = 7 Then
                    bret = False
                ElseIf CInt(Format(CDate(pFDate), "yyyy")) - BirthYear = 6 Then
                    bret = True
                End If
            ElseIf dt >= "0101" And dt <= "0401" Then
                bret = False
            End If
        ElseIf Format(CDate(pFDate), "MMdd") >= "0101" And Format(CDate(pFDate), "MMdd") <= "0331" Then
            If dt >= "0402" And dt <= "1231" Then
                bret = True
            ElseIf dt >= "0101" And dt <= "0401" Then
                If CInt(Format(CDate(pFDate), "yyyy")) - BirthYear = 7 Then
                    bret = False
                ElseIf CInt(Format(CDate(pFDate), "yyyy")) - BirthYear = 6 Then
                    bret = True
                End If
            End If
        End If
        Return bret

    End Function
#End Region

#Region "高齢"

    ''' <summary>
    ''' 後期高齢 G17315F8　年齢の計算
    ''' </summary>
    ''' <param name="pFDate">処理年月  NengetsuView　診療所に確認</param>
    ''' <param name="Birthday">生年月日</param>
    ''' <returns></returns>
    Public Shared Function GetAgeKourei(ByVal pFDate As Object, ByVal Birthday As Date) As Boolean
        ' Compares years first: a difference of 69 or less gives False and 71 or more gives True.
        ' At exactly 70 it compares months: a birth month after the month of pFDate gives False,
        ' an earlier one gives True, and in the same month only a birthday on the 1st gives True.
        ' The day of pFDate is never read.
        Dim bd As Date = Birthday
        Dim dt As String
        dt = Format(Birthday, "MMdd")

        Dim BirthYear As Long
        BirthYear = CInt(Format(Birthday, "yyyy"))

        If CInt(Format(CDate(pFDate), "yyyy")) - BirthYear <= 69 Then
            Return False
        ElseIf CInt(Format(CDate(pFDate), "yyyy")) - BirthYear >= 71 Then
            Return True
        ElseIf CInt(dt.Substring(0, 2)) > CInt(Format(CDate(pFDate), "MM")) Then
            Return False
        ElseIf CInt(dt.Substring(0, 2)) < CInt(Format(CDate(pFDate), "MM")) Then
            Return True
        ElseIf dt.Substring(2, 2) = "01" Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
#Region "処理"
    ''' <summary>
    ''' 指定桁で右詰にする
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function TrimSpace(ByVal str As String, ByVal Len As Integer) As String
        ' Trim strips surrounding spaces and PadLeft then right-aligns the text to Len characters.
        ' A string already longer than Len is returned whole, not cut, so the result can exceed
        ' Len.
        Dim rtn As String = Trim(str)
        rtn = rtn.PadLeft(Len)
        Return rtn
    End Function

    ''' <summary>
    ''' 文字カウント
    ''' </summary>
    ''' <param name="s"></param>
    ''' <param name="c"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountChar(ByVal s As String, ByVal c As Char) As Integer
        ' Counts by removing every occurrence and subtracting the shortened length. For example,
        ' "a,b,c" with ',' gives 5 - 3 = 2.
        Return s.Length - s.Replace(c.ToString(), "").Length
    End Function

    ''' <summary>
    ''' チェックデジットを返す
    ''' </summary>
    ''' <param name="strBuff">チェックデジットを求める文字列</param>
    ''' <returns></returns>
    Public Shared Function CheckDigit(ByVal strBuff As String) As String
        ' Weights the digits from the rightmost one leftward with 2, 3, 4, 5, 6, 7, then 2 again.
        ' It takes 11 minus (sum mod 11), and turns a result of 10 or 11 into 0. For example,
        ' "123" gives 3×2 + 2×3 + 1×4 = 16, 16 mod 11 = 5, and 11 - 5 = 6, so it returns "6".
        Dim i As Long
        Dim intX As Long
        Dim intSum As Long
        Dim intLen As Long

        intSum = 0
        intLen = Len(strBuff)
        intX = 1

        ' The For bounds are evaluated once on entry, so decrementing intLen inside the loop does
        ' not shorten it. intLen serves as the 1-based position of the character being read.
        For i = 1 To intLen
            intX = intX + 1
            If intX > 7 Then
                intX = 2
            End If

            ' Each character must be a digit; any other character makes CLng throw.
            intSum = intSum + (intX * CLng(Mid(strBuff, intLen, 1)))
            intLen = intLen - 1
        Next

        intSum = 11 - (intSum Mod 11)
        If intSum >= 10 Then
            intSum = 0
        End If

        ' Str puts a leading space before a non-negative number, which Trim removes, so the result
        ' is always a single digit.
        Return Trim(Str(intSum))
    End Function

    ''' <summary>
    ''' Objectの書式設定
    ''' </summary>
    ''' <param name="strDate"></param>
    ''' <param name="strStyle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FormatObj(ByVal strDate As Object, ByVal strStyle As String) As String
        ' The order of the checks matters. Nothing and DBNull give "", and date-convertible values
        ' are formatted as dates before the numeric test so they are not read as numbers. A blank
        ' string gives "", numeric values go through CLng, and anything else is passed to Format
        ' unchanged.
        If IsNothing(strDate) = True Then
            Return ""
        End If

        If IsDBNull(strDate) = True Then
            Return ""
        End If

        If IsDate(strDate) = True Then
            Return Format(CDate(strDate), strStyle)
        End If

        If strDate.GetType().FullName = "System.String" Then
            If Trim(CStr(strDate)) = "" Then
                Return ""
            End If
        End If
        If IsNumeric(strDate) = True Then
            ' CLng rounds away any fractional part, to the nearest whole number with ties to even,
            ' before the format is applied, so decimals never appear in this branch.
            Return Format(CLng(strDate), strStyle)
        Else
            Return Format(strDate, strStyle)
        End If
    End Function

    ''' <summary>
    ''' 四捨五入
    ''' </summary>
    ''' <param name="dValue"></param>
    ''' <param name="iDigits"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        ' Scales by 10^iDigits, rounds half away from zero, then scales back. For example, 1.25
        ' with 1 digit gives 12.5 + 0.5 = 13, so 1.3, and -1.25 gives -13, so -1.3. A negative
        ' iDigits rounds to tens, hundreds and so on.
        Dim iRound As Double = Math.Pow(10, CDbl(iDigits))

        If dValue > 0 Then
            Return Math.Floor(dValue * iRound + CDbl(0.5)) / iRound
        Else
            ' Zero falls into this branch and stays 0, because Ceiling(-0.5) is 0.
            Return Math.Ceiling(dValue * iRound - CDbl(0.5)) / iRound
        End If
    End Function

    ''' <summary>
    ''' 在宅点数
    ''' </summary>
    ''' <param name="totalAmount">金額</param>
    ''' <returns></returns>
    Public Shared Function GetZaiTensu(ByVal totalAmount As Decimal) As Decimal

        Dim dAns As Decimal
        ' Divides by 10 and rounds up only when the fraction is strictly greater than 0.5. For
        ' example, 1236 gives 123.6 and returns 124, while 1235 gives 123.5 and returns 123.
        dAns = totalAmount / 10

        ' For a negative amount Mod gives a negative fraction that never exceeds 0.5, so the
        ' result is always truncated toward zero. For example, -1236 gives -123.
        If Convert.ToDouble(dAns Mod 1) > 0.5 Then
            Return Truncate(dAns) + 1
        Else
            Return Truncate(dAns)
        End If

    End Function
#End Region

#Region "文字関連"
    ''' <summary>
    ''' 入力された半角文字を全角に変換する
    ''' </summary>
    ''' <param name="strCheckStr">チェック文字列</param>
    ''' <returns></returns>
    Public Shared Function InputCheckToWide(ByVal strCheckStr As String) As String
        ' Backslash and apostrophe are mapped explicitly to "￥" and "’" before StrConv widens the
        ' remaining half-width characters, so these two come out as exactly those characters.
        Dim ans As String = Replace(strCheckStr, "\", "￥")
        ans = Replace(ans, "'", "’")
        ans = StrConv(ans, VbStrConv.Wide)
        Return ans
    End Function
    ''' <summary>
    ''' 入力された文字列に半角文字と全角文字が混在しているか
    ''' </summary>
    ''' <param name="strCheckString">チェック文字列</param>
    ''' <returns>0　混在なし　それ以外 先頭と種類の異なる最初の文字の位置</returns>
    Public Shared Function InputCheckString(ByVal strCheckString As String) As Integer
        ' Each character is classed by its Shift_JIS byte count: one byte counts as half-width,
        ' anything else as full-width. The first character sets the expected class, and the
        ' function returns the 1-based position of the first character of the other class.
        Dim enc As Encoding = Encoding.GetEncoding("Shift_JIS")

        '半角・全角判断の定数を定める
        Const MOJI_A As Integer = 0
        Const MOJI_X As Integer = 1

        '１文字ずつの半角・全角文字を判定をするフラグ
        Dim intMojiFlag As Integer

        Dim ans As Integer = 0
        '文字列の長さをカウント
        Dim intStrLngCtr As Integer = strCheckString.Length

        ' Positions start at 1 because Mid is 1-based, so the result can be passed straight back
        ' to Mid. An empty string never enters the loop and returns 0. For example, "ABＣ" returns
        ' 3.
        Dim i As Integer = 1
        While i <= intStrLngCtr
            Dim t As String = Mid(strCheckString, i, 1)
            If i = 1 Then
                If enc.GetByteCount(t) = 1 Then
                    intMojiFlag = MOJI_A
                Else
                    intMojiFlag = MOJI_X
                End If
            End If
            If enc.GetByteCount(t) = 1 Then
                '半角文字
                If intMojiFlag = MOJI_X Then
                    ans = i
                    Exit While
                End If
            Else
                '全角文字
                If intMojiFlag = MOJI_A Then
                    ans = i
                    Exit While
                End If
            End If
            i = i + 1
        End While

        Return ans
    End Function
#End Region

#Region "負担率の取得"
    ''' <summary>
    ''' 基準日が適用期間内か
    ''' </summary>
    ''' <param name="Id"></param>
    ''' <param name="IsInsurance"></param>
    ''' <param name="BaseDate"></param>
    ''' <returns></returns>
    Public Shared Function IsAppDate(ByVal Id As Integer, ByVal IsInsurance As Boolean, ByVal BaseDate As Date) As Boolean

        ' Returns False when the record is missing, or when BaseDate falls before its start date
        ' or after its end date. If the end date converts to Date.MinValue the range test is
        ' skipped entirely, so even a start date after BaseDate returns True.
        If IsInsurance Then
            Dim target As New Business.Patient_insurance()
            target = Managers.Patient_insuranceManager.GetByPrimaryKey(Id)
            If IsNothing(target) Then Return False

            ' The parentheses group the two range tests before the MinValue test. Or and And
            ' evaluate every operand, so all three NullToDate calls run each time.
            If (Utility.NullToDate(target.Application_start_date) > BaseDate Or _
                Utility.NullToDate(target.Application_end_date) < BaseDate) And _
                Utility.NullToDate(target.Application_end_date) <> Date.MinValue Then
                Return False
            End If

        Else
            ' The public-money branch applies the same range rule as the insurance branch, only to
            ' a Patient_public_money record.
            Dim target As New Business.Patient_public_money()
            target = Managers.Patient_public_moneyManager.GetByPrimaryKey(Id)
            If IsNothing(target) Then Return False

            If (Utility.NullToDate(target.Application_start_date) > BaseDate Or _
                Utility.NullToDate(target.Application_end_date) < BaseDate) And _
                Utility.NullToDate(target.Application_end_date) <> Date.MinValue Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the Rate of the Patient_insurance record, or 0 when no record is found, so a missing
    ''' record cannot be told apart from a stored rate of 0.
    ''' </summary>
    Public Shared Function GetRate(ByVal Id As Integer) As Integer
        Dim rate As New Business.Patient_insurance()
        rate = Managers.Patient_insuranceManager.GetByPrimaryKey(Id)

        If Not IsNothing(rate) Then

            Return rate.Rate
        End If

        Return 0

    End Function
#End Region

#Region "切り上げ"
    ''' <summary>
    ''' 切り上げ
    ''' </summary>
    ''' <param name="dValue"></param>
    ''' <param name="iDigits"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToRoundUp(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        ' Rounds away from zero at the given number of digits. For example, 1.21 with 1 digit
        ' gives Ceiling(12.1) = 13, so 1.3, and -1.21 gives Floor(-12.1) = -13, so -1.3.
        Dim iRound As Double = Math.Pow(10, CDbl(iDigits))

        If dValue > 0 Then
            Return Math.Ceiling(dValue * iRound) / iRound
        Else
            Return Math.Floor(dValue * iRound) / iRound
        End If
    End Function
#End Region

#Region "点数テーブルのきざみタイプ計算"
    ''' <summary>
    ''' きざみタイプを計算するための判定（数量）
    ''' </summary>
    ''' <param name="suryo"></param>
    ''' <param name="biz"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetKizamiCalculation(ByVal suryo As Decimal, ByVal biz As Business.Medical_exam) As Integer

        ' Sorts suryo into bands set by Lower_limit, Upper_limit and Kizami, then maps Err_syori
        ' to the case used by GetTaisyoTensu. Cases 0 and 3 keep the given points, 1 adds steps
        ' for the excess, and 2 adds the full capped span. Any Err_syori other than "0" to "3"
        ' gives 0.
        Dim rtn As Integer = 0

        ' Example with Lower_limit 10 and Kizami 5: a suryo of 5 or less lands here and gives 3
        ' only for Err_syori "2" or "3".
        If suryo <= biz.Lower_limit - biz.Kizami Then
            Select Case biz.Err_syori
                Case "0"
                    rtn = 0
                Case "1"
                    rtn = 0
                Case "2"
                    rtn = 3
                Case "3"
                    rtn = 3
                Case Else
                    rtn = 0
            End Select
        ElseIf (biz.Lower_limit - biz.Kizami < suryo And suryo <= biz.Lower_limit) Then
            Select Case biz.Err_syori
                Case "0"
                    rtn = 0
                Case "1"
                    rtn = 0
                Case "2"
                    rtn = 0
                Case "3"
                    rtn = 0
                Case Else
                    rtn = 0
            End Select
        ElseIf (biz.Lower_limit < suryo And suryo <= biz.Upper_limit) Then

            Select Case biz.Err_syori
                Case "0"
                    rtn = 1
                Case "1"
                    rtn = 1
                Case "2"
                    rtn = 1
                Case "3"
                    rtn = 1
                Case Else
                    rtn = 0
            End Select
        ElseIf (biz.Upper_limit < suryo) Then
            Select Case biz.Err_syori
                Case "0"
                    rtn = 1
                Case "1"
                    rtn = 2
                Case "2"
                    rtn = 1
                Case "3"
                    rtn = 2
                Case Else
                    rtn = 0
            End Select
        Else
            rtn = 0
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' きざみタイプの点数、実点数を計算 
    ''' </summary>
    ''' <param name="biz"></param>
    ''' <param name="Suryo"></param>
    ''' <param name="Tensu"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetTaisyoTensu(ByVal biz As Business.Medical_exam, ByVal Suryo As Decimal, ByVal Tensu As Decimal) As Decimal

        Dim rtn As Decimal
        ' When Kizami_discrimination is "1" the points come from the step rules; any other value
        ' rounds Tensu half away from zero and multiplies it by Suryo. For example, Tensu 12.5 and
        ' Suryo 3 give 13 × 3 = 39.
        If biz.Kizami_discrimination = "1" Then
            Select Case GetKizamiCalculation(Suryo, biz)
                Case 0
                    rtn = CInt(ToHalfAdjust(CDbl(Tensu), 0))
                Case 1
                    Dim nInc As Integer
                    ' The step count is (Suryo - Lower_limit) / Kizami rounded up. For example,
                    ' Lower_limit 10, Kizami 5 and Suryo 22 give 2.4, rounded up to 3. Case 1 and
                    ' case 2 start from biz.Tensu, not from the Tensu argument.
                    nInc = ToRoundUp(CDbl((Suryo - biz.Lower_limit) / biz.Kizami), 0)
                    ' Fix(x + 0.5 × Sign(x)) rounds half away from zero. Continuing the example
                    ' with biz.Tensu 100 and Kizami_tensu 8, 3 × 8 = 24, so the result is 124.
                    rtn = CInt(biz.Tensu) + CInt(Microsoft.VisualBasic.Fix(CDbl(nInc * biz.Kizami_tensu) + CDbl(0.5 * System.Math.Sign(nInc * biz.Kizami_tensu))))
                Case 2
                    Dim nAst As Integer
                    ' The step count is fixed by the limit span whatever Suryo is. For example,
                    ' Upper_limit 50 and Lower_limit 10 with Kizami 5 give 8 steps, so 100 + 64 =
                    ' 164.
                    nAst = ToRoundUp((biz.Upper_limit - biz.Lower_limit) / biz.Kizami, 0)

                    rtn = CInt(biz.Tensu) + CInt(Microsoft.VisualBasic.Fix(CDbl(nAst * biz.Kizami_tensu) + CDbl(0.5 * System.Math.Sign(nAst * biz.Kizami_tensu))))
                Case 3
                    rtn = CInt(ToHalfAdjust(CDbl(Tensu), 0))
            End Select

        Else
            rtn = CDec(ToHalfAdjust(CDbl(Tensu), 0)) * Suryo

        End If


        Return rtn
    End Function

    ''' <summary>
    ''' Returns the description of the Prefecture member whose value equals Code. A code that
    ''' matches no member keeps the initial String.Empty.
    ''' </summary>
    Shared Function GetPrefecture(ByVal Code As Integer) As String
        GetPrefecture = String.Empty
        Select Case Code
            Case EnumsReceipt.Prefecture.Unit01
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit01)
            Case EnumsReceipt.Prefecture.Unit02
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit02)
            Case EnumsReceipt.Prefecture.Unit03
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit03)
            Case EnumsReceipt.Prefecture.Unit04
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit04)
            Case EnumsReceipt.Prefecture.Unit05
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit05)
            Case EnumsReceipt.Prefecture.Unit06
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit06)
            Case EnumsReceipt.Prefecture.Unit07
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit07)
            Case EnumsReceipt.Prefecture.Unit08
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit08)
            Case EnumsReceipt.Prefecture.Unit09
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit09)
            Case EnumsReceipt.Prefecture.Unit10
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit10)
            Case EnumsReceipt.Prefecture.Unit11
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit11)
            Case EnumsReceipt.Prefecture.Unit12
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit12)
            Case EnumsReceipt.Prefecture.Unit13
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit13)
            Case EnumsReceipt.Prefecture.Unit14
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit14)
            Case EnumsReceipt.Prefecture.Unit15
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit15)
            Case EnumsReceipt.Prefecture.Unit16
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit16)
            Case EnumsReceipt.Prefecture.Unit17
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit17)
            Case EnumsReceipt.Prefecture.Unit18
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit18)
            Case EnumsReceipt.Prefecture.Unit19
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit19)
            Case EnumsReceipt.Prefecture.Unit20
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit20)
            Case EnumsReceipt.Prefecture.Unit21
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit21)
            Case EnumsReceipt.Prefecture.Unit22
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit22)
            Case EnumsReceipt.Prefecture.Unit23
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit23)
            Case EnumsReceipt.Prefecture.Unit24
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit24)
            Case EnumsReceipt.Prefecture.Unit25
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit25)
            Case EnumsReceipt.Prefecture.Unit26
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit26)
            Case EnumsReceipt.Prefecture.Unit27
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit27)
            Case EnumsReceipt.Prefecture.Unit28
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit28)
            Case EnumsReceipt.Prefecture.Unit29
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit29)
            Case EnumsReceipt.Prefecture.Unit30
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit30)
            Case EnumsReceipt.Prefecture.Unit31
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit31)
            Case EnumsReceipt.Prefecture.Unit32
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit32)
            Case EnumsReceipt.Prefecture.Unit33
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit33)
            Case EnumsReceipt.Prefecture.Unit34
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit34)
            Case EnumsReceipt.Prefecture.Unit35
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit35)
            Case EnumsReceipt.Prefecture.Unit36
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit36)
            Case EnumsReceipt.Prefecture.Unit37
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit37)
            Case EnumsReceipt.Prefecture.Unit38
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit38)
            Case EnumsReceipt.Prefecture.Unit39
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit39)
            Case EnumsReceipt.Prefecture.Unit40
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit40)
            Case EnumsReceipt.Prefecture.Unit41
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit41)
            Case EnumsReceipt.Prefecture.Unit42
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit42)
            Case EnumsReceipt.Prefecture.Unit43
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit43)
            Case EnumsReceipt.Prefecture.Unit44
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit44)
            Case EnumsReceipt.Prefecture.Unit45
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit45)
            Case EnumsReceipt.Prefecture.Unit46
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit46)
            Case EnumsReceipt.Prefecture.Unit47
                GetPrefecture = Utility.GetEnumDescription(EnumsReceipt.Prefecture.Unit47)
        End Select


    End Function

#End Region
#Region "第三者行為区分当ベースにしている"

    ''' <summary>
    ''' Matches Code exactly as a string, so only two-character codes such as "01" succeed and "1"
    ''' or " 1" do not. The two-space code and every unlisted code leave the result as String.Empty.
    ''' </summary>
    Shared Function GetTokki(ByVal Code As String) As String
        GetTokki = String.Empty
        Select Case Code
            Case "  "
            Case "01"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_1)
            Case "02"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_2)
            Case "03"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_3)
            Case "04"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_4)
            Case "07"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_7)
            Case "08"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_8)
            Case "09"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_9)
            Case "10"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_10)
            Case "11"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_11)
            Case "12"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_12)
            Case "13"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_13)
            Case "14"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_14)
            Case "16"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_16)
            Case "17"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_17)
            Case "18"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_18)
            Case "19"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_19)
            Case "20"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_20)
            Case "21"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_21)
            Case "22"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_22)
            Case "23"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_23)
            Case "24"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_24)
            Case "25"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_25)
            Case "26"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_26)
            Case "27"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_27)
            Case "28"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_28)
            Case "29"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_29)
            Case "30"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_30)
            Case "31"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_31)
            Case "32"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_32)
            Case "33"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_33)
            Case "34"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_34)
            Case "35"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_35)
            Case "96"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_96)
            Case "97"
                GetTokki = Utility.GetEnumDescription(EnumsReceipt.SpecialItem.SpecialItem_97)
            Case Else
        End Select


    End Function


#End Region

#Region "併用"

    Shared Function FukuokaKohiHeiyo(ByVal Code As String) As Boolean
        ' A bound of (30) gives indices 0 through 30, so each of the three lists holds 31 entries,
        ' all filled below.
        Dim dataList(30) As String
        Dim dataList14(30) As String
        Dim dataList15(30) As String
        Dim i As Integer
        'dataList
        dataList(0) = "81400046"
        dataList(1) = "81400111"
        dataList(2) = "81400129"
        dataList(3) = "81400178"
        dataList(4) = "81400244"
        dataList(5) = "81400277"
        dataList(6) = "81401036"
        dataList(7) = "81400269"
        dataList(8) = "81400988"
        dataList(9) = "81401291"
        dataList(10) = "81401309"
        dataList(11) = "81400137"
        dataList(12) = "81400152"
        dataList(13) = "81401259"
        dataList(14) = "81401325"
        dataList(15) = "81401317"
        dataList(16) = "81400079"
        dataList(17) = "81400087"
        dataList(18) = "81400285"
        dataList(19) = "81400038"
        dataList(20) = "81400061"
        dataList(21) = "81400145"
        dataList(22) = "81404014"
        dataList(23) = "81401200"
        dataList(24) = "81400186"
        dataList(25) = "81400194"
        dataList(26) = "81400202"
        dataList(27) = "81400228"
        dataList(28) = "81400293"
        dataList(29) = "81400525"
        dataList(30) = "81401341"

        '取得情報
        dataList14(0) = "80400047"
        dataList14(1) = "80400112"
        dataList14(2) = "80400120"
        dataList14(3) = "80400179"
        dataList14(4) = "80400245"
        dataList14(5) = "80400278"
        dataList14(6) = "80401037"
        dataList14(7) = "80400260"
        dataList14(8) = "80400989"
        dataList14(9) = "80401292"
        dataList14(10) = "80401300"
        dataList14(11) = "80400138"
        dataList14(12) = "80400153"
        dataList14(13) = "80401250"
        dataList14(14) = "80401326"
        dataList14(15) = "80401318"
        dataList14(16) = "80400070"
        dataList14(17) = "80400088"
        dataList14(18) = "80400286"
        dataList14(19) = "80400039"
        dataList14(20) = "80400062"
        dataList14(21) = "80400146"
        dataList14(22) = "80404015"
        dataList14(23) = "80401201"
        dataList14(24) = "80400187"
        dataList14(25) = "80400195"
        dataList14(26) = "80400203"
        dataList14(27) = "80400229"
        dataList14(28) = "80400294"
        dataList14(29) = "80400526"
        dataList14(30) = "80401342"
        '自立支援
        dataList15(0) = "90400045"
        dataList15(1) = "90400110"
        dataList15(2) = "90400128"
        dataList15(3) = "90400177"
        dataList15(4) = "90400243"
        dataList15(5) = "90400276"
        dataList15(6) = "90401035"
        dataList15(7) = "90400268"
        dataList15(8) = "90400987"
        dataList15(9) = "90401290"
        dataList15(10) = "90401308"
        dataList15(11) = "90400136"
        dataList15(12) = "90400151"
        dataList15(13) = "90401258"
        dataList15(14) = "90401324"
        dataList15(15) = "90401316"
        dataList15(16) = "90400078"
        dataList15(17) = "90400086"
        dataList15(18) = "90400284"
        dataList15(19) = "90400037"
        dataList15(20) = "90400060"
        dataList15(21) = "90400144"
        dataList15(22) = "90404013"
        dataList15(23) = "90401209"
        dataList15(24) = "90400185"
        dataList15(25) = "90400193"
        dataList15(26) = "90400201"
        dataList15(27) = "90400227"
        dataList15(28) = "90400292"
        dataList15(29) = "90400524"
        dataList15(30) = "90401340"

        ' Code is trimmed before each comparison, so surrounding spaces are ignored but any other
        ' difference fails. The first list that contains it returns True, and a code found in none
        ' of the lists gives False. Trim turns Nothing into "", which matches no entry.
        For i = 0 To dataList.Length - 1
            If Trim(Code) = dataList(i) Then
                Return True
            End If
        Next

        For i = 0 To dataList14.Length - 1
            If Trim(Code) = dataList14(i) Then
                Return True
            End If
        Next
        For i = 0 To dataList15.Length - 1
            If Trim(Code) = dataList15(i) Then
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' Compares KouhiNo against twelve fixed numbers without trimming, so padded input gives False.
    ''' It is passed ByRef but never changed.
    ''' </summary>
    Shared Function TandokuKouhi(ByRef KouhiNo As String) As Boolean
        Select Case KouhiNo
            Case "133033", "133074", "133231", "133264", "133280", "133298"
                Return True
            Case "233015", "233023", "233031", "233049", "233056", "233064"
                Return True
            Case Else
                Return False
        End Select
    End Function
#End Region


#Region "市"


    ''' <summary>
    ''' 市を判定した値を取得します
    ''' </summary>
    ''' <param name="whereSQL">検索条件</param>
    ''' <returns>市</returns>
    ''' <remarks></remarks>
    Public Shared Function GetCityName(whereSQL As String) As String
        ' Queries JyukyuNoCity and returns the CityName of the first row, or "" when no row comes
        ' back. An empty argument drops the WHERE clause, so the first row of the whole table is
        ' used.
        Dim sb As New System.Text.StringBuilder()
        Dim ans As String = ""
        sb.Append("SELECT * FROM JyukyuNoCity")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            ' The value is passed through Utility.ToSqlValue before it is placed into the JyukyuNo
            ' condition.
            sb.Append(String.Format( _
                      "JyukyuNo = {0}", _
                      Utility.ToSqlValue(whereSQL)))
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        ' Only the first row is read. The query has no ORDER BY, so when several rows share a
        ' JyukyuNo, which one wins is not fixed.
        For Each dr As DataRow In dt.Rows
            ans = Utility.NullToString(dr("CityName"))
            Exit For
        Next
        Return ans
    End Function

#End Region

#End Region
End Class
End Namespace
