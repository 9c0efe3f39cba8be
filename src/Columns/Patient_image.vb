' Supplies the fixed name strings for a patient image record: an image id, a thumbnail id, a file
' name, a photo date, a tag, a memo, the owning patient id, an extra path and the usual six audit
' entries. Each Shared ReadOnly property returns a private Shared field equal to its own
' identifier, such as "Thumbnail_id". The class cannot be instantiated and carries no state beyond
' these initialised fields.
Namespace Columns
''' <summary>
''' 患者画像
''' </summary>
Public NotInheritable Class Patient_image

    ''' <summary>
    ''' Private constructor, so the class is reached only through its Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>画像ID</summary>
    Public Shared ReadOnly Property Image_id As String 
        Get
            Return  m_Image_id
        End Get
    End Property
    ''' <summary>
    ''' Here the record's own id comes first and Patient_id appears later, after Memo, unlike the
    ''' allergy classes where Patient_id comes second.
    ''' </summary>
    Private Shared m_Image_id As String = "Image_id" 

    ''' <summary>サムネイルID</summary>
    Public Shared ReadOnly Property Thumbnail_id As String 
        Get
            Return  m_Thumbnail_id
        End Get
    End Property
    ''' <summary>
    ''' Returns "Thumbnail_id", a separate key from Image_id. This class does not relate the two.
    ''' </summary>
    Private Shared m_Thumbnail_id As String = "Thumbnail_id" 

    ''' <summary>ファイル名</summary>
    Public Shared ReadOnly Property File_name As String 
        Get
            Return  m_File_name
        End Get
    End Property
    Private Shared m_File_name As String = "File_name" 

    ''' <summary>写真登録</summary>
    Public Shared ReadOnly Property Photo_date As String 
        Get
            Return  m_Photo_date
        End Get
    End Property
    ''' <summary>
    ''' Returns "Photo_date". It is distinct from the audit key Create_date below, so the two names
    ''' are never interchangeable.
    ''' </summary>
    Private Shared m_Photo_date As String = "Photo_date" 

    ''' <summary>タグ</summary>
    Public Shared ReadOnly Property Tag As String 
        Get
            Return  m_Tag
        End Get
    End Property
    Private Shared m_Tag As String = "Tag" 

    ''' <summary>メモ</summary>
    Public Shared ReadOnly Property Memo As String 
        Get
            Return  m_Memo
        End Get
    End Property
    Private Shared m_Memo As String = "Memo" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>拡張パス</summary>
    Public Shared ReadOnly Property Extra_path As String 
        Get
            Return  m_Extra_path
        End Get
    End Property
    ''' <summary>
    ''' Returns "Extra_path". The class stores only the name and builds no path.
    ''' </summary>
    Private Shared m_Extra_path As String = "Extra_path" 

    ''' <summary>拠点ID</summary>
    Public Shared ReadOnly Property Base_id As String 
        Get
            Return  m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" 

    ''' <summary>作成日時</summary>
    Public Shared ReadOnly Property Create_date As String 
        Get
            Return  m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" 

    ''' <summary>作成者ID</summary>
    Public Shared ReadOnly Property Create_user_id As String 
        Get
            Return  m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" 

    ''' <summary>更新日時</summary>
    Public Shared ReadOnly Property Update_date As String 
        Get
            Return  m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" 

    ''' <summary>更新者ID</summary>
    Public Shared ReadOnly Property Update_user_id As String 
        Get
            Return  m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" 

    ''' <summary>データ状態</summary>
    Public Shared ReadOnly Property Data_state As String 
        Get
            Return  m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 

End Class
End Namespace
