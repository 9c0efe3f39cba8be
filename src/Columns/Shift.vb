' Publishes the seventeen SHIFT name strings through shared read-only properties. Each property
' returns a private shared field initialized to text identical to its name. Several literals here
' match other classes exactly, such as Short_name, Back_color, Fore_color, Seq, Expire_date and
' Accounting_unit_id, so the same string can be obtained through either class. No instances are
' possible, and no getter has side effects.
Namespace Columns
    ''' <summary>
    ''' SHIFT
    ''' </summary>
    Public NotInheritable Class Shift
        Private Shared m_Shift_id As String = "Shift_id"
        Private Shared m_Shift_name As String = "Shift_name"
        ''' <summary>
        ''' Holds "Short_name", the same literal Staff uses, so the two properties return equal
        ''' strings.
        ''' </summary>
        Private Shared m_Short_name As String = "Short_name"
        ''' <summary>
        ''' Start_time and End_time name times here. Shift_view uses "Start_date" and "End_date"
        ''' instead, so these are four distinct literals.
        ''' </summary>
        Private Shared m_Start_time As String = "Start_time"
        Private Shared m_End_time As String = "End_time"
        ''' <summary>
        ''' Back_color and Fore_color are separate names. Staff has both literals too, while
        ''' Special_note has only "Back_color".
        ''' </summary>
        Private Shared m_Back_color As String = "Back_color"
        Private Shared m_Fore_color As String = "Fore_color"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Expire_date As String = "Expire_date"
        ''' <summary>
        ''' Same literal as the Accounting_unit_id property of Sales_target.
        ''' </summary>
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
        ''' <summary>
        ''' Holds "Ex_base_id", a different string from "Base_id". Among the classes shown, only
        ''' this one has both names.
        ''' </summary>
        Private Shared m_Ex_base_id As String = "Ex_base_id"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor, together with NotInheritable, leaves Shift.Name as the only way
        ''' to reach these strings.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' シフトID
        ''' </summary>
        Public Shared ReadOnly Property Shift_id() As String
            Get
                Return m_Shift_id
            End Get
        End Property
        ''' <summary>
        ''' シフト名
        ''' </summary>
        Public Shared ReadOnly Property Shift_name() As String
            Get
                ' Returns "Shift_name". Short_name is a separate field with its own literal.
                Return m_Shift_name
            End Get
        End Property
        ''' <summary>
        ''' 表示名
        ''' </summary>
        Public Shared ReadOnly Property Short_name() As String
            Get
                Return m_Short_name
            End Get
        End Property
        ''' <summary>
        ''' 開始時刻
        ''' </summary>
        Public Shared ReadOnly Property Start_time() As String
            Get
                Return m_Start_time
            End Get
        End Property
        ''' <summary>
        ''' 終了時刻
        ''' </summary>
        Public Shared ReadOnly Property End_time() As String
            Get
                Return m_End_time
            End Get
        End Property
        ''' <summary>
        ''' 背景色
        ''' </summary>
        Public Shared ReadOnly Property Back_color() As String
            Get
                Return m_Back_color
            End Get
        End Property
        ''' <summary>
        ''' 前景色
        ''' </summary>
        Public Shared ReadOnly Property Fore_color() As String
            Get
                Return m_Fore_color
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
        ''' 有効期限
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>
        ''' 会計単位ID
        ''' </summary>
        Public Shared ReadOnly Property Accounting_unit_id() As String
            Get
                Return m_Accounting_unit_id
            End Get
        End Property
        ''' <summary>
        ''' 強制拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Ex_base_id() As String
            Get
                ' Returns "Ex_base_id". Callers that need the plain name must use Base_id, since
                ' the two never return the same text.
                Return m_Ex_base_id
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
                ' Returns "Data_state", the last of the seventeen names.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
