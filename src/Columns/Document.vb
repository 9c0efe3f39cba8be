' Publishes fixed name strings for Document as shared read-only properties, each returning a
' private shared field whose initializer text matches the property name, such as
' Columns.Document.File_name returning "File_name". The getters take no arguments and touch no
' other state, so they can be read from any thread in any order once the type has initialized.
' Patient_id, Base_id and the keys from Create_date to Data_state use the same strings as the
' classes of those names elsewhere in this namespace.
Namespace Columns
''' <summary>
''' NotInheritable plus the private constructor mean this type is used through its shared getters
''' alone.
''' </summary>
Public NotInheritable Class Document
    Public Shared ReadOnly Property Document_id As String
        Get
            Return m_Document_id
        End Get
    End Property
    Private Shared m_Document_id As String = "Document_id" 'ドキュメントID
    
    Public Shared ReadOnly Property File_name As String
        Get
            Return m_File_name
        End Get
    End Property
    Private Shared m_File_name As String = "File_name" 'ファイル名
    
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" '患者ID
    
    Public Shared ReadOnly Property Tag As String
        Get
            Return m_Tag
        End Get
    End Property
    Private Shared m_Tag As String = "Tag" 'タグ
    
    Public Shared ReadOnly Property Memo As String
        Get
            Return m_Memo
        End Get
    End Property
    Private Shared m_Memo As String = "Memo" 'メモ
    
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Seq As String = "Seq" '順番
    
    Public Shared ReadOnly Property Import_date As String
        Get
            Return m_Import_date
        End Get
    End Property
    Private Shared m_Import_date As String = "Import_date" '取込み日付
    
    ''' <summary>
    ''' Document_tag_id and Tag return different strings, so code expecting one will not find a
    ''' value stored under the other.
    ''' </summary>
    Public Shared ReadOnly Property Document_tag_id As String
        Get
            Return m_Document_tag_id
        End Get
    End Property
    Private Shared m_Document_tag_id As String = "Document_tag_id" 'ドキュメントタグID
    
    ''' <summary>
    ''' Extra_path uses the same text as Dr_diagnosis_line.Extra_path.
    ''' </summary>
    Public Shared ReadOnly Property Extra_path As String
        Get
            Return m_Extra_path
        End Get
    End Property
    Private Shared m_Extra_path As String = "Extra_path" '外部保存パス
    
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" '紐付
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    Private Sub New()
    End Sub
End Class
End Namespace
