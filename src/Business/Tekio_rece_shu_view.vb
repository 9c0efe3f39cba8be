' Business-layer Tekio_rece_shu_view holds a Drug_code with one Wrd_rece_code_shu and
' Wrd_rece_matching_shu pair, the _shu half of Tekio_rece_link_level_view, and no audit fields; it
' is built empty, from three strings, or from a Schema Tekio_rece_shu_viewRow.
Namespace Business

    Public Class Tekio_rece_shu_view

#Region " Declarations "
        Inherits FENDAZA.Models.Tekio_rece_shu_view

#End Region

#Region " Constructors "

        Public Sub New()
           Call InitializeClass
        End Sub

        Public Sub New( _
           ByVal drug_code As String, _
           ByVal wrd_rece_code_shu As String, _
           ByVal wrd_rece_matching_shu As String)

           Me.Drug_code = drug_code
           Me.Wrd_rece_code_shu = wrd_rece_code_shu
           Me.Wrd_rece_matching_shu = wrd_rece_matching_shu

        End Sub

        ''' <summary>
        ''' Copies the three columns from the row; a Nothing row fails on the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Tekio_rece_shu_viewRow)

           Me.Drug_code = row.Drug_code
           Me.Wrd_rece_code_shu = row.Wrd_rece_code_shu
           Me.Wrd_rece_matching_shu = row.Wrd_rece_matching_shu

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
