' Defines the abstract base for template items, each identified by its template, its group and its
' own id, and each owning a list of Option objects. The constructor stores the identifiers and
' text, creates an empty options list and then calls FillOptions, which every derived class must
' supply to populate that list. Items are serializable Model objects but expose no usable record
' key.
Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 項目基底クラス
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class ItemBase

        Inherits Common.Model

#Region " Members "

        Private m_TemplateId As Integer
        Private m_GroupId As Integer
        Private m_Id As Integer
        Private m_Name As String
        Private m_Description As String

        ''' <summary>
        ''' Created empty in the constructor before FillOptions runs, so overrides can add to it
        ''' directly; the Options property hands out this same list, so changes made from outside
        ''' alter the item.
        ''' </summary>
        Private m_Options As List(Of [Option])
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

        Public Property Options() As List(Of [Option])
            Get
                Return m_Options
            End Get
            Set(ByVal value As List(Of [Option]))
                m_Options = value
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
                ' Every item returns -1, so this key cannot tell items apart; TemplateId, GroupId
                ' and Id are what identify one.
                Return -1
            End Get
        End Property


#End Region

#Region " Constructor "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="templateId">テンプレートID</param>
        ''' <param name="groupId">属するグループのグループID</param>
        ''' <param name="id">項目ID</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            m_TemplateId = templateId
            m_GroupId = groupId
            m_Id = id
            m_Name = name
            m_Description = description

            ' Must come before FillOptions, because an override that adds options would otherwise
            ' find the list Nothing.
            m_Options = New List(Of [Option])

            ' Runs during the base constructor, before the derived class's field initializers and
            ' constructor body, so an override can rely only on the values assigned above.
            FillOptions()
        End Sub

        ''' <summary>
        ''' 【継承先で実装】オプション一覧の作成
        ''' </summary>
        ''' <remarks></remarks>
        Public MustOverride Sub FillOptions()

#End Region

    End Class

End Namespace
