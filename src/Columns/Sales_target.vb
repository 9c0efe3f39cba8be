' Publishes the SALES_TARGET name strings through shared read-only properties. Each property is
' backed by a private shared field whose text is identical to the property's own name. Nothing is
' computed: every getter returns its field, and the fields are filled by their initializers before
' any of them is read, so any property can be read at any time with no setup. The class cannot be
' instantiated or inherited, so all access goes through the type name. The day-specific names form
' one unbroken run from day1 to day31.
Namespace Columns
    ''' <summary>
    ''' SALES_TARGET
    ''' </summary>
    Public NotInheritable Class Sales_target
        ''' <summary>
        ''' Backing field for Sales_target_id. Like every field in this class it is Private and is
        ''' assigned only by its initializer, so its text never changes after type initialization
        ''' anywhere in the shown code.
        ''' </summary>
        Private Shared m_Sales_target_id As String = "Sales_target_id"
        ''' <summary>
        ''' Holds "Accounting_unit_id". The Shift class has a property of the same name returning
        ''' the same literal, so the two strings compare equal.
        ''' </summary>
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
        ''' <summary>
        ''' The literal is the bare word "Month" with no prefix, and the property returning it is
        ''' also named Month, so qualify it as Sales_target.Month wherever another Month member is
        ''' in scope.
        ''' </summary>
        Private Shared m_Month As String = "Month"
        Private Shared m_Sales_target_amount As String = "Sales_target_amount"
        ''' <summary>
        ''' First of the 31 day fields. The day number is appended without zero padding, so day 1 is
        ''' "Reservation_amount_day1" and day 9 is "Reservation_amount_day9". A name built from an
        ''' integer, such as "Reservation_amount_day" &amp; 9, matches only if it also skips the
        ''' padding.
        ''' </summary>
        Private Shared m_Reservation_amount_day1 As String = "Reservation_amount_day1"
        Private Shared m_Reservation_amount_day2 As String = "Reservation_amount_day2"
        Private Shared m_Reservation_amount_day3 As String = "Reservation_amount_day3"
        Private Shared m_Reservation_amount_day4 As String = "Reservation_amount_day4"
        Private Shared m_Reservation_amount_day5 As String = "Reservation_amount_day5"
        Private Shared m_Reservation_amount_day6 As String = "Reservation_amount_day6"
        Private Shared m_Reservation_amount_day7 As String = "Reservation_amount_day7"
        Private Shared m_Reservation_amount_day8 As String = "Reservation_amount_day8"
        Private Shared m_Reservation_amount_day9 As String = "Reservation_amount_day9"
        ''' <summary>
        ''' From day10 on the suffix has two digits, for example "Reservation_amount_day10". Ordinal
        ''' text sorting places day10 through day19 between day1 and day2, so sorting these names as
        ''' strings does not give day order.
        ''' </summary>
        Private Shared m_Reservation_amount_day10 As String = "Reservation_amount_day10"
        Private Shared m_Reservation_amount_day11 As String = "Reservation_amount_day11"
        Private Shared m_Reservation_amount_day12 As String = "Reservation_amount_day12"
        Private Shared m_Reservation_amount_day13 As String = "Reservation_amount_day13"
        Private Shared m_Reservation_amount_day14 As String = "Reservation_amount_day14"
        Private Shared m_Reservation_amount_day15 As String = "Reservation_amount_day15"
        Private Shared m_Reservation_amount_day16 As String = "Reservation_amount_day16"
        Private Shared m_Reservation_amount_day17 As String = "Reservation_amount_day17"
        Private Shared m_Reservation_amount_day18 As String = "Reservation_amount_day18"
        Private Shared m_Reservation_amount_day19 As String = "Reservation_amount_day19"
        Private Shared m_Reservation_amount_day20 As String = "Reservation_amount_day20"
        Private Shared m_Reservation_amount_day21 As String = "Reservation_amount_day21"
        Private Shared m_Reservation_amount_day22 As String = "Reservation_amount_day22"
        Private Shared m_Reservation_amount_day23 As String = "Reservation_amount_day23"
        Private Shared m_Reservation_amount_day24 As String = "Reservation_amount_day24"
        Private Shared m_Reservation_amount_day25 As String = "Reservation_amount_day25"
        Private Shared m_Reservation_amount_day26 As String = "Reservation_amount_day26"
        Private Shared m_Reservation_amount_day27 As String = "Reservation_amount_day27"
        Private Shared m_Reservation_amount_day28 As String = "Reservation_amount_day28"
        ''' <summary>
        ''' Day29, day30 and day31 are always present, which gives exactly 31 day fields. Nothing in
        ''' this class ties a day field to the length of any particular month.
        ''' </summary>
        Private Shared m_Reservation_amount_day29 As String = "Reservation_amount_day29"
        Private Shared m_Reservation_amount_day30 As String = "Reservation_amount_day30"
        Private Shared m_Reservation_amount_day31 As String = "Reservation_amount_day31"
        ''' <summary>
        ''' Start of six trailing names: Base_id, Create_date, Create_user_id, Update_date,
        ''' Update_user_id and Data_state. The same six literals recur in every class of this
        ''' namespace except the three whose names end in _view.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        ''' <summary>
        ''' Last field. The class holds 41 name fields in total: four leading names, 31 day names
        ''' and these six trailing ones.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The constructor is private and the class is NotInheritable, so no code outside the class
        ''' can create an instance, and the shared properties are the only way to reach the names.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 売上目標ID
        ''' </summary>
        Public Shared ReadOnly Property Sales_target_id() As String
            Get
                ' Each getter below returns its backing field unchanged. There is no setter, so
                ' callers cannot replace a name at run time.
                Return m_Sales_target_id
            End Get
        End Property
        ''' <summary>
        ''' 会計単位ID
        ''' </summary>
        Public Shared ReadOnly Property Accounting_unit_id() As String
            Get
                Return m_Accounting_unit_id
            End Get
        End Property
        ''' <summary>
        ''' 対象月
        ''' </summary>
        Public Shared ReadOnly Property Month() As String
            Get
                ' Returns the text "Month" exactly; no date or month value is involved.
                Return m_Month
            End Get
        End Property
        ''' <summary>
        ''' 売上目標額
        ''' </summary>
        Public Shared ReadOnly Property Sales_target_amount() As String
            Get
                Return m_Sales_target_amount
            End Get
        End Property
        ''' <summary>
        ''' 1日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day1() As String
            Get
                ' Returns "Reservation_amount_day1". The day properties repeat this pattern
                ' through day31, each one reading the field with the same suffix.
                Return m_Reservation_amount_day1
            End Get
        End Property
        ''' <summary>
        ''' 2日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day2() As String
            Get
                Return m_Reservation_amount_day2
            End Get
        End Property
        ''' <summary>
        ''' 3日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day3() As String
            Get
                Return m_Reservation_amount_day3
            End Get
        End Property
        ''' <summary>
        ''' 4日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day4() As String
            Get
                Return m_Reservation_amount_day4
            End Get
        End Property
        ''' <summary>
        ''' 5日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day5() As String
            Get
                Return m_Reservation_amount_day5
            End Get
        End Property
        ''' <summary>
        ''' 6日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day6() As String
            Get
                Return m_Reservation_amount_day6
            End Get
        End Property
        ''' <summary>
        ''' 7日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day7() As String
            Get
                Return m_Reservation_amount_day7
            End Get
        End Property
        ''' <summary>
        ''' 8日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day8() As String
            Get
                Return m_Reservation_amount_day8
            End Get
        End Property
        ''' <summary>
        ''' 9日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day9() As String
            Get
                Return m_Reservation_amount_day9
            End Get
        End Property
        ''' <summary>
        ''' 10日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day10() As String
            Get
                ' Returns "Reservation_amount_day10", the first day name with a two-digit suffix.
                Return m_Reservation_amount_day10
            End Get
        End Property
        ''' <summary>
        ''' 11日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day11() As String
            Get
                Return m_Reservation_amount_day11
            End Get
        End Property
        ''' <summary>
        ''' 12日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day12() As String
            Get
                Return m_Reservation_amount_day12
            End Get
        End Property
        ''' <summary>
        ''' 13日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day13() As String
            Get
                Return m_Reservation_amount_day13
            End Get
        End Property
        ''' <summary>
        ''' 14日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day14() As String
            Get
                Return m_Reservation_amount_day14
            End Get
        End Property
        ''' <summary>
        ''' 15日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day15() As String
            Get
                Return m_Reservation_amount_day15
            End Get
        End Property
        ''' <summary>
        ''' 16日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day16() As String
            Get
                Return m_Reservation_amount_day16
            End Get
        End Property
        ''' <summary>
        ''' 17日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day17() As String
            Get
                Return m_Reservation_amount_day17
            End Get
        End Property
        ''' <summary>
        ''' 18日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day18() As String
            Get
                Return m_Reservation_amount_day18
            End Get
        End Property
        ''' <summary>
        ''' 19日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day19() As String
            Get
                Return m_Reservation_amount_day19
            End Get
        End Property
        ''' <summary>
        ''' 20日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day20() As String
            Get
                Return m_Reservation_amount_day20
            End Get
        End Property
        ''' <summary>
        ''' 21日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day21() As String
            Get
                Return m_Reservation_amount_day21
            End Get
        End Property
        ''' <summary>
        ''' 22日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day22() As String
            Get
                Return m_Reservation_amount_day22
            End Get
        End Property
        ''' <summary>
        ''' 23日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day23() As String
            Get
                Return m_Reservation_amount_day23
            End Get
        End Property
        ''' <summary>
        ''' 24日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day24() As String
            Get
                Return m_Reservation_amount_day24
            End Get
        End Property
        ''' <summary>
        ''' 25日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day25() As String
            Get
                Return m_Reservation_amount_day25
            End Get
        End Property
        ''' <summary>
        ''' 26日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day26() As String
            Get
                Return m_Reservation_amount_day26
            End Get
        End Property
        ''' <summary>
        ''' 27日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day27() As String
            Get
                Return m_Reservation_amount_day27
            End Get
        End Property
        ''' <summary>
        ''' 28日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day28() As String
            Get
                Return m_Reservation_amount_day28
            End Get
        End Property
        ''' <summary>
        ''' 29日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day29() As String
            Get
                Return m_Reservation_amount_day29
            End Get
        End Property
        ''' <summary>
        ''' 30日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day30() As String
            Get
                Return m_Reservation_amount_day30
            End Get
        End Property
        ''' <summary>
        ''' 31日の予約客数
        ''' </summary>
        Public Shared ReadOnly Property Reservation_amount_day31() As String
            Get
                ' Returns "Reservation_amount_day31", the last day name; there is no day0 or day32
                ' property.
                Return m_Reservation_amount_day31
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                ' Whatever wording its summary uses, this getter returns exactly the literal
                ' "Base_id".
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state", the last name in the class. Adding a name here means
                ' adding both a field and a matching getter.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
