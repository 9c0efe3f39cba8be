' Base for serializable data models: each subclass supplies PrimaryID and may override
' AddValidationRules. The rule set is built lazily the first time ValidationRules, IsValid or
' BrokenRulesList is read. Two shared helpers append property values to a StringBuilder to build a
' flat display text, and Clone gives a shallow copy.
Imports FENDAZA.Validation
Imports System.Text

Namespace Common
''' <summary>汎用的なモデル定義
''' </summary>
<Serializable()> _
Public MustInherit Class Model
    Public MustOverride ReadOnly Property PrimaryID() As Integer

    Private m_ValidationRules As ValidationRules = Nothing
    <System.Xml.Serialization.XmlIgnore()> _
    Friend ReadOnly Property ValidationRules() As ValidationRules
        Get
            ' The field is assigned before AddValidationRules runs, so an override that reads
            ' ValidationRules gets this same instance instead of building another.
            If (Me.m_ValidationRules Is Nothing) Then
                Me.m_ValidationRules = New ValidationRules(Me)
                Me.AddValidationRules()
            End If
            Return Me.m_ValidationRules
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property IsValid() As Boolean
        Get
            Return ValidationRules.IsValid
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property BrokenRulesList() As BrokenRulesList
        Get
            Return ValidationRules.BrokenRules
        End Get
    End Property

    Friend Overridable Sub AddValidationRules()

    End Sub

    ''' <summary>
    ''' プロパティ値についてONなら項目名を連鎖し、OFFならスルーする
    ''' </summary>
    ''' <param name="value">プロパティ値</param>
    ''' <param name="name">項目名</param>
    ''' <param name="builder">連鎖対象オブジェクト</param>
    Protected Shared Sub BoolToFlat(ByVal value As Boolean, ByVal name As String, ByVal builder As StringBuilder)
        If Not value Then
            Return
        End If

        ' A separator goes before every name but the first. On an empty builder, True "A" then
        ' True "B" gives "A、B", and a False value adds nothing.
        If builder.Length > 0 Then
            builder.Append("、")
        End If

        builder.Append(name)
    End Sub

    ''' <summary>
    ''' プロパティ値についての文字列を連鎖する
    ''' </summary>
    ''' <param name="value">プロパティ値</param>
    ''' <param name="isBracket">括弧有無</param>
    ''' <param name="builder">連鎖対象オブジェクト</param>
    Protected Shared Sub TextToFlat(ByVal value As String, ByVal isBracket As Boolean, ByVal builder As StringBuilder, Optional ByVal left As String = "", Optional ByVal right As String = "")
        ' A null or empty value appends nothing, not even the brackets or the left and right text.
        ' Otherwise value "5" with brackets, left "x" and right "y" adds "（x5y）".
        If String.IsNullOrEmpty(value) OrElse value.Length = 0 Then
            Return
        End If
        If isBracket Then
            builder.Append("（")
        End If

        builder.Append(String.Format("{0}{1}{2}", left, value, right))
        If isBracket Then
            builder.Append("）")
        End If
    End Sub

    ''' <summary>クローン生成
    ''' </summary>
    ''' <returns>クローン生成インスタンス</returns>
    ''' <remarks>クローンを生成する</remarks>
    Public Function Clone() As Model
        ' Shallow copy: reference fields, including an already built m_ValidationRules, are shared
        ' with the original.
        Return DirectCast(Me.MemberwiseClone(), Model)
    End Function
End Class
End Namespace
