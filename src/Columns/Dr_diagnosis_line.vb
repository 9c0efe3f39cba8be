' Exposes fixed name strings for Dr_diagnosis_line as shared read-only properties, each backed by
' a private shared field whose initializer repeats the property name. Dr_diagnosis_id carries the
' same text as the key in Dr_diagnosis, and Dr_diagnosis_line_id is a distinct, longer string, so
' the two keys do not collide under exact comparison. Values are ready on first read because
' shared field initializers run as the type initializes.
Namespace Columns
Public NotInheritable Class Dr_diagnosis_line
    Public Shared ReadOnly Property Dr_diagnosis_line_id As String
        Get
            Return m_Dr_diagnosis_line_id
        End Get
    End Property
    Private Shared m_Dr_diagnosis_line_id As String = "Dr_diagnosis_line_id" 'ドクター所見行ID
    
    Public Shared ReadOnly Property Dr_diagnosis_id As String
        Get
            Return m_Dr_diagnosis_id
        End Get
    End Property
    Private Shared m_Dr_diagnosis_id As String = "Dr_diagnosis_id" 'ドクター所見ID
    
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Seq As String = "Seq" '順番
    
    ''' <summary>
    ''' Data_type, Comment, Image_id and Filename are separate keys; nothing in this class ties a
    ''' Data_type value to which of the others applies.
    ''' </summary>
    Public Shared ReadOnly Property Data_type As String
        Get
            Return m_Data_type
        End Get
    End Property
    Private Shared m_Data_type As String = "Data_type" 'データタイプ
    
    Public Shared ReadOnly Property Comment As String
        Get
            Return m_Comment
        End Get
    End Property
    Private Shared m_Comment As String = "Comment" '手書テキスト
    
    Public Shared ReadOnly Property Image_id As String
        Get
            Return m_Image_id
        End Get
    End Property
    Private Shared m_Image_id As String = "Image_id" '画像ID
    
    ''' <summary>
    ''' Filename here has no underscore, unlike Document.File_name, so "Filename" and "File_name"
    ''' are different keys.
    ''' </summary>
    Public Shared ReadOnly Property Filename As String
        Get
            Return m_Filename
        End Get
    End Property
    Private Shared m_Filename As String = "Filename" 'ファイル名
    
    ''' <summary>
    ''' Extra_path gives the same "Extra_path" text as Document.Extra_path.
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
    
    ''' <summary>
    ''' Private constructor: members are Shared, so no instance is needed or permitted from outside.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
