' Returns the twelve column names of an infection table through shared read-only properties, and
' each string matches its property name. No state or logic is involved beyond returning the
' private shared fields set by their initializers. Seq, Expire_date, Base_id and the audit names
' are the same strings used by Goods and Gpcode.
Namespace Columns
Public NotInheritable Class Infection
     '感染症コード
    Private Shared m_Infection_id As String = "Infection_id"
     '感染症名
    Private Shared m_Infection_name As String = "Infection_name"
     '分類コード
    Private Shared m_Infection_category As String = "Infection_category"
     '背景色
    Private Shared m_Back_color As String = "Back_color"
     'シーケンス
    Private Shared m_Seq As String = "Seq"
     '有効期限
    Private Shared m_Expire_date As String = "Expire_date"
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
    ''' Private so that only the shared members can be used.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Infection_id() As String
        Get
            Return m_Infection_id
        End Get
    End Property
    Public Shared ReadOnly Property Infection_name() As String
        Get
            Return m_Infection_name
        End Get
    End Property
    ''' <summary>
    ''' Infection_category keeps the Infection_ prefix, unlike Gpcode.Category_id, so the two
    ''' category names are different strings.
    ''' </summary>
    Public Shared ReadOnly Property Infection_category() As String
        Get
            Return m_Infection_category
        End Get
    End Property
    ''' <summary>
    ''' Back_color returns only the column name; this class holds no color value and does no
    ''' conversion.
    ''' </summary>
    Public Shared ReadOnly Property Back_color() As String
        Get
            Return m_Back_color
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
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
