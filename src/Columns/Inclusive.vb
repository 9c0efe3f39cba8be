' Lists the fourteen column names of a change-tracked master table as shared read-only strings,
' each equal to its property name. Every name is also present in Hosp with the same spelling. Hosp
' adds only Addition, so code written against one class returns the same text on the other for the
' shared properties. There is no Base_id, and no instance state is kept.
Namespace Columns
Public NotInheritable Class Inclusive
     '変更区分
    Private Shared m_Henkou_kbn As String = "Henkou_kbn"
     'グループ番号
    Private Shared m_Group_no As String = "Group_no"
     'マスタ番号
    Private Shared m_Master_code As String = "Master_code"
     'マスタ設定値
    Private Shared m_Master_name As String = "Master_name"
     '予備項目１
    Private Shared m_Other1 As String = "Other1"
     '変更日
    Private Shared m_Henkou_date As String = "Henkou_date"
     '廃止日
    Private Shared m_Haishi_date As String = "Haishi_date"
     '開始日付
    Private Shared m_Start_date As String = "Start_date"
     '終了日付
    Private Shared m_End_date As String = "End_date"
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
    ''' A private constructor keeps the class from being instantiated.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Henkou_kbn and Group_no return the same strings as Hosp's properties of the same names.
    ''' </summary>
    Public Shared ReadOnly Property Henkou_kbn() As String
        Get
            Return m_Henkou_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Group_no() As String
        Get
            Return m_Group_no
        End Get
    End Property
    Public Shared ReadOnly Property Master_code() As String
        Get
            Return m_Master_code
        End Get
    End Property
    Public Shared ReadOnly Property Master_name() As String
        Get
            Return m_Master_name
        End Get
    End Property
    ''' <summary>
    ''' Other1 is the only spare column name here; no Other2 follows.
    ''' </summary>
    Public Shared ReadOnly Property Other1() As String
        Get
            Return m_Other1
        End Get
    End Property
    ''' <summary>
    ''' Henkou_date and Haishi_date keep their romanized spelling, so the strings are exactly
    ''' "Henkou_date" and "Haishi_date".
    ''' </summary>
    Public Shared ReadOnly Property Henkou_date() As String
        Get
            Return m_Henkou_date
        End Get
    End Property
    Public Shared ReadOnly Property Haishi_date() As String
        Get
            Return m_Haishi_date
        End Get
    End Property
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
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
