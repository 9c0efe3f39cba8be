' Wraps the Comment model, a code record with kanji and kana names and their keta counts, and four
' Clm value slots, each with a digit count. It also holds Henkou_ and Haishi_ values kept as
' Strings, eight Yobi strings, a DateTime start and end and a hidden flag. Unlike the other
' classes here, it has no Base_id and no field ending in _id apart from the two user ids. The
' value and row constructors set the same thirty-nine properties in the same order.
Namespace Business

Public Class Comment
    Inherits FENDAZA.Models.Comment

    Public Sub New()
	    InitializeClass()
	End Sub

    ''' <summary>
    ''' Henkou_kbn, Master_kind and Comment_kbn are Strings here rather than enums, so any text is
    ''' accepted and stored as passed.
    ''' </summary>
    Public Sub New(ByVal henkou_kbn As String, ByVal master_kind As String, ByVal comment_kbn As String, ByVal comment_pattern As Integer, ByVal comment_no As Integer, ByVal kanji_keta As Integer, ByVal kanji_name As String, ByVal kana_keta As Integer, ByVal kana_name As String, ByVal clm1 As Integer, ByVal clm1_digits As Integer, ByVal clm2 As Integer, ByVal clm2_digits As Integer, ByVal clm3 As Integer, ByVal clm3_digits As Integer, ByVal clm4 As Integer, ByVal clm4_digits As Integer, ByVal kanjinamehenko_kbn As String, ByVal kananamehenkou_kbn As String, ByVal comment_code As String, ByVal comment_shikibetsu As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal yobi1 As String, ByVal yobi2 As String, ByVal yobi3 As String, ByVal yobi4 As String, ByVal yobi5 As String, ByVal yobi6 As String, ByVal yobi7 As String, ByVal yobi8 As String, ByVal start_date As System.DateTime, ByVal end_date As System.DateTime, ByVal hidden_flag As Boolean, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Henkou_kbn = henkou_kbn
        Me.Master_kind = master_kind
        Me.Comment_kbn = comment_kbn
        Me.Comment_pattern = comment_pattern
        Me.Comment_no = comment_no
        Me.Kanji_keta = kanji_keta
        Me.Kanji_name = kanji_name
        Me.Kana_keta = kana_keta
        Me.Kana_name = kana_name
        ' Each Clm value is followed by its own _digits argument, so the four pairs must be passed
        ' as value then digit count, Clm1 through Clm4.
        Me.Clm1 = clm1
        Me.Clm1_digits = clm1_digits
        Me.Clm2 = clm2
        Me.Clm2_digits = clm2_digits
        Me.Clm3 = clm3
        Me.Clm3_digits = clm3_digits
        Me.Clm4 = clm4
        Me.Clm4_digits = clm4_digits
        Me.Kanjinamehenko_kbn = kanjinamehenko_kbn
        Me.Kananamehenkou_kbn = kananamehenkou_kbn
        Me.Comment_code = comment_code
        Me.Comment_shikibetsu = comment_shikibetsu
        ' Henkou_date and Haishi_date are Strings, while Start_date and End_date below are
        ' DateTime, so only the latter two are typed dates in this class.
        Me.Henkou_date = henkou_date
        Me.Haishi_date = haishi_date
        ' Yobi1 to Yobi8 are eight String slots stored one to one in parameter order.
        Me.Yobi1 = yobi1
        Me.Yobi2 = yobi2
        Me.Yobi3 = yobi3
        Me.Yobi4 = yobi4
        Me.Yobi5 = yobi5
        Me.Yobi6 = yobi6
        Me.Yobi7 = yobi7
        Me.Yobi8 = yobi8
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Hidden_flag = hidden_flag
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same thirty-nine properties from the row in the same order as the value
    ''' constructor. It does not run InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.CommentRow)
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Master_kind = row.Master_kind
        Me.Comment_kbn = row.Comment_kbn
        Me.Comment_pattern = row.Comment_pattern
        Me.Comment_no = row.Comment_no
        Me.Kanji_keta = row.Kanji_keta
        Me.Kanji_name = row.Kanji_name
        Me.Kana_keta = row.Kana_keta
        Me.Kana_name = row.Kana_name
        Me.Clm1 = row.Clm1
        Me.Clm1_digits = row.Clm1_digits
        Me.Clm2 = row.Clm2
        Me.Clm2_digits = row.Clm2_digits
        Me.Clm3 = row.Clm3
        Me.Clm3_digits = row.Clm3_digits
        Me.Clm4 = row.Clm4
        Me.Clm4_digits = row.Clm4_digits
        Me.Kanjinamehenko_kbn = row.Kanjinamehenko_kbn
        Me.Kananamehenkou_kbn = row.Kananamehenkou_kbn
        Me.Comment_code = row.Comment_code
        Me.Comment_shikibetsu = row.Comment_shikibetsu
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Yobi1 = row.Yobi1
        Me.Yobi2 = row.Yobi2
        Me.Yobi3 = row.Yobi3
        Me.Yobi4 = row.Yobi4
        Me.Yobi5 = row.Yobi5
        Me.Yobi6 = row.Yobi6
        Me.Yobi7 = row.Yobi7
        Me.Yobi8 = row.Yobi8
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Hidden_flag = row.Hidden_flag
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
