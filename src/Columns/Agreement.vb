' Provides the column names of the consent form record as fixed strings via shared read-only
' properties on a non-instantiable, non-inheritable class, so Columns.Agreement.File_id returns
' "File_id".
Imports System.Data.SqlClient

Namespace Columns
#Region " Agreement "
    ''' <summary>
    ''' 同意書番号
    ''' </summary>
    Public NotInheritable Class Agreement
        Private Shared m_Agreement_id As String = "Agreement_id"
        ''' <summary>
        ''' Each field holds its own name without the m_ prefix and is set once by the shared
        ''' initializers.
        ''' </summary>
        Private Shared m_Description As String = "Description"
        Private Shared m_Issue_date As String = "Issue_date"
        Private Shared m_File_id As String = "File_id"
        ''' <summary>
        ''' "Patient_id" matches the same name in Accountline_pointhistory_view. AccountDayly uses
        ''' "Patient_no".
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Extra_path As String = "Extra_path"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' As the only constructor, and private, it stops instances from being created outside the
        ''' class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>同意書番号</summary>
        Public Shared ReadOnly Property Agreement_id As String
            Get
                Return m_Agreement_id
            End Get
        End Property
        ''' <summary>説明</summary>
        Public Shared ReadOnly Property Description As String
            Get
                Return m_Description
            End Get
        End Property
        ''' <summary>発行日</summary>
        Public Shared ReadOnly Property Issue_date As String
            Get
                ' Issue_date returns the name only. No date handling happens here.
                Return m_Issue_date
            End Get
        End Property
        ''' <summary>ファイルID</summary>
        Public Shared ReadOnly Property File_id As String
            Get
                Return m_File_id
            End Get
        End Property
        ''' <summary>会員ID</summary>
        Public Shared ReadOnly Property Patient_id As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>拡張ファイル名</summary>
        Public Shared ReadOnly Property Extra_path As String
            Get
                ' The property returns "Extra_path", a name only. No path is built or checked.
                Return m_Extra_path
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ユーザーID</summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>データ状態</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
