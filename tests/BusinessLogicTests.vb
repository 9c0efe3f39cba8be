''' <summary>
''' Business logic that needs no database: the order of grid layouts, copies of layouts and
''' calendar memos, and the text masters show in lists.
''' </summary>
Public Class BusinessLogicTests

    <Fact>
    Public Sub LayoutComparersSortBySeqWithNothingFirstAndRejectOtherTypes()
        ' ArrayList.Sort with this comparer puts Nothing ahead of every layout and then orders the
        ' layouts by Seq ascending. Here 3, Nothing, 1, 2 becomes Nothing, 1, 2, 3.
        Dim layouts As New ArrayList From {Layout(3), Nothing, Layout(1), Layout(2)}
        layouts.Sort(New Business.Cg_layoutSeqComparer)
        Assert.Null(layouts(0))
        ' Skip(1) steps past the Nothing at index 0 first. Cast would pass that null through, and
        ' reading l.Seq on it would throw before the comparison ran.
        Assert.Equal({1, 2, 3}, layouts.Cast(Of Business.Cg_layout).Skip(1).Select(Function(l) l.Seq))
        ' Handing the comparer something that is not a Cg_layout, here a String, must throw
        ' InvalidOperationException rather than return an order. The lambda defers the call so
        ' Assert.Throws can catch it.
        Assert.Throws(Of InvalidOperationException)(Function() New Business.Cg_layoutSeqComparer().Compare(Layout(1), "1"))

        ' Nothing is placed last in the input here, to show that the custom comparer still moves
        ' it to the front.
        Dim customs As New ArrayList From {CustomLayout(5), CustomLayout(4), Nothing}
        customs.Sort(New Business.Cg_custom_layoutComparer)
        Assert.Null(customs(0))
        Assert.Equal({4, 5}, customs.Cast(Of Business.Cg_custom_layout).Skip(1).Select(Function(l) l.Seq))
        ' A plain Cg_layout counts as a foreign type for the custom comparer, so mixing the two
        ' layout kinds also throws.
        Assert.Throws(Of InvalidOperationException)(Function() New Business.Cg_custom_layoutComparer().Compare(Layout(1), CustomLayout(1)))
    End Sub

    <Fact>
    Public Sub LayoutClonesStandForTheSameRecord()
        ' Layout(7) builds Layout_id 700007, name レイアウト7, Seq 7, create user 710001 and update
        ' user 710002, in Fixed state.
        Dim original As Business.Cg_layout = Layout(7)
        ' The original is made Unfixed before cloning, so the assertion below can show that Clone
        ' does not carry the state over: the copy comes back Fixed.
        original.Data_state = Enums.DataState.Unfixed
        Dim layoutCopy As Business.Cg_layout = CType(original.Clone(), Business.Cg_layout)
        Assert.NotSame(original, layoutCopy)
        ' The copy keeps the original's id and audit users, so it refers to the same stored row
        ' rather than a new one.
        Assert.Equal({original.Layout_id, 7, 710001}, {layoutCopy.Layout_id, layoutCopy.Seq, layoutCopy.Create_user_id})
        Assert.Equal("レイアウト7", layoutCopy.Layout_name)
        Assert.Equal(Enums.DataState.Fixed, layoutCopy.Data_state)

        Dim custom As Business.Cg_custom_layout = CustomLayout(8)
        custom.Data_state = Enums.DataState.Unfixed
        ' Unlike Cg_layout, the custom layout copy keeps the Unfixed state along with its id,
        ' basis sheet 700003, Seq and update user.
        Dim customCopy As Business.Cg_custom_layout = CType(custom.Clone(), Business.Cg_custom_layout)
        Assert.NotSame(custom, customCopy)
        Assert.Equal({custom.Custom_layout_id, 700003, 8, 710002}, {customCopy.Custom_layout_id, customCopy.Basis_sheet_id, customCopy.Seq, customCopy.Update_user_id})
        Assert.Equal(Enums.DataState.Unfixed, customCopy.Data_state)
    End Sub

    <Fact>
    Public Sub CalendarMemoClonesAreUnsavedCopies()
        ' The arguments fill, in order: memo id, memo date, text, seq, back colour, base id,
        ' create date and user, update date and user, and state.
        Dim memo As New Business.Calendar_memo(700010, #3/5/2026#, "休診", 2, &HFF0000, 1, #3/1/2026#, 710001, #3/2/2026#, 710002, Enums.DataState.Unfixed)
        Dim memoCopy As Business.Calendar_memo = CType(memo.Clone(), Business.Calendar_memo)
        ' The copy clears Memo_id and both audit users to 0 and both audit dates to Date.MinValue.
        ' It keeps the date, text, seq, colour and base, so it carries none of the stored memo's
        ' identity.
        Assert.Equal({0, 2, &HFF0000, 1, 0, 0}, {memoCopy.Memo_id, memoCopy.Seq, memoCopy.Back_color, memoCopy.Base_id, memoCopy.Create_user_id, memoCopy.Update_user_id})
        Assert.Equal({#3/5/2026#, Date.MinValue, Date.MinValue}, {memoCopy.Memo_date, memoCopy.Create_date, memoCopy.Update_date})
        Assert.Equal("休診", memoCopy.Memo_text)
        ' Unlike the ids and audit fields, the source's Unfixed state survives the clone.
        Assert.Equal(Enums.DataState.Unfixed, memoCopy.Data_state)

        Dim line As New Business.Calendar_line_memo(700011, #3/5/2026#, 3, 5, #3/5/2026 10:00:00 AM#, #3/5/2026 11:30:00 AM#, "機器点検", &HFF00, 700010, 1, #3/1/2026#, 710001, #3/2/2026#, 710002, Enums.DataState.Fixed)
        Dim lineCopy As Business.Calendar_line_memo = CType(line.Clone(), Business.Calendar_line_memo)
        ' The line memo's own id is cleared, but Parent_memo_id 700010 is kept, so the copy still
        ' points at the same parent memo; the room range 3 to 5 and the colour are kept too.
        Assert.Equal({0, 3, 5, &HFF00, 700010, 0, 0}, {lineCopy.Memo_id, lineCopy.Start_room_id, lineCopy.End_room_id, lineCopy.Back_color, lineCopy.Parent_memo_id, lineCopy.Create_user_id, lineCopy.Update_user_id})
        ' The start and end times survive, while the create date resets to Date.MinValue, as for
        ' Calendar_memo.
        Assert.Equal({#3/5/2026 10:00:00 AM#, #3/5/2026 11:30:00 AM#, Date.MinValue}, {lineCopy.Start_time, lineCopy.End_time, lineCopy.Create_date})
        Assert.Equal("機器点検", lineCopy.Memo_text)
    End Sub

    <Fact>
    Public Sub MastersShowTheirNamesInLists()
        ' ToString returns the name property, so any list that shows objects through ToString
        ' displays the name.
        Assert.Equal("山田 一郎", New Business.Staff With {.Staff_name = "山田 一郎"}.ToString())
        Assert.Equal("看護師", New Business.Staff_job With {.Staff_job_name = "看護師"}.ToString())
        Assert.Equal("処置室", New Business.Room With {.Name = "処置室"}.ToString())
        Assert.Equal("紹介状", New Business.Letter_category With {.Letter_category_name = "紹介状"}.ToString())
        Assert.Equal("自費", New Business.Medical_record_category With {.Medical_record_category_name = "自費"}.ToString())
        Assert.Equal("異常なし", New Business.Expression With {.Expression = "異常なし"}.ToString())
        Assert.Equal("所見", New Business.Expression_group With {.Group_name = "所見"}.ToString())
        ' Cg_layout uses Layout_name; Layout(1) names it レイアウト1.
        Assert.Equal("レイアウト1", Layout(1).ToString())

        ' Without a name these three fall back to the type's own text instead of a blank entry.
        Assert.Equal(GetType(Business.Room).FullName, New Business.Room With {.Name = ""}.ToString())
        ' These two categories are built with no name set at all, while the Room above gets an
        ' empty string; both cases fall back the same way.
        Assert.Equal(GetType(Business.Letter_category).FullName, New Business.Letter_category().ToString())
        Assert.Equal(GetType(Business.Medical_record_category).FullName, New Business.Medical_record_category().ToString())
    End Sub

    ''' <summary>
    ''' Ids are 700000 + seq and the name is レイアウト &amp; seq, with fixed audit users 710001/710002
    ''' and Fixed state; the assertions above rely on these numbers.
    ''' </summary>
    Private Shared Function Layout(ByVal seq As Integer) As Business.Cg_layout
        Return New Business.Cg_layout(700000 + seq, "レイアウト" & seq, seq, 1, #3/1/2026#, 710001, #3/2/2026#, 710002, Enums.DataState.Fixed)
    End Function

    ''' <summary>
    ''' Ids are 700100 + seq and the basis sheet is always 700003, so CustomLayout(8) has id 700108.
    ''' </summary>
    Private Shared Function CustomLayout(ByVal seq As Integer) As Business.Cg_custom_layout
        Return New Business.Cg_custom_layout(700100 + seq, "カスタム" & seq, 700003, seq, 1, #3/1/2026#, 710001, #3/2/2026#, 710002, Enums.DataState.Fixed)
    End Function

End Class
