' Exposes a fixed set of name strings through shared read-only properties, one per name, each
' returning a private shared field whose text matches the property name exactly. Callers never
' create an instance. For example, reading Reservation_view.Start_time gives "Start_time". The
' runtime fills the shared fields before the first shared member is used, and nothing in the class
' writes them afterwards, so each getter returns the same text for the life of the process.
Namespace Columns
    ''' <summary>
    ''' NotInheritable and the private constructor below together leave the class as a holder of
    ''' shared members only: no instance or subclass can exist, so every access goes through the
    ''' class name.
    ''' </summary>
    Public NotInheritable Class Reservation_view

        ''' <summary>
        ''' Private with an empty body so the compiler adds no public default constructor, which
        ''' would let callers create instances that carry no data of their own.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Every property here follows one pattern: a getter with no logic that returns the
        ''' matching m_ field. A new name is added by copying a property and its field and keeping
        ''' the string equal to the property name, as every existing pair does.
        ''' </summary>
        Public Shared ReadOnly Property Reservation_id() As String
            Get
                Return m_Reservation_id
            End Get
        End Property
        ''' <summary>
        ''' The field comes after the property that reads it, but source order does not matter
        ''' because shared initializers run when the type is first used, ahead of any getter. The
        ''' field has no ReadOnly modifier, so its value stays fixed only because no code in this
        ''' class assigns it; an assignment would change the text for every caller in the process.
        ''' </summary>
        Private Shared m_Reservation_id As String = "Reservation_id"

        ''' <summary>
        ''' "Patient_id" is also the text of Reserve_remark_item_user.Patient_id and
        ''' Response_analysis_view.Patient_id, so a name taken from one class equals the name taken
        ''' from another by plain string comparison.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        Public Shared ReadOnly Property Reservation_date() As String
            Get
                Return m_Reservation_date
            End Get
        End Property
        Private Shared m_Reservation_date As String = "Reservation_date"

        Public Shared ReadOnly Property Advertise_id() As String
            Get
                Return m_Advertise_id
            End Get
        End Property
        Private Shared m_Advertise_id As String = "Advertise_id"

        ''' <summary>
        ''' Advertise_name follows Advertise_id, and the same id-then-name layout repeats for
        ''' Treatment, Actions, Room, Treatment_staff and Current_status; each half is its own
        ''' member with its own text.
        ''' </summary>
        Public Shared ReadOnly Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
        End Property
        Private Shared m_Advertise_name As String = "Advertise_name"

        Public Shared ReadOnly Property Cancel_reason() As String
            Get
                Return m_Cancel_reason
            End Get
        End Property
        Private Shared m_Cancel_reason As String = "Cancel_reason"

        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        Private Shared m_Remarks As String = "Remarks"

        Public Shared ReadOnly Property Online_reservation_memo() As String
            Get
                Return m_Online_reservation_memo
            End Get
        End Property
        Private Shared m_Online_reservation_memo As String = "Online_reservation_memo"

        Public Shared ReadOnly Property Reservation_line_id() As String
            Get
                Return m_Reservation_line_id
            End Get
        End Property
        Private Shared m_Reservation_line_id As String = "Reservation_line_id"

        Public Shared ReadOnly Property Medical_item_kbn() As String
            Get
                Return m_Medical_item_kbn
            End Get
        End Property
        Private Shared m_Medical_item_kbn As String = "Medical_item_kbn"

        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        Private Shared m_Treatment_id As String = "Treatment_id"

        Public Shared ReadOnly Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
        End Property
        Private Shared m_Treatment_name As String = "Treatment_name"

        ''' <summary>
        ''' Course_id has no matching name member, unlike the id members around it, and it is a
        ''' different string from Course_account_kbn further down.
        ''' </summary>
        Public Shared ReadOnly Property Course_id() As String
            Get
                Return m_Course_id
            End Get
        End Property
        Private Shared m_Course_id As String = "Course_id"

        Public Shared ReadOnly Property Actions_id() As String
            Get
                Return m_Actions_id
            End Get
        End Property
        Private Shared m_Actions_id As String = "Actions_id"

        Public Shared ReadOnly Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
        End Property
        Private Shared m_Actions_name As String = "Actions_name"

        Public Shared ReadOnly Property Room_id() As String
            Get
                Return m_Room_id
            End Get
        End Property
        Private Shared m_Room_id As String = "Room_id"

        Public Shared ReadOnly Property Room_name() As String
            Get
                Return m_Room_name
            End Get
        End Property
        Private Shared m_Room_name As String = "Room_name"

        Public Shared ReadOnly Property Treatment_staff_id() As String
            Get
                Return m_Treatment_staff_id
            End Get
        End Property
        Private Shared m_Treatment_staff_id As String = "Treatment_staff_id"

        Public Shared ReadOnly Property Treatment_staff_name() As String
            Get
                Return m_Treatment_staff_name
            End Get
        End Property
        Private Shared m_Treatment_staff_name As String = "Treatment_staff_name"

        ''' <summary>
        ''' Start_time and End_time are distinct texts from Treatment_start_time and
        ''' Treatment_end_time further down; they share only their endings, so substituting one pair
        ''' for the other yields a different name.
        ''' </summary>
        Public Shared ReadOnly Property Start_time() As String
            Get
                Return m_Start_time
            End Get
        End Property
        Private Shared m_Start_time As String = "Start_time"

        Public Shared ReadOnly Property End_time() As String
            Get
                Return m_End_time
            End Get
        End Property
        Private Shared m_End_time As String = "End_time"

        ''' <summary>
        ''' Cancel_flag, Cancel_date and Cancel_reason are three separate names, and Cancel_reason
        ''' is declared much earlier, so members are not grouped by prefix and finding them all
        ''' takes a search rather than a glance.
        ''' </summary>
        Public Shared ReadOnly Property Cancel_flag() As String
            Get
                Return m_Cancel_flag
            End Get
        End Property
        Private Shared m_Cancel_flag As String = "Cancel_flag"

        Public Shared ReadOnly Property Cancel_date() As String
            Get
                Return m_Cancel_date
            End Get
        End Property
        Private Shared m_Cancel_date As String = "Cancel_date"

        Public Shared ReadOnly Property Current_status_id() As String
            Get
                Return m_Current_status_id
            End Get
        End Property
        Private Shared m_Current_status_id As String = "Current_status_id"

        Public Shared ReadOnly Property Current_status_name() As String
            Get
                Return m_Current_status_name
            End Get
        End Property
        Private Shared m_Current_status_name As String = "Current_status_name"

        Public Shared ReadOnly Property Accept_time() As String
            Get
                Return m_Accept_time
            End Get
        End Property
        Private Shared m_Accept_time As String = "Accept_time"

        ''' <summary>
        ''' Returns "Accept_seq", whereas the Seq members of Reserve_remark_item,
        ''' Reserve_remark_item_user and Saler all return plain "Seq".
        ''' </summary>
        Public Shared ReadOnly Property Accept_seq() As String
            Get
                Return m_Accept_seq
            End Get
        End Property
        Private Shared m_Accept_seq As String = "Accept_seq"

        Public Shared ReadOnly Property Course_account_kbn() As String
            Get
                Return m_Course_account_kbn
            End Get
        End Property
        Private Shared m_Course_account_kbn As String = "Course_account_kbn"

        Public Shared ReadOnly Property Account_flag() As String
            Get
                Return m_Account_flag
            End Get
        End Property
        Private Shared m_Account_flag As String = "Account_flag"

        Public Shared ReadOnly Property Treatment_start_time() As String
            Get
                Return m_Treatment_start_time
            End Get
        End Property
        Private Shared m_Treatment_start_time As String = "Treatment_start_time"

        Public Shared ReadOnly Property Treatment_end_time() As String
            Get
                Return m_Treatment_end_time
            End Get
        End Property
        Private Shared m_Treatment_end_time As String = "Treatment_end_time"

        Public Shared ReadOnly Property Account_time() As String
            Get
                Return m_Account_time
            End Get
        End Property
        Private Shared m_Account_time As String = "Account_time"

        ''' <summary>
        ''' Online_reservation_id shares its prefix with Online_reservation_check_flag and the
        ''' earlier Online_reservation_memo; each is a literal of its own, and none is built from
        ''' another at run time.
        ''' </summary>
        Public Shared ReadOnly Property Online_reservation_id() As String
            Get
                Return m_Online_reservation_id
            End Get
        End Property
        Private Shared m_Online_reservation_id As String = "Online_reservation_id"

        Public Shared ReadOnly Property Reception_date() As String
            Get
                Return m_Reception_date
            End Get
        End Property
        Private Shared m_Reception_date As String = "Reception_date"

        Public Shared ReadOnly Property Online_reservation_check_flag() As String
            Get
                Return m_Online_reservation_check_flag
            End Get
        End Property
        Private Shared m_Online_reservation_check_flag As String = "Online_reservation_check_flag"

        Public Shared ReadOnly Property Video_chat_flag() As String
            Get
                Return m_Video_chat_flag
            End Get
        End Property
        Private Shared m_Video_chat_flag As String = "Video_chat_flag"

        ''' <summary>
        ''' Base_id and the five members after it close the class. The same six texts, from
        ''' "Base_id" to "Data_state", come from like-named members in Reserve_remark_item,
        ''' Reserve_remark_item_user and Saler, so any of those classes yields identical strings for
        ''' them.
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

        ''' <summary>
        ''' No getter takes an argument or computes anything, so reading Data_state gives
        ''' "Data_state". A misspelt property name fails at compile time, while a misspelt text in a
        ''' field would only show where the string is used.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
