' Supplies the column names of a table of image titles tied to patients as shared read-only
' strings, each equal to its property name, for example "Image_comp_id". The class holds no data
' and performs no work. Each property returns the private shared field set by its initializer. It
' shares Patient_id, Base_id and the audit names with other column classes.
Namespace Columns
Public NotInheritable Class Image_comp
     'image_comp_id
    Private Shared m_Image_comp_id As String = "Image_comp_id"
     '画像タイトル
    Private Shared m_Title As String = "Title"
     '患者ID
    Private Shared m_Patient_id As String = "Patient_id"
     '列数
    Private Shared m_Cols As String = "Cols"
     '行数
    Private Shared m_Rows As String = "Rows"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private to block instances.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Image_comp_id() As String
        Get
            Return m_Image_comp_id
        End Get
    End Property
    Public Shared ReadOnly Property Title() As String
        Get
            Return m_Title
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    ''' <summary>
    ''' Cols and Rows return the short strings "Cols" and "Rows". They only name the count columns,
    ''' and this class computes nothing from them.
    ''' </summary>
    Public Shared ReadOnly Property Cols() As String
        Get
            Return m_Cols
        End Get
    End Property
    Public Shared ReadOnly Property Rows() As String
        Get
            Return m_Rows
        End Get
    End Property
    ''' <summary>
    ''' Base_id and the audit names that follow are spelled as in the sibling column classes.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property


End Class
End Namespace
