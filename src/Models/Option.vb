' Represents one selectable option of a template item, located by template, group and item ids
' plus its own id, with a name, a description and a free-form value. The constructor fills these
' and gives Value a fresh placeholder object. Clone builds a new option from the identifying and
' text fields through that same constructor. Like the other template models, it is serializable
' but has no usable record key.
Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' オプションクラス
    ''' </summary>
    <Serializable()> _
    Public Class [Option]

        Inherits Common.Model

#Region " Members "

        Private m_TemplateId As Integer
        Private m_GroupId As Integer
        Private m_ItemId As Integer
        Private m_Id As Integer
        Private m_Name As String
        Private m_Description As String
        ''' <summary>
        ''' Typed as Object, so it can carry any value; value types are boxed, and callers must cast
        ''' when reading.
        ''' </summary>
        Private m_Value As Object

#End Region

#Region " Properties "

        Public Property TemplateId() As Integer
            Get
                Return m_TemplateId
            End Get
            Set(ByVal value As Integer)
                m_TemplateId = value
            End Set
        End Property

        Public Property GroupId() As Integer
            Get
                Return m_GroupId
            End Get
            Set(ByVal value As Integer)
                m_GroupId = value
            End Set
        End Property

        Public Property ItemId() As Integer
            Get
                Return m_ItemId
            End Get
            Set(ByVal value As Integer)
                m_ItemId = value
            End Set
        End Property

        Public Property Id() As Integer
            Get
                Return m_Id
            End Get
            Set(ByVal value As Integer)
                m_Id = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                m_Value = value
            End Set
        End Property

        ''' <summary>
        ''' プライマリキー
        ''' （未使用）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns -1 for every option; use the four ids to tell options apart.
                Return -1
            End Get
        End Property

#End Region

#Region " Constructor "

        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal itemId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            m_TemplateId = templateId
            m_GroupId = groupId
            m_ItemId = itemId
            m_Id = id
            m_Name = name
            m_Description = description

            ' A new empty object rather than Nothing, so Value is never Nothing right after
            ' construction and a Nothing check cannot reveal an unset value.
            m_Value = New Object
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' クローン作成
        ''' </summary>
        ''' <returns>クローン化されたオプション</returns>
        ''' <remarks></remarks>
        Public Function Clone() As [Option]
            ' Copies the ids, name and description only; the clone's Value is the new placeholder
            ' from the constructor, not the source's value, so the two options share no mutable
            ' state.
            Return New [Option](Me.TemplateId, Me.GroupId, Me.ItemId, Me.Id, Me.Name, Me.Description)
        End Function


#End Region

    End Class
End Namespace
