' Provides the fifteen column names of a change-tracked master table as shared read-only strings,
' each identical to its property name. The names are the same as in Inclusive except for the
' additional Addition, so the same property on either class returns equal text. There is no
' Base_id here, unlike most other column classes. The class keeps no instance state and only
' returns its private shared fields.
Namespace Columns
Public NotInheritable Class Hosp
     '変更区分
    Private Shared m_Henkou_kbn As String = "Henkou_kbn"
     'グループ番号
    Private Shared m_Group_no As String = "Group_no"
     'マスタ番号
    Private Shared m_Master_code As String = "Master_code"
     'マスタ設定値
    Private Shared m_Master_name As String = "Master_name"
     '変更区分追加情報
    Private Shared m_Addition As String = "Addition"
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
    ''' Private, so no instance can be created.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Henkou_kbn, Group_no, Master_code and Master_name return the same strings as the properties
    ''' of the same names in Inclusive.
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
    ''' Addition is the one name Hosp has that Inclusive lacks; the other fourteen match Inclusive
    ''' exactly.
    ''' </summary>
    Public Shared ReadOnly Property Addition() As String
        Get
            Return m_Addition
        End Get
    End Property
    Public Shared ReadOnly Property Other1() As String
        Get
            Return m_Other1
        End Get
    End Property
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
    ''' <summary>
    ''' Start_date and End_date are separate from Henkou_date and Haishi_date, which gives four date
    ''' names besides Create_date and Update_date.
    ''' </summary>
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
