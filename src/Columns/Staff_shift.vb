Namespace Columns
''' <summary>
''' Column names of the Staff_shift table: a Month column, a Staff_id and thirty-one numbered
''' Shift_id_ columns, plus the Base_id and audit columns.
''' </summary>
Public NotInheritable Class Staff_shift
    ''' <summary>
    ''' Private, so the class cannot be created from outside.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Month is not a Visual Basic keyword, so unlike Staff_shift_view.[Date] this property needs
    ''' no brackets.
    ''' </summary>
    Private Shared m_Month As String = "Month"
    ''' <summary>
    ''' Callers read this as Staff_shift.Month, because the private constructor leaves no instance
    ''' to read it from. The getter hands back m_Month, and no code in this class assigns that
    ''' private field after its initializer, so every call returns the text "Month".
    ''' </summary>
    Public Shared ReadOnly Property Month As String
        Get
            ' Shared field initializers run before any shared member of the class is first used,
            ' so by the time this Get executes m_Month already holds its literal and is not
            ' Nothing.
            Return m_Month
        End Get
    End Property

    ''' <summary>
    ''' Same literal as Staff_shift_view.Data_id.
    ''' </summary>
    Private Shared m_Data_id As String = "Data_id"
    Public Shared ReadOnly Property Data_id As String
        Get
            ' Returns the exact spelling "Data_id", capital D included; a caller that matches
            ' column names case-sensitively depends on this casing staying as written.
            Return m_Data_id
        End Get
    End Property

    Private Shared m_Staff_id As String = "Staff_id"
    ''' <summary>
    ''' Staff_id has the same shape as every property here: a read-only accessor over a private
    ''' shared field that only its initializer sets, so the returned name cannot be changed through
    ''' the property.
    ''' </summary>
    Public Shared ReadOnly Property Staff_id As String
        Get
            Return m_Staff_id
        End Get
    End Property

    ''' <summary>
    ''' Shift_id_1 through Shift_id_31 have no zero padding. "Shift_id_" &amp; n names a property
    ''' here only for n from 1 to 31; n = 7 gives "Shift_id_7", while n = 0 or 32 names nothing.
    ''' Adding a column means adding both a field and a property with the matching number.
    ''' </summary>
    Private Shared m_Shift_id_1 As String = "Shift_id_1"
    ''' <summary>
    ''' Because the suffix is the plain number, ordinal text sorting of these names does not follow
    ''' numeric order: "Shift_id_1" sorts before "Shift_id_10", which sorts before "Shift_id_2".
    ''' Ordering by n rather than by the string keeps 1 through 31 in sequence.
    ''' </summary>
    Public Shared ReadOnly Property Shift_id_1 As String
        Get
            Return m_Shift_id_1
        End Get
    End Property

    Private Shared m_Shift_id_2 As String = "Shift_id_2"
    Public Shared ReadOnly Property Shift_id_2 As String
        Get
            Return m_Shift_id_2
        End Get
    End Property

    Private Shared m_Shift_id_3 As String = "Shift_id_3"
    Public Shared ReadOnly Property Shift_id_3 As String
        Get
            Return m_Shift_id_3
        End Get
    End Property

    Private Shared m_Shift_id_4 As String = "Shift_id_4"
    Public Shared ReadOnly Property Shift_id_4 As String
        Get
            Return m_Shift_id_4
        End Get
    End Property

    Private Shared m_Shift_id_5 As String = "Shift_id_5"
    Public Shared ReadOnly Property Shift_id_5 As String
        Get
            Return m_Shift_id_5
        End Get
    End Property

    Private Shared m_Shift_id_6 As String = "Shift_id_6"
    Public Shared ReadOnly Property Shift_id_6 As String
        Get
            Return m_Shift_id_6
        End Get
    End Property

    Private Shared m_Shift_id_7 As String = "Shift_id_7"
    Public Shared ReadOnly Property Shift_id_7 As String
        Get
            Return m_Shift_id_7
        End Get
    End Property

    Private Shared m_Shift_id_8 As String = "Shift_id_8"
    Public Shared ReadOnly Property Shift_id_8 As String
        Get
            Return m_Shift_id_8
        End Get
    End Property

    Private Shared m_Shift_id_9 As String = "Shift_id_9"
    Public Shared ReadOnly Property Shift_id_9 As String
        Get
            Return m_Shift_id_9
        End Get
    End Property

    ''' <summary>
    ''' This is the first two-digit suffix. "Shift_id_10" through "Shift_id_31" are 11 characters
    ''' long, one more than the 10 characters of "Shift_id_1" through "Shift_id_9", so any
    ''' fixed-width handling of these names has to allow for both lengths.
    ''' </summary>
    Private Shared m_Shift_id_10 As String = "Shift_id_10"
    Public Shared ReadOnly Property Shift_id_10 As String
        Get
            Return m_Shift_id_10
        End Get
    End Property

    Private Shared m_Shift_id_11 As String = "Shift_id_11"
    Public Shared ReadOnly Property Shift_id_11 As String
        Get
            Return m_Shift_id_11
        End Get
    End Property

    Private Shared m_Shift_id_12 As String = "Shift_id_12"
    Public Shared ReadOnly Property Shift_id_12 As String
        Get
            Return m_Shift_id_12
        End Get
    End Property

    Private Shared m_Shift_id_13 As String = "Shift_id_13"
    Public Shared ReadOnly Property Shift_id_13 As String
        Get
            Return m_Shift_id_13
        End Get
    End Property

    Private Shared m_Shift_id_14 As String = "Shift_id_14"
    Public Shared ReadOnly Property Shift_id_14 As String
        Get
            Return m_Shift_id_14
        End Get
    End Property

    Private Shared m_Shift_id_15 As String = "Shift_id_15"
    Public Shared ReadOnly Property Shift_id_15 As String
        Get
            Return m_Shift_id_15
        End Get
    End Property

    Private Shared m_Shift_id_16 As String = "Shift_id_16"
    Public Shared ReadOnly Property Shift_id_16 As String
        Get
            Return m_Shift_id_16
        End Get
    End Property

    Private Shared m_Shift_id_17 As String = "Shift_id_17"
    Public Shared ReadOnly Property Shift_id_17 As String
        Get
            Return m_Shift_id_17
        End Get
    End Property

    Private Shared m_Shift_id_18 As String = "Shift_id_18"
    Public Shared ReadOnly Property Shift_id_18 As String
        Get
            Return m_Shift_id_18
        End Get
    End Property

    Private Shared m_Shift_id_19 As String = "Shift_id_19"
    Public Shared ReadOnly Property Shift_id_19 As String
        Get
            Return m_Shift_id_19
        End Get
    End Property

    ''' <summary>
    ''' As with every numbered property, the number in the property name, the field name and the
    ''' literal agree. Keeping all three in step when editing one is what lets a built name such as
    ''' "Shift_id_" &amp; 20 equal the value this property returns.
    ''' </summary>
    Private Shared m_Shift_id_20 As String = "Shift_id_20"
    Public Shared ReadOnly Property Shift_id_20 As String
        Get
            Return m_Shift_id_20
        End Get
    End Property

    Private Shared m_Shift_id_21 As String = "Shift_id_21"
    Public Shared ReadOnly Property Shift_id_21 As String
        Get
            Return m_Shift_id_21
        End Get
    End Property

    Private Shared m_Shift_id_22 As String = "Shift_id_22"
    Public Shared ReadOnly Property Shift_id_22 As String
        Get
            Return m_Shift_id_22
        End Get
    End Property

    Private Shared m_Shift_id_23 As String = "Shift_id_23"
    Public Shared ReadOnly Property Shift_id_23 As String
        Get
            Return m_Shift_id_23
        End Get
    End Property

    Private Shared m_Shift_id_24 As String = "Shift_id_24"
    Public Shared ReadOnly Property Shift_id_24 As String
        Get
            Return m_Shift_id_24
        End Get
    End Property

    Private Shared m_Shift_id_25 As String = "Shift_id_25"
    Public Shared ReadOnly Property Shift_id_25 As String
        Get
            Return m_Shift_id_25
        End Get
    End Property

    Private Shared m_Shift_id_26 As String = "Shift_id_26"
    Public Shared ReadOnly Property Shift_id_26 As String
        Get
            Return m_Shift_id_26
        End Get
    End Property

    Private Shared m_Shift_id_27 As String = "Shift_id_27"
    Public Shared ReadOnly Property Shift_id_27 As String
        Get
            Return m_Shift_id_27
        End Get
    End Property

    Private Shared m_Shift_id_28 As String = "Shift_id_28"
    Public Shared ReadOnly Property Shift_id_28 As String
        Get
            Return m_Shift_id_28
        End Get
    End Property

    Private Shared m_Shift_id_29 As String = "Shift_id_29"
    Public Shared ReadOnly Property Shift_id_29 As String
        Get
            Return m_Shift_id_29
        End Get
    End Property

    ''' <summary>
    ''' Nothing in this class links the numbered names to the Month column. Any rule about which of
    ''' Shift_id_29 to Shift_id_31 a row uses is not enforced here.
    ''' </summary>
    Private Shared m_Shift_id_30 As String = "Shift_id_30"
    Public Shared ReadOnly Property Shift_id_30 As String
        Get
            Return m_Shift_id_30
        End Get
    End Property

    ''' <summary>
    ''' Last numbered shift column. No Shift_id_32 exists, so a loop over these names must stop at
    ''' 31.
    ''' </summary>
    Private Shared m_Shift_id_31 As String = "Shift_id_31"
    ''' <summary>
    ''' With n = 31 the concatenation "Shift_id_" &amp; n gives "Shift_id_31", matching this
    ''' property. The 31 numbered names, plus Month, Data_id, Staff_id, Base_id and the five audit
    ''' names, make 40 names in the class.
    ''' </summary>
    Public Shared ReadOnly Property Shift_id_31 As String
        Get
            Return m_Shift_id_31
        End Get
    End Property

    ''' <summary>
    ''' Base_id and the audit columns below use the same literals as the other table classes.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' Base_id follows the same private-field-plus-getter shape, and its value stays "Base_id" for
    ''' the life of the program.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' Returns "Create_date". Like the other audit names, the class only supplies the column text
    ''' and neither sets nor checks any value stored in that column.
    ''' </summary>
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"
    ''' <summary>
    ''' Returns "Create_user_id", spelled with the same underscore-separated pattern as Staff_id and
    ''' the other identifier names.
    ''' </summary>
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"
    ''' <summary>
    ''' Returns "Update_date". The class puts no ordering between this name and Create_date; it only
    ''' holds the two strings.
    ''' </summary>
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' Returns "Update_user_id", fixed by its initializer like every other name in the class.
    ''' </summary>
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Data_state is the last name in the class. Adding a column after it needs both a new private
    ''' shared field with its literal and a matching read-only property, since callers reach the
    ''' names only through the properties.
    ''' </summary>
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
