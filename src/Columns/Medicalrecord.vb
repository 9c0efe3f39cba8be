' Defines the field names for the Medicalrecord set as Shared read-only string properties that
' return their own names. Medicalrecord_history repeats this exact set and adds only
' Medicalrecord_history_id. Medicalrecord_page and Medicalrecord_remark also carry a
' Medicalrecord_id name. A literal changed here will no longer match the equal-looking name in
' those classes unless they are changed too.
Namespace Columns
    Public NotInheritable Class Medicalrecord
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The name of this set's own key. Other classes give the same text through their own
        ''' Medicalrecord_id properties, which are separate fields returning an identical string.
        ''' </summary>
        Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
        Public Shared ReadOnly Property Medicalrecord_id() As String
            Get
                Return m_Medicalrecord_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>
        ''' Medicalrecord_category_id appears here, in Medicalrecord72 and in Medicalrecord_history,
        ''' each time with the same text.
        ''' </summary>
        Private Shared m_Medicalrecord_category_id As String = "Medicalrecord_category_id"
        Public Shared ReadOnly Property Medicalrecord_category_id() As String
            Get
                Return m_Medicalrecord_category_id
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_File_id As String = "File_id"
        Public Shared ReadOnly Property File_id() As String
            Get
                Return m_File_id
            End Get
        End Property
        Private Shared m_First_date As String = "First_date"
        Public Shared ReadOnly Property First_date() As String
            Get
                Return m_First_date
            End Get
        End Property
        Private Shared m_Active_page As String = "Active_page"
        Public Shared ReadOnly Property Active_page() As String
            Get
                Return m_Active_page
            End Get
        End Property
        ''' <summary>
        ''' Extra_path is also defined in Medicalrecord_history and Medicalrecord_remark, and all
        ''' three return "Extra_path".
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
        ''' Like every property here, Data_state has only a Get accessor, so callers cannot replace
        ''' the name. Only code inside the class could assign the backing field, and none does.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
