' Provides the field names for the Medicalrecord72 set, one Shared read-only property per name,
' each returning a string identical to the property name. Unlike Medicalrecord, it has no Seq,
' File_id, First_date, Active_page or Extra_path. Instead it carries Examination_date, Version,
' Doctor, Root_id, four Copied_flag names, two more flag names and three time names. The private
' constructor and NotInheritable keep it a holder of Shared names, and every value is set once by
' its field initializer and never changed by code in the class.
Namespace Columns
    Public NotInheritable Class Medicalrecord72
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The key name contains the digits 72 as part of the string, so it does not match
        ''' Medicalrecord_id from Medicalrecord.
        ''' </summary>
        Private Shared m_Medicalrecord72_id As String = "Medicalrecord72_id"
        Public Shared ReadOnly Property Medicalrecord72_id() As String
            Get
                Return m_Medicalrecord72_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Medicalrecord_category_id As String = "Medicalrecord_category_id"
        Public Shared ReadOnly Property Medicalrecord_category_id() As String
            Get
                Return m_Medicalrecord_category_id
            End Get
        End Property
        ''' <summary>
        ''' Examination_date also exists in Medicalcard_image with the same text; the two properties
        ''' are independent fields.
        ''' </summary>
        Private Shared m_Examination_date As String = "Examination_date"
        Public Shared ReadOnly Property Examination_date() As String
            Get
                Return m_Examination_date
            End Get
        End Property
        ''' <summary>
        ''' Version is returned as the plain string "Version", and nothing here checks or stores any
        ''' version number.
        ''' </summary>
        Private Shared m_Version As String = "Version"
        Public Shared ReadOnly Property Version() As String
            Get
                Return m_Version
            End Get
        End Property
        Private Shared m_Doctor As String = "Doctor"
        Public Shared ReadOnly Property Doctor() As String
            Get
                Return m_Doctor
            End Get
        End Property
        ''' <summary>
        ''' Root_id, like every member, is only the text of a name; the class stores no data values.
        ''' </summary>
        Private Shared m_Root_id As String = "Root_id"
        Public Shared ReadOnly Property Root_id() As String
            Get
                Return m_Root_id
            End Get
        End Property
        ''' <summary>
        ''' The four Copied_flag names differ only in their suffix, and each is a distinct string. A
        ''' caller choosing one by suffix must match the suffix text exactly: for example,
        ''' "Copied_flag_" plus "osaka" gives "Copied_flag_osaka", which equals Copied_flag_osaka's
        ''' value.
        ''' </summary>
        Private Shared m_Copied_flag_nagoya As String = "Copied_flag_nagoya"
        Public Shared ReadOnly Property Copied_flag_nagoya() As String
            Get
                Return m_Copied_flag_nagoya
            End Get
        End Property
        Private Shared m_Copied_flag_osaka As String = "Copied_flag_osaka"
        Public Shared ReadOnly Property Copied_flag_osaka() As String
            Get
                Return m_Copied_flag_osaka
            End Get
        End Property
        Private Shared m_Copied_flag_ginza As String = "Copied_flag_ginza"
        Public Shared ReadOnly Property Copied_flag_ginza() As String
            Get
                Return m_Copied_flag_ginza
            End Get
        End Property
        Private Shared m_Copied_flag_shinjuku As String = "Copied_flag_shinjuku"
        Public Shared ReadOnly Property Copied_flag_shinjuku() As String
            Get
                Return m_Copied_flag_shinjuku
            End Get
        End Property
        ''' <summary>
        ''' Not_editable_flag and Hide_flag are the two flag names in this class without a
        ''' Copied_flag prefix.
        ''' </summary>
        Private Shared m_Not_editable_flag As String = "Not_editable_flag"
        Public Shared ReadOnly Property Not_editable_flag() As String
            Get
                Return m_Not_editable_flag
            End Get
        End Property
        Private Shared m_Hide_flag As String = "Hide_flag"
        Public Shared ReadOnly Property Hide_flag() As String
            Get
                Return m_Hide_flag
            End Get
        End Property
        ''' <summary>
        ''' Visit_time, Start_time and End_time appear in no other class under Columns.
        ''' </summary>
        Private Shared m_Visit_time As String = "Visit_time"
        Public Shared ReadOnly Property Visit_time() As String
            Get
                Return m_Visit_time
            End Get
        End Property
        Private Shared m_Start_time As String = "Start_time"
        Public Shared ReadOnly Property Start_time() As String
            Get
                Return m_Start_time
            End Get
        End Property
        Private Shared m_End_time As String = "End_time"
        Public Shared ReadOnly Property End_time() As String
            Get
                Return m_End_time
            End Get
        End Property
        ''' <summary>
        ''' The closing block starts here, with the same six names used by every class in this
        ''' namespace.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
