' Supplies the column names of the treatment master as fixed strings, each returned by a shared
' read-only property on a non-instantiable, non-inheritable class, so callers read
' Columns.Actions.Price and get "Price".
Imports System.Data.SqlClient

Namespace Columns
#Region " Actions "
    ''' <summary>
    ''' 施術マスタ
    ''' </summary>
    Public NotInheritable Class Actions
        ''' <summary>
        ''' Each field holds its own name without the m_ prefix, set once by the shared initializers
        ''' before first use. "Actions_id" and "Actions_name" also appear in
        ''' Accountline_pointhistory_view.
        ''' </summary>
        Private Shared m_Actions_id As String = "Actions_id"
        Private Shared m_Actions_name As String = "Actions_name"
        Private Shared m_Priority_flag As String = "Priority_flag"
        Private Shared m_Price As String = "Price"
        ''' <summary>
        ''' The member is named Time and holds "Time". Callers outside the class qualify it as
        ''' Columns.Actions.Time to get the string.
        ''' </summary>
        Private Shared m_Time As String = "Time"
        Private Shared m_Course_treatment_flag As String = "Course_treatment_flag"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Expire_date As String = "Expire_date"
        Private Shared m_Contract_state As String = "Contract_state"
        Private Shared m_Reserve_remark As String = "Reserve_remark"
        ''' <summary>
        ''' Reserve_remark_priority_flag and Priority_flag are two separate strings. The class links
        ''' neither flag to the other.
        ''' </summary>
        Private Shared m_Reserve_remark_priority_flag As String = "Reserve_remark_priority_flag"
        Private Shared m_Video_chat_flag As String = "Video_chat_flag"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' The private, sole constructor stops outside code from creating instances, so members are
        ''' read through the class name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>施術ID</summary>
        Public Shared ReadOnly Property Actions_id As String
            Get
                ' The getter returns the unchanged field, because the class never assigns it
                ' again.
                Return m_Actions_id
            End Get
        End Property
        ''' <summary>施術名称</summary>
        Public Shared ReadOnly Property Actions_name As String
            Get
                Return m_Actions_name
            End Get
        End Property
        ''' <summary>優先フラグ</summary>
        Public Shared ReadOnly Property Priority_flag As String
            Get
                Return m_Priority_flag
            End Get
        End Property
        ''' <summary>価格</summary>
        Public Shared ReadOnly Property Price As String
            Get
                Return m_Price
            End Get
        End Property
        ''' <summary>施術時間</summary>
        Public Shared ReadOnly Property Time As String
            Get
                Return m_Time
            End Get
        End Property
        ''' <summary>コース施術用フラグ</summary>
        Public Shared ReadOnly Property Course_treatment_flag As String
            Get
                Return m_Course_treatment_flag
            End Get
        End Property
        ''' <summary>表示順</summary>
        Public Shared ReadOnly Property Seq As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>有効期限</summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>契約状態フラグ</summary>
        Public Shared ReadOnly Property Contract_state As String
            Get
                Return m_Contract_state
            End Get
        End Property
        ''' <summary>施術予約用備考</summary>
        Public Shared ReadOnly Property Reserve_remark As String
            Get
                Return m_Reserve_remark
            End Get
        End Property
        ''' <summary>施術予約用備考優先フラグ</summary>
        Public Shared ReadOnly Property Reserve_remark_priority_flag As String
            Get
                Return m_Reserve_remark_priority_flag
            End Get
        End Property
        ''' <summary>見学予約可否フラグ</summary>
        Public Shared ReadOnly Property Video_chat_flag As String
            Get
                ' The property returns only "Video_chat_flag". No flag values are defined or
                ' checked here.
                Return m_Video_chat_flag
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
                ' Data_state and the audit names above it share their spelling with the same names
                ' in Accounting_unit and the other master classes here, but each class keeps its
                ' own copy.
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
