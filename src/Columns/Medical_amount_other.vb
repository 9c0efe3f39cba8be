' Provides thirteen fixed name strings as Shared read-only properties over private Shared fields,
' each field initialised to its property's own name, so Medical_amount_other.Amount yields
' "Amount". The private constructor and the NotInheritable modifier mean the class is used only
' through these properties. No member computes or changes a value at run time, and the shared
' initialiser sets them all before the first read.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Medical_amount_other 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Medical_amount_other

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        Private Shared m_Medical_amount_other_id As String = "Medical_amount_other_id"


        Public Shared ReadOnly Property Medical_amount_other_id() As String
            Get
                Return m_Medical_amount_other_id
            End Get
        End Property

        ''' <summary>
        ''' Patient_id and Patient_public_money_id share the prefix "Patient_". A StartsWith test on
        ''' "Patient_" matches both names, while an exact comparison separates them.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"


        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property

        Private Shared m_Patient_public_money_id As String = "Patient_public_money_id"


        Public Shared ReadOnly Property Patient_public_money_id() As String
            Get
                Return m_Patient_public_money_id
            End Get
        End Property

        ''' <summary>
        ''' Examination_month and Examination_date are separate strings. Examination_date has the
        ''' same text as Medicalcard.Examination_date.
        ''' </summary>
        Private Shared m_Examination_month As String = "Examination_month"


        Public Shared ReadOnly Property Examination_month() As String
            Get
                Return m_Examination_month
            End Get
        End Property

        Private Shared m_Examination_date As String = "Examination_date"


        Public Shared ReadOnly Property Examination_date() As String
            Get
                Return m_Examination_date
            End Get
        End Property

        Private Shared m_Clinic_name As String = "Clinic_name"


        Public Shared ReadOnly Property Clinic_name() As String
            Get
                Return m_Clinic_name
            End Get
        End Property

        ''' <summary>
        ''' At six characters, "Amount" is the shortest name in this class.
        ''' </summary>
        Private Shared m_Amount As String = "Amount"


        Public Shared ReadOnly Property Amount() As String
            Get
                Return m_Amount
            End Get
        End Property

        ''' <summary>
        ''' Base_id is the same text that Mask, Medical_record_category and Medicalcard return for
        ''' their own Base_id properties.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"


        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property

		
        ''' <summary>
        ''' The five names that close the class also close every other class in this namespace, with
        ''' the same text.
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
