Imports System.Data.SqlClient

Namespace Columns
#Region " Announce_mail_log "
    ''' <summary>
    ''' お知らせメールログ
    ''' </summary>
    Public NotInheritable Class Announce_mail_log
        ''' <summary>
        ''' Column names for the notice mail log.
        ''' </summary>
        Private Shared m_Announce_mail_log_id As String = "Announce_mail_log_id"
        ''' <summary>
        ''' Announce_time is when the notice was sent.
        ''' </summary>
        Private Shared m_Announce_time As String = "Announce_time"
        ''' <summary>
        ''' Send_reservation_date_from and Send_reservation_date_to bound the reservation dates the
        ''' notice covered.
        ''' </summary>
        Private Shared m_Send_reservation_date_from As String = "Send_reservation_date_from"
        ''' <summary>
        ''' The upper bound of the covered reservation dates; like every field here, its string is
        ''' spelled the same as the property that returns it.
        ''' </summary>
        Private Shared m_Send_reservation_date_to As String = "Send_reservation_date_to"
        ''' <summary>
        ''' Base_id holds the name of the column for the base (拠点) that a log row belongs to; the
        ''' class keeps only the name, not any value.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        ''' <summary>
        ''' Create_date and Create_user_id name the columns for when and by whom a row was added;
        ''' Update_date and Update_user_id do the same for the last change.
        ''' </summary>
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        ''' <summary>
        ''' Data_state names the row's state column; no state values are defined in this class.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' Only the Shared properties are used; the class cannot be created or extended.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>お知らせメールログID</summary>
        Public Shared ReadOnly Property Announce_mail_log_id As String
            Get
                ' Each getter returns its shared field unchanged, so Announce_mail_log_id gives
                ' "Announce_mail_log_id".
                Return m_Announce_mail_log_id
            End Get
        End Property
        ''' <summary>お知らせ時刻</summary>
        Public Shared ReadOnly Property Announce_time As String
            Get
                Return m_Announce_time
            End Get
        End Property
        ''' <summary>対象予約日付開始範囲</summary>
        Public Shared ReadOnly Property Send_reservation_date_from As String
            Get
                ' Send_reservation_date_from and Send_reservation_date_to are separate names, one
                ' for each end of the covered date range.
                Return m_Send_reservation_date_from
            End Get
        End Property
        ''' <summary>対象予約日付終了範囲</summary>
        Public Shared ReadOnly Property Send_reservation_date_to As String
            Get
                Return m_Send_reservation_date_to
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                ' Nothing in this class assigns the fields after they are first set, so each call
                ' returns the same text; for example, Base_id gives "Base_id".
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ユーザーID</summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>データ状態</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Data_state is the last column; adding a column takes both a private field and a
                ' matching ReadOnly property.
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
