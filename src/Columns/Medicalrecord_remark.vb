' Holds the field names for the Medicalrecord_remark set, each as a Shared read-only property
' returning a string equal to its name. It shares a Medicalrecord_id name of the same text with
' Medicalrecord and also carries the Patient_id, File_id and Extra_path names found there. The
' rest, such as Soap_code, Rtf, Plain_text and the image names, are its own. Like the other
' classes, it has no instance members and cannot be subclassed.
Namespace Columns
    Public NotInheritable Class Medicalrecord_remark
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Each class in Columns starts with a key name made of its class name plus _id, as
        ''' Medicalrecord_remark_id is here.
        ''' </summary>
        Private Shared m_Medicalrecord_remark_id As String = "Medicalrecord_remark_id"
        Public Shared ReadOnly Property Medicalrecord_remark_id() As String
            Get
                Return m_Medicalrecord_remark_id
            End Get
        End Property
        Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
        Public Shared ReadOnly Property Medicalrecord_id() As String
            Get
                Return m_Medicalrecord_id
            End Get
        End Property
        ''' <summary>
        ''' Soap_code appears only in this class.
        ''' </summary>
        Private Shared m_Soap_code As String = "Soap_code"
        Public Shared ReadOnly Property Soap_code() As String
            Get
                Return m_Soap_code
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Rtf and Plain_text are two distinct names; Rtf is a three-letter string returned as it
        ''' is.
        ''' </summary>
        Private Shared m_Rtf As String = "Rtf"
        Public Shared ReadOnly Property Rtf() As String
            Get
                Return m_Rtf
            End Get
        End Property
        Private Shared m_Plain_text As String = "Plain_text"
        Public Shared ReadOnly Property Plain_text() As String
            Get
                Return m_Plain_text
            End Get
        End Property
        Private Shared m_File_id As String = "File_id"
        Public Shared ReadOnly Property File_id() As String
            Get
                Return m_File_id
            End Get
        End Property
        ''' <summary>
        ''' Image_id, Image_width and Image_height are names only; this class holds no image data or
        ''' sizes.
        ''' </summary>
        Private Shared m_Image_id As String = "Image_id"
        Public Shared ReadOnly Property Image_id() As String
            Get
                Return m_Image_id
            End Get
        End Property
        ''' <summary>
        ''' Patient_id sits after Image_id here rather than near the top as in other classes. The
        ''' order has no effect, because each property is reached by name.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Image_width As String = "Image_width"
        Public Shared ReadOnly Property Image_width() As String
            Get
                Return m_Image_width
            End Get
        End Property
        Private Shared m_Image_height As String = "Image_height"
        Public Shared ReadOnly Property Image_height() As String
            Get
                Return m_Image_height
            End Get
        End Property
        ''' <summary>
        ''' Extra_path returns the same text as the Extra_path properties of Medicalrecord and
        ''' Medicalrecord_history.
        ''' </summary>
        Private Shared m_Extra_path As String = "Extra_path"
        Public Shared ReadOnly Property Extra_path() As String
            Get
                Return m_Extra_path
            End Get
        End Property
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
        ''' <summary>
        ''' The last of the six shared closing names; every class in this namespace ends with
        ''' Data_state.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
