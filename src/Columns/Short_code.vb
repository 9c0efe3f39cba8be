' Exposes the eleven SHORT_CODE name strings through shared read-only properties, each backed by a
' private shared field with matching text. The fields are initialized before first use, so every
' getter works without setup, and no instance can be created.
Namespace Columns
    ''' <summary>
    ''' SHORT_CODE
    ''' </summary>
    Public NotInheritable Class Short_code
        ''' <summary>
        ''' Holds "Short_code_id". The next field's "Short_code" is the same text without the "_id"
        ''' suffix, so the two properties return different strings.
        ''' </summary>
        Private Shared m_Short_code_id As String = "Short_code_id"
        ''' <summary>
        ''' The property Short_code of the class Short_code returns "Short_code". From outside the
        ''' class, qualify it as Short_code.Short_code.
        ''' </summary>
        Private Shared m_Short_code As String = "Short_code"
        ''' <summary>
        ''' Master_code and Master_kind are separate literals that share the "Master_" prefix.
        ''' </summary>
        Private Shared m_Master_code As String = "Master_code"
        Private Shared m_Master_kind As String = "Master_kind"
        Private Shared m_Division_code As String = "Division_code"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor blocks instantiation, so all access is through the shared
        ''' properties.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 省略コードID
        ''' </summary>
        Public Shared ReadOnly Property Short_code_id() As String
            Get
                Return m_Short_code_id
            End Get
        End Property
        ''' <summary>
        ''' 短縮コード
        ''' </summary>
        Public Shared ReadOnly Property Short_code() As String
            Get
                Return m_Short_code
            End Get
        End Property
        ''' <summary>
        ''' マスタコード
        ''' </summary>
        Public Shared ReadOnly Property Master_code() As String
            Get
                Return m_Master_code
            End Get
        End Property
        ''' <summary>
        ''' マスタ種別
        ''' </summary>
        Public Shared ReadOnly Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
        End Property
        ''' <summary>
        ''' 対象区分
        ''' </summary>
        Public Shared ReadOnly Property Division_code() As String
            Get
                ' Returns "Division_code", whatever wording its summary uses.
                Return m_Division_code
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
                ' Returns "Data_state". The class has eleven names in total.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
