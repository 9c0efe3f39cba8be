Namespace Columns
''' <summary>
''' Patient_public_money カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_public_money

    ''' <summary>
    ''' The 23 fields hold one literal each, with the patient-specific columns first and the audit
    ''' columns last. Nothing in the class reassigns a field.
    ''' </summary>
    Private Shared m_Patient_public_money_id As String = "Patient_public_money_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Public_seq and Public_disp_no are two separate ordering columns, each with its own string.
    ''' </summary>
    Private Shared m_Public_seq As String = "Public_seq"
    Private Shared m_Public_no As String = "Public_no"
    Private Shared m_Payment As String = "Payment"
    Private Shared m_Burden_no As String = "Burden_no"
    Private Shared m_Recipient_no As String = "Recipient_no"
    Private Shared m_Application_start_date As String = "Application_start_date"
    Private Shared m_Application_end_date As String = "Application_end_date"
    Private Shared m_Check_date As String = "Check_date"
    ''' <summary>
    ''' Time_limit is a column apart from Application_end_date, so each of the two end dates is
    ''' requested by its own name.
    ''' </summary>
    Private Shared m_Time_limit As String = "Time_limit"
    Private Shared m_Public_disp_no As String = "Public_disp_no"
    Private Shared m_Rate As String = "Rate"
    ''' <summary>
    ''' Upper_amount and Upper_burden_amount are two separate amount columns. Pick the exact literal
    ''' needed.
    ''' </summary>
    Private Shared m_Upper_amount As String = "Upper_amount"
    Private Shared m_Low_income As String = "Low_income"
    Private Shared m_Upper_burden_amount As String = "Upper_burden_amount"
    ''' <summary>
    ''' Delete_kbn is separate from the Data_state column at the end of the list. The two strings
    ''' select different columns.
    ''' </summary>
    Private Shared m_Delete_kbn As String = "Delete_kbn"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The private constructor and NotInheritable make the class a holder of shared properties
    ''' only.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者公費情報ID
    Public Shared ReadOnly Property Patient_public_money_id() As String
        Get
            ' Returns the literal unchanged. A column rename is made in the field's string.
            Return m_Patient_public_money_id
        End Get
    End Property

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    '公費並び順
    Public Shared ReadOnly Property Public_seq() As String
        Get
            Return m_Public_seq
        End Get
    End Property

    '公費負担者番号
    Public Shared ReadOnly Property Public_no() As String
        Get
            Return m_Public_no
        End Get
    End Property

    '負担区分
    Public Shared ReadOnly Property Payment() As String
        Get
            Return m_Payment
        End Get
    End Property

    '負担者番号
    Public Shared ReadOnly Property Burden_no() As String
        Get
            Return m_Burden_no
        End Get
    End Property

    '受給者番号
    Public Shared ReadOnly Property Recipient_no() As String
        Get
            Return m_Recipient_no
        End Get
    End Property

    '有効期間（開始）
    Public Shared ReadOnly Property Application_start_date() As String
        Get
            Return m_Application_start_date
        End Get
    End Property

    '有効期間（終了）
    Public Shared ReadOnly Property Application_end_date() As String
        Get
            Return m_Application_end_date
        End Get
    End Property

    '資格確認日
    Public Shared ReadOnly Property Check_date() As String
        Get
            Return m_Check_date
        End Get
    End Property

    '有効期限
    Public Shared ReadOnly Property Time_limit() As String
        Get
            Return m_Time_limit
        End Get
    End Property

    '公費表示順番号
    Public Shared ReadOnly Property Public_disp_no() As String
        Get
            Return m_Public_disp_no
        End Get
    End Property

    '率
    Public Shared ReadOnly Property Rate() As String
        Get
            ' Returns "Rate", the same literal as Patient_insurance.Rate but from a separate
            ' field.
            Return m_Rate
        End Get
    End Property

    '上限額
    Public Shared ReadOnly Property Upper_amount() As String
        Get
            Return m_Upper_amount
        End Get
    End Property

    '低所得
    Public Shared ReadOnly Property Low_income() As String
        Get
            Return m_Low_income
        End Get
    End Property

    '負担上限額
    Public Shared ReadOnly Property Upper_burden_amount() As String
        Get
            Return m_Upper_burden_amount
        End Get
    End Property

    '公費簡単削除区分
    Public Shared ReadOnly Property Delete_kbn() As String
        Get
            ' Returns "Delete_kbn", not "Data_state".
            Return m_Delete_kbn
        End Get
    End Property

    '拠点ID
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    '登録日時
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    '登録者ID
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    '更新日時
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    '更新者ID
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
