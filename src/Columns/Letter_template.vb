' Gives the Letter_template table's column names as shared read-only properties, each returning
' its own name as a fixed string. Its Letter_category_id has the same text as in Letter_category.
' It adds file-related names before the six common names. Values are set once by private shared
' field initializers.
Namespace Columns
    ''' <summary>Letter_templateテーブル</summary>
    Public NotInheritable Class Letter_template

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns "Letter_template_id", the first column name of this class.
        ''' </summary>
        Public Shared ReadOnly Property Letter_template_id() As String
            Get
                Return m_Letter_template_id
            End Get
        End Property
        Private Shared m_Letter_template_id As String = "Letter_template_id"

        ''' <summary>
        ''' Same text as Letter_category.Letter_category_id. Changing one string without the other
        ''' would make the two classes disagree on the column's name.
        ''' </summary>
        Public Shared ReadOnly Property Letter_category_id() As String
            Get
                Return m_Letter_category_id
            End Get
        End Property
        Private Shared m_Letter_category_id As String = "Letter_category_id"

        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

        ''' <summary>
        ''' File_id, File_name and Extra_path are three separate names. This class only supplies the
        ''' strings, and nothing here combines them into a path.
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
        Private Shared m_Extra_path As String = "Extra_path"

        ''' <summary>
        ''' Base_id and the five names after it repeat the common set used across the namespace.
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

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
