' Offers twenty-four fixed name strings through Shared read-only properties. Each property reads a
' private Shared field set to the property's own name, so Medicalcard.Doctor yields "Doctor". The
' private constructor and the NotInheritable modifier leave the properties as the class's only
' members in use. Every field is filled by the shared initialiser before the first read, and no
' member changes a value afterwards.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Medicalcard 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Medicalcard

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' The first name is the class name with "_id" appended, following the same pattern as
        ''' Master_update_control, Medical_amount_other and Medical_record_category.
        ''' </summary>
        Private Shared m_Medicalcard_id As String = "Medicalcard_id"


        Public Shared ReadOnly Property Medicalcard_id() As String
            Get
                Return m_Medicalcard_id
            End Get
        End Property

        ''' <summary>
        ''' The text is "Patient_no", which differs from "Patient_id" in Medical_amount_other. Code
        ''' working with both classes must use each class's own property.
        ''' </summary>
        Private Shared m_Patient_no As String = "Patient_no"


        Public Shared ReadOnly Property Patient_no() As String
            Get
                Return m_Patient_no
            End Get
        End Property

        Private Shared m_Document_type As String = "Document_type"


        Public Shared ReadOnly Property Document_type() As String
            Get
                Return m_Document_type
            End Get
        End Property

        ''' <summary>
        ''' The text equals Medical_record_category.Seq, so a comparison between the two succeeds.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"


        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property

        ''' <summary>
        ''' Five names here end in "_date": Addupdate_date, First_date, Examination_date,
        ''' Create_date and Update_date. "Addupdate_date" contains "update_date" in lowercase, so it
        ''' does not end in "Update_date" under a case-sensitive test.
        ''' </summary>
        Private Shared m_Addupdate_date As String = "Addupdate_date"


        Public Shared ReadOnly Property Addupdate_date() As String
            Get
                Return m_Addupdate_date
            End Get
        End Property

        Private Shared m_First_date As String = "First_date"


        Public Shared ReadOnly Property First_date() As String
            Get
                Return m_First_date
            End Get
        End Property

        ''' <summary>
        ''' Examination_date has the same text as Medical_amount_other.Examination_date.
        ''' </summary>
        Private Shared m_Examination_date As String = "Examination_date"


        Public Shared ReadOnly Property Examination_date() As String
            Get
                Return m_Examination_date
            End Get
        End Property

        Private Shared m_Ope_code As String = "Ope_code"


        Public Shared ReadOnly Property Ope_code() As String
            Get
                Return m_Ope_code
            End Get
        End Property

        Private Shared m_Doctor As String = "Doctor"


        Public Shared ReadOnly Property Doctor() As String
            Get
                Return m_Doctor
            End Get
        End Property

        ''' <summary>
        ''' Nurse_code1 and Nurse_code2 are the only numbered names here. Counting Ope_code and
        ''' Staff_code, four names contain "_code".
        ''' </summary>
        Private Shared m_Nurse_code1 As String = "Nurse_code1"


        Public Shared ReadOnly Property Nurse_code1() As String
            Get
                Return m_Nurse_code1
            End Get
        End Property

        Private Shared m_Nurse_code2 As String = "Nurse_code2"


        Public Shared ReadOnly Property Nurse_code2() As String
            Get
                Return m_Nurse_code2
            End Get
        End Property

        Private Shared m_Remark As String = "Remark"


        Public Shared ReadOnly Property Remark() As String
            Get
                Return m_Remark
            End Get
        End Property

        ''' <summary>
        ''' Patient_no, Image_no and Page_no are the three names that end in "_no".
        ''' </summary>
        Private Shared m_Image_no As String = "Image_no"


        Public Shared ReadOnly Property Image_no() As String
            Get
                Return m_Image_no
            End Get
        End Property

        Private Shared m_Page_no As String = "Page_no"


        Public Shared ReadOnly Property Page_no() As String
            Get
                Return m_Page_no
            End Get
        End Property

        ''' <summary>
        ''' Request_inspection and End_inspection share the suffix "_inspection", so
        ''' EndsWith("_inspection") matches exactly these two names.
        ''' </summary>
        Private Shared m_Request_inspection As String = "Request_inspection"


        Public Shared ReadOnly Property Request_inspection() As String
            Get
                Return m_Request_inspection
            End Get
        End Property

        Private Shared m_End_inspection As String = "End_inspection"


        Public Shared ReadOnly Property End_inspection() As String
            Get
                Return m_End_inspection
            End Get
        End Property

        Private Shared m_Staff_code As String = "Staff_code"


        Public Shared ReadOnly Property Staff_code() As String
            Get
                Return m_Staff_code
            End Get
        End Property

        ''' <summary>
        ''' The text is "Medicalrecord_id", with no underscore inside "Medicalrecord", so it does
        ''' not equal "Medical_record_category_id" and does not start with "Medical_record".
        ''' </summary>
        Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"


        Public Shared ReadOnly Property Medicalrecord_id() As String
            Get
                Return m_Medicalrecord_id
            End Get
        End Property

        ''' <summary>
        ''' Base_id is the same text used for Base_id in Mask, Medical_amount_other and
        ''' Medical_record_category.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"


        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property

		
        ''' <summary>
        ''' The five closing names are common to every class in this namespace, with identical text.
        ''' </summary>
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
