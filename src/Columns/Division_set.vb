' Supplies the column names of the set table as shared string properties, each backed by a private
' shared field whose initial value is spelled like the property. The private constructor and
' NotInheritable class leave the type name as the only way to reach the members.
Namespace Columns
''' <summary>
''' 診療録セットテーブルのカラム値を提供します。
''' </summary>
Public NotInheritable Class Division_set

#Region " Constructors "

    ''' <summary>
    ''' <c>Division_set</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Level As String
        Get
            ' Returns the plain text "Level"; the class only names the column and carries no
            ' value, type or range for it.
            Return m_Level
        End Get
    End Property
    Public Shared ReadOnly Property Division_set_id As String
        Get
            Return m_Division_set_id
        End Get
    End Property
    ''' <summary>
    ''' "Parent_division_set_id" and "Division_set_id" are separate strings, so both columns can sit
    ''' in one row; Division_set_line also returns "Division_set_id", giving the same key text on
    ''' both sides of a match between the two tables.
    ''' </summary>
    Public Shared ReadOnly Property Parent_division_set_id As String
        Get
            Return m_Parent_division_set_id
        End Get
    End Property
    Public Shared ReadOnly Property Division_set_name As String
        Get
            Return m_Division_set_name
        End Get
    End Property
    Public Shared ReadOnly Property Division_set_code As String
        Get
            Return m_Division_set_code
        End Get
    End Property
    ''' <summary>
    ''' Returns "Seq" as it stands; the property fixes only the column name, not how its values are
    ''' ordered.
    ''' </summary>
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>項目名</summary>
    Private Shared m_Level As String = "Level"
    ''' <summary>
    ''' Each field is assigned once by its initializer and never changed within the class, so the
    ''' properties above are stable for every caller.
    ''' </summary>
    Private Shared m_Division_set_id As String = "Division_set_id"
    Private Shared m_Parent_division_set_id As String = "Parent_division_set_id"
    Private Shared m_Division_set_name As String = "Division_set_name"
    Private Shared m_Division_set_code As String = "Division_set_code"
    Private Shared m_Seq As String = "Seq"
    Private Shared m_Expire_date As String = "Expire_date"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
