' Exposes the eighteen column names of an inspection data table as shared read-only strings, each
' equal to its property name, so Inspection_data.Result returns "Result". The class has no
' instance state and no logic. Each property returns a private shared field set by its initializer
' on first use of the type. Several short names here, such as Standard, Comment and Seq, are the
' same strings used by other column classes, so only the table a caller pairs them with tells them
' apart.
Namespace Columns
Public NotInheritable Class Inspection_data
     '検診情報ID
    Private Shared m_Inspection_data_id As String = "Inspection_data_id"
     '患者ID
    Private Shared m_Patient_id As String = "Patient_id"
     '受付番号
    Private Shared m_Accept_no As String = "Accept_no"
     '受付日時
    Private Shared m_Accept_date As String = "Accept_date"
     '採取日時
    Private Shared m_Extract_date As String = "Extract_date"
     '依頼医
    Private Shared m_Doctor As String = "Doctor"
     '検診情報コード
    Private Shared m_Inspection As String = "Inspection"
     '結果
    Private Shared m_Result As String = "Result"
     '単位
    Private Shared m_Tani As String = "Tani"
     '基準値
    Private Shared m_Standard As String = "Standard"
     'コメント
    Private Shared m_Comment As String = "Comment"
     'シーケンス
    Private Shared m_Seq As String = "Seq"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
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
    ''' Private, so Inspection_data cannot be instantiated.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Inspection_data_id() As String
        Get
            Return m_Inspection_data_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Accept_no() As String
        Get
            Return m_Accept_no
        End Get
    End Property
    ''' <summary>
    ''' Accept_date and Extract_date are two separate date names besides the audit dates, so choose
    ''' by name rather than by position.
    ''' </summary>
    Public Shared ReadOnly Property Accept_date() As String
        Get
            Return m_Accept_date
        End Get
    End Property
    Public Shared ReadOnly Property Extract_date() As String
        Get
            Return m_Extract_date
        End Get
    End Property
    ''' <summary>
    ''' Doctor, Result, Tani and Comment are short plain names; Comment is the same string as
    ''' Inputset.Comment.
    ''' </summary>
    Public Shared ReadOnly Property Doctor() As String
        Get
            Return m_Doctor
        End Get
    End Property
    Public Shared ReadOnly Property Inspection() As String
        Get
            Return m_Inspection
        End Get
    End Property
    Public Shared ReadOnly Property Result() As String
        Get
            Return m_Result
        End Get
    End Property
    Public Shared ReadOnly Property Tani() As String
        Get
            Return m_Tani
        End Get
    End Property
    ''' <summary>
    ''' Returns "Standard", equal to Goods.Standard.
    ''' </summary>
    Public Shared ReadOnly Property Standard() As String
        Get
            Return m_Standard
        End Get
    End Property
    Public Shared ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property
    ''' <summary>
    ''' Seq returns the same "Seq" string used by Goods, Gpcode and Infection.
    ''' </summary>
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    ''' <summary>
    ''' Base_id through Data_state are spelled as in the other column classes.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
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
