Namespace Models

    ''' <summary>
    ''' グループ（テンプレートの中の項目のまとまり）
    ''' </summary>
    <Serializable()> _
    Public Class Group
        Inherits Common.Model

#Region " Members "

        ''' <summary>
        ''' Id, Name and Description are read-only and are assigned only in the constructor, so a
        ''' group's identity and text cannot change after it is created.
        ''' </summary>
        Private m_Id As Integer
        Private m_Name As String
        Private m_Description As String
        ''' <summary>
        ''' The same list instance is handed out by Items. Callers who add or remove entries
        ''' therefore change this group's contents directly, even though the property has no setter.
        ''' </summary>
        Private m_Items As List(Of ItemBase)

#End Region

#Region " Properties "

        ''' <summary>
        ''' グループID （ Itemの属するグループのグループID ）
        ''' </summary>
        Public ReadOnly Property Id() As Integer
            Get
                Return m_Id
            End Get
        End Property

        ''' <summary>
        ''' グループ名
        ''' </summary>
        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        ''' <summary>
        ''' グループの説明
        ''' </summary>
        Public ReadOnly Property Description() As String
            Get
                Return m_Description
            End Get
        End Property

        ''' <summary>
        ''' グループが所有する項目
        ''' </summary>
        Public ReadOnly Property Items() As List(Of ItemBase)
            Get
                Return m_Items
            End Get
        End Property

        ''' <summary>
        ''' プライマリキー
        ''' （未使用）
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This is a constant -1 and does not come from any field, so groups cannot be told
                ' apart by PrimaryID. Use Id instead.
                Return -1
            End Get
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="category">属するテンプレート</param>
        ''' <param name="id">グループID</param>
        ''' <param name="name">グループ名</param>
        ''' <param name="description">グループの説明</param>
        Public Sub New(ByVal category As TemplateCategory, ByVal id As Integer, ByVal name As String, ByVal description As String)

            m_Id = id
            m_Name = name
            m_Description = description

            ' category is read only here, as its Integer value, and is not kept on the group. The
            ' items are built from that value and the same id that was stored just above.
            m_Items = EyeClinicTemplateUtility.CreateItems(CInt(category), m_Id)
        End Sub

#End Region

    End Class
End Namespace
