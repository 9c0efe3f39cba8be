' Gives the Letter_category table's column names as shared read-only properties, each returning
' its own name as a fixed string. Values come from private shared field initializers and never
' change afterwards. Letter_template repeats the Letter_category_id name, so both classes yield
' the same text for that column.
Namespace Columns
    ''' <summary>Letter_categoryテーブル</summary>
    Public NotInheritable Class Letter_category

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns "Letter_category_id", the same string that Letter_template.Letter_category_id
        ''' returns. A join between the two tables can use either property.
        ''' </summary>
        Public Shared ReadOnly Property Letter_category_id() As String
            Get
                Return m_Letter_category_id
            End Get
        End Property
        Private Shared m_Letter_category_id As String = "Letter_category_id"

        Public Shared ReadOnly Property Letter_category_name() As String
            Get
                Return m_Letter_category_name
            End Get
        End Property
        Private Shared m_Letter_category_name As String = "Letter_category_name"

        ''' <summary>
        ''' "Seq" is the same text as the Seq properties in Introduce_kbn and Letter_template.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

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
