Namespace Columns
    ''' <summary>
    ''' Column names for Ryoho: Ryoho_code, Ryoho_mei, Base_id, the audit columns and Data_state.
    ''' </summary>
    Public NotInheritable Class Ryoho

        ''' <summary>
        ''' The private empty constructor keeps Ryoho from being instantiated, so its eight names
        ''' are read only through the shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Ryoho_code() As String
            Get
                ' Returns the field's text unchanged, "Ryoho_code" here, with nothing computed on
                ' each call.
                Return m_Ryoho_code
            End Get
        End Property
        Private Shared m_Ryoho_code As String = "Ryoho_code"

        Public Shared ReadOnly Property Ryoho_mei() As String
            Get
                Return m_Ryoho_mei
            End Get
        End Property
        ''' <summary>
        ''' Ryoho_mei and Ryoho_code are the only two names unique to this class; the other six
        ''' match names found in the remark classes.
        ''' </summary>
        Private Shared m_Ryoho_mei As String = "Ryoho_mei"

        ''' <summary>
        ''' Base_id appears here but not in any Revolt class. Code shared with those classes cannot
        ''' rely on it.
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
        ''' <summary>
        ''' The five names from Create_date through Data_state match the last five names in Revolt3
        ''' and Revolt4, so code shared with those classes can use them.
        ''' </summary>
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
        ''' Like the other fields, m_Data_state is set only by its initializer within this class.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
