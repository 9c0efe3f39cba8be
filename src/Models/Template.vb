' Describes one eye-clinic template: an id, a name, a description, a SOAPW string and the groups
' it owns. The constructor stores the given values and then calls FillGroups, which converts the
' id to a TemplateCategory and asks EyeClinicTemplateUtility for the groups. A template's groups
' therefore come from its id rather than from the caller. Id and Name are fixed after
' construction, while Description, Soapw and Groups can be reassigned.
#Region " Imports "
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Collections.Generic
#End Region

Namespace Models

    <Serializable()> _
    Public Class Template
        Inherits Model

#Region " Members "

        ''' <summary>
        ''' Also read as a TemplateCategory value when groups are built, so it must match the enum's
        ''' numbering.
        ''' </summary>
        Private m_Id As Integer
        Private m_Name As String
        Private m_Description As String
        Private m_Groups As List(Of Group)
        Private m_Soapw As String

#End Region

#Region " Properties "

        ''' <summary>
        ''' テンプレートID （ FolderTagのUnder値かつ、GroupのOver値 ）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Id() As Integer
            Get
                Return m_Id
            End Get
        End Property

        ''' <summary>
        ''' テンプレート名
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        ''' <summary>
        ''' テンプレートが所有するグループ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Groups() As List(Of Group)
            Get
                Return m_Groups
            End Get
            Set(ByVal value As List(Of Group))
                m_Groups = value
            End Set
        End Property

        ''' <summary>
        ''' テンプレートの説明
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' SOAPW
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Soapw() As String
            Get
                Return m_Soapw
            End Get
            Set(ByVal value As String)
                m_Soapw = value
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
                ' Always -1; the Id property is what identifies a template.
                Return -1
            End Get
        End Property


#End Region

#Region " Constructors "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="id">テンプレートID</param>
        ''' <param name="name">テンプレート名</param>
        ''' <param name="description">テンプレートの説明</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal id As Integer, ByVal name As String, ByVal description As String, ByVal soapw As String)

            m_Id = id
            m_Name = name
            m_Description = description

            ' Gives Groups a non-Nothing value, but FillGroups immediately replaces it with the
            ' list built from the id.
            m_Groups = New List(Of Group)
            m_Soapw = soapw

            ' Must run after m_Id is assigned, because the groups are looked up from it.
            Me.FillGroups()
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' グループ作成
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub FillGroups()
            ' CType from Integer to an enum does not check that the value names a member, so an id
            ' with no matching TemplateCategory is passed through unchanged; Groups becomes
            ' whatever CreateGroups returns.
            m_Groups = EyeClinicTemplateUtility.CreateGroups(CType(m_Id, TemplateCategory))
        End Sub

#End Region

    End Class
End Namespace
