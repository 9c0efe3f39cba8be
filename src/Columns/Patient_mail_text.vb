Namespace Columns
''' <summary>
''' Patient_mail_text カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_mail_text

    ''' <summary>
    ''' The fourteen fields hold one literal each. After the key and Patient_id come three flag/text
    ''' pairs (reservation, cancel, announce), then the usual audit columns.
    ''' </summary>
    Private Shared m_Patient_mail_text_id As String = "Patient_mail_text_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Each _flag column comes right before its _mail_text column. Reading one message needs both
    ''' strings, for example "Cancel_flag" and "Cancel_mail_text".
    ''' </summary>
    Private Shared m_Reservation_flag As String = "Reservation_flag"
    Private Shared m_Reservation_mail_text As String = "Reservation_mail_text"
    Private Shared m_Cancel_flag As String = "Cancel_flag"
    Private Shared m_Cancel_mail_text As String = "Cancel_mail_text"
    Private Shared m_Announce_flag As String = "Announce_flag"
    Private Shared m_Announce_mail_text As String = "Announce_mail_text"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The private constructor and NotInheritable leave only the shared properties in use.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者メール文章情報ID
    Public Shared ReadOnly Property Patient_mail_text_id() As String
        Get
            ' Returns the literal unchanged. A column rename is made in the field, not in the
            ' property name.
            Return m_Patient_mail_text_id
        End Get
    End Property

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    '予約システム患者メール文アリフラグ
    Public Shared ReadOnly Property Reservation_flag() As String
        Get
            Return m_Reservation_flag
        End Get
    End Property

    '予約システム患者メール文
    Public Shared ReadOnly Property Reservation_mail_text() As String
        Get
            Return m_Reservation_mail_text
        End Get
    End Property

    '予約システムキャンセルメール文アリフラグ
    Public Shared ReadOnly Property Cancel_flag() As String
        Get
            Return m_Cancel_flag
        End Get
    End Property

    '予約システムキャンセルメール文
    Public Shared ReadOnly Property Cancel_mail_text() As String
        Get
            Return m_Cancel_mail_text
        End Get
    End Property

    '告知メール文アリフラグ
    Public Shared ReadOnly Property Announce_flag() As String
        Get
            Return m_Announce_flag
        End Get
    End Property

    '告知メール文
    Public Shared ReadOnly Property Announce_mail_text() As String
        Get
            ' Returns "Announce_mail_text", the partner of "Announce_flag".
            Return m_Announce_mail_text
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
