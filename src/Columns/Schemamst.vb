' Exposes the twelve SCHEMAMST name strings through shared read-only properties. Each property
' returns a private shared field initialized to text that matches the property name exactly. No
' instance can be created, and no getter has side effects, so the properties can be read in any
' order.
Namespace Columns
    ''' <summary>
    ''' SCHEMAMST
    ''' </summary>
    Public NotInheritable Class Schemamst
        Private Shared m_Schema_id As String = "Schema_id"
        Private Shared m_Thumbnail_id As String = "Thumbnail_id"
        Private Shared m_Tag As String = "Tag"
        Private Shared m_Label As String = "Label"
        ''' <summary>
        ''' Holds "Schema_tag_id", which is distinct from "Tag" two fields above. The names differ
        ''' by prefix and suffix, so pick the intended property when both are in use.
        ''' </summary>
        Private Shared m_Schema_tag_id As String = "Schema_tag_id"
        ''' <summary>
        ''' The literal "Extra_path" also appears in Server_info, so both classes return equal
        ''' strings for this name.
        ''' </summary>
        Private Shared m_Extra_path As String = "Extra_path"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' スキーマID
        ''' </summary>
        Public Shared ReadOnly Property Schema_id() As String
            Get
                Return m_Schema_id
            End Get
        End Property
        ''' <summary>
        ''' サムネイルID
        ''' </summary>
        Public Shared ReadOnly Property Thumbnail_id() As String
            Get
                Return m_Thumbnail_id
            End Get
        End Property
        ''' <summary>
        ''' タグ
        ''' </summary>
        Public Shared ReadOnly Property Tag() As String
            Get
                Return m_Tag
            End Get
        End Property
        ''' <summary>
        ''' スキーマ名
        ''' </summary>
        Public Shared ReadOnly Property Label() As String
            Get
                ' Returns "Label". The summary uses different wording, but the value is exactly
                ' the property name.
                Return m_Label
            End Get
        End Property
        ''' <summary>
        ''' スキーマタグID
        ''' </summary>
        Public Shared ReadOnly Property Schema_tag_id() As String
            Get
                Return m_Schema_tag_id
            End Get
        End Property
        ''' <summary>
        ''' パス
        ''' </summary>
        Public Shared ReadOnly Property Extra_path() As String
            Get
                ' Returns "Extra_path" unchanged; this getter does no path joining or
                ' normalization.
                Return m_Extra_path
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state", the last of the twelve names in this class.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
