Namespace Columns
''' <summary>
''' Column names of a reservation layout item. It has twenty numbered Item_show_flag columns and
''' twenty numbered Item_seq columns, plus the layout and room ids.
''' </summary>
Public NotInheritable Class Reservation_layout_item
    ''' <summary>
    ''' The only constructor is private, so the class is never instantiated; callers reach every
    ''' name only through the Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Reservation_layout_item_id is the key name of the item itself. It is a different string from
    ''' Reservation_layout_id, which names the layout.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_layout_item_id As String
        Get
            Return m_Reservation_layout_item_id
        End Get
    End Property
    ''' <summary>
    ''' Like every field here, it is set once by its initializer before any Shared member is read,
    ''' so the getter never returns Nothing.
    ''' </summary>
    Private Shared m_Reservation_layout_item_id As String = "Reservation_layout_item_id"
    
    Public Shared ReadOnly Property Reservation_layout_id As String
        Get
            Return m_Reservation_layout_id
        End Get
    End Property
    ''' <summary>
    ''' Reservation_layout_id has the same string as the key in Reservation_layout.
    ''' </summary>
    Private Shared m_Reservation_layout_id As String = "Reservation_layout_id"
    
    Public Shared ReadOnly Property Exam_room_id As String
        Get
            Return m_Exam_room_id
        End Get
    End Property
    ''' <summary>
    ''' The string is Exam_room_id, not the Room_id used in Reservation_line and the calendar view.
    ''' The two names do not match.
    ''' </summary>
    Private Shared m_Exam_room_id As String = "Exam_room_id"
    
    ''' <summary>
    ''' Item_show_flag1 to Item_show_flag20 run without a gap and have no 0. If a name is built as
    ''' "Item_show_flag" plus a number, only 1 to 20 match a column listed here. Adding a 21st needs
    ''' a new property and field.
    ''' </summary>
    Public Shared ReadOnly Property Item_show_flag1 As String
        Get
            Return m_Item_show_flag1
        End Get
    End Property
    ''' <summary>
    ''' Each numbered property returns a string whose trailing number equals the number in its own
    ''' name. For example, Item_show_flag7 returns "Item_show_flag7", so a number n picks the same
    ''' column whether it is reached by property or by "Item_show_flag" &amp; n.
    ''' </summary>
    Private Shared m_Item_show_flag1 As String = "Item_show_flag1"
    
    Public Shared ReadOnly Property Item_show_flag2 As String
        Get
            Return m_Item_show_flag2
        End Get
    End Property
    Private Shared m_Item_show_flag2 As String = "Item_show_flag2"
    
    Public Shared ReadOnly Property Item_show_flag3 As String
        Get
            Return m_Item_show_flag3
        End Get
    End Property
    Private Shared m_Item_show_flag3 As String = "Item_show_flag3"
    
    Public Shared ReadOnly Property Item_show_flag4 As String
        Get
            Return m_Item_show_flag4
        End Get
    End Property
    Private Shared m_Item_show_flag4 As String = "Item_show_flag4"
    
    Public Shared ReadOnly Property Item_show_flag5 As String
        Get
            Return m_Item_show_flag5
        End Get
    End Property
    Private Shared m_Item_show_flag5 As String = "Item_show_flag5"
    
    Public Shared ReadOnly Property Item_show_flag6 As String
        Get
            Return m_Item_show_flag6
        End Get
    End Property
    Private Shared m_Item_show_flag6 As String = "Item_show_flag6"
    
    Public Shared ReadOnly Property Item_show_flag7 As String
        Get
            Return m_Item_show_flag7
        End Get
    End Property
    Private Shared m_Item_show_flag7 As String = "Item_show_flag7"
    
    Public Shared ReadOnly Property Item_show_flag8 As String
        Get
            Return m_Item_show_flag8
        End Get
    End Property
    Private Shared m_Item_show_flag8 As String = "Item_show_flag8"
    
    Public Shared ReadOnly Property Item_show_flag9 As String
        Get
            Return m_Item_show_flag9
        End Get
    End Property
    Private Shared m_Item_show_flag9 As String = "Item_show_flag9"
    
    Public Shared ReadOnly Property Item_show_flag10 As String
        Get
            Return m_Item_show_flag10
        End Get
    End Property
    ''' <summary>
    ''' From Item_show_flag10 on, the suffix has two digits. A name padded to a fixed width, such as
    ''' Item_show_flag07, matches no string here.
    ''' </summary>
    Private Shared m_Item_show_flag10 As String = "Item_show_flag10"
    
    Public Shared ReadOnly Property Item_show_flag11 As String
        Get
            Return m_Item_show_flag11
        End Get
    End Property
    Private Shared m_Item_show_flag11 As String = "Item_show_flag11"
    
    Public Shared ReadOnly Property Item_show_flag12 As String
        Get
            Return m_Item_show_flag12
        End Get
    End Property
    Private Shared m_Item_show_flag12 As String = "Item_show_flag12"
    
    Public Shared ReadOnly Property Item_show_flag13 As String
        Get
            Return m_Item_show_flag13
        End Get
    End Property
    Private Shared m_Item_show_flag13 As String = "Item_show_flag13"
    
    Public Shared ReadOnly Property Item_show_flag14 As String
        Get
            Return m_Item_show_flag14
        End Get
    End Property
    Private Shared m_Item_show_flag14 As String = "Item_show_flag14"
    
    Public Shared ReadOnly Property Item_show_flag15 As String
        Get
            Return m_Item_show_flag15
        End Get
    End Property
    Private Shared m_Item_show_flag15 As String = "Item_show_flag15"
    
    Public Shared ReadOnly Property Item_show_flag16 As String
        Get
            Return m_Item_show_flag16
        End Get
    End Property
    Private Shared m_Item_show_flag16 As String = "Item_show_flag16"
    
    Public Shared ReadOnly Property Item_show_flag17 As String
        Get
            Return m_Item_show_flag17
        End Get
    End Property
    Private Shared m_Item_show_flag17 As String = "Item_show_flag17"
    
    Public Shared ReadOnly Property Item_show_flag18 As String
        Get
            Return m_Item_show_flag18
        End Get
    End Property
    Private Shared m_Item_show_flag18 As String = "Item_show_flag18"
    
    Public Shared ReadOnly Property Item_show_flag19 As String
        Get
            Return m_Item_show_flag19
        End Get
    End Property
    Private Shared m_Item_show_flag19 As String = "Item_show_flag19"
    
    Public Shared ReadOnly Property Item_show_flag20 As String
        Get
            Return m_Item_show_flag20
        End Get
    End Property
    ''' <summary>
    ''' Item_show_flag20 ends the set. A loop For n = 1 To 20 builds every flag name here once,
    ''' while starting at 0 or ending at 21 builds one name with no property behind it.
    ''' </summary>
    Private Shared m_Item_show_flag20 As String = "Item_show_flag20"
    
    ''' <summary>
    ''' View_mode and Zero_suppression_flg sit between the two numbered sets. Neither belongs to
    ''' either numbering.
    ''' </summary>
    Public Shared ReadOnly Property View_mode As String
        Get
            Return m_View_mode
        End Get
    End Property
    Private Shared m_View_mode As String = "View_mode"
    
    ''' <summary>
    ''' This name ends in "flg", unlike the "_flag" columns elsewhere. The string must keep that
    ''' spelling or it no longer names the column.
    ''' </summary>
    Public Shared ReadOnly Property Zero_suppression_flg As String
        Get
            Return m_Zero_suppression_flg
        End Get
    End Property
    Private Shared m_Zero_suppression_flg As String = "Zero_suppression_flg"
    
    ''' <summary>
    ''' Item_seq1 to Item_seq20 cover the same range as Item_show_flag1 to Item_show_flag20. Pairing
    ''' the two sets by number holds only while both keep 1 to 20.
    ''' </summary>
    Public Shared ReadOnly Property Item_seq1 As String
        Get
            Return m_Item_seq1
        End Get
    End Property
    ''' <summary>
    ''' The Item_seq names follow the same rule as the flags: Item_seq12 returns "Item_seq12". So
    ''' "Item_seq" &amp; n and "Item_show_flag" &amp; n, with the same n, give the two names for one
    ''' number.
    ''' </summary>
    Private Shared m_Item_seq1 As String = "Item_seq1"
    
    Public Shared ReadOnly Property Item_seq2 As String
        Get
            Return m_Item_seq2
        End Get
    End Property
    Private Shared m_Item_seq2 As String = "Item_seq2"
    
    Public Shared ReadOnly Property Item_seq3 As String
        Get
            Return m_Item_seq3
        End Get
    End Property
    Private Shared m_Item_seq3 As String = "Item_seq3"
    
    Public Shared ReadOnly Property Item_seq4 As String
        Get
            Return m_Item_seq4
        End Get
    End Property
    Private Shared m_Item_seq4 As String = "Item_seq4"
    
    Public Shared ReadOnly Property Item_seq5 As String
        Get
            Return m_Item_seq5
        End Get
    End Property
    Private Shared m_Item_seq5 As String = "Item_seq5"
    
    Public Shared ReadOnly Property Item_seq6 As String
        Get
            Return m_Item_seq6
        End Get
    End Property
    Private Shared m_Item_seq6 As String = "Item_seq6"
    
    Public Shared ReadOnly Property Item_seq7 As String
        Get
            Return m_Item_seq7
        End Get
    End Property
    Private Shared m_Item_seq7 As String = "Item_seq7"
    
    Public Shared ReadOnly Property Item_seq8 As String
        Get
            Return m_Item_seq8
        End Get
    End Property
    Private Shared m_Item_seq8 As String = "Item_seq8"
    
    Public Shared ReadOnly Property Item_seq9 As String
        Get
            Return m_Item_seq9
        End Get
    End Property
    Private Shared m_Item_seq9 As String = "Item_seq9"
    
    Public Shared ReadOnly Property Item_seq10 As String
        Get
            Return m_Item_seq10
        End Get
    End Property
    ''' <summary>
    ''' As with the flags, the suffix grows to two digits at Item_seq10. Zero-padded forms such as
    ''' Item_seq05 are not among these strings.
    ''' </summary>
    Private Shared m_Item_seq10 As String = "Item_seq10"
    
    Public Shared ReadOnly Property Item_seq11 As String
        Get
            Return m_Item_seq11
        End Get
    End Property
    Private Shared m_Item_seq11 As String = "Item_seq11"
    
    Public Shared ReadOnly Property Item_seq12 As String
        Get
            Return m_Item_seq12
        End Get
    End Property
    Private Shared m_Item_seq12 As String = "Item_seq12"
    
    Public Shared ReadOnly Property Item_seq13 As String
        Get
            Return m_Item_seq13
        End Get
    End Property
    Private Shared m_Item_seq13 As String = "Item_seq13"
    
    Public Shared ReadOnly Property Item_seq14 As String
        Get
            Return m_Item_seq14
        End Get
    End Property
    Private Shared m_Item_seq14 As String = "Item_seq14"
    
    Public Shared ReadOnly Property Item_seq15 As String
        Get
            Return m_Item_seq15
        End Get
    End Property
    Private Shared m_Item_seq15 As String = "Item_seq15"
    
    Public Shared ReadOnly Property Item_seq16 As String
        Get
            Return m_Item_seq16
        End Get
    End Property
    Private Shared m_Item_seq16 As String = "Item_seq16"
    
    Public Shared ReadOnly Property Item_seq17 As String
        Get
            Return m_Item_seq17
        End Get
    End Property
    Private Shared m_Item_seq17 As String = "Item_seq17"
    
    Public Shared ReadOnly Property Item_seq18 As String
        Get
            Return m_Item_seq18
        End Get
    End Property
    Private Shared m_Item_seq18 As String = "Item_seq18"
    
    Public Shared ReadOnly Property Item_seq19 As String
        Get
            Return m_Item_seq19
        End Get
    End Property
    Private Shared m_Item_seq19 As String = "Item_seq19"
    
    Public Shared ReadOnly Property Item_seq20 As String
        Get
            Return m_Item_seq20
        End Get
    End Property
    ''' <summary>
    ''' Item_seq20 closes the set, and its pair is Item_show_flag20. Nothing in this class ties the
    ''' two together beyond their shared number.
    ''' </summary>
    Private Shared m_Item_seq20 As String = "Item_seq20"
    
    ''' <summary>
    ''' The audit columns follow the numbered sets and use the same strings as every other class
    ''' here.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id has the same text as Base_id in Reservation_layout, so both layout classes give one
    ''' name for it.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' Data_state is the last name here. Its text equals Data_state in the other four classes,
    ''' though each class keeps a separate field for it.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
