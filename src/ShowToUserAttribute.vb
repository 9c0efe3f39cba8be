''' <summary>
''' ユーザーに対して項目に関する情報を表示するかどうかの設定を示す属性
''' </summary>
<System.AttributeUsage(System.AttributeTargets.Property)> _
Public Class ShowToUserAttribute
    Inherits System.Attribute

    ''' <summary>
    ''' Defaults to False, but the only constructor always sets it, so every instance carries the
    ''' value given where the attribute is applied to a property.
    ''' </summary>
    Private m_ShowToUser As Boolean = False
    ''' <summary>
    ''' 設定値を取得または設定する
    ''' </summary>
    Public Property ShowToUser() As Boolean
        Get
            Return Me.m_ShowToUser
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ShowToUser = Value
        End Set
    End Property

    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    Public Sub New(ByVal showToUser As Boolean)
        MyBase.New()

        Me.m_ShowToUser = showToUser
    End Sub

End Class
