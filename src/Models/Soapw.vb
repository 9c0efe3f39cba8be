' Holds the data kept for one SOAPW section of a template: a fixed identifier, a comment string
' and a list of items. Unlike the other models here, it does not derive from Model and is not
' marked serializable.
Namespace Models

    ''' <summary>
    ''' テンプレートの保持データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Soapw

#Region " Members "

        ''' <summary>
        ''' Set only by the constructor; Identifier has no setter, so it stays fixed for the
        ''' object's lifetime.
        ''' </summary>
        Private m_Identifier As String
        Private m_Comment As String
        Private m_Items As New List(Of ItemBase)

#End Region

#Region " Properties "

        ''' <summary>
        ''' 識別子
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>基本的に「S」「O」「A」「P」「W」のいずれか一つ</remarks>
        Public ReadOnly Property Identifier() As String
            Get
                Return Me.m_Identifier
            End Get
        End Property

        ''' <summary>
        ''' コメント（テキスト内容未保持）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Comment() As String
            Get
                Return m_Comment

            End Get
            Set(ByVal value As String)
                m_Comment = value
            End Set
        End Property

        ''' <summary>
        ''' 項目格納
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Items() As List(Of ItemBase)
            Get
                Return m_Items
            End Get
            Set(ByVal value As List(Of ItemBase))
                m_Items = value
            End Set
        End Property

#End Region

#Region " Constructor "

        Public Sub New(ByVal identifier As String)
            m_Identifier = identifier
            ' Starts as an empty string rather than Nothing, so callers can use it without a
            ' Nothing check until someone assigns Nothing.
            m_Comment = String.Empty
            ' Items is an empty list after construction, but the setter can still replace it,
            ' including with Nothing.
            m_Items = New List(Of ItemBase)
        End Sub

#End Region

    End Class
End Namespace
