' Builds the fixed list of eye-clinic templates, one Template per entry of a hard-coded
' TemplateCategory sequence, and carries five comment strings, one for each SOAPW letter. The
' constructor is private, so GetInstance is the only way to obtain a list. Each call creates a new
' list and new Template objects, and each template builds its own groups. The comments start empty
' and are plain get/set properties.
#Region " Imports "
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

#End Region

Namespace Models

    ''' <summary>
    ''' テンプレート一覧
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
        Public Class TemplateList
        Inherits List(Of Template)

        Public Property SComment() As String
            Get
                Return m_SComment
            End Get
            Set(ByVal value As String)
                m_SComment = value
            End Set
        End Property

        Public Property OComment() As String
            Get
                Return m_OComment
            End Get
            Set(ByVal value As String)
                m_OComment = value
            End Set
        End Property

        Public Property AComment() As String
            Get
                Return m_AComment
            End Get
            Set(ByVal value As String)
                m_AComment = value
            End Set
        End Property

        Public Property PComment() As String
            Get
                Return m_PComment
            End Get
            Set(ByVal value As String)
                m_PComment = value
            End Set
        End Property

        Public Property WComment() As String
            Get
                Return m_WComment
            End Get
            Set(ByVal value As String)
                m_WComment = value
            End Set
        End Property

#Region " Constructor "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub New()

            ' Because the constructor is private, no outside code can create an instance and no
            ' class can derive from this one; the comments start empty rather than Nothing.
            m_SComment = String.Empty
            m_OComment = String.Empty
            m_AComment = String.Empty
            m_PComment = String.Empty
            m_WComment = String.Empty
        End Sub
#End Region

#Region " Methods "

        ''' <summary>
        ''' テンプレートリストを返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetInstance() As TemplateList
            Dim templateCategories As New List(Of TemplateCategory)
            ' The order of these additions is the order of the returned list, so Template11 sits
            ' after Template2 and Template12 after Template6.
            With templateCategories
                .Add(TemplateCategory.Template1)
                .Add(TemplateCategory.Template2)
                .Add(TemplateCategory.Template11)
                .Add(TemplateCategory.Template3)
                .Add(TemplateCategory.Template4)
                .Add(TemplateCategory.Template5)
                .Add(TemplateCategory.Template6)
                .Add(TemplateCategory.Template12)
                .Add(TemplateCategory.Template7)
                .Add(TemplateCategory.Template8)
                .Add(TemplateCategory.Template9)
                .Add(TemplateCategory.Template10)
            End With

            Dim ret As New TemplateList
            Dim id As TemplateCategory

            For Each id In templateCategories
                ' None is not in the list above, so this skip only matters if it is ever added.
                If (id = TemplateCategory.None) Then
                    Continue For
                End If

                ' Id is the category's integer value and Name is that same number as text; a
                ' category with value 3 gives Id 3 and Name "3". The description and SOAPW string
                ' come from the category through the utility calls.
                ret.Add(New Template(CInt(id), CStr(CInt(id)), Common.Utility.GetEnumDescription(id), EyeClinicTemplateUtility.GetSoapw(id)))
            Next

            Return ret
        End Function

        Public Sub SetItem(ByVal itm As FENDAZA.Models.ItemBase)

        End Sub

#End Region

#Region " Members "

        Private m_SComment As String
        Private m_OComment As String
        Private m_AComment As String
        Private m_PComment As String
        Private m_WComment As String

#End Region

    End Class
End Namespace
