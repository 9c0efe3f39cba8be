' Provides the shared state for validation rules: the property name and friendly name given at
' construction, and a Description that derived Validate implementations set. It also builds a
' RuleName from the property name and the runtime type, which BrokenRulesList uses to match
' entries.
Namespace Validation
    ''' <summary>
    ''' ルールの基礎クラスです。
    ''' </summary>
    Public MustInherit Class ValidateRuleBase
        Private m_PropertyName As String = String.Empty
        Private m_FriendlyName As String = String.Empty
        Private m_Description As String = String.Empty

        ''' <summary>
        ''' チェックをあらわすメソッドです。
        ''' </summary>
        ''' <param name="value">チェック対象となる値</param>
        ''' <returns>チェック結果</returns>
        ''' <remarks>派生クラスで実装します。</remarks>
        Friend MustOverride Function Validate(ByVal value As Object) As Boolean

        ''' <summary>
        ''' 新規インスタンスを生成します。
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        ''' <param name="friendlyName">わかりやすい名前</param>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String)
            m_PropertyName = propertyName
            m_FriendlyName = friendlyName
        End Sub

        ''' <summary>
        ''' ルール名を取得します。
        ''' </summary>
        ''' <remarks>ルール名は「プロパティ名_クラス名」です。</remarks>
        Friend ReadOnly Property RuleName() As String
            Get
                ' Uses the full runtime type name, namespace included. For property "Qty", a
                ' ValidateRuleNotNull gives "Qty_" followed by a name ending in
                ' "Validation.ValidateRuleNotNull". Two rules of one class on one property
                ' therefore share a RuleName.
                Return PropertyName & "_" & Me.GetType.ToString()
            End Get
        End Property

        ''' <summary>
        ''' プロパティ名を取得します。
        ''' </summary>
        Public ReadOnly Property PropertyName() As String
            Get
                Return m_PropertyName
            End Get
        End Property

        ''' <summary>
        ''' フレンドリーネームを取得します。
        ''' </summary>
        ''' <remarks>フレンドリーネームは、画面の入力制限で必要となります。</remarks>
        Public ReadOnly Property FriendlyName() As String
            Get
                Return m_FriendlyName
            End Get
        End Property

        ''' <summary>
        ''' ルールに反した理由を示す文字列を取得します。
        ''' </summary>
        ''' <remarks>理由を示さない場合は、空白が返されます。</remarks>
        Public Property Description() As String
            Get
                ' Stays empty until a derived Validate sets it on failure. The derived rules reset
                ' it to empty on success.
                Return m_Description
            End Get
            Protected Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

    End Class
End Namespace
