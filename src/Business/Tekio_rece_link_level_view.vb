' Business-layer Tekio_rece_link_level_view holds a Drug_code with a _shu and a _jyu pair of
' Wrd_rece_code and Wrd_rece_matching strings, and has no audit fields or Data_state. It is built
' empty, from five strings, or from a Schema Tekio_rece_link_level_viewRow.
Namespace Business

    Public Class Tekio_rece_link_level_view

#Region " Declarations "
        Inherits FENDAZA.Models.Tekio_rece_link_level_view

#End Region

#Region " Constructors "

        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' All five values are strings stored as given; the _shu pair and the _jyu pair are set
        ''' independently, so either may be left empty while the other is filled.
        ''' </summary>
        Public Sub New( _
           ByVal drug_code As String, _
           ByVal wrd_rece_code_shu As String, _
           ByVal wrd_rece_code_jyu As String, _
           ByVal wrd_rece_matching_shu As String, _
           ByVal wrd_rece_matching_jyu As String)

           Me.Drug_code = drug_code
           Me.Wrd_rece_code_shu = wrd_rece_code_shu
           Me.Wrd_rece_code_jyu = wrd_rece_code_jyu
           Me.Wrd_rece_matching_shu = wrd_rece_matching_shu
           Me.Wrd_rece_matching_jyu = wrd_rece_matching_jyu

        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Tekio_rece_link_level_viewRow)

           Me.Drug_code = row.Drug_code
           Me.Wrd_rece_code_shu = row.Wrd_rece_code_shu
           Me.Wrd_rece_code_jyu = row.Wrd_rece_code_jyu
           Me.Wrd_rece_matching_shu = row.Wrd_rece_matching_shu
           Me.Wrd_rece_matching_jyu = row.Wrd_rece_matching_jyu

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
