Namespace Columns
    ''' <summary>Letterテーブル</summary>
    Public NotInheritable Class Letter

        ''' <summary>
        ''' The private constructor prevents instances. Every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Each property here reads its own Private Shared field and does nothing else. Reads are
        ''' therefore cheap and give the same text each time.
        ''' </summary>
        Public Shared ReadOnly Property Letter_id() As String
            Get
                Return m_Letter_id
            End Get
        End Property
        Private Shared m_Letter_id As String = "Letter_id"

        ''' <summary>
        ''' This shares its string with Letter_category.Letter_category_id and
        ''' Letter_template.Letter_category_id.
        ''' </summary>
        Public Shared ReadOnly Property Letter_category_id() As String
            Get
                Return m_Letter_category_id
            End Get
        End Property
        Private Shared m_Letter_category_id As String = "Letter_category_id"

        ''' <summary>
        ''' This is the same text as Patient_id in Introduction, Mail_react and Mail_react_view.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        ''' <summary>
        ''' File_id, File_name and Extra_path match Letter_template's names string for string. One
        ''' name therefore serves both tables when their file fields are handled together.
        ''' </summary>
        Public Shared ReadOnly Property File_id() As String
            Get
                Return m_File_id
            End Get
        End Property
        Private Shared m_File_id As String = "File_id"

        Public Shared ReadOnly Property File_name() As String
            Get
                Return m_File_name
            End Get
        End Property
        Private Shared m_File_name As String = "File_name"

        Public Shared ReadOnly Property Extra_path() As String
            Get
                Return m_Extra_path
            End Get
        End Property
        ''' <summary>
        ''' Extra_path is the last of the file names before the audit block. Its string matches the
        ''' property name.
        ''' </summary>
        Private Shared m_Extra_path As String = "Extra_path"

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id through Data_state repeat, string for string, the audit names of
        ''' Introduction_template, Kwdidx_l1 and Mail_control. One set of audit names therefore fits
        ''' all four classes.
        ''' </summary>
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
        ''' <summary>
        ''' Update_date and Update_user_id pair with Create_date and Create_user_id. Each pair's
        ''' names differ only in the first word.
        ''' </summary>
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
        ''' New names need both a property and a backing field. Each field is initialized to text
        ''' that matches its property, as the existing pairs do.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
