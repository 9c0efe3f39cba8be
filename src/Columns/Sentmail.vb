' Publishes the eighteen SENTMAIL name strings through shared read-only properties. Each property
' returns a private shared field holding text identical to its own name. The getters contain no
' logic and share no state beyond these fields, so they can be read in any order without setup.
' The private constructor and NotInheritable mean the type is used only by name, never as an
' instance.
Namespace Columns
    ''' <summary>
    ''' SENTMAIL
    ''' </summary>
    Public NotInheritable Class Sentmail
        Private Shared m_Sentmail_id As String = "Sentmail_id"
        Private Shared m_Patient_id As String = "Patient_id"
        ''' <summary>
        ''' Holds "Reservation_date". Together with "Scheduled_date" and "Sent_date", the class has
        ''' three date-related names, each a separate literal and none derived from another.
        ''' </summary>
        Private Shared m_Reservation_date As String = "Reservation_date"
        Private Shared m_Category As String = "Category"
        Private Shared m_Subject As String = "Subject"
        ''' <summary>
        ''' The literal is "Body_mail", not "Body". Smtp_settings uses the different literal
        ''' "Body_template".
        ''' </summary>
        Private Shared m_Body_mail As String = "Body_mail"
        ''' <summary>
        ''' To_address and From_address are separate literals. From_address also occurs with the
        ''' same text in Smtp_settings, so those two compare equal.
        ''' </summary>
        Private Shared m_To_address As String = "To_address"
        Private Shared m_From_address As String = "From_address"
        Private Shared m_Scheduled_date As String = "Scheduled_date"
        Private Shared m_Sent_date As String = "Sent_date"
        ''' <summary>
        ''' Holds "State", a different string from the trailing "Data_state". Confusing the two
        ''' properties selects a different name.
        ''' </summary>
        Private Shared m_State As String = "State"
        Private Shared m_Error_text As String = "Error_text"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor blocks instantiation, so the names are reached only as
        ''' Sentmail.Name.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 送信メールID
        ''' </summary>
        Public Shared ReadOnly Property Sentmail_id() As String
            Get
                Return m_Sentmail_id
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
        ''' 予約日時
        ''' </summary>
        Public Shared ReadOnly Property Reservation_date() As String
            Get
                Return m_Reservation_date
            End Get
        End Property
        ''' <summary>
        ''' メール種別
        ''' </summary>
        Public Shared ReadOnly Property Category() As String
            Get
                Return m_Category
            End Get
        End Property
        ''' <summary>
        ''' 件名
        ''' </summary>
        Public Shared ReadOnly Property Subject() As String
            Get
                ' Returns "Subject". Smtp_settings.Subject_template is a different literal.
                Return m_Subject
            End Get
        End Property
        ''' <summary>
        ''' 本文
        ''' </summary>
        Public Shared ReadOnly Property Body_mail() As String
            Get
                Return m_Body_mail
            End Get
        End Property
        ''' <summary>
        ''' 宛先
        ''' </summary>
        Public Shared ReadOnly Property To_address() As String
            Get
                Return m_To_address
            End Get
        End Property
        ''' <summary>
        ''' 差出人
        ''' </summary>
        Public Shared ReadOnly Property From_address() As String
            Get
                Return m_From_address
            End Get
        End Property
        ''' <summary>
        ''' 送信予定日時
        ''' </summary>
        Public Shared ReadOnly Property Scheduled_date() As String
            Get
                Return m_Scheduled_date
            End Get
        End Property
        ''' <summary>
        ''' 送信日時
        ''' </summary>
        Public Shared ReadOnly Property Sent_date() As String
            Get
                Return m_Sent_date
            End Get
        End Property
        ''' <summary>
        ''' 状態
        ''' </summary>
        Public Shared ReadOnly Property State() As String
            Get
                ' Returns "State". The getter does no mapping, so this class knows nothing about
                ' what values a State entry may hold.
                Return m_State
            End Get
        End Property
        ''' <summary>
        ''' エラー内容
        ''' </summary>
        Public Shared ReadOnly Property Error_text() As String
            Get
                ' Returns only the name "Error_text"; no message content passes through it.
                Return m_Error_text
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state", the last of the eighteen names in this class.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
