' Publishes the thirteen SPECIAL_NOTE name strings through shared read-only properties. Each
' property is backed by a private shared field whose text matches its name. No instance can be
' made, and the getters have no side effects, so any of them can be read at any time.
Namespace Columns
    ''' <summary>
    ''' SPECIAL_NOTE
    ''' </summary>
    Public NotInheritable Class Special_note
        ''' <summary>
        ''' The key literal "Special_note_id" follows the class name with an "_id" suffix.
        ''' </summary>
        Private Shared m_Special_note_id As String = "Special_note_id"
        Private Shared m_Special_note_name As String = "Special_note_name"
        Private Shared m_Symbol As String = "Symbol"
        ''' <summary>
        ''' Holds "Reservation_show_flag". As a String property it is the name, not a Boolean.
        ''' </summary>
        Private Shared m_Reservation_show_flag As String = "Reservation_show_flag"
        Private Shared m_Seq As String = "Seq"
        ''' <summary>
        ''' "Expire_date" is the same literal used in Shift and Staff.
        ''' </summary>
        Private Shared m_Expire_date As String = "Expire_date"
        ''' <summary>
        ''' This class has only "Back_color"; unlike Shift and Staff, it has no "Fore_color" name.
        ''' </summary>
        Private Shared m_Back_color As String = "Back_color"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor, together with NotInheritable, keeps Special_note.Name as the
        ''' only access path.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 特記事項ID
        ''' </summary>
        Public Shared ReadOnly Property Special_note_id() As String
            Get
                Return m_Special_note_id
            End Get
        End Property
        ''' <summary>
        ''' 特記事項名称
        ''' </summary>
        Public Shared ReadOnly Property Special_note_name() As String
            Get
                Return m_Special_note_name
            End Get
        End Property
        ''' <summary>
        ''' 記号
        ''' </summary>
        Public Shared ReadOnly Property Symbol() As String
            Get
                ' Returns "Symbol". No character or image is stored here.
                Return m_Symbol
            End Get
        End Property
        ''' <summary>
        ''' 予約一覧表示フラグ
        ''' </summary>
        Public Shared ReadOnly Property Reservation_show_flag() As String
            Get
                Return m_Reservation_show_flag
            End Get
        End Property
        ''' <summary>
        ''' 表示順
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' 無効日付
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>
        ''' 色
        ''' </summary>
        Public Shared ReadOnly Property Back_color() As String
            Get
                ' Returns "Back_color", whatever its summary calls it. The text matches
                ' Shift.Back_color and Staff.Back_color.
                Return m_Back_color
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
                ' Returns "Data_state", the last of the thirteen names.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
