Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Settings for one exam room within one layout: 20 numbered show flags, 20 numbered sequence
''' values, a view mode and a zero-suppression flag. Nothing here enforces a single row per room and
''' layout. It is Serializable, so every field type must stay serializable.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Reservation_layout_item
    Inherits Model

#Region " Class Member Declarations "
    ''' <summary>
    ''' Backing field for both Reservation_layout_item_id and PrimaryID; that property's setter,
    ''' also used by the constructor, is the only writer.
    ''' </summary>
    Private m_Reservation_layout_item_id As Int32
    ''' <summary>
    ''' Points at a Reservation_layout by its Reservation_layout_id; nothing here checks that the
    ''' layout exists or that its Base_id matches this row's Base_id.
    ''' </summary>
    Private m_Reservation_layout_id As Int32
    ''' <summary>
    ''' Stored without a check, so an item can be built for a room id that matches no room; the
    ''' parameterless constructor leaves it at 0.
    ''' </summary>
    Private m_Exam_room_id As Int32
    ''' <summary>
    ''' The twenty flags are separate fields, not an array, so code that walks them must name each
    ''' one. A 21st item needs a field, a constructor parameter, an assignment and a property, and
    ''' the same again for its sequence value.
    ''' </summary>
    Private m_Item_show_flag1 As Boolean
    ''' <summary>
    ''' Flags 2 to 19 follow the same pattern as flag 1; each is independent, so any mix of shown
    ''' and hidden items is stored.
    ''' </summary>
    Private m_Item_show_flag2 As Boolean
    Private m_Item_show_flag3 As Boolean
    Private m_Item_show_flag4 As Boolean
    Private m_Item_show_flag5 As Boolean
    Private m_Item_show_flag6 As Boolean
    Private m_Item_show_flag7 As Boolean
    Private m_Item_show_flag8 As Boolean
    Private m_Item_show_flag9 As Boolean
    Private m_Item_show_flag10 As Boolean
    Private m_Item_show_flag11 As Boolean
    Private m_Item_show_flag12 As Boolean
    Private m_Item_show_flag13 As Boolean
    Private m_Item_show_flag14 As Boolean
    Private m_Item_show_flag15 As Boolean
    Private m_Item_show_flag16 As Boolean
    Private m_Item_show_flag17 As Boolean
    Private m_Item_show_flag18 As Boolean
    Private m_Item_show_flag19 As Boolean
    ''' <summary>
    ''' Item_show_flag20 is the highest slot; numbering starts at 1, so the flag for item n is
    ''' Item_show_flag followed by n with no offset, and there is no slot 0.
    ''' </summary>
    Private m_Item_show_flag20 As Boolean
    ''' <summary>
    ''' View_mode is one CalendarViewMode per row; any value of its underlying integer type is
    ''' stored, including one outside the declared members.
    ''' </summary>
    Private m_View_mode As CalendarViewMode
    ''' <summary>
    ''' Spelled with "flg", unlike the Item_show_flag names; the property and constructor parameter
    ''' use the same spelling, so a search for "flag" misses this member.
    ''' </summary>
    Private m_Zero_suppression_flg As Boolean
    ''' <summary>
    ''' Item_seqN shares its number with Item_show_flagN. Nothing checks the values for range or
    ''' duplicates, so two items may carry the same sequence.
    ''' </summary>
    Private m_Item_seq1 As Int32
    ''' <summary>
    ''' Sorting the twenty items by these values with a stable sort keeps ties in item-number order:
    ''' Item_seq1 = 2, Item_seq2 = 1, Item_seq3 = 2 gives items 2, 1, 3.
    ''' </summary>
    Private m_Item_seq2 As Int32
    Private m_Item_seq3 As Int32
    Private m_Item_seq4 As Int32
    Private m_Item_seq5 As Int32
    Private m_Item_seq6 As Int32
    Private m_Item_seq7 As Int32
    Private m_Item_seq8 As Int32
    Private m_Item_seq9 As Int32
    Private m_Item_seq10 As Int32
    Private m_Item_seq11 As Int32
    Private m_Item_seq12 As Int32
    Private m_Item_seq13 As Int32
    Private m_Item_seq14 As Int32
    Private m_Item_seq15 As Int32
    Private m_Item_seq16 As Int32
    Private m_Item_seq17 As Int32
    Private m_Item_seq18 As Int32
    Private m_Item_seq19 As Int32
    Private m_Item_seq20 As Int32
    ''' <summary>
    ''' Base_id on an item is independent of the Base_id of its layout; nothing keeps them equal.
    ''' </summary>
    Private m_Base_id As Int32
    Private m_Create_date As DateTime
    Private m_Create_user_id As Int32
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Audit fields change only through their own setters or the constructor; editing a flag or
    ''' sequence value does not stamp Update_date or Update_user_id.
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state describes this item row alone; changing it leaves the parent Reservation_layout's
    ''' Data_state unchanged.
    ''' </summary>
    Private m_Data_state As DataState
#End Region


#Region " Constructors "
    ''' <summary>
    ''' Leaves every show flag False and every Item_seq at 0, so all twenty items share one sequence
    ''' value. View_mode is the enum value 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Takes fifty-one positional arguments: three ids, 20 Booleans, View_mode,
    ''' Zero_suppression_flg, 20 Int32 values, then base and audit fields. Swapping two flags or two
    ''' sequence values compiles and moves the setting to another item. Setters are used, so setter
    ''' logic also runs here.
    ''' </summary>
    Public Sub New(ByVal reservation_layout_item_id As Int32, ByVal reservation_layout_id As Int32, ByVal exam_room_id As Int32, ByVal item_show_flag1 As Boolean, ByVal item_show_flag2 As Boolean, ByVal item_show_flag3 As Boolean, ByVal item_show_flag4 As Boolean, ByVal item_show_flag5 As Boolean, ByVal item_show_flag6 As Boolean, ByVal item_show_flag7 As Boolean, ByVal item_show_flag8 As Boolean, ByVal item_show_flag9 As Boolean, ByVal item_show_flag10 As Boolean, ByVal item_show_flag11 As Boolean, ByVal item_show_flag12 As Boolean, ByVal item_show_flag13 As Boolean, ByVal item_show_flag14 As Boolean, ByVal item_show_flag15 As Boolean, ByVal item_show_flag16 As Boolean, ByVal item_show_flag17 As Boolean, ByVal item_show_flag18 As Boolean, ByVal item_show_flag19 As Boolean, ByVal item_show_flag20 As Boolean, ByVal view_mode As CalendarViewMode, ByVal zero_suppression_flg As Boolean, ByVal item_seq1 As Int32, ByVal item_seq2 As Int32, ByVal item_seq3 As Int32, ByVal item_seq4 As Int32, ByVal item_seq5 As Int32, ByVal item_seq6 As Int32, ByVal item_seq7 As Int32, ByVal item_seq8 As Int32, ByVal item_seq9 As Int32, ByVal item_seq10 As Int32, ByVal item_seq11 As Int32, ByVal item_seq12 As Int32, ByVal item_seq13 As Int32, ByVal item_seq14 As Int32, ByVal item_seq15 As Int32, ByVal item_seq16 As Int32, ByVal item_seq17 As Int32, ByVal item_seq18 As Int32, ByVal item_seq19 As Int32, ByVal item_seq20 As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As DataState)
        ' The three ids come first, the item's own id, then the layout id, then the room id, all
        ' Int32, so a swap among them compiles and attaches the row to a different key, layout or
        ' room.
        Me.Reservation_layout_item_id = reservation_layout_item_id
        Me.Reservation_layout_id = reservation_layout_id
        Me.Exam_room_id = exam_room_id
        ' Item_show_flagN takes the Nth Boolean argument, arguments 4 to 23; the block runs 1 to
        ' 20 without gaps, and a dropped line would leave that flag at False with no error.
        Me.Item_show_flag1 = item_show_flag1
        Me.Item_show_flag2 = item_show_flag2
        Me.Item_show_flag3 = item_show_flag3
        Me.Item_show_flag4 = item_show_flag4
        Me.Item_show_flag5 = item_show_flag5
        Me.Item_show_flag6 = item_show_flag6
        Me.Item_show_flag7 = item_show_flag7
        Me.Item_show_flag8 = item_show_flag8
        Me.Item_show_flag9 = item_show_flag9
        Me.Item_show_flag10 = item_show_flag10
        Me.Item_show_flag11 = item_show_flag11
        Me.Item_show_flag12 = item_show_flag12
        Me.Item_show_flag13 = item_show_flag13
        Me.Item_show_flag14 = item_show_flag14
        Me.Item_show_flag15 = item_show_flag15
        Me.Item_show_flag16 = item_show_flag16
        Me.Item_show_flag17 = item_show_flag17
        Me.Item_show_flag18 = item_show_flag18
        Me.Item_show_flag19 = item_show_flag19
        Me.Item_show_flag20 = item_show_flag20
        ' View_mode (argument 24) and Zero_suppression_flg (argument 25) sit between the two
        ' twenty-value blocks; a caller counting positions must pass over them before the sequence
        ' values.
        Me.View_mode = view_mode
        Me.Zero_suppression_flg = zero_suppression_flg
        ' Item_seq1 is argument 26, since 3 ids, 20 flags, View_mode and Zero_suppression_flg make
        ' 25 before it, so Item_seq20 is argument 45.
        Me.Item_seq1 = item_seq1
        Me.Item_seq2 = item_seq2
        Me.Item_seq3 = item_seq3
        Me.Item_seq4 = item_seq4
        Me.Item_seq5 = item_seq5
        Me.Item_seq6 = item_seq6
        Me.Item_seq7 = item_seq7
        Me.Item_seq8 = item_seq8
        Me.Item_seq9 = item_seq9
        Me.Item_seq10 = item_seq10
        Me.Item_seq11 = item_seq11
        Me.Item_seq12 = item_seq12
        Me.Item_seq13 = item_seq13
        Me.Item_seq14 = item_seq14
        Me.Item_seq15 = item_seq15
        Me.Item_seq16 = item_seq16
        Me.Item_seq17 = item_seq17
        Me.Item_seq18 = item_seq18
        Me.Item_seq19 = item_seq19
        Me.Item_seq20 = item_seq20
        ' Base_id is argument 46, the four audit values take 47 to 50, and Data_state is 51, the
        ' last.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region


#Region " Class Property Declarations "
    ''' <summary>
    ''' Only this property carries the key attribute (primary key, identity, not nullable).
    ''' Reservation_layout_id and Exam_room_id carry none, so tooling sees a single key column.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Reservation_layout_item_id() As Int32
        Get
            Return m_Reservation_layout_item_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_layout_item_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Changing this moves the room's settings to another layout; the old layout simply loses the
    ''' row, with no check on either side.
    ''' </summary>
    Public Property Reservation_layout_id() As Int32
        Get
            Return m_Reservation_layout_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_layout_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Changing Exam_room_id re-targets every flag and sequence value on this row to the new room
    ''' at once, since none of them names a room itself.
    ''' </summary>
    Public Property Exam_room_id() As Int32
        Get
            Return m_Exam_room_id
        End Get
        Set(ByVal Value As Int32)
            m_Exam_room_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Each flag pairs with the Item_seq property of the same number; setting one never changes the
    ''' other, so hiding an item leaves its sequence value in place.
    ''' </summary>
    Public Property Item_show_flag1() As Boolean
        Get
            Return m_Item_show_flag1
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag1 = Value
        End Set
    End Property
    Public Property Item_show_flag2() As Boolean
        Get
            Return m_Item_show_flag2
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag2 = Value
        End Set
    End Property
    Public Property Item_show_flag3() As Boolean
        Get
            Return m_Item_show_flag3
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag3 = Value
        End Set
    End Property
    Public Property Item_show_flag4() As Boolean
        Get
            Return m_Item_show_flag4
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag4 = Value
        End Set
    End Property
    Public Property Item_show_flag5() As Boolean
        Get
            Return m_Item_show_flag5
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag5 = Value
        End Set
    End Property
    Public Property Item_show_flag6() As Boolean
        Get
            Return m_Item_show_flag6
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag6 = Value
        End Set
    End Property
    Public Property Item_show_flag7() As Boolean
        Get
            Return m_Item_show_flag7
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag7 = Value
        End Set
    End Property
    Public Property Item_show_flag8() As Boolean
        Get
            Return m_Item_show_flag8
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag8 = Value
        End Set
    End Property
    Public Property Item_show_flag9() As Boolean
        Get
            Return m_Item_show_flag9
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag9 = Value
        End Set
    End Property
    Public Property Item_show_flag10() As Boolean
        Get
            Return m_Item_show_flag10
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag10 = Value
        End Set
    End Property
    Public Property Item_show_flag11() As Boolean
        Get
            Return m_Item_show_flag11
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag11 = Value
        End Set
    End Property
    Public Property Item_show_flag12() As Boolean
        Get
            Return m_Item_show_flag12
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag12 = Value
        End Set
    End Property
    Public Property Item_show_flag13() As Boolean
        Get
            Return m_Item_show_flag13
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag13 = Value
        End Set
    End Property
    Public Property Item_show_flag14() As Boolean
        Get
            Return m_Item_show_flag14
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag14 = Value
        End Set
    End Property
    Public Property Item_show_flag15() As Boolean
        Get
            Return m_Item_show_flag15
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag15 = Value
        End Set
    End Property
    Public Property Item_show_flag16() As Boolean
        Get
            Return m_Item_show_flag16
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag16 = Value
        End Set
    End Property
    Public Property Item_show_flag17() As Boolean
        Get
            Return m_Item_show_flag17
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag17 = Value
        End Set
    End Property
    Public Property Item_show_flag18() As Boolean
        Get
            Return m_Item_show_flag18
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag18 = Value
        End Set
    End Property
    Public Property Item_show_flag19() As Boolean
        Get
            Return m_Item_show_flag19
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag19 = Value
        End Set
    End Property
    ''' <summary>
    ''' No property reports how many items are shown; a caller counts True values across all twenty
    ''' flags by name.
    ''' </summary>
    Public Property Item_show_flag20() As Boolean
        Get
            Return m_Item_show_flag20
        End Get
        Set(ByVal Value As Boolean)
            m_Item_show_flag20 = Value
        End Set
    End Property
    ''' <summary>
    ''' Applies to the whole row, not to one numbered item; every item for this room and layout
    ''' shares this View_mode.
    ''' </summary>
    Public Property View_mode() As CalendarViewMode
        Get
            Return m_View_mode
        End Get
        Set(ByVal Value As CalendarViewMode)
            m_View_mode = Value
        End Set
    End Property
    ''' <summary>
    ''' One value for the whole row, not per numbered item.
    ''' </summary>
    Public Property Zero_suppression_flg() As Boolean
        Get
            Return m_Zero_suppression_flg
        End Get
        Set(ByVal Value As Boolean)
            m_Zero_suppression_flg = Value
        End Set
    End Property
    ''' <summary>
    ''' There is no indexer; reading item n by number needs the twenty names or a late-bound call
    ''' such as CallByName(item, "Item_seq" &amp; n, CallType.Get), which for n = 7 reads Item_seq7.
    ''' </summary>
    Public Property Item_seq1() As Int32
        Get
            Return m_Item_seq1
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq1 = Value
        End Set
    End Property
    Public Property Item_seq2() As Int32
        Get
            Return m_Item_seq2
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq2 = Value
        End Set
    End Property
    Public Property Item_seq3() As Int32
        Get
            Return m_Item_seq3
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq3 = Value
        End Set
    End Property
    Public Property Item_seq4() As Int32
        Get
            Return m_Item_seq4
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq4 = Value
        End Set
    End Property
    Public Property Item_seq5() As Int32
        Get
            Return m_Item_seq5
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq5 = Value
        End Set
    End Property
    Public Property Item_seq6() As Int32
        Get
            Return m_Item_seq6
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq6 = Value
        End Set
    End Property
    Public Property Item_seq7() As Int32
        Get
            Return m_Item_seq7
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq7 = Value
        End Set
    End Property
    Public Property Item_seq8() As Int32
        Get
            Return m_Item_seq8
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq8 = Value
        End Set
    End Property
    Public Property Item_seq9() As Int32
        Get
            Return m_Item_seq9
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq9 = Value
        End Set
    End Property
    Public Property Item_seq10() As Int32
        Get
            Return m_Item_seq10
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq10 = Value
        End Set
    End Property
    Public Property Item_seq11() As Int32
        Get
            Return m_Item_seq11
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq11 = Value
        End Set
    End Property
    Public Property Item_seq12() As Int32
        Get
            Return m_Item_seq12
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq12 = Value
        End Set
    End Property
    Public Property Item_seq13() As Int32
        Get
            Return m_Item_seq13
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq13 = Value
        End Set
    End Property
    Public Property Item_seq14() As Int32
        Get
            Return m_Item_seq14
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq14 = Value
        End Set
    End Property
    Public Property Item_seq15() As Int32
        Get
            Return m_Item_seq15
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq15 = Value
        End Set
    End Property
    Public Property Item_seq16() As Int32
        Get
            Return m_Item_seq16
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq16 = Value
        End Set
    End Property
    Public Property Item_seq17() As Int32
        Get
            Return m_Item_seq17
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq17 = Value
        End Set
    End Property
    Public Property Item_seq18() As Int32
        Get
            Return m_Item_seq18
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq18 = Value
        End Set
    End Property
    Public Property Item_seq19() As Int32
        Get
            Return m_Item_seq19
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq19 = Value
        End Set
    End Property
    ''' <summary>
    ''' Item_seq20 is the last slot; a late-bound call for "Item_seq21" finds no such member and
    ''' fails at run time.
    ''' </summary>
    Public Property Item_seq20() As Int32
        Get
            Return m_Item_seq20
        End Get
        Set(ByVal Value As Int32)
            m_Item_seq20 = Value
        End Set
    End Property
    Public Property Base_id() As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date can be overwritten through this setter at any time; nothing here keeps it fixed
    ''' after the row is created.
    ''' </summary>
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    Public Property Create_user_id() As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    Public Property Update_user_id() As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any DataState value; nothing here checks the new state against the old
    ''' one.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " Class Method Declarations "
    ''' <summary>
    ''' Reads the same backing field as Reservation_layout_item_id, so the two always agree.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns the item id, not Reservation_layout_id or Exam_room_id, so two items for the
            ' same layout and room still report different PrimaryID values.
            Return m_Reservation_layout_item_id
        End Get
    End Property

#End Region

End Class

End Namespace
