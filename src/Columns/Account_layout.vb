' Supplies name strings as shared read-only properties, each returning a private shared field
' initialized to the member's own name. Thirty numbered Item_show_flag members make up most of the
' class, followed by the same six names, Base_id through Data_state, that the other two classes in
' this namespace carry. No code here writes the fields after initialization, so each value stays
' fixed. The private constructor leaves the type usable only through its shared members.
Namespace Columns
''' <summary>
''' NotInheritable plus the private constructor mean this type is neither subclassed nor
''' instantiated, and is only read through its shared properties.
''' </summary>
Public NotInheritable Class Account_layout
    ''' <summary>
    ''' The constructor is empty and private, so New Account_layout is rejected outside the class.
    ''' With only Shared members, an instance would hold nothing.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Like every member below, this getter has no setter and simply returns the backing field.
    ''' Readers therefore always get the initializer's text.
    ''' </summary>
    Public Shared ReadOnly Property Account_layout_id() As String
        Get
            Return m_Account_layout_id
        End Get
    End Property
    Private Shared m_Account_layout_id As String = "Account_layout_id"
    ''' <summary>
    ''' The literal keeps the exact spelling and casing of the member name. A text lookup must use
    ''' "Layout_kbn" verbatim.
    ''' </summary>
    Public Shared ReadOnly Property Layout_kbn() As String
        Get
            Return m_Layout_kbn
        End Get
    End Property
    Private Shared m_Layout_kbn As String = "Layout_kbn"
    ''' <summary>
    ''' Item_show_flag1 through Item_show_flag30 are thirty separate property-and-field pairs, with
    ''' no array or indexer linking them. Code that picks a flag by number must map the number to
    ''' the member itself. For example, 7 maps to Item_show_flag7, which returns "Item_show_flag7".
    ''' </summary>
    Public Shared ReadOnly Property Item_show_flag1() As String
        Get
            Return m_Item_show_flag1
        End Get
    End Property
    Private Shared m_Item_show_flag1 As String = "Item_show_flag1"
    Public Shared ReadOnly Property Item_show_flag2() As String
        Get
            Return m_Item_show_flag2
        End Get
    End Property
    Private Shared m_Item_show_flag2 As String = "Item_show_flag2"
    Public Shared ReadOnly Property Item_show_flag3() As String
        Get
            Return m_Item_show_flag3
        End Get
    End Property
    Private Shared m_Item_show_flag3 As String = "Item_show_flag3"
    Public Shared ReadOnly Property Item_show_flag4() As String
        Get
            Return m_Item_show_flag4
        End Get
    End Property
    Private Shared m_Item_show_flag4 As String = "Item_show_flag4"
    Public Shared ReadOnly Property Item_show_flag5() As String
        Get
            Return m_Item_show_flag5
        End Get
    End Property
    Private Shared m_Item_show_flag5 As String = "Item_show_flag5"
    Public Shared ReadOnly Property Item_show_flag6() As String
        Get
            Return m_Item_show_flag6
        End Get
    End Property
    Private Shared m_Item_show_flag6 As String = "Item_show_flag6"
    Public Shared ReadOnly Property Item_show_flag7() As String
        Get
            Return m_Item_show_flag7
        End Get
    End Property
    Private Shared m_Item_show_flag7 As String = "Item_show_flag7"
    Public Shared ReadOnly Property Item_show_flag8() As String
        Get
            Return m_Item_show_flag8
        End Get
    End Property
    Private Shared m_Item_show_flag8 As String = "Item_show_flag8"
    Public Shared ReadOnly Property Item_show_flag9() As String
        Get
            Return m_Item_show_flag9
        End Get
    End Property
    Private Shared m_Item_show_flag9 As String = "Item_show_flag9"
    Public Shared ReadOnly Property Item_show_flag10() As String
        Get
            Return m_Item_show_flag10
        End Get
    End Property
    ''' <summary>
    ''' From 10 onward the suffix has two digits. A prefix test for "Item_show_flag1" therefore also
    ''' matches "Item_show_flag10" through "Item_show_flag19", so exact comparison is needed to tell
    ''' slot 1 apart from them.
    ''' </summary>
    Private Shared m_Item_show_flag10 As String = "Item_show_flag10"
    Public Shared ReadOnly Property Item_show_flag11() As String
        Get
            Return m_Item_show_flag11
        End Get
    End Property
    Private Shared m_Item_show_flag11 As String = "Item_show_flag11"
    Public Shared ReadOnly Property Item_show_flag12() As String
        Get
            Return m_Item_show_flag12
        End Get
    End Property
    Private Shared m_Item_show_flag12 As String = "Item_show_flag12"
    Public Shared ReadOnly Property Item_show_flag13() As String
        Get
            Return m_Item_show_flag13
        End Get
    End Property
    Private Shared m_Item_show_flag13 As String = "Item_show_flag13"
    Public Shared ReadOnly Property Item_show_flag14() As String
        Get
            Return m_Item_show_flag14
        End Get
    End Property
    Private Shared m_Item_show_flag14 As String = "Item_show_flag14"
    Public Shared ReadOnly Property Item_show_flag15() As String
        Get
            Return m_Item_show_flag15
        End Get
    End Property
    Private Shared m_Item_show_flag15 As String = "Item_show_flag15"
    Public Shared ReadOnly Property Item_show_flag16() As String
        Get
            Return m_Item_show_flag16
        End Get
    End Property
    Private Shared m_Item_show_flag16 As String = "Item_show_flag16"
    Public Shared ReadOnly Property Item_show_flag17() As String
        Get
            Return m_Item_show_flag17
        End Get
    End Property
    Private Shared m_Item_show_flag17 As String = "Item_show_flag17"
    Public Shared ReadOnly Property Item_show_flag18() As String
        Get
            Return m_Item_show_flag18
        End Get
    End Property
    Private Shared m_Item_show_flag18 As String = "Item_show_flag18"
    Public Shared ReadOnly Property Item_show_flag19() As String
        Get
            Return m_Item_show_flag19
        End Get
    End Property
    Private Shared m_Item_show_flag19 As String = "Item_show_flag19"
    Public Shared ReadOnly Property Item_show_flag20() As String
        Get
            Return m_Item_show_flag20
        End Get
    End Property
    ''' <summary>
    ''' Slot 20 ends in "20", not "2", so "Item_show_flag2" and "Item_show_flag20" are distinct
    ''' strings even though one starts with the other.
    ''' </summary>
    Private Shared m_Item_show_flag20 As String = "Item_show_flag20"
    Public Shared ReadOnly Property Item_show_flag21() As String
        Get
            Return m_Item_show_flag21
        End Get
    End Property
    Private Shared m_Item_show_flag21 As String = "Item_show_flag21"
    Public Shared ReadOnly Property Item_show_flag22() As String
        Get
            Return m_Item_show_flag22
        End Get
    End Property
    Private Shared m_Item_show_flag22 As String = "Item_show_flag22"
    Public Shared ReadOnly Property Item_show_flag23() As String
        Get
            Return m_Item_show_flag23
        End Get
    End Property
    Private Shared m_Item_show_flag23 As String = "Item_show_flag23"
    Public Shared ReadOnly Property Item_show_flag24() As String
        Get
            Return m_Item_show_flag24
        End Get
    End Property
    Private Shared m_Item_show_flag24 As String = "Item_show_flag24"
    Public Shared ReadOnly Property Item_show_flag25() As String
        Get
            Return m_Item_show_flag25
        End Get
    End Property
    Private Shared m_Item_show_flag25 As String = "Item_show_flag25"
    Public Shared ReadOnly Property Item_show_flag26() As String
        Get
            Return m_Item_show_flag26
        End Get
    End Property
    Private Shared m_Item_show_flag26 As String = "Item_show_flag26"
    Public Shared ReadOnly Property Item_show_flag27() As String
        Get
            Return m_Item_show_flag27
        End Get
    End Property
    Private Shared m_Item_show_flag27 As String = "Item_show_flag27"
    Public Shared ReadOnly Property Item_show_flag28() As String
        Get
            Return m_Item_show_flag28
        End Get
    End Property
    Private Shared m_Item_show_flag28 As String = "Item_show_flag28"
    Public Shared ReadOnly Property Item_show_flag29() As String
        Get
            Return m_Item_show_flag29
        End Get
    End Property
    Private Shared m_Item_show_flag29 As String = "Item_show_flag29"
    Public Shared ReadOnly Property Item_show_flag30() As String
        Get
            Return m_Item_show_flag30
        End Get
    End Property
    ''' <summary>
    ''' Slot 30 is the last one. A thirty-first flag would need its own property and field, because
    ''' nothing here produces names beyond this point.
    ''' </summary>
    Private Shared m_Item_show_flag30 As String = "Item_show_flag30"
    ''' <summary>
    ''' Base_id through Data_state repeat, with the same literals, in Account_insurance_view and
    ''' Account_line. Any of the three classes therefore returns equal text for these six names.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' This is the final field. Like the others it is never reassigned, so Data_state always
    ''' returns "Data_state".
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
