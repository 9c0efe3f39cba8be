Namespace Columns
    ''' <summary>
    ''' Column names for Revolt4. It has the same seventeen texts as Revolt1, Revolt2 and Revolt3,
    ''' held in this class's own fields. Editing a text here does not change those classes.
    ''' </summary>
    Public NotInheritable Class Revolt4

        ''' <summary>
        ''' With a private, empty constructor, Revolt4 cannot be instantiated from outside, and all
        ''' access goes through the seventeen shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Henkou_kbn() As String
            Get
                ' The getter returns m_Henkou_kbn as is, so Revolt4.Henkou_kbn gives "Henkou_kbn",
                ' the same text Revolt3.Henkou_kbn gives from its own field.
                Return m_Henkou_kbn
            End Get
        End Property
        ''' <summary>
        ''' Of the seventeen names, the first twelve, Henkou_kbn through End_date, are data columns,
        ''' and the last five, Create_date through Data_state, are audit and state columns.
        ''' </summary>
        Private Shared m_Henkou_kbn As String = "Henkou_kbn"

        ''' <summary>
        ''' Master_code1 with Master_name1, and Master_code2 with Master_name2, are two pairs of
        ''' separate columns.
        ''' </summary>
        Public Shared ReadOnly Property Master_code1() As String
            Get
                Return m_Master_code1
            End Get
        End Property
        ''' <summary>
        ''' Master_code1 and Master_name1 form the first pair; the two texts share only the prefix
        ''' "Master_", so each maps to its own column.
        ''' </summary>
        Private Shared m_Master_code1 As String = "Master_code1"

        Public Shared ReadOnly Property Master_name1() As String
            Get
                Return m_Master_name1
            End Get
        End Property
        Private Shared m_Master_name1 As String = "Master_name1"

        Public Shared ReadOnly Property Master_code2() As String
            Get
                Return m_Master_code2
            End Get
        End Property
        ''' <summary>
        ''' The second pair repeats the first with the digit 2, and this class has only these two
        ''' pairs.
        ''' </summary>
        Private Shared m_Master_code2 As String = "Master_code2"

        Public Shared ReadOnly Property Master_name2() As String
            Get
                Return m_Master_name2
            End Get
        End Property
        Private Shared m_Master_name2 As String = "Master_name2"

        ''' <summary>
        ''' Revolt_kbn is a separate column from Henkou_kbn above.
        ''' </summary>
        Public Shared ReadOnly Property Revolt_kbn() As String
            Get
                Return m_Revolt_kbn
            End Get
        End Property
        ''' <summary>
        ''' Revolt_kbn sits between the master pairs and Special_case and is distinct from
        ''' Henkou_kbn at the top.
        ''' </summary>
        Private Shared m_Revolt_kbn As String = "Revolt_kbn"

        Public Shared ReadOnly Property Special_case() As String
            Get
                Return m_Special_case
            End Get
        End Property
        Private Shared m_Special_case As String = "Special_case"

        Public Shared ReadOnly Property Other1() As String
            Get
                Return m_Other1
            End Get
        End Property
        ''' <summary>
        ''' Other1 ends in a digit, yet no Other2 follows it in this class.
        ''' </summary>
        Private Shared m_Other1 As String = "Other1"

        Public Shared ReadOnly Property Henkou_date() As String
            Get
                Return m_Henkou_date
            End Get
        End Property
        Private Shared m_Henkou_date As String = "Henkou_date"

        Public Shared ReadOnly Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
        End Property
        ''' <summary>
        ''' Haishi_date keeps its own field, so changing its text affects Revolt4 alone and not the
        ''' same property in Revolt1, Revolt2 or Revolt3.
        ''' </summary>
        Private Shared m_Haishi_date As String = "Haishi_date"

        ''' <summary>
        ''' Start_date and End_date are separate from Henkou_date and Haishi_date above.
        ''' </summary>
        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        Private Shared m_Start_date As String = "Start_date"

        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property
        ''' <summary>
        ''' End_date closes the twelve data names; Ryoho and both remark classes also end with the
        ''' same five audit and state names, each in their own fields.
        ''' </summary>
        Private Shared m_End_date As String = "End_date"

        ''' <summary>
        ''' The audit columns begin here, with no Base_id before them.
        ''' </summary>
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
        ''' <summary>
        ''' Create_user_id and Update_user_id are two separate texts, so each names its own column.
        ''' </summary>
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
        ''' As with every field in this class, only the initializer sets m_Data_state, and nothing
        ''' here assigns it later.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
