' Supplies the ten SOAP_EXPRESSION name strings as shared read-only properties over private shared
' fields. Each field's text equals its property name, and the getters only return these fields, so
' reads need no instance and no setup.
Namespace Columns
    ''' <summary>
    ''' SOAP_EXPRESSION
    ''' </summary>
    Public NotInheritable Class Soap_expression
        ''' <summary>
        ''' The key name is "Expression_id", not "Soap_expression_id", so it does not follow the
        ''' class name.
        ''' </summary>
        Private Shared m_Expression_id As String = "Expression_id"
        ''' <summary>
        ''' Holds "Soap_kbn" exactly as written.
        ''' </summary>
        Private Shared m_Soap_kbn As String = "Soap_kbn"
        ''' <summary>
        ''' The property Expression returns the text "Expression". It is a name string, not an
        ''' expression to evaluate.
        ''' </summary>
        Private Shared m_Expression As String = "Expression"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor leaves the shared properties as the only way to reach these
        ''' names.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' キーID
        ''' </summary>
        Public Shared ReadOnly Property Expression_id() As String
            Get
                Return m_Expression_id
            End Get
        End Property
        ''' <summary>
        ''' SOAP区分
        ''' </summary>
        Public Shared ReadOnly Property Soap_kbn() As String
            Get
                Return m_Soap_kbn
            End Get
        End Property
        ''' <summary>
        ''' 定型文
        ''' </summary>
        Public Shared ReadOnly Property Expression() As String
            Get
                Return m_Expression
            End Get
        End Property
        ''' <summary>
        ''' 表示順
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                ' Returns "Seq", the same literal used by several other classes here.
                Return m_Seq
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
                ' Returns "Data_state". The class has ten names in all.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
