' Supplies eleven fixed name strings through Shared read-only properties; the private constructor
' and the NotInheritable modifier leave these properties as the only way to use the class. Each
' getter returns a private Shared field set to its own name, so Master_update_control.File_name
' yields "File_name". The fields are filled by the shared initialiser before the first read.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Master_update_control 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Master_update_control

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' The first name is the class name with "_id" appended, the same pattern that
        ''' Medical_amount_other, Medical_record_category and Medicalcard use for their first field.
        ''' </summary>
        Private Shared m_Master_update_control_id As String = "Master_update_control_id"


        Public Shared ReadOnly Property Master_update_control_id() As String
            Get
                Return m_Master_update_control_id
            End Get
        End Property

        ''' <summary>
        ''' Four names here begin with "Update_": Update_master_kbn, Update_flag, Update_date and
        ''' Update_user_id. An ordinal sort orders them Update_date, Update_flag, Update_master_kbn,
        ''' Update_user_id, because d &lt; f &lt; m &lt; u.
        ''' </summary>
        Private Shared m_Update_master_kbn As String = "Update_master_kbn"


        Public Shared ReadOnly Property Update_master_kbn() As String
            Get
                Return m_Update_master_kbn
            End Get
        End Property

        Private Shared m_File_name As String = "File_name"


        Public Shared ReadOnly Property File_name() As String
            Get
                Return m_File_name
            End Get
        End Property

        ''' <summary>
        ''' The text is identical to that of Medical_exam.Start_date, so code comparing names across
        ''' the two classes gets a match.
        ''' </summary>
        Private Shared m_Start_date As String = "Start_date"


        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property

        Private Shared m_Update_flag As String = "Update_flag"


        Public Shared ReadOnly Property Update_flag() As String
            Get
                Return m_Update_flag
            End Get
        End Property

        ''' <summary>
        ''' Henkou_kbn is also the first name declared in Medical_exam, and both properties return
        ''' "Henkou_kbn".
        ''' </summary>
        Private Shared m_Henkou_kbn As String = "Henkou_kbn"


        Public Shared ReadOnly Property Henkou_kbn() As String
            Get
                Return m_Henkou_kbn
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
