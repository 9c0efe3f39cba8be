' Builds a Sex_kinki_view entity empty, from four String values, or from a
' Schema.Sex_kinki_viewRow. It carries no base id, audit fields or Data_state, only the four
' columns, copied into Models.Sex_kinki_view.
Namespace Business
    ''' <summary>
    ''' 禁忌_成別チェックviewクラス
    ''' </summary>
    <Serializable()> _
    Public Class Sex_kinki_view
        Inherits Models.Sex_kinki_view

#Region " Constructors "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Leaves all four properties at the base defaults, because InitializeClass is empty.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal drug_code As String, _
                       ByVal drug_name As String, _
                       ByVal sex_distinction As String, _
                       ByVal kwd_prm_code As String)

            ' All four arguments are Strings, so any positional swap compiles and stores values in
            ' the wrong properties.
            Me.Drug_code = drug_code
            Me.Drug_name = drug_name
            Me.Sex_distinction = sex_distinction
            Me.Kwd_prm_code = kwd_prm_code
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="row">禁忌_成別チェックviewの行データ</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal row As Schema.Sex_kinki_viewRow)
            ' Copies the four row columns in the same order and skips InitializeClass.
            Me.Drug_code = row.Drug_code
            Me.Drug_name = row.Drug_name
            Me.Sex_distinction = row.Sex_distinction
            Me.Kwd_prm_code = row.Kwd_prm_code
        End Sub

        ''' <summary>
        ''' クラス初期設定
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeClass()
        End Sub
#End Region

    End Class
End Namespace
