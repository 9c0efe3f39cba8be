' Supplies the column names of a deposit record through Columns.Deposit, using the same pattern as
' the other Columns classes: each private Shared field holds text equal to its own name without
' the m_ prefix, and a Shared ReadOnly property returns it unchanged. The names link an amount to
' a patient and an account, with date and time in separate columns, followed by the Base_id and
' audit names that match Dental_formula and Dental_formula_search_view.
Namespace Columns
Public NotInheritable Class Deposit
    Private Shared m_Deposit_id As String = "Deposit_id"
    ''' <summary>
    ''' A _kbn name only; this class sets no rule for its values.
    ''' </summary>
    Private Shared m_Deposit_pay_kbn As String = "Deposit_pay_kbn"
    ''' <summary>
    ''' Same text as Patient_id in the dental formula classes.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Account_id As String = "Account_id"
    ''' <summary>
    ''' Date and time have separate column names.
    ''' </summary>
    Private Shared m_Deposit_date As String = "Deposit_date"
    Private Shared m_Deposit_time As String = "Deposit_time"
    Private Shared m_Amount_deposit As String = "Amount_deposit"
    ''' <summary>
    ''' Base_id and the audit names after it match the other Columns classes exactly.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private, as in the other Columns classes, so no instance can be created outside the class.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 預り金ID
    ''' </summary>
    Public Shared ReadOnly Property Deposit_id() As String
        Get
            Return m_Deposit_id
        End Get
    End Property

    ''' <summary>
    ''' 預り金支払区分
    ''' </summary>
    Public Shared ReadOnly Property Deposit_pay_kbn() As String
        Get
            Return m_Deposit_pay_kbn
        End Get
    End Property

    ''' <summary>
    ''' 患者ID
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    ''' <summary>
    ''' 会計ID
    ''' </summary>
    Public Shared ReadOnly Property Account_id() As String
        Get
            Return m_Account_id
        End Get
    End Property

    ''' <summary>
    ''' 預り金日付
    ''' </summary>
    Public Shared ReadOnly Property Deposit_date() As String
        Get
            Return m_Deposit_date
        End Get
    End Property

    ''' <summary>
    ''' 預り金時刻
    ''' </summary>
    Public Shared ReadOnly Property Deposit_time() As String
        Get
            Return m_Deposit_time
        End Get
    End Property

    ''' <summary>
    ''' 預り金額
    ''' </summary>
    Public Shared ReadOnly Property Amount_deposit() As String
        Get
            ' Returns "Amount_deposit": here Amount comes first, unlike Deposit_date and
            ' Deposit_time, so the name must be written in this order.
            Return m_Amount_deposit
        End Get
    End Property

    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    ''' <summary>
    ''' 作成日
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    ''' <summary>
    ''' 作成者
    ''' </summary>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    ''' <summary>
    ''' 更新日
    ''' </summary>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    ''' <summary>
    ''' 更新者
    ''' </summary>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    ''' <summary>
    ''' 状態
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Same text as Data_state in both dental formula classes.
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
